' Runs the acquisition side of a multichannel recorder. Settings are loaded from and saved to
' init.txt and fase.txt, and units are driven over SerialPort1 with 32-byte commands. Each
' channel's samples are received, filtered, plotted on Chart1, and then written or converted to
' files. A shot is a two-step state machine: prepara_trigger arms the units, sets
' Progress_sequence to "Trigger avvenuto" and starts the Read_Nbytes worker; each call of
' esegui_trigger then acts on that string and moves it to "Fine Acquisizione", where mostra_cond
' fills Table_trg and the data are saved or, when stacking, the next shot is armed. Nearly all
' state is module-level or lives on the forms, so setup order matters: setta_unità_e_TRG before
' leggi_init or ini_default, and prepara_trigger's filter choice before Filter runs. Stacking
' keeps a running sum per channel plus the last shot's share, so cancella can take that shot back
' out.
Imports System.IO.Ports
Imports System.Threading
Imports System.ComponentModel
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Math

Module Varie
    ''' <summary>
    ''' Shows 20·log10(K/σ) dB, where σ is the population standard deviation of x_f(1) to
    ''' x_f(N_samples), the filtered trace as mostra_cond stores it, and K is the fixed constant
    ''' below. A σ of K/1000 shows "60.0dB".
    ''' </summary>
    Public Sub calcola_SN(ByVal N_samples As Object)
        ' Two passes over x_f(1..N): the mean first, then the squared deviations, divided by N
        ' rather than N−1. Example: samples 1 and 3 give mean 2, dev 2, σ = √(2/2) = 1. N_samples
        ' is an Object here, so the loop bound and the divisions are late-bound on whatever
        ' numeric type the caller passes.
        Dim x_medio As Single = 0
        Dim camp
        For camp = 1 To N_samples
            x_medio = x_medio + x_f(camp)
        Next
        x_medio = x_medio / N_samples
        Dim dev As Single = 0

        For camp = 1 To N_samples
            dev = dev + (x_f(camp) - x_medio) ^ 2
        Next
        Dim dev_std As Single = System.Math.Sqrt(dev / N_samples)
        ' "#0.0" rounds to one decimal, so 59.96 shows as 60.0dB; each call overwrites
        ' Label_tempo.
        Form_base.Label_tempo.Text = Format(20 * System.Math.Log(5949367.06F / dev_std, 10), "#0.0") + "dB"
    End Sub
    ''' <summary>
    ''' Appends one point per sample to the series of the module-level traccia, not a parameter. X
    ''' is the scaled amplitude plus the channel's lane offset and Y is time, so traces run
    ''' vertically. The colour comes from line_color, and values outside 0–3 keep the series'
    ''' current colour. Points are appended, so callers clear the series first, as mostra_cond does.
    ''' </summary>
    Public Sub grafico(ByVal colore As Integer, ByVal N_samples As Integer, ByVal Fs As Integer)

        Select Case line_color
            Case 0
                Form_base.Chart1.Series(traccia).Color = Color.Black
            Case 1
                Form_base.Chart1.Series(traccia).Color = Color.White
            Case 2
                Form_base.Chart1.Series(traccia).Color = Color.Blue
            Case 3
                Form_base.Chart1.Series(traccia).Color = Color.Red
        End Select
        ' auto_gain must run before the loop because it sets graph_ampl from the same Table_trg
        ' row that is plotted below.
        auto_gain(gain, N_samples)
        Dim camp As Integer
        For camp = 0 To N_samples - 1
            ' All three branches reduce to 20000·((traccia + 0.5)/Geofoni − 0.5), the centre of
            ' lane traccia when −10000..10000 is split into Geofoni equal lanes. Example with
            ' Geofoni 4: traccia 0 → −7500, 1 → −2500, 2 → 2500, 3 → 7500. With a single geophone
            ' the first branch applies and gives 0.
            If (traccia = 0) Then
                offset(traccia) = 20000 * (0.5 / Geofoni - 0.5)
                ' Y = fattore_scala·camp/Fs. With fattore_scala 1000 (set by prepara_trigger for
                ' records up to 1 s) and Fs 2000, sample 100 lands at 50 ms.
                Form_base.Chart1.Series(traccia).Points.AddXY((Table_trg(traccia, camp) * (graph_ampl) + offset(traccia)), (fattore_scala * camp / Fs))
            ElseIf (traccia = Geofoni - 1) Then
                offset(traccia) = 20000 * (0.5 - 0.5 / Geofoni)
                Form_base.Chart1.Series(traccia).Points.AddXY((Table_trg(traccia, camp) * (graph_ampl) + offset(traccia)), (fattore_scala * camp / Fs))
            Else
                offset(traccia) = 20000 * (-0.5 + (traccia + 1) / Geofoni - 0.5 / Geofoni)
                Form_base.Chart1.Series(traccia).Points.AddXY((Table_trg(traccia, camp) * (graph_ampl) + offset(traccia)), (fattore_scala * camp / Fs))
            End If
        Next camp
        Form_base.Chart1.Series(traccia).ChartType = DataVisualization.Charting.SeriesChartType.FastLine
    End Sub
    ''' <summary>
    ''' Reads every checked channel in turn, filters it into x_f, stores it in Table_trg (and
    ''' Table_shot when stacking) and plots it. Channels count from 1 here, but Table_trg rows and
    ''' Chart1 series count from 0, hence every canali − 1. ALT is polled after each channel, so a
    ''' stop request ends the pass with later channels untouched.
    ''' </summary>
    Public Sub mostra_cond(ByVal N_samples, ByVal Fs)
        Dim quanti, canali, camp As Integer
        Dim rep As String
        Select Case language
            Case 0 'inglese
                Form_base.Label_messaggi.Text = "RECEPTION"
        End Select
        ' Array.Clear on a 2-D array counts elements in row-major order, so Geofoni × row length
        ' clears exactly rows 0 to Geofoni − 1. Because Table_shot is emptied at the start of
        ' every pass, a channel that fails this time keeps zeros there and cancella subtracts
        ' nothing from it.
        Array.Clear(Table_shot, 0, Geofoni * Table_shot.GetLength(1))
        For canali = 1 To Geofoni
            If (unita(canali).Checked = True) Then
                ' Example: Maximum 100, Geofoni 4, canali 2 → 100·2/4 − 1 = 49; the last channel
                ' gives Maximum − 1.
                Form_base.ProgressBar1.Value = (Form_base.ProgressBar1.Maximum * canali) / (Geofoni) - 1
                ' The text in Geofono(canali), not canali itself, selects which unit ricN reads,
                ' so the ordering form can remap channels to units. A return of 0 is treated as no
                ' response.
                quanti = (ricN(Geofono(canali).Text, N_samples, True, True))
                Form_base.Chart1.Series(canali - 1).Points.Clear()
                ' In running mode (siamo_in_running true) a failure is only shown on Label_errori
                ' and the loop moves on; otherwise the operator is asked what to do.
                If (quanti = 0) Then
                    Form_base.Label_errori.Visible = True
                    Select Case language
                        Case 0 ' ansi
                            Form_base.Label_errori.Text = "Unit " + CStr(canali) + " Not Responding"
                    End Select
                    If (ALT = True) Then Exit Sub
                    If (siamo_in_running = False) Then
                        Unita_errata = canali
                        rep = MsgBox("Repeat Reception ?", vbYesNoCancel)
                        If CDbl(rep) = vbYes Then
                            ' Setting canali one below the failed channel makes Next canali land
                            ' on the same channel again. Yes therefore repeats the reception until
                            ' it succeeds or the operator picks No or Cancel.
                            canali = Unita_errata - 1
                        End If
                        If CDbl(rep) = vbNo Then
                            ' No leaves the channel in the result as zeros. While stacking, the
                            ' running sum is left as it was, so a missed shot adds nothing to it.
                            For camp = 1 To N_samples
                                If (Stacking <> True) Then
                                    Table_trg(canali - 1, camp - 1) = 0
                                End If
                            Next camp
                        End If
                        ' Cancel abandons the pass; later channels are neither read nor plotted
                        ' and keep their earlier Table_trg contents.
                        If CDbl(rep) = vbCancel Then Exit Sub
                    End If
                Else
                    ' Filter reads x_f at indexes below camp, so samples must be filtered in
                    ' ascending order. x_f keeps the filter's own output as its history; the fase
                    ' multiplier goes only on the stored trace.
                    For camp = 1 To N_samples
                        x_f(camp) = Filter(camp)
                        ' Without stacking the row is overwritten; with stacking it accumulates.
                        ' Example with fase 1: a sample reading 10 and then 12 over two shots
                        ' holds 22, while Table_shot holds 12, so cancella can bring it back to
                        ' 10.
                        If (Stacking <> True) Then
                            Table_trg(canali - 1, camp - 1) = fase(canali - 1) * x_f(camp)
                        Else
                            Table_trg(canali - 1, camp - 1) = Table_trg(canali - 1, camp - 1) + fase(canali - 1) * x_f(camp)
                            Table_shot(canali - 1, camp - 1) = fase(canali - 1) * x_f(camp)
                        End If
                    Next camp
                    ' Runs only when SN is set and uses the x_f values just computed for this
                    ' channel, before fase is applied. Each later channel overwrites the label, so
                    ' the last channel received is the one left showing.
                    If (SN = True) Then calcola_SN(N_samples)
                    Form_base.Label_errori.Text = " "
                    ' grafico and auto_gain read the module-level traccia, so it must point at
                    ' this channel's row before the call. The plot uses N_grafico samples, which
                    ' need not equal the N_samples received.
                    traccia = canali - 1
                    grafico(colore, CInt(N_grafico), Fs)
                End If
                If (ALT = True) Then Exit Sub

            End If
        Next canali
    End Sub
    ''' <summary>
    ''' Formats the sample period of the module-level Fs, choosing a unit that keeps the number
    ''' readable: 2000 gives "0.5 msec", 16000 gives "62.5 usec", 125 gives "0.008 sec". A rate not
    ''' listed leaves Ts unassigned, so Nothing is returned.
    ''' </summary>
    Public Function Ts_display() As String
        Dim Ts As String
        Select Case Fs
            Case 125
                Ts = CStr(1 / (Fs)) + " sec"
            Case 250
                Ts = CStr(1 / (Fs)) + " sec"
            Case 500
                Ts = CStr(1 / (Fs)) + " sec"
            Case 1000
                Ts = CStr(1000 / (Fs)) + " msec"
            Case 2000
                Ts = CStr(1000 / (Fs)) + " msec"
            Case 4000
                Ts = CStr(1000 / (Fs)) + " msec"
            Case 8000
                Ts = CStr(1000 / (Fs)) + " msec"
            Case 16000
                Ts = CStr(1000000 / (Fs)) + " usec"
            Case 32000
                Ts = CStr(1000000 / (Fs)) + " usec"
            Case Else

        End Select
        Ts_display = Ts
    End Function

    ''' <summary>
    ''' Advances the shot state machine one step per call, according to Progress_sequence. The
    ''' strings "Trigger avvenuto" and "Fine Acquisizione" must match exactly what prepara_trigger
    ''' and the first case assign; any other value does nothing.
    ''' </summary>
    Public Sub esegui_trigger()
        Dim rep As String

        Select Case Progress_sequence
            Case "Trigger avvenuto" ' dopo l'elicitazione

                Form_base.Button_Exit_Trigger.Visible = False
                ' If Esito_Read_Nbytes is still −1, the worker's read produced no result. The step
                ' is then dropped before any timer or state changes, so Progress_sequence stays on
                ' this case.
                If (Esito_Read_Nbytes = -1) Then Exit Sub
                Form_base.Timer_WD_Refresh.Enabled = False ' disattiva timer WD reset
                Form_base.Timer1.Enabled = False 'disattiva progress bar se ci fosse
                Form_base.Label_messaggi.Text = "Acquisition !"
                Form_base.Label_messaggi.Visible = True
                ' DoEvents lets the new message paint before manda_Trigger runs on the UI thread.
                Application.DoEvents()
                manda_Trigger()
                ' The next wait is prepared before the worker restarts. attesa is longer, three
                ' bytes are expected, and the result is reset to −1 so an earlier success cannot
                ' be read again. The state also moves on, so the next call takes the second case.
                ALT = False
                attesa = 150000
                Num_bytes = 3
                Esito_Read_Nbytes = -1
                Progress_sequence = "Fine Acquisizione"
                Form_base.Read_Nbytes.RunWorkerAsync() ' fine elicitazione
            Case "Fine Acquisizione"
                ' trg_correct runs before any data is fetched. Timer_WD_Refresh stays enabled only
                ' while waiting for the operator or the stacking pause, and again after reception.
                trg_correct()
                Form_base.Timer_WD_Refresh.Enabled = True ' attiva timer WD reset

                Beep()
                If (Stacking = False) Then
                    Data_ready.ShowDialog()
                    Form_base.Timer_WD_Refresh.Enabled = False 'disattiva timer WD reset
                Else
                    Form_base.Timer_attesa.Enabled = True
                    Form_base.Timer_attesa.Interval = 1000
                    ' Busy-waits on the UI thread, pumping messages, until Time_expired turns
                    ' true. The flag is cleared on the way out so the next wait starts fresh.
                    Do While (True)
                        Application.DoEvents()
                        If (Time_expired = True) Then
                            Time_expired = False
                            Exit Do
                        End If
                    Loop
                    Form_base.Timer_WD_Refresh.Enabled = False 'disattiva timer WD reset
                End If
                Select Case language
                    Case 0 ' ansi
                        Form_base.Label_messaggi.Text = "Data Reception !"
                End Select
                ' Reception starts only after the operator has closed Data_ready or the stacking
                ' pause has passed.
                mostra_cond(N_samples, Fs)
                Form_base.Timer_WD_Refresh.Enabled = True 'attiva timer WD reset
                Application.DoEvents()
                ' With stacking, Form_dialog appears after each shot's traces have been added and
                ' before the next shot is armed.
                If (Stacking = True) Then
                    Form_dialog.ShowDialog()
                End If

                ' Order matters here. intestazione_file opens data_trigger.txt as file number 2
                ' and writes its header; these loops append one value per line, channel by
                ' channel; FileClose must come before salva_file because the converters read that
                ' file.
                If (Stacking = False) Then 'nomale
                    intestazione_file()
                    ' Every channel up to Geofoni is written, including unchecked ones, whose rows
                    ' keep whatever they last held.
                    For canale As Integer = 1 To Geofoni
                        Print(2, "Canale numero " + CStr(canale))
                        WriteLine(2)
                        For camp As Long = 1 To N_samples
                            Write(2, Table_trg(canale - 1, camp - 1))
                            WriteLine(2)
                        Next camp
                    Next canale
                    FileClose(2)
                    Select Case language
                        Case 0 ' ansi
                            Form_base.Label_messaggi.Text = ""
                    End Select
                    Form_base.Button_Exit_Trigger.Visible = False
                    ' Yes saves once and leaves. No asks for confirmation, and only a second Yes
                    ' leaves without saving; No to the confirmation shows the Save prompt again.
                    ' Any other reply leaves.
                    Do While (True)
                        rep = MsgBox("Save File ?", vbYesNo, "")
                        Select Case rep
                            Case vbYes
                                salva_file()
                                Exit Do
                            Case vbNo
                                rep = MsgBox("Are You Sure ?", vbYesNo, "")
                                If CDbl(rep) = vbYes Then Exit Do
                            Case Else
                                Exit Do
                        End Select
                    Loop
                Else 'Bisogna prepararsi per il prossimo trigger
                    ' Stacking skips file writing: each shot only adds to Table_trg, and the units
                    ' are re-armed at once.
                    prepara_trigger()
                End If

        End Select

    End Sub
    ''' <summary>
    ''' Sets the bar to a fixed 10, pumps messages, then blocks the UI thread for 100 ms.
    ''' </summary>
    Public Sub update_progr_bar(ByVal i As Integer)
        Form_base.ProgressBar1.Value = 10
        Application.DoEvents()
        Thread.Sleep(100)
    End Sub

    ''' <summary>
    ''' Resets only the eight per-rate trigger corrections, to the same values ini_default uses;
    ''' every other setting is left as it is.
    ''' </summary>
    Public Sub default_values()
        TRG_corr_16000 = 137
        TRG_corr_8000 = 89
        TRG_corr_4000 = 35
        TRG_corr_2000 = 13
        TRG_corr_1000 = 6
        TRG_corr_500 = 0
        TRG_corr_250 = 1
        TRG_corr_125 = 0
    End Sub

    ''' <summary>
    ''' Reads init.txt from the application directory as 71 lines. Indexes 0–22 hold 23 settings in
    ''' the order save_init writes them, and 23–70 hold the 48 channel texts for Geofono(1..48).
    ''' Geofono must already hold the text boxes (setta_unità_e_TRG), or the first assignment to it
    ''' fails. fase.txt is then read into fase(0..255).
    ''' </summary>
    Public Sub leggi_init()
        Dim linee() As String
        Dim geof As Integer

        ' Any error while reading jumps to init_default, which overwrites everything with
        ' defaults, including values already read. Examples are a missing line or a value CLng,
        ' CInt or CBool cannot convert. A missing file reaches the same label by falling through.
        On Error GoTo init_default
        Dim myAssemblyInfo As Microsoft.VisualBasic.ApplicationServices.AssemblyInfo = My.Application.Info
        Dim myDirectory As String = myAssemblyInfo.DirectoryPath
        Dim init_path As String
        init_path = myDirectory + "\init.txt"
        If (System.IO.File.Exists(init_path) = True) Then
            linee = System.IO.File.ReadAllLines(init_path)
            N_samples = CLng(linee(0))
            ' A zero in the file counts as unset and is replaced by a default.
            If (N_samples = 0) Then N_samples = 256
            Fs = CInt(linee(1))
            If (Fs = 0) Then Fs = 2000
            Geofoni = CInt(linee(2))
            If (Geofoni = 0) Then Geofoni = 1
            Num_sch_master = linee(3)
            ' Num_sch_master stays a string and only its numeric value is checked. "-3" becomes
            ' "1", while non-numeric text raises an error and sends the whole read to defaults.
            If (CDbl(Num_sch_master) < 0) Then Num_sch_master = "1"
            dist_tra_geofoni = CSng(linee(4))
            If (dist_tra_geofoni <= 0) Then dist_tra_geofoni = 1
            shot_pos = CSng(linee(5))
            Fs_running = CInt(linee(6))
            If (Fs_running = 0) Then Fs_running = 2000
            N_samples_running = CInt(linee(7))
            If (N_samples_running = 0) Then N_samples_running = 256
            TRG_corr_16000 = CInt(linee(8))
            TRG_corr_8000 = CInt(linee(9))
            TRG_corr_4000 = CInt(linee(10))
            TRG_corr_2000 = CInt(linee(11))
            TRG_corr_1000 = CInt(linee(12))
            TRG_corr_500 = CInt(linee(13))
            TRG_corr_250 = CInt(linee(14))
            TRG_corr_125 = CInt(linee(15))
            trigger_type = CInt(linee(16))
            Background_color = CInt(linee(17))
            Grid = CBool(linee(18))
            line_color = CInt(linee(19))
            graph_y_offset = CInt(linee(20))
            altezza_grafico = CInt(linee(21))
            If (altezza_grafico = 0) Then altezza_grafico = 800
            frequenza_RX = CInt(linee(22))
            ' Values outside 2400 to 2525 fall back to 2400: 2600 → 2400, while 2450 is kept.
            If (frequenza_RX < 2400 Or frequenza_RX > 2525) Then frequenza_RX = 2400
            For geof = 1 To 48
                Geofono(geof).Text = linee(22 + geof)
            Next geof
            ' Jumping past init_default keeps a complete read from being overwritten by defaults.
            GoTo leggi_fase
        End If

