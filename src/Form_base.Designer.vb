<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_base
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_base))
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend1 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.toolStripSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.toolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ApriToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.StampaToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.salvaToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.RS485_ToolStrip = New System.Windows.Forms.ToolStripButton()
        Me.SerialPort1 = New System.IO.Ports.SerialPort(Me.components)
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label_Fs = New System.Windows.Forms.Label()
        Me.Label_Samples = New System.Windows.Forms.Label()
        Me.Label_Duration = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.NumericUpDown_Geophones = New System.Windows.Forms.NumericUpDown()
        Me.ToolStrip_amplificazione = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButton_auto = New System.Windows.Forms.ToolStripButton()
        Me.Timer_WD_Refresh = New System.Windows.Forms.Timer(Me.components)
        Me.Label_FS_running = New System.Windows.Forms.Label()
        Me.Label_N_running = New System.Windows.Forms.Label()
        Me.SaveFileDialog = New System.Windows.Forms.SaveFileDialog()
        Me.Label_Stacking = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Read_Nbytes = New System.ComponentModel.BackgroundWorker()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Label_errori = New System.Windows.Forms.Label()
        Me.FileSystemWatcher1 = New System.IO.FileSystemWatcher()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.Label_file_loaded = New System.Windows.Forms.Label()
        Me.TRIGGER = New System.Windows.Forms.PictureBox()
        Me.PARAMETERS = New System.Windows.Forms.PictureBox()
        Me.STATUS = New System.Windows.Forms.PictureBox()
        Me.SPETTRO = New System.Windows.Forms.PictureBox()
        Me.INIT_PAR = New System.Windows.Forms.PictureBox()
        Me.STACKING = New System.Windows.Forms.PictureBox()
        Me.RUN = New System.Windows.Forms.PictureBox()
        Me.ALT = New System.Windows.Forms.PictureBox()
        Me.RESET = New System.Windows.Forms.PictureBox()
        Me.PictureBox_exit = New System.Windows.Forms.PictureBox()
        Me.ENUMERATION = New System.Windows.Forms.PictureBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.TrackBar_gain = New System.Windows.Forms.TrackBar()
        Me.Label_messaggi = New System.Windows.Forms.Label()
        Me.Button_Exit_Trigger = New System.Windows.Forms.Button()
        Me.Label_N_Stacking = New System.Windows.Forms.Label()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.Label_tempo = New System.Windows.Forms.Label()
        Me.Label_msg_centrale = New System.Windows.Forms.Label()
        Me.Timer_attesa = New System.Windows.Forms.Timer(Me.components)
        Me.Chart1 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Label_trg_left = New System.Windows.Forms.Label()
        Me.Label_trg_right = New System.Windows.Forms.Label()
        Me.Timer_running = New System.Windows.Forms.Timer(Me.components)
        Me.PictureBox_trg = New System.Windows.Forms.PictureBox()
        Me.Label_ACQ_PAR = New System.Windows.Forms.Label()
        Me.Label_SPECTRUM = New System.Windows.Forms.Label()
        Me.Label_RESET = New System.Windows.Forms.Label()
        Me.Label_BATTERY = New System.Windows.Forms.Label()
        Me.Label_INIT_PAR = New System.Windows.Forms.Label()
        Me.Label_STACK = New System.Windows.Forms.Label()
        Me.Label_GO_RUNNING = New System.Windows.Forms.Label()
        Me.Label_STOP = New System.Windows.Forms.Label()
        Me.Label_GO_TRG = New System.Windows.Forms.Label()
        Me.PictureBox_geometry = New System.Windows.Forms.PictureBox()
        Me.Label_GEOMETRY = New System.Windows.Forms.Label()
        Me.TextBox_geofoni = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label_exit = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.FileSystemWatcher2 = New System.IO.FileSystemWatcher()
        Me.FileSystemWatcher3 = New System.IO.FileSystemWatcher()
        Me.Label_N_acq_passivo = New System.Windows.Forms.Label()
        Me.Button_Clear = New System.Windows.Forms.Button()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.NumericUpDown_Geophones, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip_amplificazione.SuspendLayout()
        CType(Me.FileSystemWatcher1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TRIGGER, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PARAMETERS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.STATUS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SPETTRO, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.INIT_PAR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.STACKING, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RUN, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ALT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RESET, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_exit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ENUMERATION, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar_gain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_trg, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_geometry, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FileSystemWatcher2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FileSystemWatcher3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.CalendarForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.DateTimePicker1.CalendarTitleBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DateTimePicker1.CalendarTitleForeColor = System.Drawing.Color.Navy
        Me.DateTimePicker1.CalendarTrailingForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.DateTimePicker1.Enabled = False
        Me.DateTimePicker1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePicker1.Location = New System.Drawing.Point(1259, 88)
        Me.DateTimePicker1.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(260, 26)
        Me.DateTimePicker1.TabIndex = 2
        '
        'toolStripSeparator
        '
        Me.toolStripSeparator.Name = "toolStripSeparator"
        Me.toolStripSeparator.Size = New System.Drawing.Size(6, 76)
        '
        'toolStripSeparator1
        '
        Me.toolStripSeparator1.BackColor = System.Drawing.Color.Red
        Me.toolStripSeparator1.ForeColor = System.Drawing.Color.Red
        Me.toolStripSeparator1.Name = "toolStripSeparator1"
        Me.toolStripSeparator1.Size = New System.Drawing.Size(6, 76)
        '
        'ToolStrip1
        '
        Me.ToolStrip1.AutoSize = False
        Me.ToolStrip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ToolStrip1.Font = New System.Drawing.Font("Tahoma", 20.0!)
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(30, 30)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ApriToolStripButton, Me.StampaToolStripButton, Me.salvaToolStripButton, Me.toolStripSeparator, Me.toolStripSeparator1, Me.ToolStripLabel1, Me.RS485_ToolStrip})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1609, 76)
        Me.ToolStrip1.TabIndex = 0
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ApriToolStripButton
        '
        Me.ApriToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ApriToolStripButton.Image = My.Resources.Resources.Folder_Open_icon
        Me.ApriToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ApriToolStripButton.Name = "ApriToolStripButton"
        Me.ApriToolStripButton.Size = New System.Drawing.Size(34, 73)
        Me.ApriToolStripButton.Text = "&Apri"
        Me.ApriToolStripButton.ToolTipText = "Open"
        '
        'StampaToolStripButton
        '
        Me.StampaToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.StampaToolStripButton.Image = CType(resources.GetObject("StampaToolStripButton.Image"), System.Drawing.Image)
        Me.StampaToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.StampaToolStripButton.Name = "StampaToolStripButton"
        Me.StampaToolStripButton.Size = New System.Drawing.Size(34, 73)
        Me.StampaToolStripButton.Text = "&Stampa"
        Me.StampaToolStripButton.ToolTipText = "Print"
        '
        'salvaToolStripButton
        '
        Me.salvaToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.salvaToolStripButton.Image = CType(resources.GetObject("salvaToolStripButton.Image"), System.Drawing.Image)
        Me.salvaToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.salvaToolStripButton.Name = "salvaToolStripButton"
        Me.salvaToolStripButton.Size = New System.Drawing.Size(34, 73)
        Me.salvaToolStripButton.Text = "&Chart Save"
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(0, 73)
        '
        'RS485_ToolStrip
        '
        Me.RS485_ToolStrip.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.RS485_ToolStrip.Font = New System.Drawing.Font("Tahoma", 20.0!, System.Drawing.FontStyle.Bold)
        Me.RS485_ToolStrip.ForeColor = System.Drawing.Color.Blue
        Me.RS485_ToolStrip.Image = CType(resources.GetObject("RS485_ToolStrip.Image"), System.Drawing.Image)
        Me.RS485_ToolStrip.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.RS485_ToolStrip.Name = "RS485_ToolStrip"
        Me.RS485_ToolStrip.Size = New System.Drawing.Size(188, 73)
        Me.RS485_ToolStrip.Text = "CONNECT"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(136, 86)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(123, 25)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "Geophones"
        '
        'Label_Fs
        '
        Me.Label_Fs.BackColor = System.Drawing.Color.LightBlue
        Me.Label_Fs.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label_Fs.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Fs.ForeColor = System.Drawing.Color.Black
        Me.Label_Fs.Location = New System.Drawing.Point(314, 109)
        Me.Label_Fs.Name = "Label_Fs"
        Me.Label_Fs.Size = New System.Drawing.Size(118, 55)
        Me.Label_Fs.TabIndex = 9
        Me.Label_Fs.Text = " "
        Me.Label_Fs.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_Samples
        '
        Me.Label_Samples.BackColor = System.Drawing.Color.LightBlue
        Me.Label_Samples.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label_Samples.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Samples.ForeColor = System.Drawing.Color.Black
        Me.Label_Samples.Location = New System.Drawing.Point(497, 111)
        Me.Label_Samples.Name = "Label_Samples"
        Me.Label_Samples.Size = New System.Drawing.Size(115, 50)
        Me.Label_Samples.TabIndex = 10
        Me.Label_Samples.Text = " "
        Me.Label_Samples.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_Duration
        '
        Me.Label_Duration.BackColor = System.Drawing.Color.LightBlue
        Me.Label_Duration.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label_Duration.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Duration.ForeColor = System.Drawing.Color.Black
        Me.Label_Duration.Location = New System.Drawing.Point(634, 111)
        Me.Label_Duration.Name = "Label_Duration"
        Me.Label_Duration.Size = New System.Drawing.Size(92, 50)
        Me.Label_Duration.TabIndex = 11
        Me.Label_Duration.Text = " "
        Me.Label_Duration.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(322, 82)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(101, 27)
        Me.Label6.TabIndex = 12
        Me.Label6.Text = "Samplig Freq."
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(502, 84)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(91, 23)
        Me.Label7.TabIndex = 13
        Me.Label7.Text = "Samples"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(599, 85)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(169, 22)
        Me.Label8.TabIndex = 14
        Me.Label8.Text = "Time Window"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ProgressBar1
        '
        Me.ProgressBar1.BackColor = System.Drawing.Color.White
        Me.ProgressBar1.ForeColor = System.Drawing.Color.Black
        Me.ProgressBar1.Location = New System.Drawing.Point(0, 188)
        Me.ProgressBar1.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(1191, 18)
        Me.ProgressBar1.Step = 1
        Me.ProgressBar1.TabIndex = 15
        '
        'NumericUpDown_Geophones
        '
        Me.NumericUpDown_Geophones.Font = New System.Drawing.Font("Microsoft Sans Serif", 48.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericUpDown_Geophones.Location = New System.Drawing.Point(268, 82)
        Me.NumericUpDown_Geophones.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.NumericUpDown_Geophones.Maximum = New Decimal(New Integer() {48, 0, 0, 0})
        Me.NumericUpDown_Geophones.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown_Geophones.Name = "NumericUpDown_Geophones"
        Me.NumericUpDown_Geophones.Size = New System.Drawing.Size(20, 98)
        Me.NumericUpDown_Geophones.TabIndex = 16
        Me.NumericUpDown_Geophones.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'ToolStrip_amplificazione
        '
        Me.ToolStrip_amplificazione.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.ToolStrip_amplificazione.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ToolStrip_amplificazione.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip_amplificazione.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.ToolStrip_amplificazione.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton_auto})
        Me.ToolStrip_amplificazione.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.HorizontalStackWithOverflow
        Me.ToolStrip_amplificazione.Location = New System.Drawing.Point(1311, 164)
        Me.ToolStrip_amplificazione.Name = "ToolStrip_amplificazione"
        Me.ToolStrip_amplificazione.Size = New System.Drawing.Size(101, 42)
        Me.ToolStrip_amplificazione.Stretch = True
        Me.ToolStrip_amplificazione.TabIndex = 19
        Me.ToolStrip_amplificazione.Text = "ToolStrip2"
        '
        'ToolStripButton_auto
        '
        Me.ToolStripButton_auto.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ToolStripButton_auto.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton_auto.Font = New System.Drawing.Font("Segoe UI", 15.0!, System.Drawing.FontStyle.Bold)
        Me.ToolStripButton_auto.Image = CType(resources.GetObject("ToolStripButton_auto.Image"), System.Drawing.Image)
        Me.ToolStripButton_auto.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton_auto.Name = "ToolStripButton_auto"
        Me.ToolStripButton_auto.Size = New System.Drawing.Size(88, 39)
        Me.ToolStripButton_auto.Text = "AUTO"
        '
        'Timer_WD_Refresh
        '
        Me.Timer_WD_Refresh.Interval = 5000
        '
        'Label_FS_running
        '
        Me.Label_FS_running.AutoSize = True
        Me.Label_FS_running.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label_FS_running.Font = New System.Drawing.Font("Verdana", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_FS_running.ForeColor = System.Drawing.Color.Black
        Me.Label_FS_running.Location = New System.Drawing.Point(1018, 12)
        Me.Label_FS_running.Name = "Label_FS_running"
        Me.Label_FS_running.Size = New System.Drawing.Size(63, 18)
        Me.Label_FS_running.TabIndex = 21
        Me.Label_FS_running.Text = "Label1"
        Me.Label_FS_running.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_N_running
        '
        Me.Label_N_running.AutoSize = True
        Me.Label_N_running.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label_N_running.Font = New System.Drawing.Font("Verdana", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_N_running.ForeColor = System.Drawing.Color.Black
        Me.Label_N_running.Location = New System.Drawing.Point(1018, 38)
        Me.Label_N_running.Name = "Label_N_running"
        Me.Label_N_running.Size = New System.Drawing.Size(63, 18)
        Me.Label_N_running.TabIndex = 22
        Me.Label_N_running.Text = "Label1"
        '
        'Label_Stacking
        '
        Me.Label_Stacking.AutoSize = True
        Me.Label_Stacking.BackColor = System.Drawing.Color.White
        Me.Label_Stacking.Font = New System.Drawing.Font("Verdana", 20.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Stacking.ForeColor = System.Drawing.Color.Orange
        Me.Label_Stacking.Location = New System.Drawing.Point(803, 108)
        Me.Label_Stacking.Name = "Label_Stacking"
        Me.Label_Stacking.Size = New System.Drawing.Size(348, 41)
        Me.Label_Stacking.TabIndex = 23
        Me.Label_Stacking.Text = "Stacking Enabled"
        Me.Label_Stacking.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(732, 161)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(50, 25)
        Me.Label1.TabIndex = 25
        Me.Label1.Text = "Sec"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(438, 160)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(38, 25)
        Me.Label3.TabIndex = 26
        Me.Label3.Text = "Hz"
        '
        'Read_Nbytes
        '
        Me.Read_Nbytes.WorkerSupportsCancellation = True
        '
        'Timer1
        '
        Me.Timer1.Interval = 800
        '
        'Label_errori
        '
        Me.Label_errori.AutoSize = True
        Me.Label_errori.BackColor = System.Drawing.SystemColors.Control
        Me.Label_errori.ForeColor = System.Drawing.Color.Red
        Me.Label_errori.Location = New System.Drawing.Point(963, 89)
        Me.Label_errori.Name = "Label_errori"
        Me.Label_errori.Size = New System.Drawing.Size(64, 25)
        Me.Label_errori.TabIndex = 27
        Me.Label_errori.Text = "Errori"
        Me.Label_errori.Visible = False
        '
        'FileSystemWatcher1
        '
        Me.FileSystemWatcher1.EnableRaisingEvents = True
        Me.FileSystemWatcher1.SynchronizingObject = Me
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'Label_file_loaded
        '
        Me.Label_file_loaded.AutoSize = True
        Me.Label_file_loaded.BackColor = System.Drawing.SystemColors.Control
        Me.Label_file_loaded.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_file_loaded.ForeColor = System.Drawing.Color.Black
        Me.Label_file_loaded.Location = New System.Drawing.Point(1256, 60)
        Me.Label_file_loaded.Name = "Label_file_loaded"
        Me.Label_file_loaded.Size = New System.Drawing.Size(102, 20)
        Me.Label_file_loaded.TabIndex = 28
        Me.Label_file_loaded.Text = " file loaded"
        '
        'TRIGGER
        '
        Me.TRIGGER.BackColor = System.Drawing.Color.White
        Me.TRIGGER.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TRIGGER.Enabled = False
        Me.TRIGGER.Image = CType(resources.GetObject("TRIGGER.Image"), System.Drawing.Image)
        Me.TRIGGER.Location = New System.Drawing.Point(15, 88)
        Me.TRIGGER.Name = "TRIGGER"
        Me.TRIGGER.Size = New System.Drawing.Size(68, 67)
        Me.TRIGGER.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.TRIGGER.TabIndex = 29
        Me.TRIGGER.TabStop = False
        Me.TRIGGER.Visible = False
        '
        'PARAMETERS
        '
        Me.PARAMETERS.BackColor = System.Drawing.Color.White
        Me.PARAMETERS.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PARAMETERS.Enabled = False
        Me.PARAMETERS.Image = CType(resources.GetObject("PARAMETERS.Image"), System.Drawing.Image)
        Me.PARAMETERS.Location = New System.Drawing.Point(297, 12)
        Me.PARAMETERS.Name = "PARAMETERS"
        Me.PARAMETERS.Size = New System.Drawing.Size(44, 41)
        Me.PARAMETERS.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PARAMETERS.TabIndex = 30
        Me.PARAMETERS.TabStop = False
        Me.PARAMETERS.Visible = False
        '
        'STATUS
        '
        Me.STATUS.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.STATUS.Enabled = False
        Me.STATUS.Image = CType(resources.GetObject("STATUS.Image"), System.Drawing.Image)
        Me.STATUS.Location = New System.Drawing.Point(549, 12)
        Me.STATUS.Name = "STATUS"
        Me.STATUS.Size = New System.Drawing.Size(44, 41)
        Me.STATUS.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.STATUS.TabIndex = 31
        Me.STATUS.TabStop = False
        Me.STATUS.Visible = False
        '
        'SPETTRO
        '
        Me.SPETTRO.BackColor = System.Drawing.Color.White
        Me.SPETTRO.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.SPETTRO.Enabled = False
        Me.SPETTRO.Image = CType(resources.GetObject("SPETTRO.Image"), System.Drawing.Image)
        Me.SPETTRO.Location = New System.Drawing.Point(379, 12)
        Me.SPETTRO.Name = "SPETTRO"
        Me.SPETTRO.Size = New System.Drawing.Size(44, 41)
        Me.SPETTRO.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.SPETTRO.TabIndex = 32
        Me.SPETTRO.TabStop = False
        Me.SPETTRO.Visible = False
        '
        'INIT_PAR
        '
        Me.INIT_PAR.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.INIT_PAR.Enabled = False
        Me.INIT_PAR.Image = CType(resources.GetObject("INIT_PAR.Image"), System.Drawing.Image)
        Me.INIT_PAR.Location = New System.Drawing.Point(634, 12)
        Me.INIT_PAR.Name = "INIT_PAR"
        Me.INIT_PAR.Size = New System.Drawing.Size(44, 41)
        Me.INIT_PAR.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.INIT_PAR.TabIndex = 33
        Me.INIT_PAR.TabStop = False
        Me.INIT_PAR.Visible = False
        '
        'STACKING
        '
        Me.STACKING.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.STACKING.Enabled = False
        Me.STACKING.Image = CType(resources.GetObject("STACKING.Image"), System.Drawing.Image)
        Me.STACKING.Location = New System.Drawing.Point(717, 12)
        Me.STACKING.Name = "STACKING"
        Me.STACKING.Size = New System.Drawing.Size(44, 41)
        Me.STACKING.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.STACKING.TabIndex = 34
        Me.STACKING.TabStop = False
        Me.STACKING.Visible = False
        '
        'RUN
        '
        Me.RUN.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.RUN.Enabled = False
        Me.RUN.Image = CType(resources.GetObject("RUN.Image"), System.Drawing.Image)
        Me.RUN.Location = New System.Drawing.Point(968, 12)
        Me.RUN.Name = "RUN"
        Me.RUN.Size = New System.Drawing.Size(44, 41)
        Me.RUN.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.RUN.TabIndex = 35
        Me.RUN.TabStop = False
        Me.RUN.Visible = False
        '
        'ALT
        '
        Me.ALT.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ALT.Enabled = False
        Me.ALT.Image = CType(resources.GetObject("ALT.Image"), System.Drawing.Image)
        Me.ALT.Location = New System.Drawing.Point(1106, 12)
        Me.ALT.Name = "ALT"
        Me.ALT.Size = New System.Drawing.Size(44, 41)
        Me.ALT.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ALT.TabIndex = 36
        Me.ALT.TabStop = False
        Me.ALT.Visible = False
        '
        'RESET
        '
        Me.RESET.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.RESET.Enabled = False
        Me.RESET.Image = CType(resources.GetObject("RESET.Image"), System.Drawing.Image)
        Me.RESET.Location = New System.Drawing.Point(464, 12)
        Me.RESET.Name = "RESET"
        Me.RESET.Size = New System.Drawing.Size(44, 41)
        Me.RESET.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.RESET.TabIndex = 37
        Me.RESET.TabStop = False
        Me.RESET.Visible = False
        '
        'PictureBox_exit
        '
        Me.PictureBox_exit.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox_exit.Image = CType(resources.GetObject("PictureBox_exit.Image"), System.Drawing.Image)
        Me.PictureBox_exit.Location = New System.Drawing.Point(1553, 12)
        Me.PictureBox_exit.Name = "PictureBox_exit"
        Me.PictureBox_exit.Size = New System.Drawing.Size(44, 41)
        Me.PictureBox_exit.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox_exit.TabIndex = 38
        Me.PictureBox_exit.TabStop = False
        '
        'ENUMERATION
        '
        Me.ENUMERATION.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ENUMERATION.Image = CType(resources.GetObject("ENUMERATION.Image"), System.Drawing.Image)
        Me.ENUMERATION.Location = New System.Drawing.Point(886, 12)
        Me.ENUMERATION.Name = "ENUMERATION"
        Me.ENUMERATION.Size = New System.Drawing.Size(44, 41)
        Me.ENUMERATION.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ENUMERATION.TabIndex = 39
        Me.ENUMERATION.TabStop = False
        '
        'ToolTip1
        '
        Me.ToolTip1.AutomaticDelay = 5
        Me.ToolTip1.AutoPopDelay = 0
        Me.ToolTip1.BackColor = System.Drawing.Color.White
        Me.ToolTip1.InitialDelay = 1
        Me.ToolTip1.IsBalloon = True
        Me.ToolTip1.ReshowDelay = 1
        '
        'TrackBar_gain
        '
        Me.TrackBar_gain.AutoSize = False
        Me.TrackBar_gain.BackColor = System.Drawing.Color.White
        Me.TrackBar_gain.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TrackBar_gain.Location = New System.Drawing.Point(1292, 131)
        Me.TrackBar_gain.Maximum = 20000
        Me.TrackBar_gain.Minimum = 1
        Me.TrackBar_gain.Name = "TrackBar_gain"
        Me.TrackBar_gain.Size = New System.Drawing.Size(227, 24)
        Me.TrackBar_gain.TabIndex = 72
        Me.TrackBar_gain.TickStyle = System.Windows.Forms.TickStyle.None
        Me.ToolTip1.SetToolTip(Me.TrackBar_gain, "Graph Gain")
        Me.TrackBar_gain.Value = 1
        '
        'Label_messaggi
        '
        Me.Label_messaggi.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_messaggi.ForeColor = System.Drawing.Color.Red
        Me.Label_messaggi.Location = New System.Drawing.Point(936, 144)
        Me.Label_messaggi.Name = "Label_messaggi"
        Me.Label_messaggi.Size = New System.Drawing.Size(255, 37)
        Me.Label_messaggi.TabIndex = 40
        Me.Label_messaggi.Text = " Messaggi"
        Me.Label_messaggi.Visible = False
        '
        'Button_Exit_Trigger
        '
        Me.Button_Exit_Trigger.BackColor = System.Drawing.Color.White
        Me.Button_Exit_Trigger.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Exit_Trigger.ForeColor = System.Drawing.Color.Red
        Me.Button_Exit_Trigger.Location = New System.Drawing.Point(536, 317)
        Me.Button_Exit_Trigger.Name = "Button_Exit_Trigger"
        Me.Button_Exit_Trigger.Size = New System.Drawing.Size(154, 92)
        Me.Button_Exit_Trigger.TabIndex = 41
        Me.Button_Exit_Trigger.Text = "EXIT FROM TRIGGER"
        Me.Button_Exit_Trigger.UseVisualStyleBackColor = False
        Me.Button_Exit_Trigger.Visible = False
        '
        'Label_N_Stacking
        '
        Me.Label_N_Stacking.AutoSize = True
        Me.Label_N_Stacking.Font = New System.Drawing.Font("Verdana", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_N_Stacking.ForeColor = System.Drawing.Color.Orange
        Me.Label_N_Stacking.Location = New System.Drawing.Point(798, 152)
        Me.Label_N_Stacking.Name = "Label_N_Stacking"
        Me.Label_N_Stacking.Size = New System.Drawing.Size(157, 29)
        Me.Label_N_Stacking.TabIndex = 42
        Me.Label_N_Stacking.Text = "N Stacking"
        Me.Label_N_Stacking.Visible = False
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'Label_tempo
        '
        Me.Label_tempo.BackColor = System.Drawing.Color.LightBlue
        Me.Label_tempo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_tempo.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_tempo.ForeColor = System.Drawing.Color.Black
        Me.Label_tempo.Location = New System.Drawing.Point(1201, 152)
        Me.Label_tempo.Name = "Label_tempo"
        Me.Label_tempo.Size = New System.Drawing.Size(68, 27)
        Me.Label_tempo.TabIndex = 49
        Me.Label_tempo.Text = " "
        Me.Label_tempo.Visible = False
        '
        'Label_msg_centrale
        '
        Me.Label_msg_centrale.AutoSize = True
        Me.Label_msg_centrale.Font = New System.Drawing.Font("Microsoft Sans Serif", 30.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_msg_centrale.ForeColor = System.Drawing.Color.Red
        Me.Label_msg_centrale.Location = New System.Drawing.Point(531, 472)
        Me.Label_msg_centrale.Name = "Label_msg_centrale"
        Me.Label_msg_centrale.Size = New System.Drawing.Size(241, 58)
        Me.Label_msg_centrale.TabIndex = 51
        Me.Label_msg_centrale.Text = "RESET..."
        Me.Label_msg_centrale.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label_msg_centrale.Visible = False
        '
        'Timer_attesa
        '
        Me.Timer_attesa.Interval = 5000
        '
        'Chart1
        '
        Me.Chart1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Chart1.BackImageTransparentColor = System.Drawing.Color.Black
        Me.Chart1.BackSecondaryColor = System.Drawing.Color.White
        Me.Chart1.BorderlineColor = System.Drawing.Color.Lime
        Me.Chart1.BorderlineWidth = 5
        Me.Chart1.BorderSkin.BorderColor = System.Drawing.Color.Red
        Me.Chart1.BorderSkin.BorderWidth = 5
        Me.Chart1.BorderSkin.SkinStyle = System.Windows.Forms.DataVisualization.Charting.BorderSkinStyle.Emboss
        ChartArea1.AlignmentOrientation = System.Windows.Forms.DataVisualization.Charting.AreaAlignmentOrientations.Horizontal
        ChartArea1.AlignmentStyle = System.Windows.Forms.DataVisualization.Charting.AreaAlignmentStyles.Position
        ChartArea1.Area3DStyle.IsRightAngleAxes = False
        ChartArea1.Area3DStyle.LightStyle = System.Windows.Forms.DataVisualization.Charting.LightStyle.Realistic
        ChartArea1.Area3DStyle.Perspective = 2
        ChartArea1.Area3DStyle.PointGapDepth = 500
        ChartArea1.AxisX.Enabled = System.Windows.Forms.DataVisualization.Charting.AxisEnabled.[True]
        ChartArea1.AxisX.LabelStyle.Enabled = False
        ChartArea1.AxisX.MajorGrid.Enabled = False
        ChartArea1.AxisX.MajorGrid.Interval = 0R
        ChartArea1.AxisX.MajorTickMark.Enabled = False
        ChartArea1.AxisX.MinorGrid.LineColor = System.Drawing.Color.Aqua
        ChartArea1.AxisX.Title = " "
        ChartArea1.AxisX.TitleFont = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        ChartArea1.AxisX2.Enabled = System.Windows.Forms.DataVisualization.Charting.AxisEnabled.[True]
        ChartArea1.AxisX2.IntervalAutoMode = System.Windows.Forms.DataVisualization.Charting.IntervalAutoMode.VariableCount
        ChartArea1.AxisX2.IntervalOffsetType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Number
        ChartArea1.AxisX2.IntervalType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Number
        ChartArea1.AxisX2.LabelStyle.ForeColor = System.Drawing.Color.Red
        ChartArea1.AxisX2.LabelStyle.Interval = 0R
        ChartArea1.AxisX2.LineColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        ChartArea1.AxisX2.LineWidth = 3
        ChartArea1.AxisX2.MajorGrid.Enabled = False
        ChartArea1.AxisX2.MajorGrid.Interval = 0R
        ChartArea1.AxisX2.MajorTickMark.Enabled = False
        ChartArea1.AxisX2.MajorTickMark.IntervalOffset = 0R
        ChartArea1.AxisX2.MajorTickMark.IntervalType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Number
        ChartArea1.AxisX2.ScaleView.MinSizeType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Number
        ChartArea1.AxisX2.TextOrientation = System.Windows.Forms.DataVisualization.Charting.TextOrientation.Horizontal
        ChartArea1.AxisX2.Title = " "
        ChartArea1.AxisX2.TitleAlignment = System.Drawing.StringAlignment.Far
        ChartArea1.AxisX2.TitleFont = New System.Drawing.Font("Microsoft Sans Serif", 20.0!)
        ChartArea1.AxisY.Enabled = System.Windows.Forms.DataVisualization.Charting.AxisEnabled.[True]
        ChartArea1.AxisY.IntervalAutoMode = System.Windows.Forms.DataVisualization.Charting.IntervalAutoMode.VariableCount
        ChartArea1.AxisY.IntervalOffsetType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Number
        ChartArea1.AxisY.IntervalType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Number
        ChartArea1.AxisY.MajorGrid.Interval = 0R
        ChartArea1.AxisY.MinorGrid.LineColor = System.Drawing.Color.Aqua
        ChartArea1.AxisY.ScaleView.MinSizeType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Number
        ChartArea1.AxisY.ScaleView.Position = 44.0R
        ChartArea1.AxisY.TextOrientation = System.Windows.Forms.DataVisualization.Charting.TextOrientation.Rotated90
        ChartArea1.AxisY.Title = "xxxxx"
        ChartArea1.AxisY.TitleFont = New System.Drawing.Font("Microsoft Sans Serif", 30.0!, System.Drawing.FontStyle.Bold)
        ChartArea1.AxisY2.Enabled = System.Windows.Forms.DataVisualization.Charting.AxisEnabled.[False]
        ChartArea1.AxisY2.IntervalAutoMode = System.Windows.Forms.DataVisualization.Charting.IntervalAutoMode.VariableCount
        ChartArea1.AxisY2.IntervalOffsetType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Number
        ChartArea1.AxisY2.IntervalType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Number
        ChartArea1.AxisY2.MajorGrid.Interval = 0R
        ChartArea1.AxisY2.MajorGrid.IntervalOffset = 0R
        ChartArea1.AxisY2.MajorGrid.IntervalOffsetType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Number
        ChartArea1.AxisY2.MajorGrid.IntervalType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Number
        ChartArea1.AxisY2.MajorTickMark.Interval = 0R
        ChartArea1.AxisY2.MajorTickMark.IntervalOffset = 0R
        ChartArea1.AxisY2.MajorTickMark.IntervalOffsetType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Number
        ChartArea1.AxisY2.MajorTickMark.IntervalType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Number
        ChartArea1.AxisY2.Maximum = 100.0R
        ChartArea1.AxisY2.Minimum = 0R
        ChartArea1.AxisY2.ScaleView.MinSizeType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Number
        ChartArea1.AxisY2.Title = "123456"
        ChartArea1.BackColor = System.Drawing.Color.White
        ChartArea1.BackSecondaryColor = System.Drawing.Color.Black
        ChartArea1.BorderDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dash
        ChartArea1.CursorX.IsUserEnabled = True
        ChartArea1.CursorX.LineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.NotSet
        ChartArea1.InnerPlotPosition.Auto = False
        ChartArea1.InnerPlotPosition.Height = 96.0!
        ChartArea1.InnerPlotPosition.Width = 96.0!
        ChartArea1.InnerPlotPosition.X = 4.0!
        ChartArea1.InnerPlotPosition.Y = 2.0!
        ChartArea1.Name = "ChartArea1"
        ChartArea1.Position.Auto = False
        ChartArea1.Position.Height = 94.0!
        ChartArea1.Position.Width = 94.0!
        ChartArea1.Position.X = 3.0!
        Me.Chart1.ChartAreas.Add(ChartArea1)
        Me.Chart1.Cursor = System.Windows.Forms.Cursors.Arrow
        Legend1.Enabled = False
        Legend1.Name = "Legend1"
        Me.Chart1.Legends.Add(Legend1)
        Me.Chart1.Location = New System.Drawing.Point(752, 243)
        Me.Chart1.Margin = New System.Windows.Forms.Padding(0)
        Me.Chart1.Name = "Chart1"
        Me.Chart1.Size = New System.Drawing.Size(786, 329)
        Me.Chart1.SuppressExceptions = True
        Me.Chart1.TabIndex = 24
        Me.Chart1.Text = "Chart1"
        '
        'Label_trg_left
        '
        Me.Label_trg_left.AutoSize = True
        Me.Label_trg_left.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_trg_left.ForeColor = System.Drawing.Color.Red
        Me.Label_trg_left.Location = New System.Drawing.Point(20, 558)
        Me.Label_trg_left.Name = "Label_trg_left"
        Me.Label_trg_left.Size = New System.Drawing.Size(38, 39)
        Me.Label_trg_left.TabIndex = 52
        Me.Label_trg_left.Text = "<"
        Me.Label_trg_left.Visible = False
        '
        'Label_trg_right
        '
        Me.Label_trg_right.AutoSize = True
        Me.Label_trg_right.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_trg_right.ForeColor = System.Drawing.Color.Red
        Me.Label_trg_right.Location = New System.Drawing.Point(16, 605)
        Me.Label_trg_right.Name = "Label_trg_right"
        Me.Label_trg_right.Size = New System.Drawing.Size(38, 39)
        Me.Label_trg_right.TabIndex = 53
        Me.Label_trg_right.Text = ">"
        Me.Label_trg_right.Visible = False
        '
        'Timer_running
        '
        Me.Timer_running.Interval = 10
        '
        'PictureBox_trg
        '
        Me.PictureBox_trg.Image = CType(resources.GetObject("PictureBox_trg.Image"), System.Drawing.Image)
        Me.PictureBox_trg.Location = New System.Drawing.Point(59, 672)
        Me.PictureBox_trg.Name = "PictureBox_trg"
        Me.PictureBox_trg.Size = New System.Drawing.Size(39, 37)
        Me.PictureBox_trg.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox_trg.TabIndex = 54
        Me.PictureBox_trg.TabStop = False
        Me.PictureBox_trg.Visible = False
        '
        'Label_ACQ_PAR
        '
        Me.Label_ACQ_PAR.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label_ACQ_PAR.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_ACQ_PAR.Location = New System.Drawing.Point(290, 56)
        Me.Label_ACQ_PAR.Name = "Label_ACQ_PAR"
        Me.Label_ACQ_PAR.Size = New System.Drawing.Size(64, 20)
        Me.Label_ACQ_PAR.TabIndex = 55
        Me.Label_ACQ_PAR.Text = "Acq PAR"
        Me.Label_ACQ_PAR.Visible = False
        '
        'Label_SPECTRUM
        '
        Me.Label_SPECTRUM.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label_SPECTRUM.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_SPECTRUM.Location = New System.Drawing.Point(367, 56)
        Me.Label_SPECTRUM.Name = "Label_SPECTRUM"
        Me.Label_SPECTRUM.Size = New System.Drawing.Size(75, 19)
        Me.Label_SPECTRUM.TabIndex = 56
        Me.Label_SPECTRUM.Text = "Spectrum"
        Me.Label_SPECTRUM.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label_SPECTRUM.Visible = False
        '
        'Label_RESET
        '
        Me.Label_RESET.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label_RESET.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_RESET.Location = New System.Drawing.Point(461, 56)
        Me.Label_RESET.Name = "Label_RESET"
        Me.Label_RESET.Size = New System.Drawing.Size(64, 17)
        Me.Label_RESET.TabIndex = 57
        Me.Label_RESET.Text = "RESET"
        Me.Label_RESET.Visible = False
        '
        'Label_BATTERY
        '
        Me.Label_BATTERY.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label_BATTERY.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_BATTERY.ForeColor = System.Drawing.Color.Black
        Me.Label_BATTERY.Location = New System.Drawing.Point(545, 56)
        Me.Label_BATTERY.Name = "Label_BATTERY"
        Me.Label_BATTERY.Size = New System.Drawing.Size(48, 20)
        Me.Label_BATTERY.TabIndex = 58
        Me.Label_BATTERY.Text = "Units"
        Me.Label_BATTERY.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label_BATTERY.Visible = False
        '
        'Label_INIT_PAR
        '
        Me.Label_INIT_PAR.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label_INIT_PAR.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_INIT_PAR.Location = New System.Drawing.Point(631, 56)
        Me.Label_INIT_PAR.Name = "Label_INIT_PAR"
        Me.Label_INIT_PAR.Size = New System.Drawing.Size(59, 17)
        Me.Label_INIT_PAR.TabIndex = 59
        Me.Label_INIT_PAR.Text = "Init PAR"
        Me.Label_INIT_PAR.Visible = False
        '
        'Label_STACK
        '
        Me.Label_STACK.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label_STACK.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_STACK.Location = New System.Drawing.Point(714, 56)
        Me.Label_STACK.Name = "Label_STACK"
        Me.Label_STACK.Size = New System.Drawing.Size(62, 20)
        Me.Label_STACK.TabIndex = 60
        Me.Label_STACK.Text = "Stacking"
        Me.Label_STACK.Visible = False
        '
        'Label_GO_RUNNING
        '
        Me.Label_GO_RUNNING.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label_GO_RUNNING.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_GO_RUNNING.Location = New System.Drawing.Point(940, 55)
        Me.Label_GO_RUNNING.Name = "Label_GO_RUNNING"
        Me.Label_GO_RUNNING.Size = New System.Drawing.Size(98, 17)
        Me.Label_GO_RUNNING.TabIndex = 61
        Me.Label_GO_RUNNING.Text = "Go Running"
        Me.Label_GO_RUNNING.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label_GO_RUNNING.Visible = False
        '
        'Label_STOP
        '
        Me.Label_STOP.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label_STOP.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_STOP.Location = New System.Drawing.Point(1103, 52)
        Me.Label_STOP.Name = "Label_STOP"
        Me.Label_STOP.Size = New System.Drawing.Size(47, 20)
        Me.Label_STOP.TabIndex = 62
        Me.Label_STOP.Text = "Stop"
        Me.Label_STOP.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label_STOP.Visible = False
        '
        'Label_GO_TRG
        '
        Me.Label_GO_TRG.BackColor = System.Drawing.Color.White
        Me.Label_GO_TRG.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_GO_TRG.Location = New System.Drawing.Point(4, 161)
        Me.Label_GO_TRG.Name = "Label_GO_TRG"
        Me.Label_GO_TRG.Size = New System.Drawing.Size(94, 24)
        Me.Label_GO_TRG.TabIndex = 63
        Me.Label_GO_TRG.Text = "Go Trigger"
        Me.Label_GO_TRG.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label_GO_TRG.Visible = False
        '
        'PictureBox_geometry
        '
        Me.PictureBox_geometry.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox_geometry.Image = CType(resources.GetObject("PictureBox_geometry.Image"), System.Drawing.Image)
        Me.PictureBox_geometry.Location = New System.Drawing.Point(803, 12)
        Me.PictureBox_geometry.Name = "PictureBox_geometry"
        Me.PictureBox_geometry.Size = New System.Drawing.Size(44, 41)
        Me.PictureBox_geometry.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox_geometry.TabIndex = 64
        Me.PictureBox_geometry.TabStop = False
        Me.PictureBox_geometry.Visible = False
        '
        'Label_GEOMETRY
        '
        Me.Label_GEOMETRY.AutoSize = True
        Me.Label_GEOMETRY.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label_GEOMETRY.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_GEOMETRY.Location = New System.Drawing.Point(800, 56)
        Me.Label_GEOMETRY.Name = "Label_GEOMETRY"
        Me.Label_GEOMETRY.Size = New System.Drawing.Size(78, 17)
        Me.Label_GEOMETRY.TabIndex = 65
        Me.Label_GEOMETRY.Text = "Geometry"
        Me.Label_GEOMETRY.Visible = False
        '
        'TextBox_geofoni
        '
        Me.TextBox_geofoni.BackColor = System.Drawing.Color.LightBlue
        Me.TextBox_geofoni.Font = New System.Drawing.Font("Verdana", 20.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_geofoni.Location = New System.Drawing.Point(151, 114)
        Me.TextBox_geofoni.Name = "TextBox_geofoni"
        Me.TextBox_geofoni.Size = New System.Drawing.Size(72, 48)
        Me.TextBox_geofoni.TabIndex = 66
        Me.TextBox_geofoni.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(873, 56)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(69, 17)
        Me.Label4.TabIndex = 67
        Me.Label4.Text = "Passive"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_exit
        '
        Me.Label_exit.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label_exit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_exit.Location = New System.Drawing.Point(1436, 54)
        Me.Label_exit.Name = "Label_exit"
        Me.Label_exit.Size = New System.Drawing.Size(44, 21)
        Me.Label_exit.TabIndex = 68
        Me.Label_exit.Text = "Exit"
        Me.Label_exit.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(89, 110)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(41, 36)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 69
        Me.PictureBox2.TabStop = False
        '
        'FileSystemWatcher2
        '
        Me.FileSystemWatcher2.EnableRaisingEvents = True
        Me.FileSystemWatcher2.SynchronizingObject = Me
        '
        'FileSystemWatcher3
        '
        Me.FileSystemWatcher3.EnableRaisingEvents = True
        Me.FileSystemWatcher3.SynchronizingObject = Me
        '
        'Label_N_acq_passivo
        '
        Me.Label_N_acq_passivo.AutoSize = True
        Me.Label_N_acq_passivo.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_N_acq_passivo.Location = New System.Drawing.Point(290, 354)
        Me.Label_N_acq_passivo.Name = "Label_N_acq_passivo"
        Me.Label_N_acq_passivo.Size = New System.Drawing.Size(264, 39)
        Me.Label_N_acq_passivo.TabIndex = 70
        Me.Label_N_acq_passivo.Text = "N_acq_passivo"
        Me.Label_N_acq_passivo.Visible = False
        '
        'Button_Clear
        '
        Me.Button_Clear.AutoSize = True
        Me.Button_Clear.Location = New System.Drawing.Point(1191, 22)
        Me.Button_Clear.Name = "Button_Clear"
        Me.Button_Clear.Size = New System.Drawing.Size(139, 35)
        Me.Button_Clear.TabIndex = 73
        Me.Button_Clear.Text = "Graph Clear"
        Me.Button_Clear.UseVisualStyleBackColor = True
        '
        'Form_base
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(13.0!, 25.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1609, 868)
        Me.Controls.Add(Me.Button_Clear)
        Me.Controls.Add(Me.TrackBar_gain)
        Me.Controls.Add(Me.Label_N_acq_passivo)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.Label_exit)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.TextBox_geofoni)
        Me.Controls.Add(Me.Label_GEOMETRY)
        Me.Controls.Add(Me.PictureBox_geometry)
        Me.Controls.Add(Me.Label_GO_TRG)
        Me.Controls.Add(Me.Label_STOP)
        Me.Controls.Add(Me.Label_GO_RUNNING)
        Me.Controls.Add(Me.Label_STACK)
        Me.Controls.Add(Me.Label_INIT_PAR)
        Me.Controls.Add(Me.Label_BATTERY)
        Me.Controls.Add(Me.Label_RESET)
        Me.Controls.Add(Me.Label_SPECTRUM)
        Me.Controls.Add(Me.Label_ACQ_PAR)
        Me.Controls.Add(Me.PictureBox_trg)
        Me.Controls.Add(Me.Label_trg_right)
        Me.Controls.Add(Me.Label_trg_left)
        Me.Controls.Add(Me.Label_msg_centrale)
        Me.Controls.Add(Me.Label_tempo)
        Me.Controls.Add(Me.Label_N_Stacking)
        Me.Controls.Add(Me.Button_Exit_Trigger)
        Me.Controls.Add(Me.Label_messaggi)
        Me.Controls.Add(Me.ENUMERATION)
        Me.Controls.Add(Me.PictureBox_exit)
        Me.Controls.Add(Me.RESET)
        Me.Controls.Add(Me.ALT)
        Me.Controls.Add(Me.RUN)
        Me.Controls.Add(Me.STACKING)
        Me.Controls.Add(Me.INIT_PAR)
        Me.Controls.Add(Me.SPETTRO)
        Me.Controls.Add(Me.STATUS)
        Me.Controls.Add(Me.PARAMETERS)
        Me.Controls.Add(Me.TRIGGER)
        Me.Controls.Add(Me.Label_file_loaded)
        Me.Controls.Add(Me.Label_errori)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Chart1)
        Me.Controls.Add(Me.Label_Stacking)
        Me.Controls.Add(Me.Label_N_running)
        Me.Controls.Add(Me.Label_FS_running)
        Me.Controls.Add(Me.ToolStrip_amplificazione)
        Me.Controls.Add(Me.NumericUpDown_Geophones)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label_Duration)
        Me.Controls.Add(Me.Label_Samples)
        Me.Controls.Add(Me.Label_Fs)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.DateTimePicker1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "Form_base"
        Me.Text = "W2Z  V6.2 - 24 bit Acquisition System"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.NumericUpDown_Geophones, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip_amplificazione.ResumeLayout(False)
        Me.ToolStrip_amplificazione.PerformLayout()
        CType(Me.FileSystemWatcher1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TRIGGER, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PARAMETERS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.STATUS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SPETTRO, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.INIT_PAR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.STACKING, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RUN, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ALT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RESET, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_exit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ENUMERATION, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar_gain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_trg, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_geometry, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FileSystemWatcher2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FileSystemWatcher3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents ApriToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents StampaToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents toolStripSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents toolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents SerialPort1 As System.IO.Ports.SerialPort
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label_Fs As System.Windows.Forms.Label
    Friend WithEvents Label_Samples As System.Windows.Forms.Label
    Friend WithEvents Label_Duration As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents NumericUpDown_Geophones As System.Windows.Forms.NumericUpDown
    Friend WithEvents ToolStrip_amplificazione As System.Windows.Forms.ToolStrip
    Friend WithEvents Timer_WD_Refresh As System.Windows.Forms.Timer
    Friend WithEvents Label_FS_running As System.Windows.Forms.Label
    Friend WithEvents Label_N_running As System.Windows.Forms.Label
    Friend WithEvents ToolStripButton_auto As System.Windows.Forms.ToolStripButton
    Friend WithEvents SaveFileDialog As System.Windows.Forms.SaveFileDialog
    Friend WithEvents Label_Stacking As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Read_Nbytes As System.ComponentModel.BackgroundWorker
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents RS485_ToolStrip As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents Label_errori As System.Windows.Forms.Label
    Friend WithEvents FileSystemWatcher1 As System.IO.FileSystemWatcher
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Label_file_loaded As System.Windows.Forms.Label
    Friend WithEvents TRIGGER As System.Windows.Forms.PictureBox
    Friend WithEvents PARAMETERS As System.Windows.Forms.PictureBox
    Friend WithEvents STATUS As System.Windows.Forms.PictureBox
    Friend WithEvents SPETTRO As System.Windows.Forms.PictureBox
    Friend WithEvents INIT_PAR As System.Windows.Forms.PictureBox
    Friend WithEvents STACKING As System.Windows.Forms.PictureBox
    Friend WithEvents RUN As System.Windows.Forms.PictureBox
    Friend WithEvents ALT As System.Windows.Forms.PictureBox
    Friend WithEvents RESET As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox_exit As System.Windows.Forms.PictureBox
    Friend WithEvents ENUMERATION As System.Windows.Forms.PictureBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Label_messaggi As System.Windows.Forms.Label
    Friend WithEvents Button_Exit_Trigger As System.Windows.Forms.Button
    Friend WithEvents Label_N_Stacking As System.Windows.Forms.Label
    Friend WithEvents salvaToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents Label_tempo As System.Windows.Forms.Label
    Friend WithEvents Label_msg_centrale As System.Windows.Forms.Label
    Friend WithEvents Timer_attesa As System.Windows.Forms.Timer
    Friend WithEvents Chart1 As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents Label_trg_right As System.Windows.Forms.Label
    Friend WithEvents Label_trg_left As System.Windows.Forms.Label
    Friend WithEvents Timer_running As System.Windows.Forms.Timer
    Friend WithEvents PictureBox_trg As System.Windows.Forms.PictureBox
    Friend WithEvents Label_SPECTRUM As System.Windows.Forms.Label
    Friend WithEvents Label_ACQ_PAR As System.Windows.Forms.Label
    Friend WithEvents Label_INIT_PAR As System.Windows.Forms.Label
    Friend WithEvents Label_BATTERY As System.Windows.Forms.Label
    Friend WithEvents Label_RESET As System.Windows.Forms.Label
    Friend WithEvents Label_STACK As System.Windows.Forms.Label
    Friend WithEvents Label_GO_TRG As System.Windows.Forms.Label
    Friend WithEvents Label_STOP As System.Windows.Forms.Label
    Friend WithEvents Label_GO_RUNNING As System.Windows.Forms.Label
    Friend WithEvents Label_GEOMETRY As System.Windows.Forms.Label
    Friend WithEvents PictureBox_geometry As System.Windows.Forms.PictureBox
    Friend WithEvents TextBox_geofoni As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label_exit As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents FileSystemWatcher2 As System.IO.FileSystemWatcher
    Friend WithEvents FileSystemWatcher3 As System.IO.FileSystemWatcher
    Friend WithEvents Label_N_acq_passivo As System.Windows.Forms.Label
    Friend WithEvents TrackBar_gain As System.Windows.Forms.TrackBar
    Friend WithEvents Button_Clear As System.Windows.Forms.Button

End Class
