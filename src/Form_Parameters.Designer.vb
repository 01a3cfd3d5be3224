<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_Parameters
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
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_Parameters))
        Me.NumericUpDown_Fs = New System.Windows.Forms.NumericUpDown()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label_Fs = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.NumericUpDown_N = New System.Windows.Forms.NumericUpDown()
        Me.Label_Ts = New System.Windows.Forms.Label()
        Me.Label_N = New System.Windows.Forms.Label()
        Me.Label_Duration = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label_Npre = New System.Windows.Forms.Label()
        Me.NumericUpDown_Pre = New System.Windows.Forms.NumericUpDown()
        Me.RadioButton_closing = New System.Windows.Forms.RadioButton()
        Me.RadioButton_opening = New System.Windows.Forms.RadioButton()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        CType(Me.NumericUpDown_Fs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown_N, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown_Pre, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'NumericUpDown_Fs
        '
        Me.NumericUpDown_Fs.Font = New System.Drawing.Font("Microsoft Sans Serif", 48.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericUpDown_Fs.Location = New System.Drawing.Point(253, 32)
        Me.NumericUpDown_Fs.Maximum = New Decimal(New Integer() {7, 0, 0, 0})
        Me.NumericUpDown_Fs.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown_Fs.Name = "NumericUpDown_Fs"
        Me.NumericUpDown_Fs.Size = New System.Drawing.Size(18, 80)
        Me.NumericUpDown_Fs.TabIndex = 0
        Me.NumericUpDown_Fs.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NumericUpDown_Fs.Value = New Decimal(New Integer() {4, 0, 0, 0})
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(25, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(197, 25)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Samplig Frequency"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(62, 143)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(154, 25)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Sampling Time"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(51, 267)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(176, 25)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Samples Number"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(26, 388)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(236, 25)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Time Sampling Window"
        '
        'Label_Fs
        '
        Me.Label_Fs.BackColor = System.Drawing.Color.LightGray
        Me.Label_Fs.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label_Fs.Font = New System.Drawing.Font("Verdana", 22.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Fs.Location = New System.Drawing.Point(46, 64)
        Me.Label_Fs.Name = "Label_Fs"
        Me.Label_Fs.Size = New System.Drawing.Size(179, 56)
        Me.Label_Fs.TabIndex = 8
        Me.Label_Fs.Text = " "
        Me.Label_Fs.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(458, 546)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(88, 58)
        Me.Button1.TabIndex = 9
        Me.Button1.Text = "OK"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'NumericUpDown_N
        '
        Me.NumericUpDown_N.Font = New System.Drawing.Font("Microsoft Sans Serif", 48.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericUpDown_N.Location = New System.Drawing.Point(253, 277)
        Me.NumericUpDown_N.Maximum = New Decimal(New Integer() {7, 0, 0, 0})
        Me.NumericUpDown_N.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown_N.Name = "NumericUpDown_N"
        Me.NumericUpDown_N.Size = New System.Drawing.Size(18, 80)
        Me.NumericUpDown_N.TabIndex = 11
        Me.NumericUpDown_N.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NumericUpDown_N.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'Label_Ts
        '
        Me.Label_Ts.BackColor = System.Drawing.Color.LightGray
        Me.Label_Ts.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label_Ts.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Ts.Location = New System.Drawing.Point(52, 177)
        Me.Label_Ts.Name = "Label_Ts"
        Me.Label_Ts.Size = New System.Drawing.Size(173, 57)
        Me.Label_Ts.TabIndex = 12
        Me.Label_Ts.Text = " "
        Me.Label_Ts.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_N
        '
        Me.Label_N.BackColor = System.Drawing.Color.LightGray
        Me.Label_N.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label_N.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_N.Location = New System.Drawing.Point(79, 301)
        Me.Label_N.Name = "Label_N"
        Me.Label_N.Size = New System.Drawing.Size(112, 56)
        Me.Label_N.TabIndex = 13
        Me.Label_N.Text = " "
        Me.Label_N.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_Duration
        '
        Me.Label_Duration.BackColor = System.Drawing.Color.LightGray
        Me.Label_Duration.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label_Duration.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Duration.Location = New System.Drawing.Point(56, 423)
        Me.Label_Duration.Name = "Label_Duration"
        Me.Label_Duration.Size = New System.Drawing.Size(160, 57)
        Me.Label_Duration.TabIndex = 14
        Me.Label_Duration.Text = " "
        Me.Label_Duration.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(72, 518)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(144, 25)
        Me.Label5.TabIndex = 15
        Me.Label5.Text = "PRE Samples"
        '
        'Label_Npre
        '
        Me.Label_Npre.BackColor = System.Drawing.Color.LightGray
        Me.Label_Npre.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label_Npre.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Npre.Location = New System.Drawing.Point(79, 552)
        Me.Label_Npre.Name = "Label_Npre"
        Me.Label_Npre.Size = New System.Drawing.Size(112, 49)
        Me.Label_Npre.TabIndex = 16
        Me.Label_Npre.Text = "123"
        Me.Label_Npre.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'NumericUpDown_Pre
        '
        Me.NumericUpDown_Pre.Font = New System.Drawing.Font("Microsoft Sans Serif", 48.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericUpDown_Pre.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.NumericUpDown_Pre.Location = New System.Drawing.Point(253, 518)
        Me.NumericUpDown_Pre.Maximum = New Decimal(New Integer() {8192, 0, 0, 0})
        Me.NumericUpDown_Pre.Name = "NumericUpDown_Pre"
        Me.NumericUpDown_Pre.Size = New System.Drawing.Size(18, 80)
        Me.NumericUpDown_Pre.TabIndex = 17
        '
        'RadioButton_closing
        '
        Me.RadioButton_closing.AutoSize = True
        Me.RadioButton_closing.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton_closing.Location = New System.Drawing.Point(346, 180)
        Me.RadioButton_closing.Name = "RadioButton_closing"
        Me.RadioButton_closing.Size = New System.Drawing.Size(192, 24)
        Me.RadioButton_closing.TabIndex = 18
        Me.RadioButton_closing.TabStop = True
        Me.RadioButton_closing.Text = "Trigger Contact Closing"
        Me.RadioButton_closing.UseVisualStyleBackColor = True
        '
        'RadioButton_opening
        '
        Me.RadioButton_opening.AutoSize = True
        Me.RadioButton_opening.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton_opening.Location = New System.Drawing.Point(346, 210)
        Me.RadioButton_opening.Name = "RadioButton_opening"
        Me.RadioButton_opening.Size = New System.Drawing.Size(200, 24)
        Me.RadioButton_opening.TabIndex = 19
        Me.RadioButton_opening.TabStop = True
        Me.RadioButton_opening.Text = "Trigger Contact Opening"
        Me.RadioButton_opening.UseVisualStyleBackColor = True
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(289, 187)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(51, 47)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 21
        Me.PictureBox2.TabStop = False
        '
        'Form_Parameters
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(582, 615)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.RadioButton_opening)
        Me.Controls.Add(Me.RadioButton_closing)
        Me.Controls.Add(Me.NumericUpDown_Pre)
        Me.Controls.Add(Me.Label_Npre)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label_Duration)
        Me.Controls.Add(Me.Label_N)
        Me.Controls.Add(Me.Label_Ts)
        Me.Controls.Add(Me.NumericUpDown_N)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label_Fs)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.NumericUpDown_Fs)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Name = "Form_Parameters"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Parameters for Triggering"
        CType(Me.NumericUpDown_Fs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown_N, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown_Pre, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents NumericUpDown_Fs As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label_Fs As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents NumericUpDown_N As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label_Ts As System.Windows.Forms.Label
    Friend WithEvents Label_N As System.Windows.Forms.Label
    Friend WithEvents Label_Duration As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label_Npre As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown_Pre As System.Windows.Forms.NumericUpDown
    Friend WithEvents RadioButton_closing As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton_opening As System.Windows.Forms.RadioButton
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
End Class
