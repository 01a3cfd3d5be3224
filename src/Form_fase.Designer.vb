<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_fase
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
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button_set = New System.Windows.Forms.Button()
        Me.Label_Unit = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.NumericUpDown_unita = New System.Windows.Forms.NumericUpDown()
        Me.CheckBox_invert = New System.Windows.Forms.CheckBox()
        Me.Button3 = New System.Windows.Forms.Button()
        CType(Me.NumericUpDown_unita, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(188, 210)
        Me.Button1.Margin = New System.Windows.Forms.Padding(2)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(145, 84)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "Save and Exit"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button_set
        '
        Me.Button_set.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_set.Location = New System.Drawing.Point(363, 55)
        Me.Button_set.Margin = New System.Windows.Forms.Padding(2)
        Me.Button_set.Name = "Button_set"
        Me.Button_set.Size = New System.Drawing.Size(112, 54)
        Me.Button_set.TabIndex = 1
        Me.Button_set.Text = "SET"
        Me.Button_set.UseVisualStyleBackColor = True
        '
        'Label_Unit
        '
        Me.Label_Unit.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_Unit.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Unit.Location = New System.Drawing.Point(31, 55)
        Me.Label_Unit.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label_Unit.Name = "Label_Unit"
        Me.Label_Unit.Size = New System.Drawing.Size(104, 54)
        Me.Label_Unit.TabIndex = 17
        Me.Label_Unit.Text = "Label1"
        Me.Label_Unit.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(27, 16)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(131, 25)
        Me.Label2.TabIndex = 18
        Me.Label2.Text = "Unit Number"
        '
        'NumericUpDown_unita
        '
        Me.NumericUpDown_unita.Font = New System.Drawing.Font("Microsoft Sans Serif", 40.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericUpDown_unita.Location = New System.Drawing.Point(181, 41)
        Me.NumericUpDown_unita.Margin = New System.Windows.Forms.Padding(2)
        Me.NumericUpDown_unita.Maximum = New Decimal(New Integer() {256, 0, 0, 0})
        Me.NumericUpDown_unita.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown_unita.Name = "NumericUpDown_unita"
        Me.NumericUpDown_unita.Size = New System.Drawing.Size(21, 74)
        Me.NumericUpDown_unita.TabIndex = 19
        Me.NumericUpDown_unita.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'CheckBox_invert
        '
        Me.CheckBox_invert.AutoSize = True
        Me.CheckBox_invert.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox_invert.Location = New System.Drawing.Point(241, 69)
        Me.CheckBox_invert.Margin = New System.Windows.Forms.Padding(2)
        Me.CheckBox_invert.Name = "CheckBox_invert"
        Me.CheckBox_invert.Size = New System.Drawing.Size(107, 29)
        Me.CheckBox_invert.TabIndex = 20
        Me.CheckBox_invert.Text = "INVERT"
        Me.CheckBox_invert.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.Location = New System.Drawing.Point(353, 133)
        Me.Button3.Margin = New System.Windows.Forms.Padding(2)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(133, 37)
        Me.Button3.TabIndex = 21
        Me.Button3.Text = "Set  Initial"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Form_fase
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(518, 304)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.CheckBox_invert)
        Me.Controls.Add(Me.NumericUpDown_unita)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label_Unit)
        Me.Controls.Add(Me.Button_set)
        Me.Controls.Add(Me.Button1)
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.Name = "Form_fase"
        CType(Me.NumericUpDown_unita, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button_set As System.Windows.Forms.Button
    Friend WithEvents Label_Unit As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown_unita As System.Windows.Forms.NumericUpDown
    Friend WithEvents CheckBox_invert As System.Windows.Forms.CheckBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
End Class
