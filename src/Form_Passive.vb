''' <summary>
''' Sets up and runs a series of passive acquisitions from shared settings. On load it shows the
''' sample rate, sample count and duration of one acquisition, and the two text boxes keep the
''' acquisition count and base file name up to date. The start button checks whether the first
''' output file exists, picks filter coefficients for the rate, and scales the main form's chart
''' axis. It then loops over the acquisitions, each one configuring the device, waiting for its
''' reply, writing every channel to file number 2 and saving a numbered file. The main form's
''' watchdog timer stays off during the run and is re-enabled at the shared exit label.
''' </summary>
Public Class Form_Passive

    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label_Fs.Click

    End Sub

    Private Sub Form_Passive_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Label_Fs.Text = "Fs = " & Fs & "Hz"
        Label_N.Text = "N = " & N_samples
        ' Duration is N_samples / Fs; for example, 4096 samples at 1000 Hz gives 4.096 sec.
        Label_durata.Text = "Each Acquisition will last for " & N_samples / Fs & "sec"

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim risposta As MsgBoxResult
        Dim ris As Integer
        Dim n_acq_passive As Integer
        Dim dir_corrente As String
        Dim nome_completo As String

        ' The form closes first, but the rest of this handler still runs and reports its progress
        ' through Form_base.
        Me.Close()

        dir_corrente = System.AppDomain.CurrentDomain.BaseDirectory
        ' Only the first file of the series (base name plus "1.sg2") is checked; later numbered
        ' files are not tested for overwrite.
        nome_completo = dir_corrente & "data\" & nome_file_passivo & "1.sg2"

        If My.Computer.FileSystem.FileExists(nome_completo) Then
            risposta = MsgBox("File already existing. Do you want to overwrite?", MsgBoxStyle.YesNo)
            Select Case risposta

                Case MsgBoxResult.Yes


                    risposta = MsgBox("Are You Sure ?", MsgBoxStyle.YesNo, "")

                    If risposta = MsgBoxResult.No Then
                        ' Jumping to the exit label skips the whole run and only sets the watchdog
                        ' timer enabled again.
                        GoTo fine_acquisizione
                    End If

                Case MsgBoxResult.No
                    MsgBox("Pls change file name")
                    ' The form is shown again so the user can enter another base name.
                    My.Forms.Form_Passive.Show()
                    GoTo fine_acquisizione
            End Select


        End If

        If Num_sch_master > Geofoni Then Num_sch_master = 1    ' campo indotto da wd refresh
        ' messo a 1 ma solo per passivo
        Select Case Fs

            ' Rates of 500 Hz and below run unfiltered, and higher rates load the coefficient set
            ' for that rate. Any other Fs leaves no_filter as it was.
            Case 125
                no_filter = True
            Case 250
                no_filter = True

            Case 500
                no_filter = True

            Case 1000
                no_filter = False
                Call coeffF250Hz_1000()
            Case 2000
                no_filter = False
                Call coeffF250Hz_2000()


            Case 4000
                no_filter = False
                Call coeffF250Hz_4000()


            Case 8000
                no_filter = False
                Call coeffF250Hz_8000()

            Case 16000
                no_filter = False
                Call coeffF250Hz_16000()

        End Select


        ' Runs over one second use a seconds axis. For example, 4096 at 1000 Hz gives a maximum of
        ' 4.096, while 512 at 1000 Hz falls under one second and gives a msec axis with a maximum
        ' of 512.
        If N_samples / Fs > 1 Then
            Form_base.Chart1.ChartAreas(0).AxisY.Title = "seconds"
            fattore_scala = 1
        Else
            Form_base.Chart1.ChartAreas(0).AxisY.Title = "msec"
            fattore_scala = 1000
        End If

        Form_base.Chart1.ChartAreas(0).AxisY.Maximum = fattore_scala * N_samples / Fs
        Form_base.Chart1.ChartAreas(0).AxisY.Minimum = 0
        Form_base.Chart1.ChartAreas(0).AxisY.Enabled = DataVisualization.Charting.AxisEnabled.True



        Form_base.Label_msg_centrale.Visible = True
        Form_base.Label_msg_centrale.Text = "WAIT ..."
        Form_base.Timer_WD_Refresh.Enabled = False

        ALT = False

        ris = ricN(Num_sch_master, 256, True, True)

        Npre = 0
        ext_trigger = 0

        For n_acq_passive = 1 To N_acquisizioni

            Form_base.Label_messaggi.Visible = True
            Form_base.Label_messaggi.Text = "ACQUISITION"
            Form_base.ProgressBar1.Value = 0

            Form_base.Label_msg_centrale.Visible = False


            acq_setup(Num_sch_master, N_samples, Fs, Npre, ext_trigger, trigger_type)
            ' The timeout in ms is the capture time plus one second; for example, 4096 samples at
            ' 1000 Hz gives 5096 ms for the 3-byte reply.
            attesa = (1000 * N_samples / Fs) + 1000
            Num_bytes = 3

            ris = Read_Nbytes(attesa, Num_bytes)
            ' A -1 result means no reply came, and it aborts every remaining acquisition.
            If ris = -1 Then
                Form_base.Label_messaggi.Text = "NO RESPONSE"
                GoTo fine_acquisizione
            End If

            mostra_cond_passivo(N_samples, Fs)

            Form_base.Label_messaggi.Text = "ACQUISITION"

            intestazione_file()

            ' Each channel gets a header line, then one sample per line from Table_trg, whose
            ' indices are zero-based for both channel and sample.
            For i As Integer = 1 To Geofoni
                Print(2, "Canale numero " & CStr(i))
                WriteLine(2)

                For y As Long = 1 To N_samples
                    Write(2, Table_trg(i - 1, (y - 1)))
                    WriteLine(2)
                Next
            Next
            FileClose(2)

            Form_base.Label_messaggi.Text = ""

            ' The acquisition index is appended to the base name, so base "run" gives "run1",
            ' "run2" and so on.
            salva_file_passivo(nome_file_passivo & n_acq_passive)

            Form_base.Label_N_acq_passivo.Text = "Acquisition N° " & n_acq_passive
            Form_base.Label_N_acq_passivo.Visible = True

        Next

        Form_Fine_processo.ShowDialog()

fine_acquisizione:
        Form_base.Timer_WD_Refresh.Enabled = True

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Hide()
        Me.Close()

    End Sub

    Private Sub Label3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label_durata_processo.Click

    End Sub

    Private Sub TextBox_N_acq_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_N_acq.TextChanged
        Dim durata_processo As Single

        ' Non-numeric text, or a number beyond Integer's range, keeps the previous count.
        If Not IsNumeric(TextBox_N_acq.Text) OrElse Math.Abs(CDbl(TextBox_N_acq.Text)) > Integer.MaxValue Then Exit Sub

        ' CInt rounds fractional input to an integer, so "2.5" becomes 2.
        N_acquisizioni = CInt(TextBox_N_acq.Text)

        ' Total minutes are N_acquisizioni * N_samples / (60 * Fs). For example, 10 runs of 4096
        ' samples at 1000 Hz give 0.68, after Format rounds to two decimals.
        durata_processo = Format(N_acquisizioni * N_samples / (60 * Fs), "f")


        Label_durata_processo.Text = "Entire Process will last for " & durata_processo & "min"

    End Sub


    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_N_volte_passivo.TextChanged
        ' The base name is stored exactly as typed and is used both for the existence check and
        ' for the saved files.
        nome_file_passivo = TextBox_N_volte_passivo.Text

    End Sub
End Class
