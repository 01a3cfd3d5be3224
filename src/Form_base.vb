' Runs the main window of a geophone acquisition program. At load it restores settings, maps the
' sample rate and sample count onto the parameter spinners, lays out the controls and creates the
' chart's line series. Trace samples reach Table_trg from an opened text or .sg2 file or through
' the serial acquisition cycle that RUN starts with Timer_running. The redraw handlers clear
' series, set traccia to each channel index and call grafico, choosing sample count and rate from
' ext_trigger and dati_caricati. Serial waits poll flags set by the DataReceived handler and the
' timers, and they end early once Variables.ALT is set by the stop controls.
Imports System.Drawing.Printing
Imports System.IO
Imports System.IO.Ports
Imports System.ComponentModel


Public Class Form_base
    ''' <summary>
    ''' Scratch point for Chart1_PostPaint. It holds a relative chart position that is then
    ''' converted to pixels, and only its X is kept, in inizio_unit and fine_unit.
    ''' </summary>
    Private posiz As PointF
    ''' <summary>
    ''' One-shot timeout timer. Its Tick handler stops it and raises Time_expired.
    ''' </summary>
    Public WithEvents timer_ric As New System.Windows.Forms.Timer
    ' Timer Event Handler Method.Handles timer_ric.Tick
    Private WithEvents docToPrint As New PrintDocument
    ''' <summary>
    ''' Stopping the timer inside its own Tick means each Start gives at most one tick. Time_expired
    ''' is the same flag the wait loops in this form poll and clear.
    ''' </summary>
    Public Sub TimerEventProcessor(ByVal myObject As Object, _
                          ByVal myEventArgs As EventArgs) Handles timer_ric.Tick




        timer_ric.Stop()
        Time_expired = True

    End Sub
    Public Sub Form_base_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim num As Single
        Dim sDir As String
        Dim kk As Integer

        ' DataReceived is raised on a serial-port worker thread, so its handler only sets a flag
        ' that the polling loops read.
        AddHandler SerialPort1.DataReceived, AddressOf SerialPort1_DataReceived

        sDir = System.AppDomain.CurrentDomain.BaseDirectory

        ' MkDir raises IOException when the data folder already exists, and that case is ignored.
        ' The name is the one that every path to it uses.
        Try
            MkDir(sDir & "data")
        Catch io As System.IO.IOException

        End Try
        ' Settings are loaded before the code below reads Fs, N_samples, Geofoni and the running
        ' parameters.
        setta_unità_e_TRG()

        leggi_init()
        ' Decimal separator check. Val always parses "." as the decimal point, but converting the
        ' Single 0.5 to a string uses the current culture. With a comma separator the text is
        ' "0,5", Val stops at the comma and returns 0, which triggers the warning.
        num = 0.5
        num = Val(num)
        If num = 0 Then
            MsgBox("Go to International Options and change decimal separator from , to .", MsgBoxStyle.Exclamation)
        End If
        ' Upper limit for the channel count. The geophone text box falls back to this value when a
        ' typed number is out of range.
        max_num_geofoni = 48
        ' Each supported rate doubles the previous one and takes the next spinner step, from 250
        ' Hz at 1 up to 16000 Hz at 7. Fs = 4000 selects step 5, and any unlisted rate shows step
        ' 3, the 1000 Hz position, without changing Fs.
        Select Case Fs
            Case 250
                Form_Parameters.NumericUpDown_Fs.Value = 1
            Case 500
                Form_Parameters.NumericUpDown_Fs.Value = 2
            Case 1000
                Form_Parameters.NumericUpDown_Fs.Value = 3
            Case 2000
                Form_Parameters.NumericUpDown_Fs.Value = 4
            Case 4000
                Form_Parameters.NumericUpDown_Fs.Value = 5
            Case 8000
                Form_Parameters.NumericUpDown_Fs.Value = 6
            Case 16000
                Form_Parameters.NumericUpDown_Fs.Value = 7
            Case Else : Form_Parameters.NumericUpDown_Fs.Value = 3
        End Select
        ' The same doubling scheme applies to sample counts, from 256 at step 1 to 16384 at step
        ' 7. Any other count shows step 1.
        Select Case N_samples
            Case 256
                Form_Parameters.NumericUpDown_N.Value = 1
            Case 512
                Form_Parameters.NumericUpDown_N.Value = 2
            Case 1024
                Form_Parameters.NumericUpDown_N.Value = 3
            Case 2048
                Form_Parameters.NumericUpDown_N.Value = 4
            Case 4096
                Form_Parameters.NumericUpDown_N.Value = 5
            Case 8192
                Form_Parameters.NumericUpDown_N.Value = 6
            Case 16384
                Form_Parameters.NumericUpDown_N.Value = 7
            Case Else : Form_Parameters.NumericUpDown_N.Value = 1
        End Select
        ' Sample period in seconds. For example, Fs = 1000 gives Ts = 0.001.
        Ts = 1 / Fs
        Label_Fs.Text = Fs
        Label_Samples.Text = N_samples
        ' Record length in seconds. For example, 1024 samples at 1000 Hz show 1.024.
        Label_Duration.Text = N_samples / Fs
        NumericUpDown_Geophones.Value = Geofoni
        Label_FS_running.Text = Fs_running & "Hz"
        Label_N_running.Text = N_samples_running

        Label_file_loaded.Text = ""
        Label_messaggi.Text = ""
        Label_messaggi.Visible = True


        ' Layout is computed from the form's current width and height, so these lines place
        ' controls relative to the right edge and the progress bar.
        DateTimePicker1.Left = (Me.Width - DateTimePicker1.Width)
        Label_Stacking.Left = PictureBox_geometry.Left
        Label_N_Stacking.Left = Label_Stacking.Left

        Label_file_loaded.Left = ALT.Left + 2 * ALT.Width

        Chart1.Width = Me.Width
        Chart1.Left = 0
        ' The chart fills the width and the height left below the progress bar, minus a 50-pixel
        ' margin, and it starts 2.5 bar heights below the bar's top.
        Chart1.Height = Me.Height - ProgressBar1.Top - ProgressBar1.Height - 50
        Chart1.Top = ProgressBar1.Top + 2.5 * ProgressBar1.Height

        ProgressBar1.Width = Me.Width
        Label_messaggi.Left = ToolStrip_amplificazione.Left - Label_messaggi.Width
        Label_errori.Left = Label_messaggi.Left
        PictureBox_exit.Left = Me.Width - PictureBox_exit.Width - 50

        Label_tempo.Left = ToolStrip_amplificazione.Left + Label_tempo.Width

        Label_exit.Left = PictureBox_exit.Left


        Button_Clear.Left = ALT.Width + ALT.Left + 20

        ' The amplification strip sits against the right edge just under the date picker. The gain
        ' track bar sits immediately to its left, 10 pixels lower.
        ToolStrip_amplificazione.Location = New Point(Me.Width - ToolStrip_amplificazione.Size.Width - 10, DateTimePicker1.Top + DateTimePicker1.Height)

        TrackBar_gain.Location = New Point(Me.Width - ToolStrip_amplificazione.Size.Width - TrackBar_gain.Width - 10, DateTimePicker1.Top + DateTimePicker1.Height + 10)


        ToolTip1.SetToolTip(PARAMETERS, "Acquisition Parameters")

        ToolTip1.SetToolTip(SPETTRO, "SPECTRUM PARAMETERS")
        ToolTip1.SetToolTip(STATUS, "UNITS STATUS")

        ToolTip1.SetToolTip(INIT_PAR, "Running Parameters ...")

        ToolTip1.SetToolTip(STACKING, "STACKING")
        ToolTip1.SetToolTip(PictureBox_geometry, "Geophones Layout")

        ToolTip1.SetToolTip(ENUMERATION, "Passive Acquisition")
        ToolTip1.SetToolTip(RUN, "Continuous Acquisition of " & N_samples_running & " at " & Fs_running & "Hz")
        ' Gain 0 is the same value the auto button sets.
        gain = 0
        ' The Y axis stays hidden until a file is opened or acquisition starts. Chart1_MouseMove
        ' shows the time readout only while the axis is enabled. Reversing the axis makes time
        ' grow downward.
        Chart1.ChartAreas(0).AxisY.Enabled = DataVisualization.Charting.AxisEnabled.False
        Chart1.ChartAreas(0).AxisY.IsReversed = True

        If Background_color = 0 Then
            Chart1.ChartAreas(0).BackColor = Color.White
        Else
            Chart1.ChartAreas(0).BackColor = Color.Black
        End If

        Chart1.ChartAreas(0).AxisY.LabelStyle.ForeColor = Color.Black

        Chart1.ChartAreas(0).AxisX.MajorTickMark.LineColor = Color.Black
        Chart1.ChartAreas(0).AxisY.MajorTickMark.LineColor = Color.Black
        Chart1.ChartAreas(0).AxisX.MinorGrid.LineColor = Color.Black
        Chart1.ChartAreas(0).AxisY.MinorGrid.LineColor = Color.Black

        ' X spans a fixed 20000 units centred on 0. Chart1_MouseMove divides that span by Geofoni.
        Chart1.ChartAreas(0).AxisX.Maximum = 10000
        Chart1.ChartAreas(0).AxisX.Minimum = -10000

        ' At load the Y maximum is set in samples. RUN and file opening later replace it with the
        ' record length in seconds or milliseconds.
        Chart1.ChartAreas(0).AxisY.Maximum = N_samples_running
        Chart1.ChartAreas(0).AxisY.Minimum = 0
        ' A record longer than one second is labelled in seconds with scale factor 1, otherwise in
        ' milliseconds with factor 1000. For example, 512 samples at 1000 Hz last 0.512 s, which
        ' gives msec and factor 1000.
        If N_samples_running / Fs_running > 1 Then
            Chart1.ChartAreas(0).AxisY.Title = "seconds"
            fattore_scala = 1
        Else
            Chart1.ChartAreas(0).AxisY.Title = "msec"
            fattore_scala = 1000
        End If


        ' When Grid is off, all three grids are switched off. When it is on, only the Y minor grid
        ' stays as the designer left it.
        If Grid Then
            Chart1.ChartAreas(0).AxisX.MajorGrid.Enabled = True
            Chart1.ChartAreas(0).AxisY.MajorGrid.Enabled = True
            Chart1.ChartAreas(0).AxisX.MinorGrid.Enabled = True

        Else

            Chart1.ChartAreas(0).AxisX.MajorGrid.Enabled = False
            Chart1.ChartAreas(0).AxisY.MajorGrid.Enabled = False
            Chart1.ChartAreas(0).AxisX.MinorGrid.Enabled = False
        End If
        ' Creates 258 FastLine series indexed from 0. Series k carries channel k+1, and the
        ' handlers clear index ranges up to 256, so every index they touch exists.
        For kk = 0 To 257
            Chart1.Series.Add(New DataVisualization.Charting.Series(kk))
            Chart1.Series(kk).ChartType = DataVisualization.Charting.SeriesChartType.FastLine
            Chart1.Series(kk).Color = Color.White
            Chart1.Series(kk).BorderWidth = 2
        Next
        Chart1.ChartAreas(0).AxisX2.LabelStyle.Enabled = False
        ' The secondary X axis spans the geophone spread, spacing × (count − 1). For example, 2 ×
        ' (24 − 1) gives 46.
        Chart1.ChartAreas(0).AxisX2.Maximum = dist_tra_geofoni * (Geofoni - 1)
        Chart1.ChartAreas(0).AxisX2.Minimum = 0

        ' Aggiungo un punto per visualizzazione all'avvio
        Chart1.Series(0).Points.AddXY(0, 0)
        ' Fill mode 0 makes Chart1_PostPaint draw no filled areas.
        tipo_grafico = 0


        ApriToolStripButton.Enabled = True
        StampaToolStripButton.Enabled = True
        PARAMETERS.Enabled = True
        SPETTRO.Enabled = True
        INIT_PAR.Enabled = True
        STACKING.Enabled = True
        PictureBox_exit.Enabled = True

        TRIGGER.Visible = True
        PARAMETERS.Visible = True
        STATUS.Visible = True
        SPETTRO.Visible = True
        INIT_PAR.Visible = True
        STACKING.Visible = True
        RUN.Visible = True
        ALT.Visible = True
        RESET.Visible = True
        PictureBox_exit.Visible = True
        PictureBox_geometry.Visible = True


        Label_ACQ_PAR.Visible = True
        Label_BATTERY.Visible = True
        Label_GO_RUNNING.Visible = True
        Label_GO_TRG.Visible = True
        Label_INIT_PAR.Visible = True
        Label_RESET.Visible = True
        Label_SPECTRUM.Visible = True
        Label_STOP.Visible = True
        Label_STACK.Visible = True
        Label_GEOMETRY.Visible = True
        ' Lets pending paint and layout messages run so the controls made visible above are drawn
        ' before the channel count is refreshed.
        Application.DoEvents()

        ' Brings the rest of the form into line with the channel count.
        aggiorna_numero_canali()
    End Sub

    Private Sub Form_base_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Under Mono a tip shown with an AutoPopDelay of 0 ends the program; it stays up 5 s.
        ToolTip1.AutoPopDelay = 5000
        ' Under Mono the buttons made visible in Load stay behind the tool strip they lie on.
        Dim onStrip(Controls.Count - 1) As Control
        ' The form iterates over a copy because BringToFront reorders the live Controls
        ' collection. Enumerating that collection while it changes could skip or repeat controls.
        Controls.CopyTo(onStrip, 0)
        For Each c As Control In onStrip
            If c IsNot ToolStrip1 AndAlso c.Bounds.IntersectsWith(ToolStrip1.Bounds) Then c.BringToFront()
        Next
    End Sub

    Public Sub SerialPort1_DataReceived(ByVal sender As Object, ByVal e As System.IO.Ports.SerialDataReceivedEventArgs) Handles SerialPort1.DataReceived
        ' dati_ricevuti is set only once the buffer holds the full expected count,
        ' N_bytes_da_ricevere. Read_Nbytes_DoWork sets that count and then polls the flag.
        If SerialPort1.BytesToRead >= N_bytes_da_ricevere Then
            dati_ricevuti = True
        End If
    End Sub


    Private Sub ProgressBar1_CursorChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ProgressBar1.CursorChanged
        Barra_variata = True
    End Sub

    ''' <summary>
    ''' Loads a trace file into Table_trg and header variables, then redraws all channels.
    ''' Cancelling the dialog jumps straight to hiding the wait label.
    ''' </summary>
    Public Sub ApriToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ApriToolStripButton.Click
        Dim sDir As String

        Dim Filename As String
        Dim CR As Integer
        Dim sorg_trace As IO.FileInfo
        Dim nome_traccia As String
        Dim righe As String()
        Dim i As Integer
        Dim j As Integer


        sDir = System.AppDomain.CurrentDomain.BaseDirectory
        ' The dialog starts in the program folder the first time, and otherwise at the path of the
        ' last opened file.
        If traccia_percorso = "" Then
            OpenFileDialog1.InitialDirectory = sDir
        Else
            OpenFileDialog1.InitialDirectory = traccia_percorso
        End If
        OpenFileDialog1.Filter = "all files (*.sg2 *.txt)|*.sg2;*.txt"
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            Label_msg_centrale.Visible = True
            Label_msg_centrale.Text = "WAIT ..."
            Filename = OpenFileDialog1.FileName
            traccia_percorso = Filename
        Else
            GoTo fine_apertura
        End If


        sorg_trace = My.Computer.FileSystem.GetFileInfo(Filename)

        nome_traccia = sorg_trace.Name
        ' CR holds the position of ".sg2" in the full path. A value of 0 sends the file down the
        ' plain-text branch.
        CR = InStr(Filename, ".sg2")
        ' Every line is read into memory up front, even for .sg2 files, where the lines are not
        ' used.
        righe = System.IO.File.ReadAllLines(Filename)

        ' The text format has five header lines: sample count, rate, geophone spacing, shot
        ' position and geophone count. Samples follow one per line, channel after channel. Each
        ' assignment converts the line text implicitly.
        If CR = 0 Then
            N_samples = righe(0)
            Fs = righe(1)
            dist_tra_geofoni = righe(2)
            shot_pos = righe(3)
            Geofoni = righe(4)
            TextBox_geofoni.Text = Geofoni


            Label_Fs.Text = Fs
            Label_Samples.Text = N_samples

            Label_file_loaded.Text = nome_traccia
            For i = 1 To Geofoni
                For j = 0 To N_samples - 1
                    Table_trg(i - 1, j) = Val(righe(5 + j + (i - 1) * N_samples))
                Next
            Next
        Else
            Label_file_loaded.Text = nome_traccia
            ' For .sg2 files, recupera_file_sg2 fills the same header variables and table from the
            ' file.
            recupera_file_sg2(Filename)
        End If



        gain = 0


        ' Duration and Y-axis units are recomputed from the file's own count and rate, not the
        ' running ones.
        Label_Duration.Text = N_samples / Fs

        If N_samples / Fs > 1 Then
            Chart1.ChartAreas(0).AxisY.Title = "seconds"
            fattore_scala = 1
        Else
            Chart1.ChartAreas(0).AxisY.Title = "msec"
            fattore_scala = 1000
        End If

        ' The Y maximum is in display units. For example, 512 samples at 1000 Hz give 1000 × 0.512
        ' = 512 ms.
        Chart1.ChartAreas(0).AxisY.Maximum = fattore_scala * N_samples / Fs
        Chart1.ChartAreas(0).AxisY.Minimum = 0
        Chart1.ChartAreas(0).AxisY.IsReversed = True
        Chart1.ChartAreas(0).AxisY.Enabled = DataVisualization.Charting.AxisEnabled.True
        ' Clears the first 256 series before plotting the new channels.
        For i = 0 To 255
            Chart1.Series(i).Points.Clear()
        Next
        Chart1.ChartAreas(0).AxisX2.Maximum = dist_tra_geofoni * (Geofoni - 1)
        ' grafico draws the channel selected by traccia, so traccia must be set before each call.
        For i = 1 To Geofoni
            traccia = i - 1
            grafico(colore, N_samples, Fs)

        Next
        ' Arms a one-time filled repaint when fill mode is 1 or 2. Chart1_PostPaint clears the
        ' flag after drawing.
        If tipo_grafico > 0 Then
            vai = True
        End If
        ' With this flag set, the gain handlers redraw using the file's N_samples and Fs instead
        ' of the running values. RUN clears it.
        dati_caricati = True




        Application.DoEvents()
        aggiorna_numero_canali()
        spettro_running = False

fine_apertura:
        Label_msg_centrale.Visible = False

    End Sub

    ''' <summary>
    ''' While idle, this timer sends a 32-byte frame that is all zero except byte 31, which is set
    ''' to 1. The array has upper bound 32, so its 33rd byte is never sent. RUN stops this timer,
    ''' and ALT_Click and the stacking exit restart it.
    ''' </summary>
    Private Sub Timer_WD_Refresh_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_WD_Refresh.Tick
        Dim watchdoog(32) As Byte

        watchdoog(31) = &H1
        Me.SerialPort1.Write(watchdoog, 0, 32)
    End Sub

    ''' <summary>
    ''' Auto scaling uses gain 0. Every gain handler follows the same redraw recipe: clear series,
    ''' choose N and Fs, plot each channel, then arm fill.
    ''' </summary>
    Private Sub ToolStripButton1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton_auto.Click
        Dim kk As Integer
        Dim N_samples_grafico As Integer
        Dim Fs_grafico As Integer


        gain = 0

        ToolStripButton_auto.Checked = True

        For kk = 0 To 255
            Chart1.Series(kk).Points.Clear()
        Next

        ' Free-running data uses N_samples_running and Fs_running, and triggered data uses
        ' N_samples and Fs. A loaded file overrides both choices.
        If ext_trigger = 0 Then
            N_samples_grafico = N_samples_running
            Fs_grafico = Fs_running
        Else
            N_samples_grafico = N_samples
            Fs_grafico = Fs
        End If

        If dati_caricati Then
            N_samples_grafico = N_samples
            Fs_grafico = Fs
        End If

        For kk = 1 To Geofoni
            traccia = kk - 1
            grafico(colore, N_samples_grafico, Fs_grafico)
        Next

        If tipo_grafico > 0 Then
            vai = True
        End If

    End Sub

    Private Sub ToolStripButton2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim kk As Integer
        Dim N_samples_grafico As Integer
        Dim Fs_grafico As Integer

        ' Fixed gain 1. The redraw is the same as in the auto handler.
        gain = 1
        ToolStripButton_auto.Checked = False


        For kk = 0 To 255
            Chart1.Series(kk).Points.Clear()
        Next


        If ext_trigger = 0 Then
            N_samples_grafico = N_samples_running
            Fs_grafico = Fs_running
        Else
            N_samples_grafico = N_samples
            Fs_grafico = Fs
        End If

        If dati_caricati Then
            N_samples_grafico = N_samples
            Fs_grafico = Fs
        End If

        For kk = 1 To Geofoni
            traccia = kk - 1
            grafico(colore, N_samples_grafico, Fs_grafico)
        Next

        If tipo_grafico > 0 Then
            vai = True
        End If



    End Sub

    Private Sub ToolStripButton3_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim kk As Integer
        Dim N_samples_grafico As Integer
        Dim Fs_grafico As Integer

        ' Fixed gain 10, with the same redraw.
        gain = 10

        For kk = 0 To 255
            Chart1.Series(kk).Points.Clear()
        Next
        ToolStripButton_auto.Checked = False

        If ext_trigger = 0 Then
            N_samples_grafico = N_samples_running
            Fs_grafico = Fs_running
        Else
            N_samples_grafico = N_samples
            Fs_grafico = Fs
        End If

        If dati_caricati Then
            N_samples_grafico = N_samples
            Fs_grafico = Fs
        End If

        For kk = 1 To Geofoni
            traccia = kk - 1
            grafico(colore, N_samples_grafico, Fs_grafico)
        Next

        If tipo_grafico > 0 Then
            vai = True
        End If



    End Sub

    Private Sub ToolStripButton6_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim kk As Integer
        Dim N_samples_grafico As Integer
        Dim Fs_grafico As Integer

        ' Fixed gain 1000, with the same redraw.
        gain = 1000


        For kk = 0 To 255
            Chart1.Series(kk).Points.Clear()
        Next
        ToolStripButton_auto.Checked = False

        If ext_trigger = 0 Then
            N_samples_grafico = N_samples_running
            Fs_grafico = Fs_running
        Else
            N_samples_grafico = N_samples
            Fs_grafico = Fs
        End If

        If dati_caricati Then
            N_samples_grafico = N_samples
            Fs_grafico = Fs
        End If

        For kk = 1 To Geofoni
            traccia = kk - 1
            grafico(colore, N_samples_grafico, Fs_grafico)
        Next
        If tipo_grafico > 0 Then
            vai = True
        End If



    End Sub

    Private Sub ToolStripButton1_Click_2(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim kk As Integer
        Dim N_samples_grafico As Integer
        Dim Fs_grafico As Integer

        ' Fixed gain 100, with the same redraw.
        gain = 100


        For kk = 0 To 255
            Chart1.Series(kk).Points.Clear()
        Next
        ToolStripButton_auto.Checked = False

        If ext_trigger = 0 Then
            N_samples_grafico = N_samples_running
            Fs_grafico = Fs_running
        Else
            N_samples_grafico = N_samples
            Fs_grafico = Fs
        End If

        If dati_caricati Then
            N_samples_grafico = N_samples
            Fs_grafico = Fs
        End If

        For kk = 1 To Geofoni
            traccia = kk - 1
            grafico(colore, N_samples_grafico, Fs_grafico)
        Next
        If tipo_grafico > 0 Then
            vai = True
        End If


    End Sub

    ''' <summary>
    ''' Waits for Num_bytes on the serial port, then decodes the reply into Esito_Read_Nbytes or
    ''' delta_trigger. A value of -1 means a timeout or a stop.
    ''' </summary>
    Public Sub Read_Nbytes_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles Read_Nbytes.DoWork

        ' Sets the port to raise DataReceived only once Num_bytes are buffered.
        SerialPort1.ReceivedBytesThreshold = Num_bytes
        ' The flag is cleared and stale input discarded before the new wait. Leftover bytes from
        ' an earlier exchange cannot count toward this reply.
        dati_ricevuti = False

        SerialPort1.DiscardInBuffer()

        N_bytes_da_ricevere = Num_bytes

        Time_expired = False
        ' attesa is the timeout in milliseconds. With attesa at 0 no timer runs, and the loop ends
        ' only on data or a stop.
        If attesa > 0 Then
            Timer_attesa.Enabled = True
            Timer_attesa.Interval = attesa
        End If

        ' Busy-wait loop. DoEvents lets timer ticks and clicks run, which is how Time_expired and
        ' Variables.ALT can change.
        Do
            Application.DoEvents()
            If dati_ricevuti Then
                Timer_attesa.Enabled = False
                Exit Do
            End If
            ' Clears Time_expired so the next wait starts clean.
            If Time_expired Then
                Time_expired = False
                Esito_Read_Nbytes = -1
                Exit Sub
            End If
            If Variables.ALT Then
                Timer_attesa.Enabled = False
                Esito_Read_Nbytes = -1
                Exit Sub
            End If


        Loop
        Timer_attesa.Enabled = False


        Try
            ' Always reads up to three bytes into Data. If the read throws, the method returns and
            ' leaves Esito_Read_Nbytes unchanged.
            SerialPort1.Read(Data, 0, 3)

        Catch
            Exit Sub
        End Try
        ' A one-byte reply is returned as its raw value.
        If Num_bytes = 1 Then
            Esito_Read_Nbytes = Data(0)
            GoTo fine_lettura
        End If

        ' Two bytes are combined big-endian. For example, bytes 1 and 44 give 300. In trigger mode
        ' the result goes to delta_trigger from bytes 1–2, otherwise to Esito_Read_Nbytes from
        ' bytes 0–1.
        If ext_trigger = 1 Then
            delta_trigger = Data(1) * 256 + Data(2)
        Else
            Esito_Read_Nbytes = Data(0) * 256 + Data(1)
        End If
fine_lettura:

    End Sub
    ''' <summary>
    ''' After the worker ends, the trigger step runs unless the user stopped acquisition.
    ''' </summary>
    Private Sub Read_Nbytes_RunWorkerCompleted(ByVal sender As Object, ByVal e As RunWorkerCompletedEventArgs) Handles Read_Nbytes.RunWorkerCompleted
        If Not Variables.ALT Then
            esegui_trigger()
        End If
    End Sub


    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Each tick toggles visibility, so this timer makes the message label blink.
        Label_messaggi.Visible = Not (Label_messaggi.Visible)
    End Sub

    Private Sub ToolStripButton2_Click_2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RS485_ToolStrip.Click

        Form_COM.ShowDialog()

    End Sub

    Private Sub PictureBox1_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TRIGGER.MouseHover
        Me.ToolTip1.SetToolTip(Me.TRIGGER, "TRIGGER ACQUISITION")
        Me.Cursor = Cursors.Hand
    End Sub

    Private Sub PictureBox3_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles STATUS.MouseHover
        Me.Cursor = Cursors.Hand
    End Sub

    Private Sub PictureBox4_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SPETTRO.MouseHover
        Me.Cursor = Cursors.Hand
    End Sub

    Private Sub PictureBox6_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles STACKING.MouseHover
        Me.Cursor = Cursors.Hand
    End Sub

    Private Sub PictureBox7_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RUN.MouseHover
        Me.Cursor = Cursors.Hand
    End Sub

    Private Sub PictureBox8_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ALT.MouseHover
        Me.ToolTip1.SetToolTip(Me.ALT, "STOP")
        Me.Cursor = Cursors.Hand
    End Sub

    Private Sub PictureBox9_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RESET.MouseHover
        Me.ToolTip1.SetToolTip(Me.RESET, "RESET")
        Me.Cursor = Cursors.Hand
    End Sub

    Private Sub PictureBox10_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox_exit.MouseHover
        ToolTip1.SetToolTip(PictureBox_exit, "EXIT")
        Me.Cursor = Cursors.Hand
    End Sub

    Private Sub PictureBox11_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ENUMERATION.MouseHover
        Me.Cursor = Cursors.Hand
    End Sub

    ''' <summary>
    ''' Stops the trigger wait. When stacking was on, it also writes the stacked traces and offers
    ''' to save them.
    ''' </summary>
    Private Sub Button_Exit_Trigger_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Exit_Trigger.Click
        Dim rispo As String
        Dim kk As Integer
        Dim jj As Long

        ' Setting Variables.ALT ends the polling loops. ext_trigger = 0 sends later redraws back
        ' to the running parameters.
        If Variables.Stacking = False Then


            Timer1.Enabled = False
            Label_messaggi.Visible = False
            Variables.ALT = True
            Button_Exit_Trigger.Visible = False
            ext_trigger = 0
        Else

            Variables.Stacking = False
            Timer1.Enabled = False
            Label_messaggi.Visible = False
            Variables.ALT = True
            Button_Exit_Trigger.Visible = False
            ext_trigger = 0
            num_ACQ = 0
            Label_Stacking.Visible = False

            ' Print, WriteLine and Write below go to file number 2, which must be open.
            ' intestazione_file runs first, and FileClose(2) ends the file after the last channel.
            intestazione_file()

            For kk = 1 To Geofoni
                Print(2, "Canale numero " & kk)

                WriteLine(2)
                ' Each channel is written as a "Canale numero k" line followed by one value per
                ' line.
                For jj = 1 To N_samples
                    Write(2, Table_trg(kk - 1, jj - 1))
                    WriteLine(2)
                Next jj

            Next
            FileClose(2)


            Label_messaggi.Text = ""
            Button_Exit_Trigger.Visible = False
            ' Idle watchdog frames resume once stacking ends.
            Timer_WD_Refresh.Enabled = True

            ' Yes saves and exits the loop. No asks for confirmation, and only a second Yes leaves
            ' without saving, while a second No asks again.
            Do

                rispo = MsgBox("Save File ?", MsgBoxStyle.YesNo, "")

                Select Case rispo
                    Case vbYes
                        salva_file()
                        Exit Do
                    Case vbNo
                        rispo = MsgBox("Are You Sure ?", MsgBoxStyle.YesNo, "")

                        If rispo = vbYes Then
                            Exit Do
                        End If
                    Case Else
                        Exit Do
                End Select
            Loop
        End If
    End Sub




    Private Sub StampaToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StampaToolStripButton.Click
        ' Passing True shows the print dialog before printing the chart.
        Chart1.Printing.Print(True)

    End Sub

    Private Sub ToolStripButton1_Click_3(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles salvaToolStripButton.Click

        Dim sDir As String
        Dim filename As String
        Dim result As DialogResult


        sDir = System.AppDomain.CurrentDomain.BaseDirectory

        ' This is the data folder made at load.
        SaveFileDialog.InitialDirectory = sDir & "data"
        SaveFileDialog.Filter = "all files *.jpg|*.jpg" 'Specify files that can be opened.
        SaveFileDialog.Title = "Save in ipg format"
        SaveFileDialog.RestoreDirectory = True ' Restore previous dir.
        ' Show File Save dialog.
        result = SaveFileDialog.ShowDialog
        If result = DialogResult.Cancel Then
        Else
            filename = SaveFileDialog.FileName ' Set filename.
            Chart1.SaveImage(filename, System.Windows.Forms.DataVisualization.Charting.ChartImageFormat.Jpeg)
        End If


    End Sub

    ''' <summary>
    ''' Starts continuous acquisition: it resets flags, sets the Y axis, picks filter coefficients,
    ''' sends commands to the master unit and arms Timer_running.
    ''' </summary>
    Private Sub RUN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RUN.Click
        Dim kk As Integer
        Dim ris As Integer

        spettro_running = True

        siamo_in_running = True
        ' Clearing dati_caricati makes gain redraws use the running parameters again. vai = False
        ' cancels any pending filled repaint.
        dati_caricati = False
        vai = False

        RUN.Visible = False
        TRIGGER.Visible = False

        If N_samples_running / Fs_running > 1 Then
            Chart1.ChartAreas(0).AxisY.Title = "seconds"
            fattore_scala = 1
        Else
            Chart1.ChartAreas(0).AxisY.Title = "msec"
            fattore_scala = 1000
        End If

        Chart1.ChartAreas(0).AxisY.Enabled = DataVisualization.Charting.AxisEnabled.True
        Chart1.ChartAreas(0).AxisY.Maximum = fattore_scala * N_samples_running / Fs_running
        Chart1.ChartAreas(0).AxisY.Minimum = 0

        ' Rates of 500 Hz and below run unfiltered. Each higher supported rate loads its own
        ' coefficient set. An unlisted rate leaves no_filter as it was.
        Select Case Fs_running
            Case 125
                no_filter = True
            Case 250
                no_filter = True
            Case 500
                no_filter = True
            Case 1000
                no_filter = False
                coeffF250Hz_1000()

            Case 2000
                no_filter = False
                coeffF250Hz_2000()

            Case 4000
                no_filter = False
                coeffF250Hz_4000()

            Case 8000
                no_filter = False
                coeffF250Hz_8000()
            Case 16000
                no_filter = False
                coeffF250Hz_16000()

        End Select


        ' Clears series 0 to 256, then adds one origin point.
        For kk = 0 To 256
            Chart1.Series(kk).Points.Clear()
        Next

        Chart1.Series(0).Points.AddXY(0, 0) 'Inizializzazione

        ' ALT must be cleared before the cycle starts, or the first wait and the re-arm test in
        ' Timer_running_Tick would stop at once.
        Variables.ALT = False

        Label_msg_centrale.Visible = True
        Label_msg_centrale.Text = "WAIT ..."
        ' Watchdog frames stop while acquisition runs. ALT_Click restarts them.
        Timer_WD_Refresh.Enabled = False
        ris = ricN(Num_sch_master, 256, True, True)
        ris = ricN(Num_sch_master, 256, True, True)
        Npre = 0
        ext_trigger = 0

        Label_messaggi.Visible = True
        Label_messaggi.Text = "ACQUISITION"

        ProgressBar1.Value = 0
        Label_msg_centrale.Visible = False
        ' The first tick starts the acquisition cycle. Each tick re-arms the timer while ALT stays
        ' false.
        Timer_running.Enabled = True
    End Sub


    Private Sub PARAMETERS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PARAMETERS.Click
        Form_Parameters.ShowDialog()
    End Sub


    Private Sub SPETTRO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SPETTRO.Click


        ' Resets N_spettro before the spectrum dialog opens.
        N_spettro = 0
        Form_Spettro.ShowDialog()

    End Sub

    Private Sub RESET_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RESET.Click
        Reset_micro()

    End Sub

    Private Sub STATUS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles STATUS.Click
        ext_trigger = 0
        ' The units dialog runs with ext_trigger = 0. ALT is cleared afterwards so the next
        ' acquisition is not stopped at once.
        Form_units.ShowDialog()

        Variables.ALT = False
    End Sub

    Private Sub STACKING_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles STACKING.Click
        Dim result As DialogResult

        ' Each stacking session restarts its acquisition count.
        num_ACQ = 0

        result = MessageBox.Show("Enable Stacking ?", "", MessageBoxButtons.YesNo, MessageBoxIcon.Question)

        If result = DialogResult.Yes Then

            Variables.Stacking = True
            ' A new stack starts from empty traces: the rows of channels 1 to Geofoni are cleared.
            Array.Clear(Table_trg, 0, Geofoni * Table_trg.GetLength(1))

            Label_Stacking.Visible = True

        Else

            Variables.Stacking = False

            Label_Stacking.Visible = False
        End If

        STACKING.BorderStyle = BorderStyle.FixedSingle
    End Sub


    Private Sub ENUMERATION_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ENUMERATION.Click
        Form_Passive.Show()
    End Sub

    ''' <summary>
    ''' Clears series 0 to 96, then copies each channel from Table_trg into dati before calling
    ''' grafico. This handler never sets traccia.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim jj As Integer
        Dim ii As Long
        Dim kk As Integer


        jj = 0
        Do While jj <= 96
            Chart1.Series(jj).Points.Clear()

            jj = jj + 1

        Loop

        For kk = 1 To Geofoni
            For ii = 0 To N_samples - 1
                dati(ii) = Table_trg(kk - 1, ii)
            Next


            grafico(colore, N_samples, Fs)

        Next


    End Sub

    ''' <summary>
    ''' Stops running acquisition. Variables.ALT ends the wait loops and keeps Timer_running from
    ''' re-arming. RUN and TRIGGER become available again.
    ''' </summary>
    Private Sub ALT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ALT.Click


        ToolStrip_amplificazione.Enabled = True
        siamo_in_running = False
        Timer1.Enabled = False
        Label_messaggi.Visible = False
        Variables.ALT = True
        Timer_WD_Refresh.Enabled = True

        RUN.Visible = True
        TRIGGER.Visible = True

        Application.DoEvents()

    End Sub

    Private Sub TRIGGER_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TRIGGER.Click
        spettro_running = False

        ' ext_trigger = 1 marks triggered mode. Gain redraws then use N_samples and Fs, and
        ' Read_Nbytes_DoWork decodes replies into delta_trigger.
        ext_trigger = 1


        Form_geometry.ShowDialog()
    End Sub

    Private Sub INIT_PAR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles INIT_PAR.Click
        Form_Init.ShowDialog()
    End Sub

    ''' <summary>
    ''' Two-click cursor calibration. The first click stores the pixel Y of the graph top, and the
    ''' second stores the height from there. Chart1_MouseMove uses both values.
    ''' </summary>
    Private Sub Chart1_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Chart1.MouseClick
        If cursor_setting Then
            Select Case reg_curs
                Case 0
                    graph_y_offset = e.Y
                    reg_curs = 1
                    MsgBox("Now Click with Mouse on BOTTOM of Graph", MsgBoxStyle.OkOnly)
                Case 1
                    altezza_grafico = e.Y
                    altezza_grafico = altezza_grafico - graph_y_offset
                    reg_curs = 2
                    cursor_setting = False
                    MsgBox("Now verify if cursor is correct; if yes, exit to save", MsgBoxStyle.OkOnly)

            End Select
        End If

    End Sub

    Private Sub Chart1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Chart1.MouseMove
        Dim cursore As Single

        Dim dist As Single
        Dim s As Single
        If Chart1.ChartAreas(0).AxisY.Enabled = DataVisualization.Charting.AxisEnabled.True Then
            Label_tempo.Visible = True
            cursore = e.Y
            ' Converts pixel Y to a time on the axis as Maximum × (y − offset) / height. For
            ' example, max 512, offset 40, height 400 and y = 240 give 256, which is clamped to
            ' the range 0 to Maximum and shown in fixed-point form.
            cursore = Chart1.ChartAreas(0).AxisY.Maximum * (cursore - graph_y_offset) / altezza_grafico
            dist = 20000.0# / Geofoni
            s = Chart1.ChartAreas(0).CursorX.Position + 10000

            If cursore < 0 Then cursore = 0
            If cursore > Chart1.ChartAreas(0).AxisY.Maximum Then cursore = Chart1.ChartAreas(0).AxisY.Maximum

            Label_tempo.Text = Format(cursore, "f")
        End If


    End Sub


    ''' <summary>
    ''' On every paint, stores the pixel X of the axis minimum and maximum in inizio_unit and
    ''' fine_unit. When vai is set, it fills each trace's positive and negative lobes against its
    ''' baseline.
    ''' </summary>
    Private Sub Chart1_PostPaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataVisualization.Charting.ChartPaintEventArgs) Handles Chart1.PostPaint

        Dim e_esimo As Integer

        Dim p1 As New List(Of PointF)
        Dim v_shift, v_shift_shot As Single
        Dim posiz_x As Single


        ' GetPositionFromAxis returns a position in chart-relative percent, and GetAbsolutePoint
        ' turns it into pixels.
        v_shift = (e.ChartGraphics.GetPositionFromAxis(Chart1.ChartAreas(0).Name, DataVisualization.Charting.AxisName.X, Chart1.ChartAreas(0).AxisX.Minimum))

        v_shift_shot = (e.ChartGraphics.GetPositionFromAxis(Chart1.ChartAreas(0).Name, DataVisualization.Charting.AxisName.Y, 0.0))


        posiz = New PointF(v_shift, v_shift_shot)
        posiz = e.ChartGraphics.GetAbsolutePoint(posiz)
        inizio_unit = posiz.X

        v_shift = (e.ChartGraphics.GetPositionFromAxis(Chart1.ChartAreas(0).Name, DataVisualization.Charting.AxisName.X, Chart1.ChartAreas(0).AxisX.Maximum))

        v_shift_shot = (e.ChartGraphics.GetPositionFromAxis(Chart1.ChartAreas(0).Name, DataVisualization.Charting.AxisName.Y, 0.0))
        posiz = New PointF(v_shift, v_shift_shot)
        posiz = e.ChartGraphics.GetAbsolutePoint(posiz)

        fine_unit = posiz.X

        If vai Then

            For e_esimo = 0 To Geofoni - 1
                ' Pixel X of channel e_esimo's baseline, taken from offset.
                posiz_x = e.ChartGraphics.GetPositionFromAxis(Chart1.ChartAreas(0).Name, DataVisualization.Charting.AxisName.X, offset(e_esimo))

                Dim p3 As New List(Of PointF)
                Dim p4 As New List(Of PointF)
                For p = 0 To Chart1.Series(e_esimo).Points.Count - 1

                    v_shift = e.ChartGraphics.GetPositionFromAxis(Chart1.ChartAreas(0).Name, DataVisualization.Charting.AxisName.X, Chart1.Series(e_esimo).Points(p).XValue)

                    v_shift_shot = e.ChartGraphics.GetPositionFromAxis(Chart1.ChartAreas(0).Name, DataVisualization.Charting.AxisName.Y, Chart1.Series(e_esimo).Points(p).YValues(0))

                    ' Point p is matched to sample p of Table_trg. A positive sample puts the
                    ' trace point in p3 and the baseline point in p4, and a non-positive sample
                    ' does the reverse. p3 then outlines the positive lobes and p4 the negative
                    ' ones.
                    If Table_trg(e_esimo, p) > 0 Then
                        p3.Add(e.ChartGraphics.GetAbsolutePoint(New PointF(v_shift, v_shift_shot)))
                        p4.Add(e.ChartGraphics.GetAbsolutePoint(New PointF(posiz_x, v_shift_shot)))
                    Else
                        p3.Add(e.ChartGraphics.GetAbsolutePoint(New PointF(posiz_x, v_shift_shot)))
                        p4.Add(e.ChartGraphics.GetAbsolutePoint(New PointF(v_shift, v_shift_shot)))
                    End If

                Next p

                ' Closes each outline with a point at the first X and the last Y, so the polygon
                ' returns to the baseline.
                p3.Add(New PointF(p3(0).X, p3(p3.Count - 1).Y))
                p4.Add(New PointF(p4(0).X, p4(p4.Count - 1).Y))


                Dim gr = e.ChartGraphics.Graphics

                ' Mode 1 draws positive lobes in red and negative lobes in blue. Mode 2 draws both
                ' in black, and any other mode draws nothing.
                If tipo_grafico = 1 Then
                    gr.FillPolygon(Brushes.Red, p3.ToArray)
                    gr.FillPolygon(Brushes.Blue, p4.ToArray)

                ElseIf tipo_grafico = 2 Then
                    gr.FillPolygon(Brushes.Black, p3.ToArray)
                    gr.FillPolygon(Brushes.Black, p4.ToArray)
                End If

                gr = Nothing
                p3.Clear()
                p4.Clear()

            Next e_esimo

        End If

        ' The fill is drawn only on the paint right after a redraw arms vai. Later repaints show
        ' the lines alone.
        vai = False

    End Sub

    ''' <summary>
    ''' One-shot timeout. It raises Time_expired and disables itself.
    ''' </summary>
    Private Sub Timer_attesa_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_attesa.Tick
        Time_expired = True
        Timer_attesa.Enabled = False
    End Sub

    Private Sub PictureBox_exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox_exit.Click
        PictureBox_exit.BorderStyle = BorderStyle.Fixed3D
        Application.DoEvents()
        ' End stops the program at once without raising the Closing event. Settings are therefore
        ' saved here explicitly.
        save_init()
        End
    End Sub

    Private Sub Timer_running_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_running.Tick
        Dim ris As Integer
        Dim dt As Integer

        ' The timer is disabled while the cycle runs so no new tick starts during the DoEvents
        ' loops below.
        Timer_running.Enabled = False

        acq_setup(Num_sch_master, N_samples_running, Fs_running, Npre, ext_trigger, trigger_type)
        ' The read timeout is the record length in milliseconds plus one second. For example, 1024
        ' samples at 1000 Hz give 2024 ms.
        dt = 1000 * N_samples_running / Fs_running + 1000

        Num_bytes = 3
        ris = Comandi.Read_Nbytes(dt, Num_bytes)

        ' A 50 ms pause that polls the shared Time_expired flag before the result is shown.
        Timer_attesa.Enabled = True
        Timer_attesa.Interval = 50

        Do
            Application.DoEvents()
            If Time_expired Then
                Time_expired = False
                Exit Do
            End If

        Loop

        If ris = -1 Then
            Label_messaggi.Text = "NO RESPONSE"
        Else


            Beep()
            mostra_cond(N_samples_running, Fs_running)
            Label_messaggi.Text = "ACQUISITION"
        End If

        ' Re-arms the cycle unless the user pressed stop during it.
        If Not Variables.ALT Then Timer_running.Enabled = True

    End Sub


    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox_geometry.Click
        ' The geometry dialog runs in free-running mode.
        ext_trigger = 0

        Form_geometry.ShowDialog()
    End Sub

    Private Sub SPETTRO_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles SPETTRO.GotFocus

    End Sub

    Private Sub PARAMETERS_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PARAMETERS.MouseHover
        Me.Cursor = Cursors.Hand
    End Sub

    Private Sub PARAMETERS_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PARAMETERS.MouseLeave
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub SPETTRO_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SPETTRO.MouseLeave
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub RESET_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RESET.MouseLeave
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub STATUS_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles STATUS.MouseLeave
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub INIT_PAR_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles INIT_PAR.MouseLeave
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub STACKING_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles STACKING.MouseLeave
        Me.Cursor = Cursors.Arrow

    End Sub

    Private Sub PictureBox_geometry_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox_geometry.MouseLeave
        Me.Cursor = Cursors.Arrow
    End Sub


    Private Sub INIT_PAR_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles INIT_PAR.MouseHover
        Me.Cursor = Cursors.Hand
    End Sub

    Private Sub PictureBox_geometry_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox_geometry.MouseHover
        Me.Cursor = Cursors.Hand
    End Sub


    Private Sub RUN_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RUN.MouseLeave
        Me.Cursor = Cursors.Arrow

    End Sub

    Private Sub ALT_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ALT.Leave
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub TRIGGER_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TRIGGER.MouseLeave
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub Chart1_ParentChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chart1.ParentChanged

    End Sub


    Private Sub TextBox_geofoni_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_geofoni.TextChanged
        ' A value outside the spinner's 1 to 48 range raises an error when assigned to Value, and
        ' the handler jumps to fuori_range. Geofoni already holds the typed number at that point.
        ' Writing max_num_geofoni into the box fires this handler again with 48.
        On Error GoTo fuori_range
        If IsNumeric(TextBox_geofoni.Text) Then

            ' Geofoni takes the typed value before the spinner is updated.
            Geofoni = TextBox_geofoni.Text
            NumericUpDown_Geophones.Value = Geofoni
            aggiorna_numero_canali()
        Else
            ' Non-numeric text is blanked. Setting the box to "" again does not raise TextChanged,
            ' so this does not loop.
            TextBox_geofoni.Text = ""
        End If

        Exit Sub
fuori_range:
        TextBox_geofoni.Text = max_num_geofoni

    End Sub

    Private Sub ToolTip1_Popup(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PopupEventArgs) Handles ToolTip1.Popup

    End Sub

    Private Sub TextBox_geofoni_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_geofoni.MouseHover
        Me.ToolTip1.SetToolTip(Me.TextBox_geofoni, "Enter Number")
        Me.Cursor = Cursors.IBeam

    End Sub

    Private Sub TextBox_geofoni_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_geofoni.MouseLeave
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub FileSystemWatcher1_Changed(ByVal sender As System.Object, ByVal e As System.IO.FileSystemEventArgs) Handles FileSystemWatcher1.Changed

    End Sub

    Private Sub ToolStrip1_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles ToolStrip1.ItemClicked

    End Sub

    Private Sub Chart1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chart1.Click

    End Sub

    ''' <summary>
    ''' Settings are saved when the window closes normally. The exit picture box saves them itself
    ''' before End.
    ''' </summary>
    Private Sub Form_base_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        save_init()
    End Sub

    Private Sub Label_file_loaded_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label_file_loaded.Click

    End Sub


    Private Sub Label_STOP_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label_STOP.Click
    End Sub


    Private Sub Label_exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label_exit.Click
    End Sub


    Private Sub NumericUpDown_Geophones_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NumericUpDown_Geophones.MouseDown
        Dim num_unita As Integer

        ' Takes the channel count from the spinner and refreshes the channel-dependent parts of
        ' the form.
        Geofoni = NumericUpDown_Geophones.Value

        aggiorna_numero_canali()


        ' Geofono is indexed from 1 to 48, so larger counts skip the visibility update. Otherwise
        ' all 48 are hidden and the first Geofoni are shown.
        If Geofoni > 48 Then Exit Sub
        For num_unita = 1 To 48
            Geofono(num_unita).Visible = False
        Next
        For num_unita = 1 To Geofoni
            Geofono(num_unita).Visible = True
        Next


    End Sub

    Private Sub NumericUpDown_Geophones_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown_Geophones.ValueChanged
        ' Under Mono the spinner's arrows raise no MouseDown, only ValueChanged. The designer's
        ' value comes before the form shows; Load and the count box set it from Geofoni.
        If Visible AndAlso NumericUpDown_Geophones.Value <> Geofoni Then NumericUpDown_Geophones_MouseDown(sender, Nothing)
    End Sub


    Private Sub Label_errori_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label_errori.Click

    End Sub


    Private Sub RUN_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles RUN.MouseEnter

    End Sub

    Private Sub PARAMETERS_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PARAMETERS.MouseMove
    End Sub

    Private Sub ProgressBar1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProgressBar1.Click

    End Sub

    Private Sub ENUMERATION_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ENUMERATION.MouseLeave
        Me.Cursor = Cursors.Arrow

    End Sub

    Private Sub PictureBox_exit_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox_exit.MouseLeave
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub PrintDocument1_QueryPageSettings(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.QueryPageSettingsEventArgs) Handles PrintDocument1.QueryPageSettings

    End Sub

    Private Sub Label7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label7.Click

    End Sub


    Private Sub NumericUpDown1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub


    Private Sub TrackBar1_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar_gain.Scroll

    End Sub

    Private Sub TrackBar_gain_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TrackBar_gain.MouseClick
        Dim kk As Integer
        Dim N_samples_grafico As Integer
        Dim Fs_grafico As Integer


        ' The track bar value is scaled by 1/1000. For example, 2500 gives gain 2.5.
        gain = TrackBar_gain.Value / 1000

        ' Clears series 0 to Geofoni, one more than the channel count. The redraw then follows the
        ' same parameter choice as the auto button.
        For kk = 0 To Geofoni
            Chart1.Series(kk).Points.Clear()
        Next

        If ext_trigger = 0 Then
            N_samples_grafico = N_samples_running
            Fs_grafico = Fs_running
        Else
            N_samples_grafico = N_samples
            Fs_grafico = Fs
        End If

        If dati_caricati Then
            N_samples_grafico = N_samples
            Fs_grafico = Fs
        End If

        For kk = 1 To Geofoni
            traccia = kk - 1
            grafico(colore, N_samples_grafico, Fs_grafico)
        Next

        If tipo_grafico > 0 Then
            vai = True
        End If

    End Sub

    Private Sub Label8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label8.Click

    End Sub


    Private Sub Button_Clear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Clear.Click
        Dim kk As Integer

        ' Clears only the series holding channels 1 to Geofoni. Table_trg keeps its data.
        For kk = 1 To Geofoni
            Chart1.Series(kk - 1).Points.Clear()
        Next

    End Sub

    Private Sub TrackBar_gain_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar_gain.Click
        Dim kk As Integer
        Dim N_samples_grafico As Integer
        Dim Fs_grafico As Integer

        ' A click on the track bar leaves auto mode before applying the scaled gain.
        ToolStripButton_auto.Checked = False
        gain = TrackBar_gain.Value / 1000

        ' Clears series 0 to Geofoni and redraws, as in the track bar's MouseClick handler.
        For kk = 0 To Geofoni
            Chart1.Series(kk).Points.Clear()
        Next

        If ext_trigger = 0 Then
            N_samples_grafico = N_samples_running
            Fs_grafico = Fs_running
        Else
            N_samples_grafico = N_samples
            Fs_grafico = Fs
        End If

        If dati_caricati Then
            N_samples_grafico = N_samples
            Fs_grafico = Fs
        End If

        For kk = 1 To Geofoni
            traccia = kk - 1
            grafico(colore, N_samples_grafico, Fs_grafico)
        Next

        If tipo_grafico > 0 Then
            vai = True
        End If
    End Sub

End Class
