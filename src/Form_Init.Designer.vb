<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_Init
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
        Me.Label_Fs_running = New System.Windows.Forms.Label()
        Me.ComboBox_Fs_running = New System.Windows.Forms.ComboBox()
        Me.Label_N_running = New System.Windows.Forms.Label()
        Me.ComboBox_N_running = New System.Windows.Forms.ComboBox()
        Me.Label_master = New System.Windows.Forms.Label()
        Me.TextBox_master = New System.Windows.Forms.TextBox()
        Me.Label_corr = New System.Windows.Forms.Label()
        Me.Label_corr_16000 = New System.Windows.Forms.Label()
        Me.NumericUpDown_corr_16000 = New System.Windows.Forms.NumericUpDown()
        Me.Label_corr_8000 = New System.Windows.Forms.Label()
        Me.NumericUpDown_corr_8000 = New System.Windows.Forms.NumericUpDown()
        Me.Label_corr_4000 = New System.Windows.Forms.Label()
        Me.NumericUpDown_corr_4000 = New System.Windows.Forms.NumericUpDown()
        Me.Label_corr_2000 = New System.Windows.Forms.Label()
        Me.NumericUpDown_corr_2000 = New System.Windows.Forms.NumericUpDown()
        Me.Label_corr_1000 = New System.Windows.Forms.Label()
        Me.NumericUpDown_corr_1000 = New System.Windows.Forms.NumericUpDown()
        Me.Label_corr_500 = New System.Windows.Forms.Label()
        Me.NumericUpDown_corr_500 = New System.Windows.Forms.NumericUpDown()
        Me.Label_corr_250 = New System.Windows.Forms.Label()
        Me.NumericUpDown_corr_250 = New System.Windows.Forms.NumericUpDown()
        Me.Label_corr_125 = New System.Windows.Forms.Label()
        Me.NumericUpDown_corr_125 = New System.Windows.Forms.NumericUpDown()
        Me.Button_default = New System.Windows.Forms.Button()
        Me.RadioButton_white = New System.Windows.Forms.RadioButton()
        Me.RadioButton_black = New System.Windows.Forms.RadioButton()
        Me.CheckBox_grid = New System.Windows.Forms.CheckBox()
        Me.Label_color = New System.Windows.Forms.Label()
        Me.ComboBox_color = New System.Windows.Forms.ComboBox()
        Me.Label_style = New System.Windows.Forms.Label()
        Me.ComboBox_style = New System.Windows.Forms.ComboBox()
        Me.CheckBox_SN = New System.Windows.Forms.CheckBox()
        Me.Button_cursor = New System.Windows.Forms.Button()
        Me.Button_password = New System.Windows.Forms.Button()
        Me.Button_fase = New System.Windows.Forms.Button()
        Me.Button_display = New System.Windows.Forms.Button()
        Me.Button_OK = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label_Fs_running
        '
        Me.Label_Fs_running.Location = New System.Drawing.Point(20, 20)
        Me.Label_Fs_running.Name = "Label_Fs_running"
        Me.Label_Fs_running.AutoSize = True
        Me.Label_Fs_running.Text = "Running Fs (Hz)"
        '
        'ComboBox_Fs_running
        '
        Me.ComboBox_Fs_running.Location = New System.Drawing.Point(170, 17)
        Me.ComboBox_Fs_running.Name = "ComboBox_Fs_running"
        Me.ComboBox_Fs_running.Size = New System.Drawing.Size(90, 24)
        Me.ComboBox_Fs_running.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_Fs_running.Items.AddRange(New Object() {"250", "500", "1000", "2000", "4000", "8000", "16000"})
        '
        'Label_N_running
        '
        Me.Label_N_running.Location = New System.Drawing.Point(20, 55)
        Me.Label_N_running.Name = "Label_N_running"
        Me.Label_N_running.AutoSize = True
        Me.Label_N_running.Text = "Running Samples"
        '
        'ComboBox_N_running
        '
        Me.ComboBox_N_running.Location = New System.Drawing.Point(170, 52)
        Me.ComboBox_N_running.Name = "ComboBox_N_running"
        Me.ComboBox_N_running.Size = New System.Drawing.Size(90, 24)
        Me.ComboBox_N_running.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_N_running.Items.AddRange(New Object() {"256", "512", "1024", "2048", "4096", "8192", "16384"})
        '
        'Label_master
        '
        Me.Label_master.Location = New System.Drawing.Point(20, 90)
        Me.Label_master.Name = "Label_master"
        Me.Label_master.AutoSize = True
        Me.Label_master.Text = "Master Board N°"
        '
        'TextBox_master
        '
        Me.TextBox_master.Location = New System.Drawing.Point(170, 87)
        Me.TextBox_master.Name = "TextBox_master"
        Me.TextBox_master.Size = New System.Drawing.Size(90, 22)
        '
        'Label_corr
        '
        Me.Label_corr.Location = New System.Drawing.Point(20, 130)
        Me.Label_corr.Name = "Label_corr"
        Me.Label_corr.AutoSize = True
        Me.Label_corr.Text = "Trigger Corrections (samples)"
        '
        'Label_corr_16000
        '
        Me.Label_corr_16000.Location = New System.Drawing.Point(20, 160)
        Me.Label_corr_16000.Name = "Label_corr_16000"
        Me.Label_corr_16000.AutoSize = True
        Me.Label_corr_16000.Text = "16000 Hz"
        '
        'NumericUpDown_corr_16000
        '
        Me.NumericUpDown_corr_16000.Location = New System.Drawing.Point(90, 157)
        Me.NumericUpDown_corr_16000.Name = "NumericUpDown_corr_16000"
        Me.NumericUpDown_corr_16000.Size = New System.Drawing.Size(60, 22)
        Me.NumericUpDown_corr_16000.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        '
        'Label_corr_8000
        '
        Me.Label_corr_8000.Location = New System.Drawing.Point(170, 160)
        Me.Label_corr_8000.Name = "Label_corr_8000"
        Me.Label_corr_8000.AutoSize = True
        Me.Label_corr_8000.Text = "8000 Hz"
        '
        'NumericUpDown_corr_8000
        '
        Me.NumericUpDown_corr_8000.Location = New System.Drawing.Point(240, 157)
        Me.NumericUpDown_corr_8000.Name = "NumericUpDown_corr_8000"
        Me.NumericUpDown_corr_8000.Size = New System.Drawing.Size(60, 22)
        Me.NumericUpDown_corr_8000.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        '
        'Label_corr_4000
        '
        Me.Label_corr_4000.Location = New System.Drawing.Point(20, 192)
        Me.Label_corr_4000.Name = "Label_corr_4000"
        Me.Label_corr_4000.AutoSize = True
        Me.Label_corr_4000.Text = "4000 Hz"
        '
        'NumericUpDown_corr_4000
        '
        Me.NumericUpDown_corr_4000.Location = New System.Drawing.Point(90, 189)
        Me.NumericUpDown_corr_4000.Name = "NumericUpDown_corr_4000"
        Me.NumericUpDown_corr_4000.Size = New System.Drawing.Size(60, 22)
        Me.NumericUpDown_corr_4000.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        '
        'Label_corr_2000
        '
        Me.Label_corr_2000.Location = New System.Drawing.Point(170, 192)
        Me.Label_corr_2000.Name = "Label_corr_2000"
        Me.Label_corr_2000.AutoSize = True
        Me.Label_corr_2000.Text = "2000 Hz"
        '
        'NumericUpDown_corr_2000
        '
        Me.NumericUpDown_corr_2000.Location = New System.Drawing.Point(240, 189)
        Me.NumericUpDown_corr_2000.Name = "NumericUpDown_corr_2000"
        Me.NumericUpDown_corr_2000.Size = New System.Drawing.Size(60, 22)
        Me.NumericUpDown_corr_2000.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        '
        'Label_corr_1000
        '
        Me.Label_corr_1000.Location = New System.Drawing.Point(20, 224)
        Me.Label_corr_1000.Name = "Label_corr_1000"
        Me.Label_corr_1000.AutoSize = True
        Me.Label_corr_1000.Text = "1000 Hz"
        '
        'NumericUpDown_corr_1000
        '
        Me.NumericUpDown_corr_1000.Location = New System.Drawing.Point(90, 221)
        Me.NumericUpDown_corr_1000.Name = "NumericUpDown_corr_1000"
        Me.NumericUpDown_corr_1000.Size = New System.Drawing.Size(60, 22)
        Me.NumericUpDown_corr_1000.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        '
        'Label_corr_500
        '
        Me.Label_corr_500.Location = New System.Drawing.Point(170, 224)
        Me.Label_corr_500.Name = "Label_corr_500"
        Me.Label_corr_500.AutoSize = True
        Me.Label_corr_500.Text = "500 Hz"
        '
        'NumericUpDown_corr_500
        '
        Me.NumericUpDown_corr_500.Location = New System.Drawing.Point(240, 221)
        Me.NumericUpDown_corr_500.Name = "NumericUpDown_corr_500"
        Me.NumericUpDown_corr_500.Size = New System.Drawing.Size(60, 22)
        Me.NumericUpDown_corr_500.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        '
        'Label_corr_250
        '
        Me.Label_corr_250.Location = New System.Drawing.Point(20, 256)
        Me.Label_corr_250.Name = "Label_corr_250"
        Me.Label_corr_250.AutoSize = True
        Me.Label_corr_250.Text = "250 Hz"
        '
        'NumericUpDown_corr_250
        '
        Me.NumericUpDown_corr_250.Location = New System.Drawing.Point(90, 253)
        Me.NumericUpDown_corr_250.Name = "NumericUpDown_corr_250"
        Me.NumericUpDown_corr_250.Size = New System.Drawing.Size(60, 22)
        Me.NumericUpDown_corr_250.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        '
        'Label_corr_125
        '
        Me.Label_corr_125.Location = New System.Drawing.Point(170, 256)
        Me.Label_corr_125.Name = "Label_corr_125"
        Me.Label_corr_125.AutoSize = True
        Me.Label_corr_125.Text = "125 Hz"
        '
        'NumericUpDown_corr_125
        '
        Me.NumericUpDown_corr_125.Location = New System.Drawing.Point(240, 253)
        Me.NumericUpDown_corr_125.Name = "NumericUpDown_corr_125"
        Me.NumericUpDown_corr_125.Size = New System.Drawing.Size(60, 22)
        Me.NumericUpDown_corr_125.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        '
        'Button_default
        '
        Me.Button_default.Location = New System.Drawing.Point(20, 290)
        Me.Button_default.Name = "Button_default"
        Me.Button_default.Size = New System.Drawing.Size(150, 30)
        Me.Button_default.Text = "Default Values"
        Me.Button_default.UseVisualStyleBackColor = True
        '
        'RadioButton_white
        '
        Me.RadioButton_white.Location = New System.Drawing.Point(330, 20)
        Me.RadioButton_white.Name = "RadioButton_white"
        Me.RadioButton_white.AutoSize = True
        Me.RadioButton_white.Text = "White Background"
        '
        'RadioButton_black
        '
        Me.RadioButton_black.Location = New System.Drawing.Point(330, 45)
        Me.RadioButton_black.Name = "RadioButton_black"
        Me.RadioButton_black.AutoSize = True
        Me.RadioButton_black.Text = "Black Background"
        '
        'CheckBox_grid
        '
        Me.CheckBox_grid.Location = New System.Drawing.Point(330, 75)
        Me.CheckBox_grid.Name = "CheckBox_grid"
        Me.CheckBox_grid.AutoSize = True
        Me.CheckBox_grid.Text = "Grid"
        '
        'Label_color
        '
        Me.Label_color.Location = New System.Drawing.Point(330, 110)
        Me.Label_color.Name = "Label_color"
        Me.Label_color.AutoSize = True
        Me.Label_color.Text = "Trace Colour"
        '
        'ComboBox_color
        '
        Me.ComboBox_color.Location = New System.Drawing.Point(440, 107)
        Me.ComboBox_color.Name = "ComboBox_color"
        Me.ComboBox_color.Size = New System.Drawing.Size(120, 24)
        Me.ComboBox_color.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_color.Items.AddRange(New Object() {"Black", "White", "Blue", "Red"})
        '
        'Label_style
        '
        Me.Label_style.Location = New System.Drawing.Point(330, 145)
        Me.Label_style.Name = "Label_style"
        Me.Label_style.AutoSize = True
        Me.Label_style.Text = "Trace Style"
        '
        'ComboBox_style
        '
        Me.ComboBox_style.Location = New System.Drawing.Point(440, 142)
        Me.ComboBox_style.Name = "ComboBox_style"
        Me.ComboBox_style.Size = New System.Drawing.Size(120, 24)
        Me.ComboBox_style.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_style.Items.AddRange(New Object() {"Line", "Red and Blue Fill", "Black Fill"})
        '
        'CheckBox_SN
        '
        Me.CheckBox_SN.Location = New System.Drawing.Point(330, 180)
        Me.CheckBox_SN.Name = "CheckBox_SN"
        Me.CheckBox_SN.AutoSize = True
        Me.CheckBox_SN.Text = "S/N Readout"
        '
        'Button_cursor
        '
        Me.Button_cursor.Location = New System.Drawing.Point(330, 215)
        Me.Button_cursor.Name = "Button_cursor"
        Me.Button_cursor.Size = New System.Drawing.Size(230, 30)
        Me.Button_cursor.Text = "Time Cursor Calibration"
        Me.Button_cursor.UseVisualStyleBackColor = True
        '
        'Button_password
        '
        Me.Button_password.Location = New System.Drawing.Point(20, 345)
        Me.Button_password.Name = "Button_password"
        Me.Button_password.Size = New System.Drawing.Size(130, 30)
        Me.Button_password.Text = "Unit Code"
        Me.Button_password.UseVisualStyleBackColor = True
        '
        'Button_fase
        '
        Me.Button_fase.Location = New System.Drawing.Point(160, 345)
        Me.Button_fase.Name = "Button_fase"
        Me.Button_fase.Size = New System.Drawing.Size(130, 30)
        Me.Button_fase.Text = "Phase"
        Me.Button_fase.UseVisualStyleBackColor = True
        '
        'Button_display
        '
        Me.Button_display.Location = New System.Drawing.Point(300, 345)
        Me.Button_display.Name = "Button_display"
        Me.Button_display.Size = New System.Drawing.Size(130, 30)
        Me.Button_display.Text = "Display"
        Me.Button_display.UseVisualStyleBackColor = True
        '
        'Button_OK
        '
        Me.Button_OK.Location = New System.Drawing.Point(470, 340)
        Me.Button_OK.Name = "Button_OK"
        Me.Button_OK.Size = New System.Drawing.Size(90, 40)
        Me.Button_OK.Text = "OK"
        Me.Button_OK.UseVisualStyleBackColor = True
        '
        'Form_Init
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(590, 400)
        Me.Controls.Add(Me.Label_Fs_running)
        Me.Controls.Add(Me.ComboBox_Fs_running)
        Me.Controls.Add(Me.Label_N_running)
        Me.Controls.Add(Me.ComboBox_N_running)
        Me.Controls.Add(Me.Label_master)
        Me.Controls.Add(Me.TextBox_master)
        Me.Controls.Add(Me.Label_corr)
        Me.Controls.Add(Me.Label_corr_16000)
        Me.Controls.Add(Me.NumericUpDown_corr_16000)
        Me.Controls.Add(Me.Label_corr_8000)
        Me.Controls.Add(Me.NumericUpDown_corr_8000)
        Me.Controls.Add(Me.Label_corr_4000)
        Me.Controls.Add(Me.NumericUpDown_corr_4000)
        Me.Controls.Add(Me.Label_corr_2000)
        Me.Controls.Add(Me.NumericUpDown_corr_2000)
        Me.Controls.Add(Me.Label_corr_1000)
        Me.Controls.Add(Me.NumericUpDown_corr_1000)
        Me.Controls.Add(Me.Label_corr_500)
        Me.Controls.Add(Me.NumericUpDown_corr_500)
        Me.Controls.Add(Me.Label_corr_250)
        Me.Controls.Add(Me.NumericUpDown_corr_250)
        Me.Controls.Add(Me.Label_corr_125)
        Me.Controls.Add(Me.NumericUpDown_corr_125)
        Me.Controls.Add(Me.Button_default)
        Me.Controls.Add(Me.RadioButton_white)
        Me.Controls.Add(Me.RadioButton_black)
        Me.Controls.Add(Me.CheckBox_grid)
        Me.Controls.Add(Me.Label_color)
        Me.Controls.Add(Me.ComboBox_color)
        Me.Controls.Add(Me.Label_style)
        Me.Controls.Add(Me.ComboBox_style)
        Me.Controls.Add(Me.CheckBox_SN)
        Me.Controls.Add(Me.Button_cursor)
        Me.Controls.Add(Me.Button_password)
        Me.Controls.Add(Me.Button_fase)
        Me.Controls.Add(Me.Button_display)
        Me.Controls.Add(Me.Button_OK)
        Me.Name = "Form_Init"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "RUNNING PARAMETERS"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label_Fs_running As System.Windows.Forms.Label
    Friend WithEvents ComboBox_Fs_running As System.Windows.Forms.ComboBox
    Friend WithEvents Label_N_running As System.Windows.Forms.Label
    Friend WithEvents ComboBox_N_running As System.Windows.Forms.ComboBox
    Friend WithEvents Label_master As System.Windows.Forms.Label
    Friend WithEvents TextBox_master As System.Windows.Forms.TextBox
    Friend WithEvents Label_corr As System.Windows.Forms.Label
    Friend WithEvents Label_corr_16000 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown_corr_16000 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label_corr_8000 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown_corr_8000 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label_corr_4000 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown_corr_4000 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label_corr_2000 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown_corr_2000 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label_corr_1000 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown_corr_1000 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label_corr_500 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown_corr_500 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label_corr_250 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown_corr_250 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label_corr_125 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown_corr_125 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Button_default As System.Windows.Forms.Button
    Friend WithEvents RadioButton_white As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton_black As System.Windows.Forms.RadioButton
    Friend WithEvents CheckBox_grid As System.Windows.Forms.CheckBox
    Friend WithEvents Label_color As System.Windows.Forms.Label
    Friend WithEvents ComboBox_color As System.Windows.Forms.ComboBox
    Friend WithEvents Label_style As System.Windows.Forms.Label
    Friend WithEvents ComboBox_style As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox_SN As System.Windows.Forms.CheckBox
    Friend WithEvents Button_cursor As System.Windows.Forms.Button
    Friend WithEvents Button_password As System.Windows.Forms.Button
    Friend WithEvents Button_fase As System.Windows.Forms.Button
    Friend WithEvents Button_display As System.Windows.Forms.Button
    Friend WithEvents Button_OK As System.Windows.Forms.Button
End Class
