<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_Passive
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
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.Label_Fs = New System.Windows.Forms.Label
        Me.Label_N = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label_durata = New System.Windows.Forms.Label
        Me.Label_durata_processo = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.TextBox_N_acq = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.TextBox_N_volte_passivo = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(12, 417)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(153, 77)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "ESC"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.Black
        Me.Button2.Location = New System.Drawing.Point(545, 416)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(153, 77)
        Me.Button2.TabIndex = 1
        Me.Button2.Text = "Start Acquisition"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Label_Fs
        '
        Me.Label_Fs.AutoSize = True
        Me.Label_Fs.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Fs.Location = New System.Drawing.Point(109, 246)
        Me.Label_Fs.Name = "Label_Fs"
        Me.Label_Fs.Size = New System.Drawing.Size(92, 29)
        Me.Label_Fs.TabIndex = 2
        Me.Label_Fs.Text = "Label1"
        '
        'Label_N
        '
        Me.Label_N.AutoSize = True
        Me.Label_N.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_N.Location = New System.Drawing.Point(436, 246)
        Me.Label_N.Name = "Label_N"
        Me.Label_N.Size = New System.Drawing.Size(92, 29)
        Me.Label_N.TabIndex = 3
        Me.Label_N.Text = "Label2"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(69, 188)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(630, 39)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Acquisition will be with these parameters"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_durata
        '
        Me.Label_durata.AutoSize = True
        Me.Label_durata.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_durata.Location = New System.Drawing.Point(109, 294)
        Me.Label_durata.Name = "Label_durata"
        Me.Label_durata.Size = New System.Drawing.Size(92, 29)
        Me.Label_durata.TabIndex = 5
        Me.Label_durata.Text = "Label2"
        '
        'Label_durata_processo
        '
        Me.Label_durata_processo.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_durata_processo.Location = New System.Drawing.Point(69, 358)
        Me.Label_durata_processo.Name = "Label_durata_processo"
        Me.Label_durata_processo.Size = New System.Drawing.Size(552, 36)
        Me.Label_durata_processo.TabIndex = 7
        Me.Label_durata_processo.Text = " "
        Me.Label_durata_processo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(39, 20)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(713, 31)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "Please Insert Number of times acquisition will be executed"
        '
        'TextBox_N_acq
        '
        Me.TextBox_N_acq.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_N_acq.Location = New System.Drawing.Point(293, 52)
        Me.TextBox_N_acq.Name = "TextBox_N_acq"
        Me.TextBox_N_acq.Size = New System.Drawing.Size(77, 41)
        Me.TextBox_N_acq.TabIndex = 9
        Me.TextBox_N_acq.Text = "1"
        Me.TextBox_N_acq.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(39, 102)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(296, 31)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "Please Insert  file name"
        '
        'TextBox_N_volte_passivo
        '
        Me.TextBox_N_volte_passivo.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_N_volte_passivo.Location = New System.Drawing.Point(233, 134)
        Me.TextBox_N_volte_passivo.Name = "TextBox_N_volte_passivo"
        Me.TextBox_N_volte_passivo.Size = New System.Drawing.Size(198, 38)
        Me.TextBox_N_volte_passivo.TabIndex = 11
        Me.TextBox_N_volte_passivo.Text = "default"
        Me.TextBox_N_volte_passivo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Form_Passive
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(710, 506)
        Me.Controls.Add(Me.TextBox_N_volte_passivo)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.TextBox_N_acq)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label_durata_processo)
        Me.Controls.Add(Me.Label_durata)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label_N)
        Me.Controls.Add(Me.Label_Fs)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "Form_Passive"
        Me.Text = " Passive  Acquisition"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label_Fs As System.Windows.Forms.Label
    Friend WithEvents Label_N As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label_durata As System.Windows.Forms.Label
    Friend WithEvents Label_durata_processo As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TextBox_N_acq As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TextBox_N_volte_passivo As System.Windows.Forms.TextBox
End Class
