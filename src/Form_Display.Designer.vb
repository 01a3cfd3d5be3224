<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_Display
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.RadioButton_3D = New System.Windows.Forms.RadioButton()
        Me.RadioButton_1D = New System.Windows.Forms.RadioButton()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'RadioButton_3D
        '
        Me.RadioButton_3D.AutoSize = True
        Me.RadioButton_3D.Location = New System.Drawing.Point(47, 64)
        Me.RadioButton_3D.Name = "RadioButton_3D"
        Me.RadioButton_3D.Size = New System.Drawing.Size(130, 17)
        Me.RadioButton_3D.TabIndex = 0
        Me.RadioButton_3D.Text = "3D GHRAPH Enabled"
        Me.RadioButton_3D.UseVisualStyleBackColor = True
        '
        'RadioButton_1D
        '
        Me.RadioButton_1D.AutoSize = True
        Me.RadioButton_1D.Checked = True
        Me.RadioButton_1D.Location = New System.Drawing.Point(44, 120)
        Me.RadioButton_1D.Name = "RadioButton_1D"
        Me.RadioButton_1D.Size = New System.Drawing.Size(122, 17)
        Me.RadioButton_1D.TabIndex = 1
        Me.RadioButton_1D.TabStop = True
        Me.RadioButton_1D.Text = "1D GRAPH Enabled"
        Me.RadioButton_1D.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(175, 203)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(76, 47)
        Me.Button1.TabIndex = 2
        Me.Button1.Text = "OK"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Form_Display
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(284, 262)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.RadioButton_1D)
        Me.Controls.Add(Me.RadioButton_3D)
        Me.Name = "Form_Display"
        Me.Text = "DISPLAY SETTINGS"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents RadioButton_3D As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton_1D As System.Windows.Forms.RadioButton
    Friend WithEvents Button1 As System.Windows.Forms.Button
End Class
