''' <summary>
''' Channel to unit code: TextBox k holds the code of the unit on channel k (Geofono(k)).
''' </summary>
Public Class Form_Ordinamento

    Private Sub Button_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_OK.Click
        ' Hide keeps the boxes that Geofono points at; save_init stores them.
        Me.Hide()
    End Sub
End Class
