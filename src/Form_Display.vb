''' <summary>
''' Switches the first chart area of Form_base's Chart1 between 2D and 3D from two radio buttons,
''' and hides this form on Button1.
''' </summary>
Public Class Form_Display

    ''' <summary>
    ''' Acts only on the button becoming checked, because CheckedChanged also fires when it is
    ''' cleared.
    ''' </summary>
    Private Sub RadioButton2_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton_1D.CheckedChanged
        If RadioButton_1D.Checked Then
            Form_base.Chart1.ChartAreas(0).Area3DStyle.Enable3D = False
        End If
    End Sub

    Private Sub RadioButton1_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton_3D.CheckedChanged
        If RadioButton_3D.Checked Then
            Form_base.Chart1.ChartAreas(0).Area3DStyle.Enable3D = True
        End If
    End Sub

    ''' <summary>
    ''' Hiding rather than closing keeps the form instance and its radio selection for later reuse.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Hide()
    End Sub
End Class
