<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_geometry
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_geometry))
        Me.Label_distance = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Button_sn = New System.Windows.Forms.Button()
        Me.Button_ds = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label_Shot = New System.Windows.Forms.Label()
        Me.Button_EXIT = New System.Windows.Forms.Button()
        Me.Button_sn_fast = New System.Windows.Forms.Button()
        Me.Button_ds_fast = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.TextBox_spacing = New System.Windows.Forms.TextBox()
        Me.Picture_Shot = New System.Windows.Forms.PictureBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button_SHOT = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TextBox_distance = New System.Windows.Forms.TextBox()
        CType(Me.Picture_Shot, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label_distance
        '
        Me.Label_distance.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label_distance.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_distance.Location = New System.Drawing.Point(524, 65)
        Me.Label_distance.Name = "Label_distance"
        Me.Label_distance.Size = New System.Drawing.Size(103, 50)
        Me.Label_distance.TabIndex = 1
        Me.Label_distance.Text = " "
        Me.Label_distance.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label_distance.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(95, 21)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(161, 29)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Units Spacing"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(387, 21)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(443, 29)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "From Trigger Point to Firts Unit Distance"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(211, 81)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(33, 29)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "m"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(633, 90)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(33, 29)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "m"
        '
        'Button_sn
        '
        Me.Button_sn.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_sn.Location = New System.Drawing.Point(932, 75)
        Me.Button_sn.Name = "Button_sn"
        Me.Button_sn.Size = New System.Drawing.Size(50, 38)
        Me.Button_sn.TabIndex = 7
        Me.Button_sn.Text = "<"
        Me.Button_sn.UseVisualStyleBackColor = True
        '
        'Button_ds
        '
        Me.Button_ds.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_ds.Location = New System.Drawing.Point(1078, 75)
        Me.Button_ds.Name = "Button_ds"
        Me.Button_ds.Size = New System.Drawing.Size(48, 38)
        Me.Button_ds.TabIndex = 8
        Me.Button_ds.Text = ">"
        Me.Button_ds.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(915, 21)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(258, 29)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "Move the Trigger Point"
        '
        'Label_Shot
        '
        Me.Label_Shot.BackColor = System.Drawing.Color.Red
        Me.Label_Shot.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_Shot.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Shot.Location = New System.Drawing.Point(357, 41)
        Me.Label_Shot.Name = "Label_Shot"
        Me.Label_Shot.Size = New System.Drawing.Size(10, 48)
        Me.Label_Shot.TabIndex = 10
        Me.Label_Shot.Text = " "
        '
        'Button_EXIT
        '
        Me.Button_EXIT.AutoSize = True
        Me.Button_EXIT.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_EXIT.Location = New System.Drawing.Point(357, 366)
        Me.Button_EXIT.Name = "Button_EXIT"
        Me.Button_EXIT.Size = New System.Drawing.Size(168, 71)
        Me.Button_EXIT.TabIndex = 14
        Me.Button_EXIT.Text = "Save and Exit"
        Me.Button_EXIT.UseVisualStyleBackColor = True
        '
        'Button_sn_fast
        '
        Me.Button_sn_fast.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_sn_fast.Location = New System.Drawing.Point(861, 75)
        Me.Button_sn_fast.Name = "Button_sn_fast"
        Me.Button_sn_fast.Size = New System.Drawing.Size(50, 38)
        Me.Button_sn_fast.TabIndex = 16
        Me.Button_sn_fast.Text = "<<"
        Me.Button_sn_fast.UseVisualStyleBackColor = True
        '
        'Button_ds_fast
        '
        Me.Button_ds_fast.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_ds_fast.Location = New System.Drawing.Point(1147, 76)
        Me.Button_ds_fast.Name = "Button_ds_fast"
        Me.Button_ds_fast.Size = New System.Drawing.Size(48, 38)
        Me.Button_ds_fast.TabIndex = 17
        Me.Button_ds_fast.Text = ">>"
        Me.Button_ds_fast.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(34, 66)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(59, 39)
        Me.Button1.TabIndex = 18
        Me.Button1.Text = "<"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Location = New System.Drawing.Point(248, 65)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(59, 40)
        Me.Button2.TabIndex = 19
        Me.Button2.Text = ">"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'TextBox_spacing
        '
        Me.TextBox_spacing.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_spacing.Location = New System.Drawing.Point(131, 65)
        Me.TextBox_spacing.Name = "TextBox_spacing"
        Me.TextBox_spacing.Size = New System.Drawing.Size(74, 41)
        Me.TextBox_spacing.TabIndex = 21
        Me.TextBox_spacing.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Picture_Shot
        '
        Me.Picture_Shot.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Picture_Shot.Image = CType(resources.GetObject("Picture_Shot.Image"), System.Drawing.Image)
        Me.Picture_Shot.Location = New System.Drawing.Point(333, 118)
        Me.Picture_Shot.Name = "Picture_Shot"
        Me.Picture_Shot.Size = New System.Drawing.Size(34, 47)
        Me.Picture_Shot.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Picture_Shot.TabIndex = 15
        Me.Picture_Shot.TabStop = False
        '
        'Button3
        '
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button3.Location = New System.Drawing.Point(34, 395)
        Me.Button3.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(230, 35)
        Me.Button3.TabIndex = 22
        Me.Button3.Text = "Channels/Units Setting"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button_SHOT
        '
        Me.Button_SHOT.Font = New System.Drawing.Font("Microsoft Sans Serif", 28.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_SHOT.ForeColor = System.Drawing.Color.Red
        Me.Button_SHOT.Location = New System.Drawing.Point(34, 332)
        Me.Button_SHOT.Name = "Button_SHOT"
        Me.Button_SHOT.Size = New System.Drawing.Size(154, 58)
        Me.Button_SHOT.TabIndex = 23
        Me.Button_SHOT.Text = "SHOT"
        Me.Button_SHOT.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(491, 140)
        Me.Label7.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(166, 25)
        Me.Label7.TabIndex = 27
        Me.Label7.Text = "Click over to set"
        '
        'TextBox_distance
        '
        Me.TextBox_distance.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_distance.Location = New System.Drawing.Point(524, 73)
        Me.TextBox_distance.Name = "TextBox_distance"
        Me.TextBox_distance.Size = New System.Drawing.Size(100, 41)
        Me.TextBox_distance.TabIndex = 28
        '
        'Form_geometry
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(1221, 450)
        Me.Controls.Add(Me.TextBox_distance)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Button_SHOT)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.TextBox_spacing)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Button_ds_fast)
        Me.Controls.Add(Me.Button_sn_fast)
        Me.Controls.Add(Me.Picture_Shot)
        Me.Controls.Add(Me.Button_EXIT)
        Me.Controls.Add(Me.Label_Shot)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Button_ds)
        Me.Controls.Add(Me.Button_sn)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label_distance)
        Me.Name = "Form_geometry"
        Me.ShowIcon = False
        Me.Text = " GEOMETRY Settings"
        CType(Me.Picture_Shot, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label_distance As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Button_sn As System.Windows.Forms.Button
    Friend WithEvents Button_ds As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label_Shot As System.Windows.Forms.Label
    Friend WithEvents Button_EXIT As System.Windows.Forms.Button
    Friend WithEvents Picture_Shot As System.Windows.Forms.PictureBox
    Friend WithEvents Button_sn_fast As System.Windows.Forms.Button
    Friend WithEvents Button_ds_fast As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents TextBox_spacing As System.Windows.Forms.TextBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button_SHOT As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TextBox_distance As System.Windows.Forms.TextBox
    Private WithEvents OK As New System.Windows.Forms.Button
    Private WithEvents ESCI As New System.Windows.Forms.Button

End Class
