Public Class Data_ready

    Private Sub Button_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_OK.Click
        ' Hide, not Close, as Form_dialog does, so the same instance is shown at the next shot.
        Me.Hide()
    End Sub
End Class
