Namespace My
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.Quasano.Form_base
            ' Under Mono a maximised window keeps its designer size, which AutoSize then grows
            ' without end: the window is the screen's working area, as on Windows, before Load
            ' lays it out, and keeps that size.
            Me.MainForm.AutoSize = False
            Me.MainForm.Size = System.Windows.Forms.Screen.PrimaryScreen.WorkingArea.Size
            AddHandler System.Windows.Forms.Application.Idle, AddressOf EnableTopForm
        End Sub

        ''' <summary>
        ''' Under Mono a dialog shown with ShowDialog that ends by Hide leaves the form under it
        ''' disabled: the last modal dialog still shown, or else the main window, is enabled again,
        ''' and so is each hidden form, to be shown again.
        ''' </summary>
        Private Sub EnableTopForm(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim top As System.Windows.Forms.Form = MainForm
            For Each shown As System.Windows.Forms.Form In System.Windows.Forms.Application.OpenForms
                If shown.Modal AndAlso shown.Visible Then top = shown
                If Not shown.Visible Then shown.Enabled = True
            Next
            If Not top.Enabled Then top.Enabled = True
        End Sub
    End Class
End Namespace
