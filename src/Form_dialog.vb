''' <summary>
''' Yes/No confirmation dialog whose buttons only hide it, so the same instance can be shown again;
''' a No answer leaves everything unchanged.
''' </summary>
Public Class Form_dialog

    Private Sub Button_ADD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_ADD.Click
        Dim TISSUE As MsgBoxResult = MsgBox("Are You Sure ?", MsgBoxStyle.YesNo, "")
        ' User chose Yes.
        If TISSUE = MsgBoxResult.Yes Then
            Me.Hide()
        Else
            ' User chose No.

        End If


    End Sub

    Private Sub Button_reject_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_reject.Click
        Dim TISSUE As MsgBoxResult = MsgBox("Are You Sure ?", MsgBoxStyle.YesNo, "")
        ' User chose Yes.
        If TISSUE = MsgBoxResult.Yes Then
            ' Rejecting takes back one acquisition: the shared num_ACQ counter drops by one before
            ' cancella runs, while ADD leaves the count alone.
            num_ACQ = num_ACQ - 1
            cancella()
            Me.Hide()
        Else
            ' User chose No.

        End If
    End Sub
End Class
