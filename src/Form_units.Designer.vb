<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_units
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_units))
        Me.OK = New System.Windows.Forms.Button()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Check48 = New System.Windows.Forms.CheckBox()
        Me.Check47 = New System.Windows.Forms.CheckBox()
        Me.Check46 = New System.Windows.Forms.CheckBox()
        Me.Check45 = New System.Windows.Forms.CheckBox()
        Me.Check44 = New System.Windows.Forms.CheckBox()
        Me.Check43 = New System.Windows.Forms.CheckBox()
        Me.Check42 = New System.Windows.Forms.CheckBox()
        Me.Check41 = New System.Windows.Forms.CheckBox()
        Me.Check40 = New System.Windows.Forms.CheckBox()
        Me.Check39 = New System.Windows.Forms.CheckBox()
        Me.Check38 = New System.Windows.Forms.CheckBox()
        Me.Check37 = New System.Windows.Forms.CheckBox()
        Me.Check36 = New System.Windows.Forms.CheckBox()
        Me.Check35 = New System.Windows.Forms.CheckBox()
        Me.Check34 = New System.Windows.Forms.CheckBox()
        Me.Check33 = New System.Windows.Forms.CheckBox()
        Me.Check32 = New System.Windows.Forms.CheckBox()
        Me.Check31 = New System.Windows.Forms.CheckBox()
        Me.Check30 = New System.Windows.Forms.CheckBox()
        Me.Check29 = New System.Windows.Forms.CheckBox()
        Me.Check28 = New System.Windows.Forms.CheckBox()
        Me.Check27 = New System.Windows.Forms.CheckBox()
        Me.Check26 = New System.Windows.Forms.CheckBox()
        Me.Check25 = New System.Windows.Forms.CheckBox()
        Me.Check9 = New System.Windows.Forms.CheckBox()
        Me.Check8 = New System.Windows.Forms.CheckBox()
        Me.Check7 = New System.Windows.Forms.CheckBox()
        Me.Check6 = New System.Windows.Forms.CheckBox()
        Me.Check5 = New System.Windows.Forms.CheckBox()
        Me.Check4 = New System.Windows.Forms.CheckBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Check24 = New System.Windows.Forms.CheckBox()
        Me.Check23 = New System.Windows.Forms.CheckBox()
        Me.Check22 = New System.Windows.Forms.CheckBox()
        Me.Check21 = New System.Windows.Forms.CheckBox()
        Me.Check20 = New System.Windows.Forms.CheckBox()
        Me.Check19 = New System.Windows.Forms.CheckBox()
        Me.Check18 = New System.Windows.Forms.CheckBox()
        Me.Check17 = New System.Windows.Forms.CheckBox()
        Me.Check16 = New System.Windows.Forms.CheckBox()
        Me.Check15 = New System.Windows.Forms.CheckBox()
        Me.Check14 = New System.Windows.Forms.CheckBox()
        Me.Check13 = New System.Windows.Forms.CheckBox()
        Me.Check12 = New System.Windows.Forms.CheckBox()
        Me.Check11 = New System.Windows.Forms.CheckBox()
        Me.Check10 = New System.Windows.Forms.CheckBox()
        Me.Check3 = New System.Windows.Forms.CheckBox()
        Me.Check2 = New System.Windows.Forms.CheckBox()
        Me.Check1 = New System.Windows.Forms.CheckBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Timer_status = New System.Windows.Forms.Timer(Me.components)
        Me.Check_TRG = New System.Windows.Forms.CheckBox()
        Me.V_TRG = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label_freq = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Label3 = New System.Windows.Forms.Label()
        Me.barra_MOM = New System.Windows.Forms.ProgressBar()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.SuspendLayout()
        '
        'OK
        '
        Me.OK.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.OK.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OK.Location = New System.Drawing.Point(1044, 457)
        Me.OK.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.OK.Name = "OK"
        Me.OK.Size = New System.Drawing.Size(76, 72)
        Me.OK.TabIndex = 0
        Me.OK.Text = "OK"
        Me.OK.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TabControl1.Appearance = System.Windows.Forms.TabAppearance.Buttons
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Location = New System.Drawing.Point(14, 10)
        Me.TabControl1.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(961, 457)
        Me.TabControl1.TabIndex = 3
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.White
        Me.TabPage1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabPage1.Controls.Add(Me.Check48)
        Me.TabPage1.Controls.Add(Me.Check47)
        Me.TabPage1.Controls.Add(Me.Check46)
        Me.TabPage1.Controls.Add(Me.Check45)
        Me.TabPage1.Controls.Add(Me.Check44)
        Me.TabPage1.Controls.Add(Me.Check43)
        Me.TabPage1.Controls.Add(Me.Check42)
        Me.TabPage1.Controls.Add(Me.Check41)
        Me.TabPage1.Controls.Add(Me.Check40)
        Me.TabPage1.Controls.Add(Me.Check39)
        Me.TabPage1.Controls.Add(Me.Check38)
        Me.TabPage1.Controls.Add(Me.Check37)
        Me.TabPage1.Controls.Add(Me.Check36)
        Me.TabPage1.Controls.Add(Me.Check35)
        Me.TabPage1.Controls.Add(Me.Check34)
        Me.TabPage1.Controls.Add(Me.Check33)
        Me.TabPage1.Controls.Add(Me.Check32)
        Me.TabPage1.Controls.Add(Me.Check31)
        Me.TabPage1.Controls.Add(Me.Check30)
        Me.TabPage1.Controls.Add(Me.Check29)
        Me.TabPage1.Controls.Add(Me.Check28)
        Me.TabPage1.Controls.Add(Me.Check27)
        Me.TabPage1.Controls.Add(Me.Check26)
        Me.TabPage1.Controls.Add(Me.Check25)
        Me.TabPage1.Controls.Add(Me.Check9)
        Me.TabPage1.Controls.Add(Me.Check8)
        Me.TabPage1.Controls.Add(Me.Check7)
        Me.TabPage1.Controls.Add(Me.Check6)
        Me.TabPage1.Controls.Add(Me.Check5)
        Me.TabPage1.Controls.Add(Me.Check4)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.Check24)
        Me.TabPage1.Controls.Add(Me.Check23)
        Me.TabPage1.Controls.Add(Me.Check22)
        Me.TabPage1.Controls.Add(Me.Check21)
        Me.TabPage1.Controls.Add(Me.Check20)
        Me.TabPage1.Controls.Add(Me.Check19)
        Me.TabPage1.Controls.Add(Me.Check18)
        Me.TabPage1.Controls.Add(Me.Check17)
        Me.TabPage1.Controls.Add(Me.Check16)
        Me.TabPage1.Controls.Add(Me.Check15)
        Me.TabPage1.Controls.Add(Me.Check14)
        Me.TabPage1.Controls.Add(Me.Check13)
        Me.TabPage1.Controls.Add(Me.Check12)
        Me.TabPage1.Controls.Add(Me.Check11)
        Me.TabPage1.Controls.Add(Me.Check10)
        Me.TabPage1.Controls.Add(Me.Check3)
        Me.TabPage1.Controls.Add(Me.Check2)
        Me.TabPage1.Controls.Add(Me.Check1)
        Me.TabPage1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TabPage1.Location = New System.Drawing.Point(4, 37)
        Me.TabPage1.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.TabPage1.Size = New System.Drawing.Size(953, 416)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Units from 1 to 48"
        '
        'Check48
        '
        Me.Check48.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Check48.Checked = True
        Me.Check48.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check48.Enabled = False
        Me.Check48.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.Check48.FlatAppearance.BorderSize = 5
        Me.Check48.FlatAppearance.CheckedBackColor = System.Drawing.Color.White
        Me.Check48.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Check48.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Check48.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Check48.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Check48.Location = New System.Drawing.Point(768, 377)
        Me.Check48.Margin = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.Check48.Name = "Check48"
        Me.Check48.Size = New System.Drawing.Size(94, 20)
        Me.Check48.TabIndex = 94
        Me.Check48.Text = "48"
        Me.Check48.UseVisualStyleBackColor = False
        '
        'Check47
        '
        Me.Check47.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Check47.Checked = True
        Me.Check47.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check47.Enabled = False
        Me.Check47.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.Check47.FlatAppearance.BorderSize = 5
        Me.Check47.FlatAppearance.CheckedBackColor = System.Drawing.Color.White
        Me.Check47.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Check47.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Check47.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Check47.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Check47.Location = New System.Drawing.Point(768, 320)
        Me.Check47.Margin = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.Check47.Name = "Check47"
        Me.Check47.Size = New System.Drawing.Size(94, 20)
        Me.Check47.TabIndex = 93
        Me.Check47.Text = "47"
        Me.Check47.UseVisualStyleBackColor = False
        '
        'Check46
        '
        Me.Check46.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Check46.Checked = True
        Me.Check46.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check46.Enabled = False
        Me.Check46.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.Check46.FlatAppearance.BorderSize = 5
        Me.Check46.FlatAppearance.CheckedBackColor = System.Drawing.Color.White
        Me.Check46.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Check46.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Check46.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Check46.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Check46.Location = New System.Drawing.Point(768, 274)
        Me.Check46.Margin = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.Check46.Name = "Check46"
        Me.Check46.Size = New System.Drawing.Size(94, 20)
        Me.Check46.TabIndex = 92
        Me.Check46.Text = "46"
        Me.Check46.UseVisualStyleBackColor = False
        '
        'Check45
        '
        Me.Check45.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Check45.Checked = True
        Me.Check45.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check45.Enabled = False
        Me.Check45.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.Check45.FlatAppearance.BorderSize = 5
        Me.Check45.FlatAppearance.CheckedBackColor = System.Drawing.Color.White
        Me.Check45.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Check45.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Check45.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Check45.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Check45.Location = New System.Drawing.Point(768, 226)
        Me.Check45.Margin = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.Check45.Name = "Check45"
        Me.Check45.Size = New System.Drawing.Size(94, 20)
        Me.Check45.TabIndex = 91
        Me.Check45.Text = "45"
        Me.Check45.UseVisualStyleBackColor = False
        '
        'Check44
        '
        Me.Check44.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Check44.Checked = True
        Me.Check44.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check44.Enabled = False
        Me.Check44.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.Check44.FlatAppearance.BorderSize = 5
        Me.Check44.FlatAppearance.CheckedBackColor = System.Drawing.Color.White
        Me.Check44.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Check44.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Check44.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Check44.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Check44.Location = New System.Drawing.Point(768, 172)
        Me.Check44.Margin = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.Check44.Name = "Check44"
        Me.Check44.Size = New System.Drawing.Size(94, 20)
        Me.Check44.TabIndex = 90
        Me.Check44.Text = "44"
        Me.Check44.UseVisualStyleBackColor = False
        '
        'Check43
        '
        Me.Check43.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Check43.Checked = True
        Me.Check43.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check43.Enabled = False
        Me.Check43.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.Check43.FlatAppearance.BorderSize = 5
        Me.Check43.FlatAppearance.CheckedBackColor = System.Drawing.Color.White
        Me.Check43.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Check43.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Check43.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Check43.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Check43.Location = New System.Drawing.Point(768, 128)
        Me.Check43.Margin = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.Check43.Name = "Check43"
        Me.Check43.Size = New System.Drawing.Size(94, 20)
        Me.Check43.TabIndex = 89
        Me.Check43.Text = "43"
        Me.Check43.UseVisualStyleBackColor = False
        '
        'Check42
        '
        Me.Check42.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Check42.Checked = True
        Me.Check42.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check42.Enabled = False
        Me.Check42.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.Check42.FlatAppearance.BorderSize = 5
        Me.Check42.FlatAppearance.CheckedBackColor = System.Drawing.Color.White
        Me.Check42.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Check42.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Check42.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Check42.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Check42.Location = New System.Drawing.Point(768, 77)
        Me.Check42.Margin = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.Check42.Name = "Check42"
        Me.Check42.Size = New System.Drawing.Size(94, 20)
        Me.Check42.TabIndex = 88
        Me.Check42.Text = "42"
        Me.Check42.UseVisualStyleBackColor = False
        '
        'Check41
        '
        Me.Check41.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Check41.Checked = True
        Me.Check41.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check41.Enabled = False
        Me.Check41.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.Check41.FlatAppearance.BorderSize = 5
        Me.Check41.FlatAppearance.CheckedBackColor = System.Drawing.Color.White
        Me.Check41.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Check41.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Check41.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Check41.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Check41.Location = New System.Drawing.Point(768, 28)
        Me.Check41.Margin = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.Check41.Name = "Check41"
        Me.Check41.Size = New System.Drawing.Size(94, 20)
        Me.Check41.TabIndex = 87
        Me.Check41.Text = "41"
        Me.Check41.UseVisualStyleBackColor = False
        '
        'Check40
        '
        Me.Check40.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Check40.Checked = True
        Me.Check40.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check40.Enabled = False
        Me.Check40.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.Check40.FlatAppearance.BorderSize = 5
        Me.Check40.FlatAppearance.CheckedBackColor = System.Drawing.Color.White
        Me.Check40.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Check40.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Check40.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Check40.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Check40.Location = New System.Drawing.Point(620, 376)
        Me.Check40.Margin = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.Check40.Name = "Check40"
        Me.Check40.Size = New System.Drawing.Size(94, 20)
        Me.Check40.TabIndex = 86
        Me.Check40.Text = "40"
        Me.Check40.UseVisualStyleBackColor = False
        '
        'Check39
        '
        Me.Check39.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Check39.Checked = True
        Me.Check39.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check39.Enabled = False
        Me.Check39.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.Check39.FlatAppearance.BorderSize = 5
        Me.Check39.FlatAppearance.CheckedBackColor = System.Drawing.Color.White
        Me.Check39.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Check39.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Check39.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Check39.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Check39.Location = New System.Drawing.Point(620, 320)
        Me.Check39.Margin = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.Check39.Name = "Check39"
        Me.Check39.Size = New System.Drawing.Size(94, 20)
        Me.Check39.TabIndex = 85
        Me.Check39.Text = "39"
        Me.Check39.UseVisualStyleBackColor = False
        '
        'Check38
        '
        Me.Check38.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Check38.Checked = True
        Me.Check38.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check38.Enabled = False
        Me.Check38.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.Check38.FlatAppearance.BorderSize = 5
        Me.Check38.FlatAppearance.CheckedBackColor = System.Drawing.Color.White
        Me.Check38.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Check38.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Check38.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Check38.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Check38.Location = New System.Drawing.Point(620, 275)
        Me.Check38.Margin = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.Check38.Name = "Check38"
        Me.Check38.Size = New System.Drawing.Size(94, 20)
        Me.Check38.TabIndex = 84
        Me.Check38.Text = "38"
        Me.Check38.UseVisualStyleBackColor = False
        '
        'Check37
        '
        Me.Check37.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Check37.Checked = True
        Me.Check37.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check37.Enabled = False
        Me.Check37.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.Check37.FlatAppearance.BorderSize = 5
        Me.Check37.FlatAppearance.CheckedBackColor = System.Drawing.Color.White
        Me.Check37.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Check37.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Check37.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Check37.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Check37.Location = New System.Drawing.Point(620, 226)
        Me.Check37.Margin = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.Check37.Name = "Check37"
        Me.Check37.Size = New System.Drawing.Size(94, 20)
        Me.Check37.TabIndex = 83
        Me.Check37.Text = "37"
        Me.Check37.UseVisualStyleBackColor = False
        '
        'Check36
        '
        Me.Check36.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Check36.Checked = True
        Me.Check36.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check36.Enabled = False
        Me.Check36.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.Check36.FlatAppearance.BorderSize = 5
        Me.Check36.FlatAppearance.CheckedBackColor = System.Drawing.Color.White
        Me.Check36.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Check36.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Check36.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Check36.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Check36.Location = New System.Drawing.Point(620, 170)
        Me.Check36.Margin = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.Check36.Name = "Check36"
        Me.Check36.Size = New System.Drawing.Size(94, 20)
        Me.Check36.TabIndex = 82
        Me.Check36.Text = "36"
        Me.Check36.UseVisualStyleBackColor = False
        '
        'Check35
        '
        Me.Check35.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Check35.Checked = True
        Me.Check35.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check35.Enabled = False
        Me.Check35.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.Check35.FlatAppearance.BorderSize = 5
        Me.Check35.FlatAppearance.CheckedBackColor = System.Drawing.Color.White
        Me.Check35.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Check35.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Check35.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Check35.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Check35.Location = New System.Drawing.Point(620, 128)
        Me.Check35.Margin = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.Check35.Name = "Check35"
        Me.Check35.Size = New System.Drawing.Size(94, 20)
        Me.Check35.TabIndex = 81
        Me.Check35.Text = "35"
        Me.Check35.UseVisualStyleBackColor = False
        '
        'Check34
        '
        Me.Check34.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Check34.Checked = True
        Me.Check34.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check34.Enabled = False
        Me.Check34.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.Check34.FlatAppearance.BorderSize = 5
        Me.Check34.FlatAppearance.CheckedBackColor = System.Drawing.Color.White
        Me.Check34.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Check34.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Check34.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Check34.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Check34.Location = New System.Drawing.Point(620, 81)
        Me.Check34.Margin = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.Check34.Name = "Check34"
        Me.Check34.Size = New System.Drawing.Size(94, 20)
        Me.Check34.TabIndex = 80
        Me.Check34.Text = "34"
        Me.Check34.UseVisualStyleBackColor = False
        '
        'Check33
        '
        Me.Check33.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Check33.Checked = True
        Me.Check33.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check33.Enabled = False
        Me.Check33.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.Check33.FlatAppearance.BorderSize = 5
        Me.Check33.FlatAppearance.CheckedBackColor = System.Drawing.Color.White
        Me.Check33.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Check33.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Check33.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Check33.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Check33.Location = New System.Drawing.Point(620, 26)
        Me.Check33.Margin = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.Check33.Name = "Check33"
        Me.Check33.Size = New System.Drawing.Size(94, 20)
        Me.Check33.TabIndex = 79
        Me.Check33.Text = "33"
        Me.Check33.UseVisualStyleBackColor = False
        '
        'Check32
        '
        Me.Check32.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Check32.Checked = True
        Me.Check32.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check32.Enabled = False
        Me.Check32.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.Check32.FlatAppearance.BorderSize = 5
        Me.Check32.FlatAppearance.CheckedBackColor = System.Drawing.Color.White
        Me.Check32.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Check32.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Check32.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Check32.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Check32.Location = New System.Drawing.Point(472, 376)
        Me.Check32.Margin = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.Check32.Name = "Check32"
        Me.Check32.Size = New System.Drawing.Size(94, 22)
        Me.Check32.TabIndex = 78
        Me.Check32.Text = "32"
        Me.Check32.UseVisualStyleBackColor = False
        '
        'Check31
        '
        Me.Check31.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Check31.Checked = True
        Me.Check31.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check31.Enabled = False
        Me.Check31.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.Check31.FlatAppearance.BorderSize = 5
        Me.Check31.FlatAppearance.CheckedBackColor = System.Drawing.Color.White
        Me.Check31.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Check31.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Check31.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Check31.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Check31.Location = New System.Drawing.Point(472, 325)
        Me.Check31.Margin = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.Check31.Name = "Check31"
        Me.Check31.Size = New System.Drawing.Size(94, 19)
        Me.Check31.TabIndex = 77
        Me.Check31.Text = "31"
        Me.Check31.UseVisualStyleBackColor = False
        '
        'Check30
        '
        Me.Check30.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Check30.Checked = True
        Me.Check30.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check30.Enabled = False
        Me.Check30.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.Check30.FlatAppearance.BorderSize = 5
        Me.Check30.FlatAppearance.CheckedBackColor = System.Drawing.Color.White
        Me.Check30.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Check30.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Check30.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Check30.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Check30.Location = New System.Drawing.Point(472, 275)
        Me.Check30.Margin = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.Check30.Name = "Check30"
        Me.Check30.Size = New System.Drawing.Size(94, 22)
        Me.Check30.TabIndex = 76
        Me.Check30.Text = "30"
        Me.Check30.UseVisualStyleBackColor = False
        '
        'Check29
        '
        Me.Check29.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Check29.Checked = True
        Me.Check29.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check29.Enabled = False
        Me.Check29.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.Check29.FlatAppearance.BorderSize = 5
        Me.Check29.FlatAppearance.CheckedBackColor = System.Drawing.Color.White
        Me.Check29.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Check29.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Check29.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Check29.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Check29.Location = New System.Drawing.Point(472, 226)
        Me.Check29.Margin = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.Check29.Name = "Check29"
        Me.Check29.Size = New System.Drawing.Size(94, 22)
        Me.Check29.TabIndex = 75
        Me.Check29.Text = "29"
        Me.Check29.UseVisualStyleBackColor = False
        '
        'Check28
        '
        Me.Check28.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Check28.Checked = True
        Me.Check28.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check28.Enabled = False
        Me.Check28.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.Check28.FlatAppearance.BorderSize = 5
        Me.Check28.FlatAppearance.CheckedBackColor = System.Drawing.Color.White
        Me.Check28.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Check28.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Check28.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Check28.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Check28.Location = New System.Drawing.Point(472, 170)
        Me.Check28.Margin = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.Check28.Name = "Check28"
        Me.Check28.Size = New System.Drawing.Size(94, 22)
        Me.Check28.TabIndex = 74
        Me.Check28.Text = "28"
        Me.Check28.UseVisualStyleBackColor = False
        '
        'Check27
        '
        Me.Check27.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Check27.Checked = True
        Me.Check27.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check27.Enabled = False
        Me.Check27.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.Check27.FlatAppearance.BorderSize = 5
        Me.Check27.FlatAppearance.CheckedBackColor = System.Drawing.Color.White
        Me.Check27.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Check27.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Check27.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Check27.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Check27.Location = New System.Drawing.Point(472, 128)
        Me.Check27.Margin = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.Check27.Name = "Check27"
        Me.Check27.Size = New System.Drawing.Size(94, 19)
        Me.Check27.TabIndex = 73
        Me.Check27.Text = "27"
        Me.Check27.UseVisualStyleBackColor = False
        '
        'Check26
        '
        Me.Check26.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Check26.Checked = True
        Me.Check26.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check26.Enabled = False
        Me.Check26.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.Check26.FlatAppearance.BorderSize = 5
        Me.Check26.FlatAppearance.CheckedBackColor = System.Drawing.Color.White
        Me.Check26.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Check26.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Check26.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Check26.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Check26.Location = New System.Drawing.Point(472, 77)
        Me.Check26.Margin = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.Check26.Name = "Check26"
        Me.Check26.Size = New System.Drawing.Size(94, 22)
        Me.Check26.TabIndex = 72
        Me.Check26.Text = "26"
        Me.Check26.UseVisualStyleBackColor = False
        '
        'Check25
        '
        Me.Check25.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Check25.Checked = True
        Me.Check25.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check25.Enabled = False
        Me.Check25.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.Check25.FlatAppearance.BorderSize = 5
        Me.Check25.FlatAppearance.CheckedBackColor = System.Drawing.Color.White
        Me.Check25.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Check25.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Check25.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Check25.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Check25.Location = New System.Drawing.Point(472, 27)
        Me.Check25.Margin = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.Check25.Name = "Check25"
        Me.Check25.Size = New System.Drawing.Size(94, 22)
        Me.Check25.TabIndex = 71
        Me.Check25.Text = "25"
        Me.Check25.UseVisualStyleBackColor = False
        '
        'Check9
        '
        Me.Check9.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Check9.Checked = True
        Me.Check9.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check9.Enabled = False
        Me.Check9.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.Check9.FlatAppearance.BorderSize = 5
        Me.Check9.FlatAppearance.CheckedBackColor = System.Drawing.Color.White
        Me.Check9.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Check9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Check9.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Check9.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Check9.Location = New System.Drawing.Point(169, 24)
        Me.Check9.Margin = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.Check9.Name = "Check9"
        Me.Check9.Size = New System.Drawing.Size(90, 22)
        Me.Check9.TabIndex = 54
        Me.Check9.Text = "9"
        Me.Check9.UseVisualStyleBackColor = False
        '
        'Check8
        '
        Me.Check8.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Check8.Checked = True
        Me.Check8.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check8.Enabled = False
        Me.Check8.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.Check8.FlatAppearance.BorderSize = 5
        Me.Check8.FlatAppearance.CheckedBackColor = System.Drawing.Color.White
        Me.Check8.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Check8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Check8.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Check8.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Check8.Location = New System.Drawing.Point(12, 370)
        Me.Check8.Margin = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.Check8.Name = "Check8"
        Me.Check8.Size = New System.Drawing.Size(105, 22)
        Me.Check8.TabIndex = 53
        Me.Check8.Text = "8"
        Me.Check8.UseVisualStyleBackColor = False
        '
        'Check7
        '
        Me.Check7.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Check7.Checked = True
        Me.Check7.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check7.Enabled = False
        Me.Check7.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.Check7.FlatAppearance.BorderSize = 5
        Me.Check7.FlatAppearance.CheckedBackColor = System.Drawing.Color.White
        Me.Check7.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Check7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Check7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Check7.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Check7.Location = New System.Drawing.Point(12, 320)
        Me.Check7.Margin = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.Check7.Name = "Check7"
        Me.Check7.Size = New System.Drawing.Size(105, 22)
        Me.Check7.TabIndex = 52
        Me.Check7.Text = "7"
        Me.Check7.UseVisualStyleBackColor = False
        '
        'Check6
        '
        Me.Check6.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Check6.Checked = True
        Me.Check6.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check6.Enabled = False
        Me.Check6.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.Check6.FlatAppearance.BorderSize = 5
        Me.Check6.FlatAppearance.CheckedBackColor = System.Drawing.Color.White
        Me.Check6.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Check6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Check6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Check6.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Check6.Location = New System.Drawing.Point(11, 275)
        Me.Check6.Margin = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.Check6.Name = "Check6"
        Me.Check6.Size = New System.Drawing.Size(106, 22)
        Me.Check6.TabIndex = 51
        Me.Check6.Text = "6"
        Me.Check6.UseVisualStyleBackColor = False
        '
        'Check5
        '
        Me.Check5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Check5.Checked = True
        Me.Check5.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check5.Enabled = False
        Me.Check5.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.Check5.FlatAppearance.BorderSize = 5
        Me.Check5.FlatAppearance.CheckedBackColor = System.Drawing.Color.White
        Me.Check5.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Check5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Check5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Check5.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Check5.Location = New System.Drawing.Point(11, 223)
        Me.Check5.Margin = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.Check5.Name = "Check5"
        Me.Check5.Size = New System.Drawing.Size(106, 22)
        Me.Check5.TabIndex = 50
        Me.Check5.Text = "5"
        Me.Check5.UseVisualStyleBackColor = False
        '
        'Check4
        '
        Me.Check4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Check4.Checked = True
        Me.Check4.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check4.Enabled = False
        Me.Check4.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.Check4.FlatAppearance.BorderSize = 5
        Me.Check4.FlatAppearance.CheckedBackColor = System.Drawing.Color.White
        Me.Check4.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Check4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Check4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Check4.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Check4.Location = New System.Drawing.Point(11, 170)
        Me.Check4.Margin = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.Check4.Name = "Check4"
        Me.Check4.Size = New System.Drawing.Size(106, 22)
        Me.Check4.TabIndex = 49
        Me.Check4.Text = "4"
        Me.Check4.UseVisualStyleBackColor = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(72, 541)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(0, 17)
        Me.Label4.TabIndex = 42
        '
        'Check24
        '
        Me.Check24.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Check24.Checked = True
        Me.Check24.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check24.Enabled = False
        Me.Check24.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.Check24.FlatAppearance.BorderSize = 5
        Me.Check24.FlatAppearance.CheckedBackColor = System.Drawing.Color.White
        Me.Check24.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Check24.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Check24.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Check24.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Check24.Location = New System.Drawing.Point(322, 376)
        Me.Check24.Margin = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.Check24.Name = "Check24"
        Me.Check24.Size = New System.Drawing.Size(94, 22)
        Me.Check24.TabIndex = 30
        Me.Check24.Text = "24"
        Me.Check24.UseVisualStyleBackColor = False
        '
        'Check23
        '
        Me.Check23.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Check23.Checked = True
        Me.Check23.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check23.Enabled = False
        Me.Check23.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.Check23.FlatAppearance.BorderSize = 5
        Me.Check23.FlatAppearance.CheckedBackColor = System.Drawing.Color.White
        Me.Check23.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Check23.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Check23.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Check23.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Check23.Location = New System.Drawing.Point(322, 323)
        Me.Check23.Margin = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.Check23.Name = "Check23"
        Me.Check23.Size = New System.Drawing.Size(94, 23)
        Me.Check23.TabIndex = 29
        Me.Check23.Text = "23"
        Me.Check23.UseVisualStyleBackColor = False
        '
        'Check22
        '
        Me.Check22.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Check22.Checked = True
        Me.Check22.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check22.Enabled = False
        Me.Check22.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.Check22.FlatAppearance.BorderSize = 5
        Me.Check22.FlatAppearance.CheckedBackColor = System.Drawing.Color.White
        Me.Check22.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Check22.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Check22.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Check22.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Check22.Location = New System.Drawing.Point(322, 276)
        Me.Check22.Margin = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.Check22.Name = "Check22"
        Me.Check22.Size = New System.Drawing.Size(94, 22)
        Me.Check22.TabIndex = 27
        Me.Check22.Text = "22"
        Me.Check22.UseVisualStyleBackColor = False
        '
        'Check21
        '
        Me.Check21.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Check21.Checked = True
        Me.Check21.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check21.Enabled = False
        Me.Check21.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.Check21.FlatAppearance.BorderSize = 5
        Me.Check21.FlatAppearance.CheckedBackColor = System.Drawing.Color.White
        Me.Check21.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Check21.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Check21.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Check21.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Check21.Location = New System.Drawing.Point(322, 222)
        Me.Check21.Margin = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.Check21.Name = "Check21"
        Me.Check21.Size = New System.Drawing.Size(94, 22)
        Me.Check21.TabIndex = 26
        Me.Check21.Text = "21"
        Me.Check21.UseVisualStyleBackColor = False
        '
        'Check20
        '
        Me.Check20.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Check20.Checked = True
        Me.Check20.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check20.Enabled = False
        Me.Check20.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.Check20.FlatAppearance.BorderSize = 5
        Me.Check20.FlatAppearance.CheckedBackColor = System.Drawing.Color.White
        Me.Check20.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Check20.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Check20.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Check20.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Check20.Location = New System.Drawing.Point(322, 170)
        Me.Check20.Margin = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.Check20.Name = "Check20"
        Me.Check20.Size = New System.Drawing.Size(94, 22)
        Me.Check20.TabIndex = 25
        Me.Check20.Text = "20"
        Me.Check20.UseVisualStyleBackColor = False
        '
        'Check19
        '
        Me.Check19.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Check19.Checked = True
        Me.Check19.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check19.Enabled = False
        Me.Check19.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.Check19.FlatAppearance.BorderSize = 5
        Me.Check19.FlatAppearance.CheckedBackColor = System.Drawing.Color.White
        Me.Check19.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Check19.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Check19.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Check19.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Check19.Location = New System.Drawing.Point(322, 128)
        Me.Check19.Margin = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.Check19.Name = "Check19"
        Me.Check19.Size = New System.Drawing.Size(94, 19)
        Me.Check19.TabIndex = 24
        Me.Check19.Text = "19"
        Me.Check19.UseVisualStyleBackColor = False
        '
        'Check18
        '
        Me.Check18.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Check18.Checked = True
        Me.Check18.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check18.Enabled = False
        Me.Check18.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.Check18.FlatAppearance.BorderSize = 5
        Me.Check18.FlatAppearance.CheckedBackColor = System.Drawing.Color.White
        Me.Check18.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Check18.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Check18.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Check18.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Check18.Location = New System.Drawing.Point(322, 78)
        Me.Check18.Margin = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.Check18.Name = "Check18"
        Me.Check18.Size = New System.Drawing.Size(94, 22)
        Me.Check18.TabIndex = 23
        Me.Check18.Text = "18"
        Me.Check18.UseVisualStyleBackColor = False
        '
        'Check17
        '
        Me.Check17.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Check17.Checked = True
        Me.Check17.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check17.Enabled = False
        Me.Check17.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.Check17.FlatAppearance.BorderSize = 5
        Me.Check17.FlatAppearance.CheckedBackColor = System.Drawing.Color.White
        Me.Check17.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Check17.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Check17.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Check17.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Check17.Location = New System.Drawing.Point(322, 20)
        Me.Check17.Margin = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.Check17.Name = "Check17"
        Me.Check17.Size = New System.Drawing.Size(94, 22)
        Me.Check17.TabIndex = 22
        Me.Check17.Text = "17"
        Me.Check17.UseVisualStyleBackColor = False
        '
        'Check16
        '
        Me.Check16.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Check16.Checked = True
        Me.Check16.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check16.Enabled = False
        Me.Check16.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.Check16.FlatAppearance.BorderSize = 5
        Me.Check16.FlatAppearance.CheckedBackColor = System.Drawing.Color.White
        Me.Check16.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Check16.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Check16.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Check16.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Check16.Location = New System.Drawing.Point(169, 371)
        Me.Check16.Margin = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.Check16.Name = "Check16"
        Me.Check16.Size = New System.Drawing.Size(94, 22)
        Me.Check16.TabIndex = 20
        Me.Check16.Text = "16"
        Me.Check16.UseVisualStyleBackColor = False
        '
        'Check15
        '
        Me.Check15.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Check15.Checked = True
        Me.Check15.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check15.Enabled = False
        Me.Check15.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.Check15.FlatAppearance.BorderSize = 5
        Me.Check15.FlatAppearance.CheckedBackColor = System.Drawing.Color.White
        Me.Check15.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Check15.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Check15.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Check15.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Check15.Location = New System.Drawing.Point(169, 320)
        Me.Check15.Margin = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.Check15.Name = "Check15"
        Me.Check15.Size = New System.Drawing.Size(94, 23)
        Me.Check15.TabIndex = 19
        Me.Check15.Text = "15"
        Me.Check15.UseVisualStyleBackColor = False
        '
        'Check14
        '
        Me.Check14.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Check14.Checked = True
        Me.Check14.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check14.Enabled = False
        Me.Check14.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.Check14.FlatAppearance.BorderSize = 5
        Me.Check14.FlatAppearance.CheckedBackColor = System.Drawing.Color.White
        Me.Check14.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Check14.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Check14.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Check14.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Check14.Location = New System.Drawing.Point(169, 275)
        Me.Check14.Margin = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.Check14.Name = "Check14"
        Me.Check14.Size = New System.Drawing.Size(94, 22)
        Me.Check14.TabIndex = 18
        Me.Check14.Text = "14"
        Me.Check14.UseVisualStyleBackColor = False
        '
        'Check13
        '
        Me.Check13.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Check13.Checked = True
        Me.Check13.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check13.Enabled = False
        Me.Check13.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.Check13.FlatAppearance.BorderSize = 5
        Me.Check13.FlatAppearance.CheckedBackColor = System.Drawing.Color.White
        Me.Check13.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Check13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Check13.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Check13.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Check13.Location = New System.Drawing.Point(169, 222)
        Me.Check13.Margin = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.Check13.Name = "Check13"
        Me.Check13.Size = New System.Drawing.Size(94, 22)
        Me.Check13.TabIndex = 17
        Me.Check13.Text = "13"
        Me.Check13.UseVisualStyleBackColor = False
        '
        'Check12
        '
        Me.Check12.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Check12.Checked = True
        Me.Check12.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check12.Enabled = False
        Me.Check12.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.Check12.FlatAppearance.BorderSize = 5
        Me.Check12.FlatAppearance.CheckedBackColor = System.Drawing.Color.White
        Me.Check12.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Check12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Check12.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Check12.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Check12.Location = New System.Drawing.Point(169, 170)
        Me.Check12.Margin = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.Check12.Name = "Check12"
        Me.Check12.Size = New System.Drawing.Size(94, 22)
        Me.Check12.TabIndex = 16
        Me.Check12.Text = "12"
        Me.Check12.UseVisualStyleBackColor = False
        '
        'Check11
        '
        Me.Check11.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Check11.Checked = True
        Me.Check11.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check11.Enabled = False
        Me.Check11.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.Check11.FlatAppearance.BorderSize = 5
        Me.Check11.FlatAppearance.CheckedBackColor = System.Drawing.Color.White
        Me.Check11.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Check11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Check11.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Check11.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Check11.Location = New System.Drawing.Point(169, 116)
        Me.Check11.Margin = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.Check11.Name = "Check11"
        Me.Check11.Size = New System.Drawing.Size(94, 20)
        Me.Check11.TabIndex = 14
        Me.Check11.Text = "11"
        Me.Check11.UseVisualStyleBackColor = False
        '
        'Check10
        '
        Me.Check10.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Check10.Checked = True
        Me.Check10.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check10.Enabled = False
        Me.Check10.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.Check10.FlatAppearance.BorderSize = 5
        Me.Check10.FlatAppearance.CheckedBackColor = System.Drawing.Color.White
        Me.Check10.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Check10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Check10.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Check10.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Check10.Location = New System.Drawing.Point(169, 71)
        Me.Check10.Margin = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.Check10.Name = "Check10"
        Me.Check10.Size = New System.Drawing.Size(94, 22)
        Me.Check10.TabIndex = 13
        Me.Check10.Text = "10"
        Me.Check10.UseVisualStyleBackColor = False
        '
        'Check3
        '
        Me.Check3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Check3.Checked = True
        Me.Check3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check3.Enabled = False
        Me.Check3.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.Check3.FlatAppearance.BorderSize = 5
        Me.Check3.FlatAppearance.CheckedBackColor = System.Drawing.Color.White
        Me.Check3.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Check3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Check3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Check3.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Check3.Location = New System.Drawing.Point(12, 123)
        Me.Check3.Margin = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.Check3.Name = "Check3"
        Me.Check3.Size = New System.Drawing.Size(98, 24)
        Me.Check3.TabIndex = 5
        Me.Check3.Text = "3"
        Me.Check3.UseVisualStyleBackColor = False
        '
        'Check2
        '
        Me.Check2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Check2.Checked = True
        Me.Check2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check2.Enabled = False
        Me.Check2.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.Check2.FlatAppearance.BorderSize = 5
        Me.Check2.FlatAppearance.CheckedBackColor = System.Drawing.Color.White
        Me.Check2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Check2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Check2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Check2.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Check2.Location = New System.Drawing.Point(11, 77)
        Me.Check2.Margin = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.Check2.Name = "Check2"
        Me.Check2.Size = New System.Drawing.Size(99, 22)
        Me.Check2.TabIndex = 4
        Me.Check2.Text = "2"
        Me.Check2.UseVisualStyleBackColor = False
        '
        'Check1
        '
        Me.Check1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Check1.Checked = True
        Me.Check1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check1.Enabled = False
        Me.Check1.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.Check1.FlatAppearance.BorderSize = 5
        Me.Check1.FlatAppearance.CheckedBackColor = System.Drawing.Color.White
        Me.Check1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Check1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Check1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Check1.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Check1.Location = New System.Drawing.Point(12, 26)
        Me.Check1.Margin = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.Check1.Name = "Check1"
        Me.Check1.Size = New System.Drawing.Size(98, 23)
        Me.Check1.TabIndex = 0
        Me.Check1.Text = "1"
        Me.Check1.UseVisualStyleBackColor = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(109, 491)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(225, 18)
        Me.Label6.TabIndex = 44
        Me.Label6.Text = "Battery Needs to be Charged"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(109, 514)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(169, 18)
        Me.Label5.TabIndex = 43
        Me.Label5.Text = "Battery Fully Charged"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Red
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Location = New System.Drawing.Point(17, 495)
        Me.Label2.Margin = New System.Windows.Forms.Padding(0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(23, 9)
        Me.Label2.TabIndex = 40
        Me.Label2.Text = " "
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Location = New System.Drawing.Point(17, 519)
        Me.Label1.Margin = New System.Windows.Forms.Padding(0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(85, 10)
        Me.Label1.TabIndex = 39
        Me.Label1.Text = " "
        '
        'Check_TRG
        '
        Me.Check_TRG.AutoSize = True
        Me.Check_TRG.Location = New System.Drawing.Point(1016, 60)
        Me.Check_TRG.Name = "Check_TRG"
        Me.Check_TRG.Size = New System.Drawing.Size(78, 29)
        Me.Check_TRG.TabIndex = 4
        Me.Check_TRG.Text = "TRG"
        Me.Check_TRG.UseVisualStyleBackColor = True
        '
        'V_TRG
        '
        Me.V_TRG.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.V_TRG.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.V_TRG.Font = New System.Drawing.Font("Microsoft Sans Serif", 4.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.V_TRG.ForeColor = System.Drawing.Color.Black
        Me.V_TRG.Location = New System.Drawing.Point(1016, 86)
        Me.V_TRG.Margin = New System.Windows.Forms.Padding(0, 0, 0, 10)
        Me.V_TRG.Name = "V_TRG"
        Me.V_TRG.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.V_TRG.Size = New System.Drawing.Size(33, 9)
        Me.V_TRG.TabIndex = 32
        Me.V_TRG.Text = "XXXXXXXXXXXXXXXXXXXXX"
        Me.V_TRG.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.V_TRG.Visible = False
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(1016, 179)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(114, 96)
        Me.Label10.TabIndex = 49
        Me.Label10.Text = "Pls wait for status upgrading"
        '
        'Label_freq
        '
        Me.Label_freq.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label_freq.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label_freq.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_freq.Location = New System.Drawing.Point(1016, 365)
        Me.Label_freq.Name = "Label_freq"
        Me.Label_freq.Size = New System.Drawing.Size(120, 29)
        Me.Label_freq.TabIndex = 50
        Me.Label_freq.Text = " "
        Me.Label_freq.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(1016, 283)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(118, 82)
        Me.Label11.TabIndex = 51
        Me.Label11.Text = "Radio Frequency in Use"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ToolTip1
        '
        Me.ToolTip1.AutomaticDelay = 5
        Me.ToolTip1.AutoPopDelay = 0
        Me.ToolTip1.InitialDelay = 1
        Me.ToolTip1.IsBalloon = True
        Me.ToolTip1.ReshowDelay = 1
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(1016, 119)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(65, 25)
        Me.Label3.TabIndex = 52
        Me.Label3.Text = "MOM"
        '
        'barra_MOM
        '
        Me.barra_MOM.BackColor = System.Drawing.Color.White
        Me.barra_MOM.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.barra_MOM.Location = New System.Drawing.Point(1018, 147)
        Me.barra_MOM.Maximum = 415
        Me.barra_MOM.Name = "barra_MOM"
        Me.barra_MOM.Size = New System.Drawing.Size(125, 15)
        Me.barra_MOM.TabIndex = 53
        '
        'TextBox1
        '
        Me.TextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(512, 467)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(100, 85)
        Me.TextBox1.TabIndex = 56
        Me.TextBox1.Text = resources.GetString("TextBox1.Text")
        Me.TextBox1.Visible = False
        '
        'Form_units
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(13.0!, 25.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.Silver
        Me.CancelButton = Me.OK
        Me.ClientSize = New System.Drawing.Size(1156, 555)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.barra_MOM)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label_freq)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.V_TRG)
        Me.Controls.Add(Me.Check_TRG)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.OK)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label6)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.Name = "Form_units"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "UNITS and TRIGGER Setting"
        Me.TransparencyKey = System.Drawing.Color.DarkRed
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents OK As System.Windows.Forms.Button
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents Timer_status As System.Windows.Forms.Timer
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Check_TRG As System.Windows.Forms.CheckBox
    Public WithEvents V_TRG As System.Windows.Forms.Label
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents Check32 As System.Windows.Forms.CheckBox
    Friend WithEvents Check31 As System.Windows.Forms.CheckBox
    Friend WithEvents Check30 As System.Windows.Forms.CheckBox
    Friend WithEvents Check29 As System.Windows.Forms.CheckBox
    Friend WithEvents Check28 As System.Windows.Forms.CheckBox
    Friend WithEvents Check27 As System.Windows.Forms.CheckBox
    Friend WithEvents Check26 As System.Windows.Forms.CheckBox
    Friend WithEvents Check25 As System.Windows.Forms.CheckBox
    Friend WithEvents Check9 As System.Windows.Forms.CheckBox
    Friend WithEvents Check8 As System.Windows.Forms.CheckBox
    Friend WithEvents Check7 As System.Windows.Forms.CheckBox
    Friend WithEvents Check6 As System.Windows.Forms.CheckBox
    Friend WithEvents Check5 As System.Windows.Forms.CheckBox
    Friend WithEvents Check4 As System.Windows.Forms.CheckBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Check24 As System.Windows.Forms.CheckBox
    Friend WithEvents Check23 As System.Windows.Forms.CheckBox
    Friend WithEvents Check22 As System.Windows.Forms.CheckBox
    Friend WithEvents Check21 As System.Windows.Forms.CheckBox
    Friend WithEvents Check20 As System.Windows.Forms.CheckBox
    Friend WithEvents Check19 As System.Windows.Forms.CheckBox
    Friend WithEvents Check18 As System.Windows.Forms.CheckBox
    Friend WithEvents Check17 As System.Windows.Forms.CheckBox
    Friend WithEvents Check16 As System.Windows.Forms.CheckBox
    Friend WithEvents Check15 As System.Windows.Forms.CheckBox
    Friend WithEvents Check14 As System.Windows.Forms.CheckBox
    Friend WithEvents Check13 As System.Windows.Forms.CheckBox
    Friend WithEvents Check12 As System.Windows.Forms.CheckBox
    Friend WithEvents Check11 As System.Windows.Forms.CheckBox
    Friend WithEvents Check10 As System.Windows.Forms.CheckBox
    Friend WithEvents Check3 As System.Windows.Forms.CheckBox
    Friend WithEvents Check2 As System.Windows.Forms.CheckBox
    Friend WithEvents Check1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label_freq As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents barra_MOM As System.Windows.Forms.ProgressBar
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Check40 As System.Windows.Forms.CheckBox
    Friend WithEvents Check39 As System.Windows.Forms.CheckBox
    Friend WithEvents Check38 As System.Windows.Forms.CheckBox
    Friend WithEvents Check37 As System.Windows.Forms.CheckBox
    Friend WithEvents Check36 As System.Windows.Forms.CheckBox
    Friend WithEvents Check35 As System.Windows.Forms.CheckBox
    Friend WithEvents Check34 As System.Windows.Forms.CheckBox
    Friend WithEvents Check33 As System.Windows.Forms.CheckBox
    Friend WithEvents Check48 As System.Windows.Forms.CheckBox
    Friend WithEvents Check47 As System.Windows.Forms.CheckBox
    Friend WithEvents Check46 As System.Windows.Forms.CheckBox
    Friend WithEvents Check45 As System.Windows.Forms.CheckBox
    Friend WithEvents Check44 As System.Windows.Forms.CheckBox
    Friend WithEvents Check43 As System.Windows.Forms.CheckBox
    Friend WithEvents Check42 As System.Windows.Forms.CheckBox
    Friend WithEvents Check41 As System.Windows.Forms.CheckBox
End Class
