<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_Spettro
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.NumericUpDown_traccia = New System.Windows.Forms.NumericUpDown()
        Me.Button_spettro = New System.Windows.Forms.Button()
        Me.Button_exit = New System.Windows.Forms.Button()
        Me.Label_info = New System.Windows.Forms.Label()
        CType(Me.NumericUpDown_traccia, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(20, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Trace"
        '
        'NumericUpDown_traccia
        '
        Me.NumericUpDown_traccia.Location = New System.Drawing.Point(80, 20)
        Me.NumericUpDown_traccia.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown_traccia.Name = "NumericUpDown_traccia"
        Me.NumericUpDown_traccia.Size = New System.Drawing.Size(60, 22)
        Me.NumericUpDown_traccia.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Button_spettro
        '
        Me.Button_spettro.Location = New System.Drawing.Point(160, 16)
        Me.Button_spettro.Name = "Button_spettro"
        Me.Button_spettro.Size = New System.Drawing.Size(120, 30)
        Me.Button_spettro.Text = "SPECTRUM"
        Me.Button_spettro.UseVisualStyleBackColor = True
        '
        'Button_exit
        '
        Me.Button_exit.Location = New System.Drawing.Point(580, 16)
        Me.Button_exit.Name = "Button_exit"
        Me.Button_exit.Size = New System.Drawing.Size(90, 30)
        Me.Button_exit.Text = "EXIT"
        Me.Button_exit.UseVisualStyleBackColor = True
        '
        'Label_info
        '
        Me.Label_info.AutoSize = True
        Me.Label_info.Location = New System.Drawing.Point(300, 22)
        Me.Label_info.Name = "Label_info"
        '
        'Form_Spettro
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(700, 450)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.NumericUpDown_traccia)
        Me.Controls.Add(Me.Button_spettro)
        Me.Controls.Add(Me.Button_exit)
        Me.Controls.Add(Me.Label_info)
        Me.Name = "Form_Spettro"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "SPECTRUM"
        CType(Me.NumericUpDown_traccia, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown_traccia As System.Windows.Forms.NumericUpDown
    Friend WithEvents Button_spettro As System.Windows.Forms.Button
    Friend WithEvents Button_exit As System.Windows.Forms.Button
    Friend WithEvents Label_info As System.Windows.Forms.Label
End Class
