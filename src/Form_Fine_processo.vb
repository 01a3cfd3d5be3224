''' <summary>
''' Completion dialog that shows the N_acquisizioni count on load; its button hides Form_base's
''' Label_N_acq_passivo, then closes.
''' </summary>
Public Class Form_Fine_processo

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Form_base.Label_N_acq_passivo.Visible = False
        Me.Close()

    End Sub

    Private Sub Form_Fine_processo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Label2.Text = N_acquisizioni & " files have been recorded"

    End Sub
End Class
