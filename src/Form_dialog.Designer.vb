<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_dialog
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Button_ADD = New System.Windows.Forms.Button()
        Me.Button_reject = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(464, 37)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(310, 31)
        Me.Label2.TabIndex = 12
        Me.Label2.Text = "I reject this Acquisition"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(15, 37)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(388, 31)
        Me.Label1.TabIndex = 11
        Me.Label1.Text = "I want to add this Acquisition"
        '
        'Button_ADD
        '
        Me.Button_ADD.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_ADD.Location = New System.Drawing.Point(97, 106)
        Me.Button_ADD.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Button_ADD.Name = "Button_ADD"
        Me.Button_ADD.Size = New System.Drawing.Size(197, 70)
        Me.Button_ADD.TabIndex = 10
        Me.Button_ADD.Text = "ADD"
        Me.Button_ADD.UseVisualStyleBackColor = True
        '
        'Button_reject
        '
        Me.Button_reject.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_reject.Location = New System.Drawing.Point(516, 106)
        Me.Button_reject.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Button_reject.Name = "Button_reject"
        Me.Button_reject.Size = New System.Drawing.Size(197, 69)
        Me.Button_reject.TabIndex = 9
        Me.Button_reject.Text = "REJECT"
        Me.Button_reject.UseVisualStyleBackColor = True
        '
        'Form_dialog
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(840, 213)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Button_ADD)
        Me.Controls.Add(Me.Button_reject)
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Name = "Form_dialog"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = " "
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Button_ADD As System.Windows.Forms.Button
    Friend WithEvents Button_reject As System.Windows.Forms.Button
End Class
