Imports Quasano
Imports Quasano.My.MyProject

''' <summary>Starts the program's main window as its start does, on the settings a test writes.</summary>
Public Module Program
    Public ReadOnly Property Folder As String = AppDomain.CurrentDomain.BaseDirectory

    ''' <summary>An init.txt in save_init's order: 23 settings, then the unit code of channels 1 to 48.</summary>
    Public Function InitLines(Optional ByVal Fs As Integer = 2000, Optional ByVal samples As Integer = 256, Optional ByVal geofoni As Integer = 1,
                              Optional ByVal FsRunning As Integer = 2000, Optional ByVal samplesRunning As Integer = 256) As String()
        Dim lines As New List(Of String) From {samples, Fs, geofoni, "1", "2", "0", FsRunning, samplesRunning,
                                                "137", "89", "35", "13", "6", "0", "1", "0", "0", "0", "False", "0", "0", "800", "2400"}
        For k = 1 To 48
            lines.Add(k)
        Next
        Return lines.ToArray()
    End Function

    ''' <summary>Closes the main window if open, writes init.txt (or removes it) and opens it anew.</summary>
    Public Sub Restart(ByVal init As String())
        If Application.OpenForms.OfType(Of Form_base).Any() Then Forms.Form_base.Close()
        Dim initPath = Path.Combine(Folder, "init.txt")
        If init Is Nothing Then File.Delete(initPath) Else File.WriteAllText(initPath, String.Join(vbCr, init) & vbCr)
        Forms.Form_base.Show()
        Application.DoEvents()
    End Sub
End Module
