''' <summary>
''' Edits the shared 256-entry fase array of per-unit signs: the spinner picks a unit, Set stores -1
''' if inverted or else +1, Button3 resets every entry to +1, and Button1 saves the array to
''' fase.txt.
''' </summary>
Public Class Form_fase
    Private Sub NumericUpDown1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown_unita.ValueChanged
        Label_Unit.Text = NumericUpDown_unita.Value
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim percorso As String
        percorso = My.Application.Info.DirectoryPath
        percorso = percorso & "\fase.txt"
        ' Appending empty text creates the file if it is absent, so DeleteFile cannot fail; the
        ' loop then rebuilds the file from scratch.
        My.Computer.FileSystem.WriteAllText(percorso, "", True)
        My.Computer.FileSystem.DeleteFile(percorso)
        For INDICE = 0 To 255
            My.Computer.FileSystem.WriteAllText(percorso, fase(INDICE) & vbCr, True)


        Next

        Me.Close()


    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_set.Click


        If CheckBox_invert.Checked = True Then
            ' Label_Unit holds the 1-based unit number as text, so unit 1 maps to fase(0) and unit
            ' 256 maps to fase(255).
            fase(Label_Unit.Text - 1) = -1


        Else
            fase(Label_Unit.Text - 1) = 1
        End If

        Dim TISSUE As MsgBoxResult = MsgBox("Unit  " & Label_Unit.Text & "  Set")



    End Sub

    Private Sub Form_fase_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Label_Unit.Text = NumericUpDown_unita.Value
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        For indice = 0 To 255
            fase(indice) = 1
        Next
        Dim TISSUE As MsgBoxResult = MsgBox("Initial Conditions Set")
    End Sub
End Class