init_default:
        ini_default()

leggi_fase:
        'Leggi file fase
        ' An error in init.txt left its handler active; it ends here, so fase_default takes the next one.
        On Error GoTo -1
        On Error GoTo fase_default
        Dim fase_path As String
        fase_path = myDirectory + "\fase.txt"
        ' fase.txt must hold at least 256 integer lines; each becomes the per-channel multiplier
        ' mostra_cond applies. Fewer lines or a bad value raise an error, and fase_default then
        ' sets all 256 entries to 1, discarding any already read.
        If (System.IO.File.Exists(fase_path) = True) Then
            Dim linee_fase() As String
            linee_fase = System.IO.File.ReadAllLines(fase_path)
            For camp As Integer = 0 To 255
                fase(camp) = CInt(linee_fase(camp))
            Next camp
            ' Leaving here keeps a good read from falling into the default loop below.
            Exit Sub
        End If

fase_default:
        For camp As Integer = 0 To 255
            fase(camp) = 1
        Next
    End Sub

    ''' <summary>
    ''' Creates a RadioButton drawn as a flat button that turns red when checked, and places it on
    ''' Form_units at (x, y). Because these buttons share Form_units as parent, checking one
    ''' unchecks the others.
    ''' </summary>
    Public Sub trigger_show(ByVal numero As Integer, ByVal descrizione As String, ByVal x As Integer, ByVal y As Integer)
        Trigger_points(numero) = New RadioButton
        Trigger_points(numero).Text = descrizione
        Trigger_points(numero).AutoSize = True
        Trigger_points(numero).Parent = Form_units
        Trigger_points(numero).Location = New Point(x, y)
        Trigger_points(numero).Font = New Font(FontFamily.GenericSansSerif, 12, FontStyle.Bold)
        Trigger_points(numero).Appearance = Appearance.Button
        Trigger_points(numero).FlatStyle = FlatStyle.Flat
        Trigger_points(numero).FlatAppearance.CheckedBackColor = Color.Red
    End Sub

    ''' <summary>
    ''' Binds unita(1..48) to the 48 check boxes, unita(3841) to the trigger check box and
    ''' Geofono(1..48) to the ordering text boxes, then creates a battery bar under each. This must
    ''' run before leggi_init, ini_default, mostra_cond and Stato_Unita, which all index these
    ''' arrays. Index 3841 is also the code Stato_Unita sends for the trigger unit.
    ''' </summary>
    Public Sub setta_unità_e_TRG()
        Dim geof As Integer
        unita(1) = Form_units.Check1
        unita(2) = Form_units.Check2
        unita(3) = Form_units.Check3
        unita(4) = Form_units.Check4
        unita(5) = Form_units.Check5
        unita(6) = Form_units.Check6
        unita(7) = Form_units.Check7
        unita(8) = Form_units.Check8
        unita(9) = Form_units.Check9
        unita(10) = Form_units.Check10
        unita(11) = Form_units.Check11
        unita(12) = Form_units.Check12
        unita(13) = Form_units.Check13
        unita(14) = Form_units.Check14
        unita(15) = Form_units.Check15
        unita(16) = Form_units.Check16
        unita(17) = Form_units.Check17
        unita(18) = Form_units.Check18
        unita(19) = Form_units.Check19
        unita(20) = Form_units.Check20
        unita(21) = Form_units.Check21
        unita(22) = Form_units.Check22
        unita(23) = Form_units.Check23
        unita(24) = Form_units.Check24
        unita(25) = Form_units.Check25
        unita(26) = Form_units.Check26
        unita(27) = Form_units.Check27
        unita(28) = Form_units.Check28
        unita(29) = Form_units.Check29
        unita(30) = Form_units.Check30
        unita(31) = Form_units.Check31
        unita(32) = Form_units.Check32
        unita(33) = Form_units.Check33
        unita(34) = Form_units.Check34
        unita(35) = Form_units.Check35
        unita(36) = Form_units.Check36
        unita(37) = Form_units.Check37
        unita(38) = Form_units.Check38
        unita(39) = Form_units.Check39
        unita(40) = Form_units.Check40
        unita(41) = Form_units.Check41
        unita(42) = Form_units.Check42
        unita(43) = Form_units.Check43
        unita(44) = Form_units.Check44
        unita(45) = Form_units.Check45
        unita(46) = Form_units.Check46
        unita(47) = Form_units.Check47
        unita(48) = Form_units.Check48
        unita(3841) = Form_units.Check_TRG

        Geofono(1) = Form_Ordinamento.TextBox1
        Geofono(2) = Form_Ordinamento.TextBox2
        Geofono(3) = Form_Ordinamento.TextBox3
        Geofono(4) = Form_Ordinamento.TextBox4
        Geofono(5) = Form_Ordinamento.TextBox5
        Geofono(6) = Form_Ordinamento.TextBox6
        Geofono(7) = Form_Ordinamento.TextBox7
        Geofono(8) = Form_Ordinamento.TextBox8
        Geofono(9) = Form_Ordinamento.TextBox9
        Geofono(10) = Form_Ordinamento.TextBox10
        Geofono(11) = Form_Ordinamento.TextBox11
        Geofono(12) = Form_Ordinamento.TextBox12
        Geofono(13) = Form_Ordinamento.TextBox13
        Geofono(14) = Form_Ordinamento.TextBox14
        Geofono(15) = Form_Ordinamento.TextBox15
        Geofono(16) = Form_Ordinamento.TextBox16
        Geofono(17) = Form_Ordinamento.TextBox17
        Geofono(18) = Form_Ordinamento.TextBox18
        Geofono(19) = Form_Ordinamento.TextBox19
        Geofono(20) = Form_Ordinamento.TextBox20
        Geofono(21) = Form_Ordinamento.TextBox21
        Geofono(22) = Form_Ordinamento.TextBox22
        Geofono(23) = Form_Ordinamento.TextBox23
        Geofono(24) = Form_Ordinamento.TextBox24
        Geofono(25) = Form_Ordinamento.TextBox25
        Geofono(26) = Form_Ordinamento.TextBox26
        Geofono(27) = Form_Ordinamento.TextBox27
        Geofono(28) = Form_Ordinamento.TextBox28
        Geofono(29) = Form_Ordinamento.TextBox29
        Geofono(30) = Form_Ordinamento.TextBox30
        Geofono(31) = Form_Ordinamento.TextBox31
        Geofono(32) = Form_Ordinamento.TextBox32
        Geofono(33) = Form_Ordinamento.TextBox33
        Geofono(34) = Form_Ordinamento.TextBox34
        Geofono(35) = Form_Ordinamento.TextBox35
        Geofono(36) = Form_Ordinamento.TextBox36
        Geofono(37) = Form_Ordinamento.TextBox37
        Geofono(38) = Form_Ordinamento.TextBox38
        Geofono(39) = Form_Ordinamento.TextBox39
        Geofono(40) = Form_Ordinamento.TextBox40
        Geofono(41) = Form_Ordinamento.TextBox41
        Geofono(42) = Form_Ordinamento.TextBox42
        Geofono(43) = Form_Ordinamento.TextBox43
        Geofono(44) = Form_Ordinamento.TextBox44
        Geofono(45) = Form_Ordinamento.TextBox45
        Geofono(46) = Form_Ordinamento.TextBox46
        Geofono(47) = Form_Ordinamento.TextBox47
        Geofono(48) = Form_Ordinamento.TextBox48


        For geof = 1 To 48
            V_batt(geof) = New ProgressBar()
            ' Each bar sits just below its check box, is 15 px high and a fifth of the tab control
            ' wide, and starts empty. Adding it to TabPage1 keeps it on the same page as the check
            ' boxes.
            V_batt(geof).Top = unita(geof).Top + unita(geof).Height
            V_batt(geof).Left = unita(geof).Left
            V_batt(geof).BackColor = Color.White
            V_batt(geof).ForeColor = Color.Green
            V_batt(geof).Height = 15
            V_batt(geof).Width = Form_units.TabControl1.Width / 5
            V_batt(geof).Value = (0)
            V_batt(geof).Visible = True
            Form_units.TabPage1.Controls.Add(V_batt(geof))
        Next geof

        ' The trigger bar goes on the form itself. Its width is the form width minus TabPage1's
        ' width and left position and a 50 px margin.
        V_batt(3841) = New ProgressBar()
        V_batt(3841).Top = Form_units.Check_TRG.Top + Form_units.Check_TRG.Height
        V_batt(3841).Left = Form_units.Check_TRG.Left
        V_batt(3841).BackColor = Color.White
        V_batt(3841).ForeColor = Color.Green
        V_batt(3841).Height = 15
        V_batt(3841).Width = Form_units.Width - Form_units.TabPage1.Width - Form_units.TabPage1.Left - 50
        V_batt(3841).Value = Form_units.Check_TRG.Width / 2
        V_batt(3841).Visible = True
        Form_units.Controls.Add(V_batt(3841))

    End Sub

    ''' <summary>
    ''' Sets graph_ampl, the factor grafico multiplies samples by. max and min start at 0, so the
    ''' measured range always includes zero. With gain 0, the trace's peak-to-peak span fills one
    ''' lane of 20000/Geofoni: Geofoni 4, max 500, min −300 gives 20000/(800·4) = 6.25, turning 800
    ''' into 5000. Any other gain is fixed at gain/1000, so 500 → 0.5.
    ''' </summary>
    Public Sub auto_gain(ByVal gain As Single, ByVal N_samples As Integer)
        Dim max As Single = 0
        Dim min As Single = 0
        Dim camp As Integer
        For camp = 0 To N_samples - 1
            If (Table_trg(traccia, camp) > max) Then
                max = Table_trg(traccia, camp)
            End If
            If (Table_trg(traccia, camp) < min) Then
                min = Table_trg(traccia, camp)
            End If
        Next
        Select Case gain
            Case 0

                ' min can only be 0 or below, so the two Int values match only when no sample is
                ' negative and none reaches 1. Such a trace gets factor 1 instead of a division by
                ' a tiny or zero range.
                If (Int(max) = Int(min)) Then
                    graph_ampl = 1
                Else
                    graph_ampl = 20000 / ((max - min) * Geofoni)
                End If
            Case Else
                graph_ampl = gain / 1000
        End Select

    End Sub
    ''' <summary>
    ''' Enables the same eight buttons dis_menu disables; the two lists have to stay in step.
    ''' </summary>
    Public Sub abil_menu()
        Form_base.ApriToolStripButton.Enabled = True
        Form_base.salvaToolStripButton.Enabled = True
        Form_base.StampaToolStripButton.Enabled = True
        Form_base.TRIGGER.Enabled = True
        Form_base.RUN.Enabled = True
        Form_base.ALT.Enabled = True
        Form_base.RESET.Enabled = True
        Form_base.STATUS.Enabled = True

    End Sub

    Public Sub dis_menu()
        Form_base.ApriToolStripButton.Enabled = False
        Form_base.salvaToolStripButton.Enabled = False
        Form_base.StampaToolStripButton.Enabled = False
        Form_base.TRIGGER.Enabled = False
        Form_base.RUN.Enabled = False
        Form_base.ALT.Enabled = False
        Form_base.RESET.Enabled = False
        Form_base.STATUS.Enabled = False

    End Sub

    ''' <summary>
    ''' Sends a 32-byte command with code &amp;H30 in byte 31 and the unit code big-endian in bytes
    ''' 0–1, then returns what Read_Nbytes gives for a 1-byte reply with timeout 500. Example: code
    ''' 3841 → byte 0 = 15, byte 1 = 1. Stato_Unita interprets the results 0, 1 and −1. Only the
    ''' first 32 bytes of the 64-byte buffer are sent, and all but three of them are zero.
    ''' </summary>
    Public Function power_detect(ByVal codice As Integer)
        Dim ricezione_dati(63) As Byte
        Dim timeout As Single
        ricezione_dati(31) = &H30
        ricezione_dati(0) = Int(codice / 256)
        ricezione_dati(1) = codice - ricezione_dati(0) * 256
        Form_base.SerialPort1.Write(ricezione_dati, 0, 32)
        timeout = 500
        power_detect = (Read_Nbytes(timeout, 1))
    End Function

    ''' <summary>
    ''' Same frame as power_detect, but with command &amp;H20 and a 2-byte reply; Stato_Unita stores
    ''' the result in vbatt for barra_vbatt.
    ''' </summary>
    Public Function Leggi_Vbatt(ByVal codice As Integer)
        Dim ricezione_dati(63) As Byte
        Dim timeout As Single
        ricezione_dati(31) = &H20
        ricezione_dati(0) = Int(codice / 256)
        ricezione_dati(1) = codice - ricezione_dati(0) * 256
        Form_base.SerialPort1.Write(ricezione_dati, 0, 32)
        timeout = 500
        Leggi_Vbatt = (Read_Nbytes(timeout, 2))
    End Function

    ''' <summary>
    ''' Draws the module-level vbatt on unit codice's bar. vbatt is first clamped to 300–415, so the
    ''' bar maps that 115-count span onto 0–Maximum. Example: vbatt 358 → Maximum·58/115, about 50
    ''' of 100, in green; below 323 the bar turns red. The caption is rebuilt as the unit number, or
    ''' "TRG" for 3841, plus two spaces.
    ''' </summary>
    Public Sub barra_vbatt(ByVal codice As Integer)
        Dim perc As Double
        Dim batt_min As Integer
        batt_min = 300
        If (vbatt > 415) Then vbatt = 415
        If (vbatt < batt_min) Then vbatt = batt_min
        If (vbatt < 323 And vbatt >= 300) Then
            V_batt(codice).ForeColor = Color.Red
            V_batt(codice).Value = V_batt(codice).Maximum * (vbatt - batt_min) / (115)
            perc = Int(100 * (vbatt - batt_min) / (115))
            If (codice = 3841) Then
                unita(codice).Text = "TRG"
            Else
                unita(codice).Text = CStr(codice)
            End If
            unita(codice).Text = unita(codice).Text + "  "
        Else
            V_batt(codice).ForeColor = Color.Green
            V_batt(codice).Value = V_batt(codice).Maximum * (vbatt - batt_min) / (115)
            perc = Int(100 * (vbatt - batt_min) / (115))
            If (codice = 3841) Then
                unita(codice).Text = "TRG"
            Else
                unita(codice).Text = CStr(codice)
            End If
            unita(codice).Text = unita(codice).Text + "  "
        End If
        ' Stato_Unita sets orange when power_detect returns 0. That colour survives the rebuild
        ' above and appends " week" to the caption.
        If (unita(codice).ForeColor = Color.Orange) Then unita(codice).Text = unita(codice).Text + " week"
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Computes a magnitude spectrum of Table_trg row traccia − 1 by direct correlation with
    ''' cosines and sines. traccia here is 1-based and hides the module-level one. Each pass costs
    ''' N_camp² steps, and 2·√(C² + S²) goes to X_s for indexes 0 to (N_camp − 1)/2, with no
    ''' division by N_camp. The angle step is π/N_camp per sample per index, so index k is
    ''' k·Fs/(2·N_camp): with N_camp 256 and Fs 2000, index 10 is about 39 Hz.
    ''' </summary>
    Public Sub calcola_spettro(ByVal traccia As Integer, ByVal N_camp As Integer) ' calcola lo spettro della traccia traccia ripresa con N_camp camp
        Dim delta_omega As Single
        Dim camp As Integer
        Dim frequency As Integer
        Dim real_part As Single
        Dim imm_part As Single
        Dim Re(16384) As Single
        Dim Im(16384) As Single
        delta_omega = PI / N_camp
        For frequency = 0 To ((N_camp - 1) / 2)
            real_part = 0
            For camp = 0 To N_camp - 1
                real_part = Table_trg(traccia - 1, camp) * Cos(delta_omega * frequency * camp) + real_part
            Next camp
            ' Only the squares are kept, because the magnitude below needs no phase.
            Re(frequency) = real_part ^ 2
        Next frequency

        For frequency = 0 To ((N_camp - 1) / 2)
            imm_part = 0
            For camp = 0 To N_camp - 1
                imm_part = Table_trg(traccia - 1, camp) * Sin(delta_omega * frequency * camp) + imm_part
            Next camp
            Im(frequency) = imm_part ^ 2
        Next frequency
        For frequency = 0 To ((N_camp - 1) / 2)
            X_s(frequency) = 2 * Sqrt(Re(frequency) + Im(frequency))
        Next frequency
    End Sub

    ''' <summary>
    ''' Returns filtered sample i as y(i) = Σ Acoeff(k)·dati(i−k) − Σ Bcoeff(k)·x_f(i−k), with k up
    ''' to min(i, 10) and the feedback sum starting at k = 1. Bcoeff(0) is never read. The
    ''' coefficient routines in this file set only indexes 0 to 4, so terms 5 to 10 use whatever
    ''' Acoeff and Bcoeff hold there.
    ''' </summary>
    Public Function Filter(ByVal i As Integer) As Single
        If (no_filter = False) Then
            Dim yh As Single
            Dim sommatoria_x As Single
            Dim sommatoria_dati As Single
            ' For i below 10 the cases cut the sums short, so no index below 0 is read. For i = 1
            ' the oldest terms are dati(0) and x_f(0).
            Select Case i
                Case 1
                    sommatoria_x = Bcoeff(1) * (x_f(i - 1))
                    sommatoria_dati = (Acoeff(0) * dati(i)) + (Acoeff(1) * dati(i - 1))
                    yh = (-sommatoria_x) + sommatoria_dati
                    Filter = yh
                Case 2
                    sommatoria_x = (Bcoeff(1) * (x_f(i - 1))) + (Bcoeff(2) * (x_f(i - 2)))
                    sommatoria_dati = (Acoeff(0) * dati(i)) + (Acoeff(1) * dati(i - 1)) + Acoeff(2) * dati(i - 2)
                    yh = (-sommatoria_x) + sommatoria_dati
                    Filter = yh
                Case 3
                    sommatoria_x = (Bcoeff(1) * (x_f(i - 1))) + (Bcoeff(2) * (x_f(i - 2))) + (Bcoeff(3) * (x_f(i - 3)))
                    sommatoria_dati = (Acoeff(0) * dati(i)) + (Acoeff(1) * dati(i - 1)) + Acoeff(2) * dati(i - 2) + (Acoeff(3) * dati(i - 3))
                    yh = (-sommatoria_x) + sommatoria_dati
                    Filter = yh
                Case 4
                    sommatoria_x = (Bcoeff(1) * (x_f(i - 1))) + (Bcoeff(2) * (x_f(i - 2))) + (Bcoeff(3) * (x_f(i - 3))) + (Bcoeff(4) * (x_f(i - 4)))
                    sommatoria_dati = (Acoeff(0) * dati(i)) + (Acoeff(1) * dati(i - 1)) + Acoeff(2) * dati(i - 2) + (Acoeff(3) * dati(i - 3)) + Acoeff(4) * dati(i - 4)
                    yh = (-sommatoria_x) + sommatoria_dati
                    Filter = yh
                Case 5
                    sommatoria_x = (Bcoeff(1) * (x_f(i - 1))) + (Bcoeff(2) * (x_f(i - 2))) + (Bcoeff(3) * (x_f(i - 3))) + (Bcoeff(4) * (x_f(i - 4))) + Bcoeff(5) * (x_f(i - 5))
                    sommatoria_dati = (Acoeff(0) * dati(i)) + (Acoeff(1) * dati(i - 1)) + Acoeff(2) * dati(i - 2) + (Acoeff(3) * dati(i - 3)) + Acoeff(4) * dati(i - 4) + Acoeff(5) * dati(i - 5)
                    yh = (-sommatoria_x) + sommatoria_dati
                    Filter = yh
                Case 6
                    sommatoria_x = (Bcoeff(1) * (x_f(i - 1))) + (Bcoeff(2) * (x_f(i - 2))) + (Bcoeff(3) * (x_f(i - 3))) + (Bcoeff(4) * (x_f(i - 4))) + Bcoeff(5) * (x_f(i - 5)) + Bcoeff(6) * (x_f(i - 6))
                    sommatoria_dati = (Acoeff(0) * dati(i)) + (Acoeff(1) * dati(i - 1)) + Acoeff(2) * dati(i - 2) + (Acoeff(3) * dati(i - 3)) + Acoeff(4) * dati(i - 4) + Acoeff(5) * dati(i - 5) + Acoeff(6) * dati(i - 6)
                    yh = (-sommatoria_x) + sommatoria_dati
                    Filter = yh
                Case 7
                    sommatoria_x = (Bcoeff(1) * (x_f(i - 1))) + (Bcoeff(2) * (x_f(i - 2))) + (Bcoeff(3) * (x_f(i - 3))) + (Bcoeff(4) * (x_f(i - 4))) + Bcoeff(5) * (x_f(i - 5)) + Bcoeff(6) * (x_f(i - 6)) + Bcoeff(7) * (x_f(i - 7))
                    sommatoria_dati = (Acoeff(0) * dati(i)) + (Acoeff(1) * dati(i - 1)) + Acoeff(2) * dati(i - 2) + (Acoeff(3) * dati(i - 3)) + Acoeff(4) * dati(i - 4) + Acoeff(5) * dati(i - 5) + Acoeff(6) * dati(i - 6) + Acoeff(7) * dati(i - 7)
                    yh = (-sommatoria_x) + sommatoria_dati
                    Filter = yh
                Case 8
                    sommatoria_x = (Bcoeff(1) * (x_f(i - 1))) + (Bcoeff(2) * (x_f(i - 2))) + (Bcoeff(3) * (x_f(i - 3))) + (Bcoeff(4) * (x_f(i - 4))) + Bcoeff(5) * (x_f(i - 5)) + Bcoeff(6) * (x_f(i - 6)) + Bcoeff(7) * (x_f(i - 7)) + Bcoeff(8) * (x_f(i - 8))
                    sommatoria_dati = (Acoeff(0) * dati(i)) + (Acoeff(1) * dati(i - 1)) + Acoeff(2) * dati(i - 2) + (Acoeff(3) * dati(i - 3)) + Acoeff(4) * dati(i - 4) + Acoeff(5) * dati(i - 5) + Acoeff(6) * dati(i - 6) + Acoeff(7) * dati(i - 7) + Acoeff(8) * dati(i - 8)
                    yh = (-sommatoria_x) + sommatoria_dati
                    Filter = yh
                Case 9
                    sommatoria_x = (Bcoeff(1) * (x_f(i - 1))) + (Bcoeff(2) * (x_f(i - 2))) + (Bcoeff(3) * (x_f(i - 3))) + (Bcoeff(4) * (x_f(i - 4))) + Bcoeff(5) * (x_f(i - 5)) + Bcoeff(6) * (x_f(i - 6)) + Bcoeff(7) * (x_f(i - 7)) + Bcoeff(8) * (x_f(i - 8)) + Bcoeff(9) * (x_f(i - 9))
                    sommatoria_dati = (Acoeff(0) * dati(i)) + (Acoeff(1) * dati(i - 1)) + Acoeff(2) * dati(i - 2) + (Acoeff(3) * dati(i - 3)) + Acoeff(4) * dati(i - 4) + Acoeff(5) * dati(i - 5) + Acoeff(6) * dati(i - 6) + Acoeff(7) * dati(i - 7) + Acoeff(8) * dati(i - 8) + Acoeff(9) * dati(i - 9)
                    yh = (-sommatoria_x) + sommatoria_dati
                    Filter = yh
                Case Else
                    sommatoria_x = (Bcoeff(1) * (x_f(i - 1))) + (Bcoeff(2) * (x_f(i - 2))) + (Bcoeff(3) * (x_f(i - 3))) + (Bcoeff(4) * (x_f(i - 4))) + Bcoeff(5) * (x_f(i - 5)) + Bcoeff(6) * (x_f(i - 6)) + Bcoeff(7) * (x_f(i - 7)) + Bcoeff(8) * (x_f(i - 8)) + Bcoeff(9) * (x_f(i - 9)) + Bcoeff(10) * (x_f(i - 10))
                    sommatoria_dati = (Acoeff(0) * dati(i)) + (Acoeff(1) * dati(i - 1)) + Acoeff(2) * dati(i - 2) + (Acoeff(3) * dati(i - 3)) + Acoeff(4) * dati(i - 4) + Acoeff(5) * dati(i - 5) + Acoeff(6) * dati(i - 6) + Acoeff(7) * dati(i - 7) + Acoeff(8) * dati(i - 8) + Acoeff(9) * dati(i - 9) + Acoeff(10) * dati(i - 10)
                    yh = (-sommatoria_x) + sommatoria_dati
                    Filter = yh
            End Select
        Else
            ' With no_filter set, which prepara_trigger does for Fs 125, 250 and 500, the raw
            ' sample passes through unchanged.
            Filter = dati(i)
        End If

    End Function

    ''' <summary>
    ''' Asks for a base name and runs two external converters on data\data_trigger.txt to produce
    ''' name.sg2 and name.sgy, waiting for each to exit, then writes name.txt itself.
    ''' data_trigger.txt must already be complete and closed, as esegui_trigger ensures before
    ''' calling this.
    ''' </summary>
    Public Sub salva_file()
        Dim z As System.Diagnostics.ProcessStartInfo
        z = New System.Diagnostics.ProcessStartInfo
        Dim start_path As String
        Dim file_source_name As String
        Dim xx As Integer
        start_path = System.AppDomain.CurrentDomain.BaseDirectory
        Form_base.SaveFileDialog.InitialDirectory = System.AppDomain.CurrentDomain.BaseDirectory + "data"
        Form_base.SaveFileDialog.Title = "Save a sg2 and sgy File"
        Form_base.SaveFileDialog.RestoreDirectory = True
        ' This second assignment replaces the first, so the dialog opens on the data folder under
        ' the startup path.
        Form_base.SaveFileDialog.InitialDirectory = Application.StartupPath + "\data"
        ' Cancel writes nothing, even where FileName keeps the name of an earlier save.
        If Form_base.SaveFileDialog.ShowDialog() <> DialogResult.OK Then Exit Sub
        file_source_name = Form_base.SaveFileDialog.FileName
        If (Form_base.SaveFileDialog.FileName <> "") Then
            ' Shell with Wait True and Timeout −1 blocks until the converter exits. Its arguments
            ' are passed as one string joined with |.
            xx = Shell(start_path + "segexp.exe " + start_path + "data\data_trigger.txt" + "|" + file_source_name + ".sg2" + "|YOUR-SEGEXP-LICENSE-KEY", AppWinStyle.NormalFocus, True, -1)
        Else
            Exit Sub
        End If
        ' The program and its input are named by relative paths here, so this call depends on the
        ' current directory being the application folder.
        xx = Shell("writesegy.exe -o " + ChrW(34) + file_source_name + ".sgy" + ChrW(34) + " -i data\data_trigger.txt", AppWinStyle.NormalFocus, True, -1)
        start_path = System.AppDomain.CurrentDomain.BaseDirectory
        ' The .txt layout is N_grafico, Fs, geophone spacing, shot position and Geofoni on five
        ' lines, then Geofoni × N_grafico samples, channel by channel, one per line. Each sample
        ' line is opened by the WriteLine before it, so the file ends without a trailing newline.
        FileOpen(2, file_source_name + ".txt", OpenMode.Output, OpenAccess.Default, OpenShare.Default, -1)
        Print(2, N_grafico)
        WriteLine(2)
        Print(2, Fs)
        WriteLine(2)
        Print(2, dist_tra_geofoni)
        WriteLine(2)
        Print(2, shot_pos)
        WriteLine(2)
        Print(2, Geofoni)
        Dim canale, camp As Long
        For canale = 1 To Geofoni
            For camp = 0 To N_grafico - 1
                WriteLine(2)
                Print(2, Table_trg(canale - 1, camp))
            Next camp
        Next canale
        FileClose(2)
    End Sub

    ''' <summary>
    ''' Loads a .sg2 file into Table_trg and sets Geofoni, Fs, N_samples, shot_pos and
    ''' dist_tra_geofoni from it. All multi-byte integers are read least significant byte first.
    ''' After the whole file is read into byte_camp, bytes 4–5 give the size of the trace pointer
    ''' list, bytes 6–7 the channel count, and the pointers start at byte 32.
    ''' </summary>
    Public Sub recupera_file_sg2(ByVal path As String)
        Dim numero_canali, numero_camp, offset, camp As Long
        Dim byte_camp(100000) As Byte
        Dim char_camp(1000) As String
        Dim char_canali(1000) As String
        Dim byte1, byte2, byte3 As Long
        Dim offst(128) As Long
        Dim var1, var2, var3 As Long
        Dim puntatore_prima_traccia, puntatore_camp As Long
        Dim num_camp_tracce As Integer
        Dim ind As Integer
        Dim x As String
        Dim intervallo_campionamento As Single
        Dim Distanza_tra_geofoni(256) As Single
        Dim stringa_ric As String

        Dim infor As System.IO.FileInfo 'recupera il file
        infor = New System.IO.FileInfo(path)
        Dim lunghezza As Long
        lunghezza = infor.Length
        byte_camp = System.IO.File.ReadAllBytes(path)
        numero_camp = byte_camp(5)
        numero_camp = numero_camp * 256
        numero_camp = numero_camp + byte_camp(4)
        ' Example: bytes 6–7 holding 0x18, 0x00 give 24 channels.
        numero_canali = (byte_camp(7) * 256) + byte_camp(6)
        offset = 0
        ' numero_camp still holds the pointer list's size in bytes here, so a 96-byte list gives
        ' 24 four-byte pointers. Only the low three bytes of each are used, which limits offsets
        ' to 16 777 215.
        For camp = 0 To numero_camp - 1 Step 4
            byte3 = byte_camp(32 + camp + 2)
            byte3 = byte3 * 256 * 256
            byte2 = byte_camp(32 + camp + 1)
            byte2 = byte2 * 256
            byte1 = byte_camp(32 + camp)
            byte1 = byte1 + byte2 + byte3
            offst(offset) = byte1
            offset = offset + 1
        Next camp
        ' recupera la stringa di disegni, note, ecc tra header e tracce
        camp = 0
        ' The text after the pointer list is copied into char_canali up to the first run of three
        ' zero bytes.
        Do
            char_canali(camp) = Chr(byte_camp(32 + numero_camp + camp))
            If (byte_camp(32 + numero_camp + camp) = 0 And byte_camp(32 + numero_camp + camp - 1) = 0 And byte_camp(32 + numero_camp + camp - 2) = 0) Then
                Exit Do
            End If
            camp = camp + 1
        Loop
        ' recupera il numero di campioni
        puntatore_prima_traccia = offst(0)
        ' The sample count comes from bytes 8–11 of the first trace's descriptor and is applied to
        ' every trace; byte 12 goes to num_camp_tracce. Example: 0x00, 0x01, 0x00, 0x00 → 256.
        var1 = byte_camp(puntatore_prima_traccia + 8)
        var2 = byte_camp(puntatore_prima_traccia + 9)
        var3 = byte_camp(puntatore_prima_traccia + 10)
        Dim var3a As Long = byte_camp(puntatore_prima_traccia + 11)
        numero_camp = var1 + var2 * 256 + var3 * 256 * 256 + var3a * 256 * 256 * 256
        num_camp_tracce = byte_camp(puntatore_prima_traccia + 12)
        camp = 0
        ' recupera le tracce di ogni canale
        For ind = 0 To numero_canali - 1
            ' Each descriptor's text starts 32 bytes after its pointer and ends at three zero
            ' bytes in a row. The samples are taken from the byte right after the third zero.
            Do
                char_camp(camp) = Chr(byte_camp(32 + offst(ind) + camp))
                If (byte_camp(32 + offst(ind) + camp) = 0 And byte_camp(32 + offst(ind) + camp - 1) = 0 And byte_camp(32 + offst(ind) + camp - 2) = 0) Then
                    Exit Do
                End If
                stringa_ric = stringa_ric + char_camp(camp)
                camp = camp + 1
            Loop
            puntatore_camp = 32 + offst(ind) + camp + 1
            ' recupera l'intervallo di campionamento
            x = InStr(stringa_ric, "SAMPLE_INTERVAL")
            ' InStr counts from 1 while char_camp starts at 0, so char_camp(x + 15) is the
            ' character after the 15-letter keyword and one separator. Val reads the next ten
            ' characters up to the first non-numeric one, and the seconds become milliseconds:
            ' "0.0005" → 0.5 ms → Fs = 1000/0.5 = 2000.
            intervallo_campionamento = Val(char_camp(x + 15) + char_camp(x + 16) + char_camp(x + 17) + char_camp(x + 18) + char_camp(x + 19) + char_camp(x + 20) + char_camp(x + 21) + char_camp(x + 22) + char_camp(x + 23) + char_camp(x + 24)) * 1000
            Fs = 1000 / intervallo_campionamento
            'recupera la posizione di source [dovrebbe essere la stessa per tutte le tracce
            x = InStr(stringa_ric, "SOURCE_LOCATION")
            ' Same pattern with four characters after the 15-letter "SOURCE_LOCATION". Every trace
            ' overwrites it, so the last trace's value remains.
            shot_pos = Val(char_camp(x + 15) + char_camp(x + 16) + char_camp(x + 17) + char_camp(x + 18))
            'recupera la posizione dei geofoni
            x = InStr(stringa_ric, "RECEIVER_LOCATION")
            ' "RECEIVER_LOCATION" has 17 letters, hence x + 17; four characters per trace go into
            ' Distanza_tra_geofoni(ind).
            Distanza_tra_geofoni(ind) = Val(char_camp(x + 17) + char_camp(x + 18) + char_camp(x + 19) + char_camp(x + 20))
            ' recupero il campione dalla traccia
            offset = 0
            ' Each sample is 4 bytes stored least significant first, so they reach Tofloat in
            ' reverse order, highest byte first.
            For camp = 0 To numero_camp - 1
                Table_trg(ind, camp) = Tofloat(byte_camp(puntatore_camp + offset + 3), byte_camp(puntatore_camp + offset + 2), byte_camp(puntatore_camp + offset + 1), byte_camp(puntatore_camp + offset))
                offset = offset + 4
            Next camp
            ' camp and stringa_ric are reset so the next trace's text starts again at index 0.
            camp = 0
            stringa_ric = ""
            ' riaggiorna il puntatore che serve a recuperare la traccia (ind)
        Next ind
        ' Spacing is taken from the last two receivers only: locations 10 and 12 give 2, and a
        ' single channel gives 0.
        If (numero_canali = 1) Then
            dist_tra_geofoni = 0
        Else
            dist_tra_geofoni = Distanza_tra_geofoni(numero_canali - 1) - Distanza_tra_geofoni(numero_canali - 2)
        End If
        Geofoni = numero_canali
        Form_base.TextBox_geofoni.Text = CStr(Geofoni)
        Form_base.Label_Fs.Text = CStr(Fs)
        Form_base.Label_Samples.Text = CStr(numero_camp)
        Form_base.Label_Duration.Text = Format(numero_camp / Fs, "#0.###")
        N_samples = numero_camp
        FileClose(1)
    End Sub
    ''' <summary>
    ''' Rebuilds a 32-bit IEEE 754 single from four bytes, most significant first. The sign is bit 7
    ''' of dato1; the 8-bit exponent is the low 7 bits of dato1 plus bit 7 of dato2; the 23 fraction
    ''' bits come from the rest, each byte shifted left one bit to take the top bit of the next.
    ''' Result: (−1)^sign · 2^(exponent−127) · (1 + fraction). Example: 3F 80 00 00 gives exponent
    ''' 63·2 + 1 = 127 and fraction 0 → 1.0; C0 00 00 00 → −2.0.
    ''' </summary>
    Public Function Tofloat(ByVal dato1 As Long, ByVal dato2 As Long, ByVal dato3 As Long, ByVal dato4 As Long) As Single
        Dim a As Integer
        Dim b_b As Single
        Dim c As Integer
        c = dato1 And &H80
        If (c = &H80) Then c = 1
        a = ((dato1 And &H7F) * 2)
        If ((dato2 And &H80) = &H80) Then a = a + 1
        If ((dato3 And &H80) = &H80) Then dato2 = (dato2 And &H7F) * 2 + 1 Else dato2 = (dato2 And &H7F) * 2
        If ((dato4 And &H80) = &H80) Then dato3 = (dato3 And &H7F) * 2 + 1 Else dato3 = (dato3 And &H7F) * 2
        dato4 = (dato4 And &H7F) * 2
        ' spez1, spez2 and spez3 weight the three rebuilt bytes by 2^−8, 2^−16 and 2^−24, giving
        ' the fraction below the implicit leading 1.
        Dim spez1 As Double = dato2
        spez1 = spez1 / 256
        Dim spez2 As Double = dato3
        spez2 = spez2 / 256
        spez2 = spez2 / 256
        Dim spez3 As Double = dato4
        spez3 = spez3 / 256
        spez3 = spez3 / 256
        spez3 = spez3 / 256
        b_b = spez1 + spez2 + spez3 + 1
        Tofloat = (-1) ^ c * 2 ^ (a - 127) * b_b
    End Function

    ''' <summary>
    ''' Loads the fourth-order set Filter uses when prepara_trigger sees Fs 1000. The A taps are in
    ''' ratio 1:4:6:4:1, which puts every numerator zero at z = −1, so a tone at Fs/2 is removed.
    ''' The A and B sums are equal (about 1.2582), so a constant input passes with gain 1. Bcoeff(0)
    ''' = 1 is the normalised leading term, which Filter does not read.
    ''' </summary>
    Public Sub coeffF250Hz_1000()
        Acoeff(0) = 0.0786375190256269
        Acoeff(1) = 0.314550076102508
        Acoeff(2) = 0.471825114153761
        Acoeff(3) = 0.314550076102508
        Acoeff(4) = 0.0786375190256269
        Bcoeff(0) = 1
        Bcoeff(1) = 0.012133127773328
        Bcoeff(2) = 0.252969032099588
        Bcoeff(3) = -0.0121331277733262
        Bcoeff(4) = 0.00523132297618946
    End Sub
    ''' <summary>
    ''' Same structure for Fs 2000: taps in ratio 1:4:6:4:1, and A and B sums both about 0.14254,
    ''' giving gain 1 at DC and 0 at Fs/2.
    ''' </summary>
    Public Sub coeffF250Hz_2000()
        Acoeff(0) = 0.00890855619843823
        Acoeff(1) = 0.0356342247937529
        Acoeff(2) = 0.0534513371906294
        Acoeff(3) = 0.0356342247937529
        Acoeff(4) = 0.00890855619843823
        Bcoeff(0) = 1
        Bcoeff(1) = -1.82037720045508
        Bcoeff(2) = 1.41317923002174
        Bcoeff(3) = -0.529382937998265
        Bcoeff(4) = 0.0791179206656225
    End Sub
    ''' <summary>
    ''' Same structure for Fs 4000; the A and B sums (about 0.013751 and 0.013748) nearly match, so
    ''' the gain for a constant is close to 1.
    ''' </summary>
    Public Sub coeffF250Hz_4000()
        Acoeff(0) = 0.00085945333684116
        Acoeff(1) = 0.00343781334736464
        Acoeff(2) = 0.00515672002104697
        Acoeff(3) = 0.00343781334736464
        Acoeff(4) = 0.00085945333684116
        Bcoeff(0) = 1
        Bcoeff(1) = -2.84654278113565
        Bcoeff(2) = 3.10766901563972
        Bcoeff(3) = -1.53759009125096
        Bcoeff(4) = 0.290211896576335
    End Sub
    ''' <summary>
    ''' Same structure for Fs 8000, with A and B sums of about 0.0011185 and 0.0011122.
    ''' </summary>
    Public Sub coeffF250Hz_8000()
        Acoeff(0) = 0.0000699070148170072
        Acoeff(1) = 0.000279628059268029
        Acoeff(2) = 0.000419442088902042
        Acoeff(3) = 0.000279628059268029
        Acoeff(4) = 0.0000699070148170072
        Bcoeff(0) = 1
        Bcoeff(1) = -3.40531472696857
        Bcoeff(2) = 4.37063255058169
        Bcoeff(3) = -2.50501873992883
        Bcoeff(4) = 0.54081311733413
    End Sub
    ''' <summary>
    ''' Same structure for Fs 16000, with A and B sums of about 0.0000804 and 0.0000799.
    ''' </summary>
    Public Sub coeffF250Hz_16000()
        Acoeff(0) = 0.00000502619600630865
        Acoeff(1) = 0.0000201047840252346
        Acoeff(2) = 0.0000301571760378519
        Acoeff(3) = 0.0000201047840252346
        Acoeff(4) = 0.00000502619600630865
        Bcoeff(0) = 1
        Bcoeff(1) = -3.69800636762682
        Bcoeff(2) = 5.13445784031166
        Bcoeff(3) = -3.17212938703706
        Bcoeff(4) = 0.735757776126105
    End Sub

    ''' <summary>
    ''' Opens data\data_trigger.txt under the application folder as file number 2, replacing any
    ''' earlier copy, and writes the text header as label and value lines. The file is left open for
    ''' esegui_trigger to append samples and close. With any language other than 0, only the first
    ''' two header lines are written.
    ''' </summary>
    Public Sub intestazione_file()
        Dim start_path As String
        Dim tempo_Now As Date
        start_path = System.AppDomain.CurrentDomain.BaseDirectory
        FileOpen(2, start_path + "\data\data_trigger.txt", OpenMode.Output, OpenAccess.Default, OpenShare.Default, -1)
        Print(2, "Ditta TORRANIX")
        WriteLine(2)
        Print(2, "Strumento: W2Z Wireless")
        WriteLine(2)
        Select Case language
            Case 0 ' ansi
                Print(2, "I dati numerici sono in formato floating point")
                WriteLine(2)
                Dim val_data As String = Date.Now.ToString
                Print(2, "DATA: " + val_data)
                WriteLine(2)
                tempo_Now = TimeOfDay
                Print(2, "ORA: " + CStr(tempo_Now))
                WriteLine(2)
                Print(2, "Numero di canali=")
                WriteLine(2)
                Print(2, Geofoni)
                WriteLine(2)
                Print(2, "Intervallo di campionamento=")
                WriteLine(2)
                ' Sample interval in microseconds: Fs 2000 → 500 usec.
                Print(2, CStr(1000000 / (Fs)) + " usec")
                WriteLine(2)
                Print(2, "Numero di campioni=")
                WriteLine(2)
                Print(2, N_samples)
                WriteLine(2)
                Print(2, "Distanza tra geofoni=")
                WriteLine(2)
                Print(2, CStr(dist_tra_geofoni) + " m")
                WriteLine(2)
                Print(2, "Posizione source rispetto 1° geofono=")
                WriteLine(2)
                ' The source position is written with its sign flipped: shot_pos 5 → "-5 m".
                Print(2, CStr(-shot_pos) + " m")
                WriteLine(2)
                Print(2, "NOTE:")
                WriteLine(2)
        End Select
    End Sub

    ''' <summary>
    ''' Refreshes one unit's status row; an unchecked unit only has its bar hidden. For a checked
    ''' unit, power_detect's reply sets the caption colour: 0 orange, 1 green. A reply of −1 shows
    ''' "No Signal" on a full black bar and returns without reading the battery. Any other reply
    ''' keeps the current colour and still reads the battery. The colour must be set before
    ''' barra_vbatt, which looks for orange.
    ''' </summary>
    Public Sub Stato_Unita(ByVal codice As Integer)
        ' Codici 1,2,3,4,5,6,7,8,9...
        Dim Pd As Integer
        If (unita(codice).Checked = True) Then
            V_batt(codice).Visible = True
            Pd = power_detect(codice)
            Select Case (Pd)
                Case 0 ' unità in week
                    unita(codice).ForeColor = Color.Orange
                Case 1  ' unità active
                    unita(codice).ForeColor = Color.Green
                Case -1
                    V_batt(codice).ForeColor = Color.Black
                    V_batt(codice).Value = V_batt(codice).Maximum
                    If (codice = 3841) Then
                        unita(codice).Text = "TRG No Signal"
                    Else
                        unita(codice).Text = CStr(codice) + " No Signal"
                    End If
                    unita(codice).ForeColor = Color.Black
            End Select
            If (Pd = -1) Then Exit Sub
            vbatt = Leggi_Vbatt(codice)
            barra_vbatt(codice)
        Else
            V_batt(codice).Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Rewrites init.txt with the 23 settings and 48 channel texts in exactly the order leggi_init
    ''' reads them, so a change on one side needs the same change on the other. Each value ends with
    ''' vbCr, which File.ReadAllLines treats as a line break.
    ''' </summary>
    Public Sub save_init()
        Dim i As Integer
        Dim myAssemblyInfo As Microsoft.VisualBasic.ApplicationServices.AssemblyInfo = My.Application.Info
        Dim init_path As String
        init_path = myAssemblyInfo.DirectoryPath + "\init.txt"
        ' Appending an empty string creates the file if it is missing, so DeleteFile always has a
        ' file to remove. Every later call then appends to a fresh file.
        My.Computer.FileSystem.WriteAllText(init_path, "", True) 'cancella file init
        My.Computer.FileSystem.DeleteFile(init_path)
        My.Computer.FileSystem.WriteAllText(init_path, CStr(N_samples) + vbCr, True)
        My.Computer.FileSystem.WriteAllText(init_path, CStr(Fs) + vbCr, True)
        My.Computer.FileSystem.WriteAllText(init_path, CStr(Geofoni) + vbCr, True)
        My.Computer.FileSystem.WriteAllText(init_path, Num_sch_master + vbCr, True)
        My.Computer.FileSystem.WriteAllText(init_path, CStr(dist_tra_geofoni) + vbCr, True)
        My.Computer.FileSystem.WriteAllText(init_path, CStr(shot_pos) + vbCr, True)
        My.Computer.FileSystem.WriteAllText(init_path, CStr(Fs_running) + vbCr, True)
        My.Computer.FileSystem.WriteAllText(init_path, CStr(N_samples_running) + vbCr, True)
        My.Computer.FileSystem.WriteAllText(init_path, CStr(TRG_corr_16000) + vbCr, True)
        My.Computer.FileSystem.WriteAllText(init_path, CStr(TRG_corr_8000) + vbCr, True)
        My.Computer.FileSystem.WriteAllText(init_path, CStr(TRG_corr_4000) + vbCr, True)
        My.Computer.FileSystem.WriteAllText(init_path, CStr(TRG_corr_2000) + vbCr, True)
        My.Computer.FileSystem.WriteAllText(init_path, CStr(TRG_corr_1000) + vbCr, True)
        My.Computer.FileSystem.WriteAllText(init_path, CStr(TRG_corr_500) + vbCr, True)
        My.Computer.FileSystem.WriteAllText(init_path, CStr(TRG_corr_250) + vbCr, True)
        My.Computer.FileSystem.WriteAllText(init_path, CStr(TRG_corr_125) + vbCr, True)
        My.Computer.FileSystem.WriteAllText(init_path, CStr(trigger_type) + vbCr, True)
        My.Computer.FileSystem.WriteAllText(init_path, CStr(Background_color) + vbCr, True)
        My.Computer.FileSystem.WriteAllText(init_path, CStr(Grid) + vbCr, True)
        My.Computer.FileSystem.WriteAllText(init_path, CStr(line_color) + vbCr, True)
        My.Computer.FileSystem.WriteAllText(init_path, CStr(graph_y_offset) + vbCr, True)
        My.Computer.FileSystem.WriteAllText(init_path, CStr(altezza_grafico) + vbCr, True)
        My.Computer.FileSystem.WriteAllText(init_path, CStr(frequenza_RX) + vbCr, True)
        For i = 1 To 48
            My.Computer.FileSystem.WriteAllText(init_path, Geofono(i).Text + vbCr, True)
        Next

    End Sub


    ''' <summary>
    ''' Plots the raw dati buffer into series traccia, with X as the sample index and Y as amplitude
    ''' times graph_ampl: the reverse orientation of grafico. BeginInit and EndInit bracket the
    ''' additions, and points are added to whatever the series already holds.
    ''' </summary>
    Public Sub grafico2(ByVal traccia As Integer, ByVal colore As Integer, ByVal N_samples As Integer)
        Form_base.Chart1.BeginInit()
        auto_gain(gain, N_samples)
        If Background_color = 0 Then
            Form_base.Chart1.Series(traccia).Color = Color.Black
        Else
            Form_base.Chart1.Series(traccia).Color = Color.White
        End If
        Dim camp As Integer
        For camp = 0 To N_samples - 1
            Form_base.Chart1.Series(traccia).Points.AddXY(camp, dati(camp) * graph_ampl)
        Next camp
        Form_base.Chart1.EndInit()
    End Sub


    ''' <summary>
    ''' Configures SerialPort1 and tries to open it: 1 000 000 baud, 8 data bits, no parity, one
    ''' stop bit, 500 ms timeouts and a 50 000-byte read buffer. The result depends on Open alone:
    ''' True when it opens, False on any exception. The first Catch covers the
    ''' InvalidOperationException the port raises when PortName or the buffer size is set while it
    ''' is already open.
    ''' </summary>
    Public Function verifica(ByVal numero_porta As Object) As Boolean
        Try
            Form_base.SerialPort1.PortName = numero_porta
            Form_base.SerialPort1.BaudRate = 1000000
            Form_base.SerialPort1.Parity = System.IO.Ports.Parity.None
            Form_base.SerialPort1.DataBits = 8
            Form_base.SerialPort1.StopBits = System.IO.Ports.StopBits.One
            Form_base.SerialPort1.ReadTimeout = 500
            Form_base.SerialPort1.WriteTimeout = 500
            Form_base.SerialPort1.ReadBufferSize = 50000
        Catch ex As InvalidOperationException
            verifica = False
        End Try

        Try
            Form_base.SerialPort1.Open()
            verifica = True
        Catch
            verifica = False
        End Try

    End Function

    ''' <summary>
    ''' Restores every setting leggi_init loads except Background_color, Grid and line_color, which
    ''' keep their current values, and names channels 1 to 48 after their numbers. FREQUENZA_RX is
    ''' the same variable as frequenza_RX, since VB names ignore case. Geofono must already be
    ''' populated.
    ''' </summary>
    Public Sub ini_default()
        N_samples = 256
        Fs = 2000
        Geofoni = 1
        Num_sch_master = "1"
        dist_tra_geofoni = 1
        shot_pos = 1
        Fs_running = 2000
        N_samples_running = 256
        TRG_corr_16000 = 137
        TRG_corr_8000 = 89
        TRG_corr_4000 = 35
        TRG_corr_2000 = 13
        TRG_corr_1000 = 6
        TRG_corr_500 = 0
        TRG_corr_250 = 1
        TRG_corr_125 = 0
        trigger_type = 0
        graph_y_offset = 0
        altezza_grafico = 800
        FREQUENZA_RX = 2400
        Dim geof As Integer
        For geof = 1 To 48
            Geofono(geof).Text = CStr(geof)
        Next geof
    End Sub

    ''' <summary>
    ''' Rebuilds the row of channel-number labels under ProgressBar1 for the current Geofoni. The
    ''' span from inizio_unit to fine_unit is cut into 2·Geofoni parts, and label k is centred at
    ''' inizio_unit + (2k − 1)·interv_unit. Example: 100, 900 and 4 channels give interv_unit 100
    ''' and centres at 200, 400, 600 and 800.
    ''' </summary>
    Public Sub aggiorna_numero_canali()
        ' sullo schermo principale
        Form_base.TextBox_geofoni.Text = CStr(Geofoni)
        Form_base.Chart1.Invalidate()
        ' sullo schermo principale in fondo orizzontale
        interv_unit = (fine_unit - inizio_unit) / (2 * Geofoni)
        ' Label slots 1 to 97 are removed and disposed whatever the previous count was, so
        ' shrinking Geofoni leaves no stale labels behind.
        geofoni_prec = 96 ' massimo valore possibile
        For camp As Integer = 1 To geofoni_prec + 1
            Form_base.Controls.Remove(num_unit(camp))
            If num_unit(camp) IsNot Nothing Then num_unit(camp).Dispose()
        Next camp
        For camp As Integer = 1 To Geofoni
            num_unit(camp) = New Label()
            num_unit(camp).ForeColor = Color.Black
            num_unit(camp).BackColor = Color.LightGray
            num_unit(camp).Visible = True
            ' Font and box shrink as channels increase: over 72 → 6 pt in 20 px; 49–72 → 8 pt in
            ' 20 px; up to 48 → 9 pt in 24 px.
            If (Geofoni > 72) Then
                num_unit(camp).Font = New Font("Arial", 6, FontStyle.Bold)
                num_unit(camp).Size = New Size(20, 20)
            Else
                If (Geofoni > 48) Then
                    num_unit(camp).Font = New Font("Arial", 8, FontStyle.Bold)
                    num_unit(camp).Size = New Size(20, 20)
                Else
                    num_unit(camp).Font = New Font("Arial", 9, FontStyle.Bold)
                    num_unit(camp).Size = New Size(24, 24)
                End If
            End If
            num_unit(camp).Text = CStr(camp)
            num_unit(camp).TextAlign = (ContentAlignment.MiddleCenter)
            num_unit(camp).Top = (Form_base.ProgressBar1.Top) + (Form_base.ProgressBar1.Height)
            ' The camp = 1 branch gives the same value as the general formula, since 2·1 − 1 = 1.
            If camp = 1 Then
                num_unit(camp).Left = inizio_unit + interv_unit - (num_unit(camp).Width) / 2
            Else
                num_unit(camp).Left = inizio_unit + (2 * camp - 1) * interv_unit - (num_unit(camp).Width) / 2
            End If
            Form_base.Controls.Add(num_unit(camp))
        Next camp
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Arms the next shot. It sends the &amp;H99 command and waits about 500 ms, returning early if
    ''' ALT is set. It then prepares the chart axes and the Fs-dependent filter, calls acq_setup,
    ''' and starts the Read_Nbytes worker waiting for one byte, with Progress_sequence set for
    ''' esegui_trigger's first case. With stacking it also counts the shot and keeps the plotted
    ''' traces.
    ''' </summary>
    Public Sub prepara_trigger()
        Dim a(32) As Byte
        If (Stacking = True) Then
            num_ACQ = num_ACQ + 1
            Form_base.Label_N_Stacking.Text = "N° " + CStr(num_ACQ)
            Form_base.Label_N_Stacking.Visible = True
        Else
            Form_base.Label_N_Stacking.Visible = False
        End If
        a(31) = &H99
        a(5) = &H0
        ' Only 32 of the 33 bytes are sent, and every byte except byte 31 is zero.
        Form_base.SerialPort1.Write(a, 0, 32)
        ALT = False
        Time_expired = False
        Form_base.Timer_attesa.Enabled = True
        Form_base.Timer_attesa.Interval = 500
        ' Pumps messages until Time_expired turns true. If ALT is set in the meantime, arming is
        ' abandoned before any later setting changes.
        Do While (True)
            Application.DoEvents()
            If (ALT = True) Then
                Form_base.Timer_attesa.Enabled = False
                Exit Sub
            End If
            If (Time_expired = True) Then
                Form_base.Timer_attesa.Enabled = False
                Time_expired = False
                Exit Do
            End If
        Loop

        ' aggiorna la posizione dello shot e la distanza tra i geofoni dal form Geometry (quando si entra in una acquisizione)
        shot_pos = Form_geometry.Label_distance.Text
        Form_base.Button_Exit_Trigger.Visible = True
        ALT = False
        Form_base.Label_messaggi.Text = "Waiting for Trigger"
        Form_base.Timer1.Enabled = True
        ' Records longer than 1 s are labelled in seconds, others in milliseconds. Example: 256
        ' samples at 2000 Hz last 0.128 s, so fattore_scala is 1000 and the axis runs from 0 to
        ' 128.
        If (N_samples / Fs) > 1 Then
            Form_base.Chart1.ChartAreas(0).AxisY.Title = "seconds"
            fattore_scala = 1
        Else
            Form_base.Chart1.ChartAreas(0).AxisY.Title = "msec"
            fattore_scala = 1000
        End If
        Form_base.Chart1.ChartAreas(0).AxisY.Maximum = fattore_scala * N_samples / Fs
        Form_base.Chart1.ChartAreas(0).AxisY.Minimum = 0
        Form_base.Chart1.ChartAreas(0).AxisY.Enabled = DataVisualization.Charting.AxisEnabled.True
        If Stacking = False Then
            ' Clears series 0 to 256, which includes the marker series redrawn just below; with
            ' stacking nothing is cleared.
            For serie As Integer = 0 To 256 'cancella il grafico
                Form_base.Chart1.Series(serie).Points.Clear()
            Next serie
            Form_base.Chart1.Series(0).Points.AddXY(0, 0) 'serve per risolvere un bug del win form(non funziona se cambio tabelle)
        End If
        ' Series 256 draws a horizontal line across the whole lane range, −10000 to 10000, at the
        ' time of sample Pre_campioni: 20 samples at 2000 Hz in msec lands at 10.
        Form_base.Chart1.Series(256).Points.AddXY(-10000, fattore_scala * Pre_campioni / Fs)
        Form_base.Chart1.Series(256).Points.AddXY(10000, fattore_scala * Pre_campioni / Fs)
        ' Rates up to 500 run unfiltered, and 1000 to 16000 load the matching coefficient set. Any
        ' other Fs, such as 32000, leaves no_filter and the coefficients as they were.
        Select Case Fs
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
        ext_trigger = 1
        acq_setup(Num_sch_master, N_samples, Fs, Npre, ext_trigger, trigger_type)
        ' These four assignments must come before RunWorkerAsync. The worker is started only when
        ' idle, because calling RunWorkerAsync on a busy BackgroundWorker throws.
        Progress_sequence = "Trigger avvenuto"
        attesa = 0
        Esito_Read_Nbytes = -1
        Num_bytes = 1 ' cambiato da 2 il 6 novembre
        If (Form_base.Read_Nbytes.IsBusy() <> True) Then
            Form_base.Read_Nbytes.RunWorkerAsync()
        End If
    End Sub

    ''' <summary>
    ''' In-place radix-2 FFT on 1-based arrays Re(1..N) and im(1..N). N must be a power of two,
    ''' since log2 N stages are run. Arrays are reference types, so the caller's arrays change even
    ''' though they are passed ByVal. The forward transform (inverse_FFT False) divides by N first
    ''' and rotates by e^(−i); the inverse skips the scaling and uses e^(+i).
    ''' </summary>
    Public Sub calcola_fft(ByVal inverse_FFT As Boolean, ByVal Re() As Single, ByVal im() As Single, ByVal N_samples As Long)
        Dim n, nv2, nm1, npm, j, i, k As Long
        Dim sgn, L, m As Long
        Dim tr, ti, wr, wi, wpr, wpi, tmp_reel, tmp_imm As Single
        Dim fftlen As Integer

        If inverse_FFT = True Then
            sgn = -1
        Else
            sgn = 1
        End If


        fftlen = N_samples
        ' CLng rounds the logarithm, so 256 gives 8 stages.
        npm = CLng(Log(fftlen) / Log(2))

        If sgn = 1 Then     'If we're doing the forward FFT, scale result
            For i = 1 To fftlen
                Re(i) = Re(i) / fftlen
                im(i) = im(i) / fftlen
            Next
        End If

        nv2 = fftlen / 2
        nm1 = fftlen - 1
        j = 1
        ' Bit-reversal reorder, with j tracking the reversed index of i. For N = 8 it swaps 2↔5
        ' and 4↔7, which are 1↔4 and 3↔6 counted from 0.
        For i = 1 To nm1
            If i < j Then
                tr = Re(j)
                ti = im(j)
                Re(j) = Re(i)
                im(j) = im(i)
                Re(i) = tr
                im(i) = ti
            End If
            k = nv2
            While k < j
                j = j - k
                k = k / 2
            End While
            j = j + k
        Next

        ' Stage L combines pairs nv2 = 2^(L−1) apart within blocks of n = 2^L. The twiddle wr +
        ' i·wi starts at 1 and is rotated by π/nv2 for each m through the recurrence, so no Cos or
        ' Sin is needed per butterfly.
        For L = 1 To npm
            wr = 1.0
            wi = 0.0
            n = 2 ^ L
            nv2 = n / 2
            wpr = Cos(3.14159265358979 / nv2)
            wpi = (-1 * sgn) * Sin(3.14159265358979 / nv2)
            For m = 1 To nv2
                i = m
                Do
                    j = i + nv2
                    tr = Re(j) * wr - im(j) * wi
                    ti = Re(j) * wi + im(j) * wr
                    Re(j) = Re(i) - tr
                    im(j) = im(i) - ti
                    Re(i) = Re(i) + tr
                    im(i) = im(i) + ti
                    i = i + n
                Loop Until i > fftlen
                tmp_reel = (wr * wpr) - (wi * wpi)
                tmp_imm = (wr * wpi) + (wi * wpr)
                wr = tmp_reel
                wi = tmp_imm
            Next m
        Next L


    End Sub

    ''' <summary>
    ''' Runs the same two converters as salva_file on data_trigger.txt, but writes to data\nome_file
    ''' with no dialog and no .txt copy.
    ''' </summary>
    Public Sub salva_file_passivo(ByVal nome_file As String)
        ' file sg2
        Dim z As System.Diagnostics.ProcessStartInfo
        z = New System.Diagnostics.ProcessStartInfo
        Dim start_path As String
        Dim file_target_name As String
        Dim xx As Integer
        start_path = System.AppDomain.CurrentDomain.BaseDirectory
        file_target_name = start_path + "data\" + nome_file
        xx = Shell(start_path + "segexp.exe " + start_path + "data\data_trigger.txt" + "|" + file_target_name + ".sg2" + "|YOUR-SEGEXP-LICENSE-KEY", AppWinStyle.NormalFocus, True, -1)
        ' file sgy
        xx = Shell("writesegy.exe -o " + ChrW(34) + file_target_name + ".sgy" + ChrW(34) + " -i data\data_trigger.txt", AppWinStyle.NormalFocus, True, -1)

    End Sub

    ''' <summary>
    ''' Same reception loop as mostra_cond, without the fase multiplier, Table_shot, the retry
    ''' prompt, S/N or plotting; Table_shot is not cleared either. Each received channel's series is
    ''' still cleared, and traccia is left at the last channel received.
    ''' </summary>
    Public Sub mostra_cond_passivo(ByVal N_samples, ByVal Fs)
        Dim quanti, canali, camp As Integer
        Select Case language
            Case 0 'inglese
                Form_base.Label_messaggi.Text = "RECEPTION"
        End Select
        For canali = 1 To Geofoni
            If (unita(canali).Checked = True) Then
                Form_base.ProgressBar1.Value = (Form_base.ProgressBar1.Maximum * canali) / (Geofoni) - 1
                quanti = (ricN(Geofono(canali).Text, N_samples, True, True))
                Form_base.Chart1.Series(canali - 1).Points.Clear()
                If (quanti = 0) Then
                    Form_base.Label_errori.Visible = True
                    Select Case language
                        Case 0 ' ansi
                            Form_base.Label_errori.Text = "Unit " + CStr(canali) + " Not Responding"
                    End Select
                    If (ALT = True) Then Exit Sub
                Else
                    For camp = 1 To N_samples
                        x_f(camp) = Filter(camp)
                        If (Stacking <> True) Then
                            Table_trg(canali - 1, camp - 1) = x_f(camp)
                        Else
                            Table_trg(canali - 1, camp - 1) = Table_trg(canali - 1, camp - 1) + x_f(camp)
                        End If
                    Next camp
                    Form_base.Label_errori.Text = " "
                    traccia = canali - 1
                End If
                If (ALT = True) Then Exit Sub
            End If
        Next canali
    End Sub
    ''' <summary>
    ''' Subtracts from every trace what the last shot added to it, as mostra_cond kept it in
    ''' Table_shot.
    ''' </summary>
    Public Sub cancella()
        'cancella dal grafico i dati dell'ultimo colpo
        Dim camp, traccia As Integer
        ' Each call subtracts again, so it belongs once per stacked shot, with Geofoni and
        ' N_samples unchanged since that shot's mostra_cond pass.
        For traccia = 1 To Geofoni
            For camp = 1 To N_samples
                Table_trg(traccia - 1, camp - 1) = Table_trg(traccia - 1, camp - 1) - Table_shot(traccia - 1, camp - 1)
            Next camp
        Next traccia
    End Sub


End Module
