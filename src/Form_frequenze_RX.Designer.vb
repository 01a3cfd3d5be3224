<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_frequenze_RX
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
        Me.RadioButton_24 = New System.Windows.Forms.RadioButton()
        Me.RadioButton_2425 = New System.Windows.Forms.RadioButton()
        Me.RadioButton_2450 = New System.Windows.Forms.RadioButton()
        Me.RadioButton_2475 = New System.Windows.Forms.RadioButton()
        Me.RadioButton_2500 = New System.Windows.Forms.RadioButton()
        Me.RadioButton_2525 = New System.Windows.Forms.RadioButton()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.RadioButton_2405 = New System.Windows.Forms.RadioButton()
        Me.SuspendLayout()
        '
        'RadioButton_24
        '
        Me.RadioButton_24.AutoSize = True
        Me.RadioButton_24.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton_24.Location = New System.Drawing.Point(15, 70)
        Me.RadioButton_24.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.RadioButton_24.Name = "RadioButton_24"
        Me.RadioButton_24.Size = New System.Drawing.Size(104, 29)
        Me.RadioButton_24.TabIndex = 0
        Me.RadioButton_24.TabStop = True
        Me.RadioButton_24.Text = "2.4 GHz"
        Me.RadioButton_24.UseVisualStyleBackColor = True
        '
        'RadioButton_2425
        '
        Me.RadioButton_2425.AutoSize = True
        Me.RadioButton_2425.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton_2425.Location = New System.Drawing.Point(12, 14)
        Me.RadioButton_2425.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.RadioButton_2425.Name = "RadioButton_2425"
        Me.RadioButton_2425.Size = New System.Drawing.Size(126, 29)
        Me.RadioButton_2425.TabIndex = 1
        Me.RadioButton_2425.TabStop = True
        Me.RadioButton_2425.Text = "2.425 GHz"
        Me.RadioButton_2425.UseVisualStyleBackColor = True
        Me.RadioButton_2425.Visible = False
        '
        'RadioButton_2450
        '
        Me.RadioButton_2450.AutoSize = True
        Me.RadioButton_2450.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton_2450.Location = New System.Drawing.Point(99, 33)
        Me.RadioButton_2450.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.RadioButton_2450.Name = "RadioButton_2450"
        Me.RadioButton_2450.Size = New System.Drawing.Size(123, 29)
        Me.RadioButton_2450.TabIndex = 2
        Me.RadioButton_2450.TabStop = True
        Me.RadioButton_2450.Text = "2.450 Ghz"
        Me.RadioButton_2450.UseVisualStyleBackColor = True
        Me.RadioButton_2450.Visible = False
        '
        'RadioButton_2475
        '
        Me.RadioButton_2475.AutoSize = True
        Me.RadioButton_2475.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton_2475.Location = New System.Drawing.Point(0, 50)
        Me.RadioButton_2475.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.RadioButton_2475.Name = "RadioButton_2475"
        Me.RadioButton_2475.Size = New System.Drawing.Size(126, 29)
        Me.RadioButton_2475.TabIndex = 3
        Me.RadioButton_2475.TabStop = True
        Me.RadioButton_2475.Text = "2.475 GHz"
        Me.RadioButton_2475.UseVisualStyleBackColor = True
        Me.RadioButton_2475.Visible = False
        '
        'RadioButton_2500
        '
        Me.RadioButton_2500.AutoSize = True
        Me.RadioButton_2500.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton_2500.Location = New System.Drawing.Point(99, 70)
        Me.RadioButton_2500.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.RadioButton_2500.Name = "RadioButton_2500"
        Me.RadioButton_2500.Size = New System.Drawing.Size(126, 29)
        Me.RadioButton_2500.TabIndex = 4
        Me.RadioButton_2500.TabStop = True
        Me.RadioButton_2500.Text = "2.500 GHz"
        Me.RadioButton_2500.UseVisualStyleBackColor = True
        Me.RadioButton_2500.Visible = False
        '
        'RadioButton_2525
        '
        Me.RadioButton_2525.AutoSize = True
        Me.RadioButton_2525.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton_2525.Location = New System.Drawing.Point(95, 107)
        Me.RadioButton_2525.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.RadioButton_2525.Name = "RadioButton_2525"
        Me.RadioButton_2525.Size = New System.Drawing.Size(126, 29)
        Me.RadioButton_2525.TabIndex = 5
        Me.RadioButton_2525.TabStop = True
        Me.RadioButton_2525.Text = "2.525 GHz"
        Me.RadioButton_2525.UseVisualStyleBackColor = True
        Me.RadioButton_2525.Visible = False
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(156, 140)
        Me.Button1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(76, 42)
        Me.Button1.TabIndex = 6
        Me.Button1.Text = "OK"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoEllipsis = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(9, 187)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(223, 73)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "Frequency Change has no effect if Units are not in range"
        '
        'RadioButton_2405
        '
        Me.RadioButton_2405.AutoSize = True
        Me.RadioButton_2405.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton_2405.Location = New System.Drawing.Point(12, 124)
        Me.RadioButton_2405.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.RadioButton_2405.Name = "RadioButton_2405"
        Me.RadioButton_2405.Size = New System.Drawing.Size(130, 29)
        Me.RadioButton_2405.TabIndex = 8
        Me.RadioButton_2405.TabStop = True
        Me.RadioButton_2405.Text = "Version V4"
        Me.RadioButton_2405.UseVisualStyleBackColor = True
        Me.RadioButton_2405.Visible = False
        '
        'Form_frequenze_RX
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(244, 272)
        Me.Controls.Add(Me.RadioButton_2405)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.RadioButton_2525)
        Me.Controls.Add(Me.RadioButton_2500)
        Me.Controls.Add(Me.RadioButton_2475)
        Me.Controls.Add(Me.RadioButton_2450)
        Me.Controls.Add(Me.RadioButton_2425)
        Me.Controls.Add(Me.RadioButton_24)
        Me.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Name = "Form_frequenze_RX"
        Me.ShowIcon = False
        Me.Text = " "
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents RadioButton_24 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton_2425 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton_2450 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton_2475 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton_2500 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton_2525 As System.Windows.Forms.RadioButton
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents RadioButton_2405 As System.Windows.Forms.RadioButton
End Class
