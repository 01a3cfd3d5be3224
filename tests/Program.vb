Imports Quasano
Imports Quasano.My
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

    ''' <summary>Writes init.txt (or removes it) and starts the program anew.</summary>
    Public Sub Restart(ByVal init As String())
        Dim initPath = Path.Combine(Folder, "init.txt")
        If init Is Nothing Then File.Delete(initPath) Else File.WriteAllText(initPath, String.Join(vbCr, init) & vbCr)
        Reopen()
    End Sub

    ''' <summary>Ends the forms of the last start and starts the program on the files it left.</summary>
    Public Sub Reopen()
        For Each defaultInstance In GetType(MyProject.MyForms).GetProperties()
            defaultInstance.SetValue(Forms, Nothing)
        Next
        ' A new process begins with the globals unset; the arrays are left as they are.
        For Each variable In GetType(Variables).GetFields()
            If Not variable.FieldType.IsArray Then variable.SetValue(Nothing, Nothing)
        Next
        ' The program's start: MyApplication makes Form_base its main form.
        GetType(MyApplication).GetMethod("OnCreateMainForm", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(MyProject.Application, Nothing)
        Forms.Form_base.Show()
        UI.Pump()
    End Sub

    ''' <summary>Raises a control's Click as a user's click does, through the handlers the program wires.</summary>
    Public Sub Click(ByVal target As Control)
        Raise(target, "OnClick", EventArgs.Empty)
    End Sub

    ''' <summary>A click as the mouse gives it: Click, then MouseClick, which some of the program's buttons handle.</summary>
    Public Sub MouseClick(ByVal target As Control, Optional ByVal x As Integer = 5, Optional ByVal y As Integer = 5)
        Click(target)
        Raise(target, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, x, y, 0))
    End Sub

    Public Sub MouseMove(ByVal target As Control, ByVal x As Integer, ByVal y As Integer)
        Raise(target, "OnMouseMove", New MouseEventArgs(MouseButtons.None, 0, x, y, 0))
    End Sub

    Private Sub Raise(ByVal target As Control, ByVal method As String, ByVal e As EventArgs)
        GetType(Control).GetMethod(method, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(target, New Object() {e})
    End Sub

    ''' <summary>Opens the board's port through CONNECT, picking the given port in Form_COM.</summary>
    Public Sub Connect(ByVal port As String)
        UI.OnForm(Of Form_COM)(Sub(f) f.ListBox1.SelectedItem = port)
        UI.Answer("OK")
        Forms.Form_base.RS485_ToolStrip.PerformClick()
        UI.Pump()
    End Sub

    ''' <summary>Opens a recording through the main window's Open button and its file dialog.</summary>
    Public Sub Open(ByVal file As String)
        Forms.Form_base.OpenFileDialog1.FileName = file
        UI.Answer("Open")
        Forms.Form_base.ApriToolStripButton.PerformClick()
    End Sub
End Module
