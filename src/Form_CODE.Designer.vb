<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_CODE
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
        Me.Button_read = New System.Windows.Forms.Button()
        Me.Button_write = New System.Windows.Forms.Button()
        Me.text_read = New System.Windows.Forms.Label()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Text_write = New System.Windows.Forms.TextBox()
        Me.RadioButton_Unit = New System.Windows.Forms.RadioButton()
        Me.RadioButton_MOM = New System.Windows.Forms.RadioButton()
        Me.RadioButton_TRG = New System.Windows.Forms.RadioButton()
        Me.TextBox_program = New System.Windows.Forms.TextBox()
        Me.Button_write2 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Button_read
        '
        Me.Button_read.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_read.Location = New System.Drawing.Point(29, 286)
        Me.Button_read.Margin = New System.Windows.Forms.Padding(4)
        Me.Button_read.Name = "Button_read"
        Me.Button_read.Size = New System.Drawing.Size(93, 43)
        Me.Button_read.TabIndex = 0
        Me.Button_read.Text = "READ"
        Me.Button_read.UseVisualStyleBackColor = True
        Me.Button_read.Visible = False
        '
        'Button_write
        '
        Me.Button_write.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_write.Location = New System.Drawing.Point(29, 153)
        Me.Button_write.Margin = New System.Windows.Forms.Padding(4)
        Me.Button_write.Name = "Button_write"
        Me.Button_write.Size = New System.Drawing.Size(93, 44)
        Me.Button_write.TabIndex = 1
        Me.Button_write.Text = "WRITE"
        Me.Button_write.UseVisualStyleBackColor = True
        Me.Button_write.Visible = False
        '
        'text_read
        '
        Me.text_read.BackColor = System.Drawing.Color.White
        Me.text_read.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.text_read.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.text_read.Location = New System.Drawing.Point(167, 274)
        Me.text_read.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.text_read.Name = "text_read"
        Me.text_read.Size = New System.Drawing.Size(89, 57)
        Me.text_read.TabIndex = 2
        Me.text_read.Text = " "
        Me.text_read.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.text_read.Visible = False
        '
        'Button3
        '
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.Location = New System.Drawing.Point(226, 351)
        Me.Button3.Margin = New System.Windows.Forms.Padding(4)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(72, 49)
        Me.Button3.TabIndex = 4
        Me.Button3.Text = "EXIT"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Text_write
        '
        Me.Text_write.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Text_write.Location = New System.Drawing.Point(165, 150)
        Me.Text_write.Margin = New System.Windows.Forms.Padding(4)
        Me.Text_write.Multiline = True
        Me.Text_write.Name = "Text_write"
        Me.Text_write.Size = New System.Drawing.Size(89, 54)
        Me.Text_write.TabIndex = 5
        Me.Text_write.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Text_write.Visible = False
        '
        'RadioButton_Unit
        '
        Me.RadioButton_Unit.AutoSize = True
        Me.RadioButton_Unit.Checked = True
        Me.RadioButton_Unit.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton_Unit.Location = New System.Drawing.Point(21, 20)
        Me.RadioButton_Unit.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioButton_Unit.Name = "RadioButton_Unit"
        Me.RadioButton_Unit.Size = New System.Drawing.Size(79, 29)
        Me.RadioButton_Unit.TabIndex = 6
        Me.RadioButton_Unit.TabStop = True
        Me.RadioButton_Unit.Text = "UNIT"
        Me.RadioButton_Unit.UseVisualStyleBackColor = True
        '
        'RadioButton_MOM
        '
        Me.RadioButton_MOM.AutoSize = True
        Me.RadioButton_MOM.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton_MOM.Location = New System.Drawing.Point(129, 20)
        Me.RadioButton_MOM.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioButton_MOM.Name = "RadioButton_MOM"
        Me.RadioButton_MOM.Size = New System.Drawing.Size(83, 29)
        Me.RadioButton_MOM.TabIndex = 7
        Me.RadioButton_MOM.Text = "MOM"
        Me.RadioButton_MOM.UseVisualStyleBackColor = True
        '
        'RadioButton_TRG
        '
        Me.RadioButton_TRG.AutoSize = True
        Me.RadioButton_TRG.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton_TRG.Location = New System.Drawing.Point(224, 20)
        Me.RadioButton_TRG.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioButton_TRG.Name = "RadioButton_TRG"
        Me.RadioButton_TRG.Size = New System.Drawing.Size(74, 29)
        Me.RadioButton_TRG.TabIndex = 8
        Me.RadioButton_TRG.Text = "TRG"
        Me.RadioButton_TRG.UseVisualStyleBackColor = True
        '
        'TextBox_program
        '
        Me.TextBox_program.BackColor = System.Drawing.Color.Yellow
        Me.TextBox_program.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_program.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox_program.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_program.Location = New System.Drawing.Point(7, 228)
        Me.TextBox_program.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox_program.Multiline = True
        Me.TextBox_program.Name = "TextBox_program"
        Me.TextBox_program.Size = New System.Drawing.Size(289, 43)
        Me.TextBox_program.TabIndex = 9
        Me.TextBox_program.Text = "PRESS OK TO PROGRAM AS MOM"
        Me.TextBox_program.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox_program.Visible = False
        '
        'Button_write2
        '
        Me.Button_write2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_write2.Location = New System.Drawing.Point(21, 356)
        Me.Button_write2.Margin = New System.Windows.Forms.Padding(4)
        Me.Button_write2.Name = "Button_write2"
        Me.Button_write2.Size = New System.Drawing.Size(93, 44)
        Me.Button_write2.TabIndex = 10
        Me.Button_write2.Text = "WRITE"
        Me.Button_write2.UseVisualStyleBackColor = True
        Me.Button_write2.Visible = False
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(139, 71)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(157, 75)
        Me.Label1.TabIndex = 11
        Me.Label1.Text = " Set the Number of Unit and press WRITE"
        Me.Label1.Visible = False
        '
        'Form_CODE
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Yellow
        Me.ClientSize = New System.Drawing.Size(316, 418)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Button_write2)
        Me.Controls.Add(Me.TextBox_program)
        Me.Controls.Add(Me.RadioButton_TRG)
        Me.Controls.Add(Me.text_read)
        Me.Controls.Add(Me.RadioButton_MOM)
        Me.Controls.Add(Me.RadioButton_Unit)
        Me.Controls.Add(Me.Text_write)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button_write)
        Me.Controls.Add(Me.Button_read)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "Form_CODE"
        Me.ShowIcon = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
        Me.Text = "UNIT TYPE"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button_read As System.Windows.Forms.Button
    Friend WithEvents Button_write As System.Windows.Forms.Button
    Friend WithEvents text_read As System.Windows.Forms.Label
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Text_write As System.Windows.Forms.TextBox
    Friend WithEvents RadioButton_Unit As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton_MOM As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton_TRG As System.Windows.Forms.RadioButton
    Friend WithEvents TextBox_program As System.Windows.Forms.TextBox
    Friend WithEvents Button_write2 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
