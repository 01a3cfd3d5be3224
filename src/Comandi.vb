''' <summary>
''' Builds fixed 32-byte command frames for a microcontroller on Form_base.SerialPort1 and, for
''' requests that expect a reply, waits for it and decodes it. Every frame carries its command code
''' in byte 31, with a 16-bit parameter split high/low into bytes 0-1 or 5-6. Waiting is a busy loop
''' around Application.DoEvents that polls shared flags in Variables: dati_ricevuti for data
''' arrival, Time_expired (armed through Form_base.Timer_attesa) for timeout, and ALT for a user
''' exit. Read_Nbytes and ricN set ReceivedBytesThreshold and empty the input buffer before waiting.
''' </summary>
Module Comandi

    ''' <summary>
    ''' Byte 5 codes the rate (Fs 125 gives 8, down to 16000 giving 1; any other Fs leaves 0), and
    ''' byte 6 codes the sample count (64 gives 1, up to 16384 giving 9; anything else gives
    ''' &amp;HA).
    ''' </summary>
    Public Sub acq_setup(ByVal codice As Integer, ByVal N_camp As Int64, ByVal Fs As Int64, ByVal Npre As Integer, ByVal ext_trigger As Integer, ByVal trigger_type As Integer)

        Dim Temp As Byte
        Dim data(32) As Byte

        Select Case Fs
            Case 125
                data(5) = &H8
            Case 250
                data(5) = &H7
            Case 500
                data(5) = &H6
            Case 1000
                data(5) = &H5
            Case 2000
                data(5) = &H4
            Case 4000
                data(5) = &H3
            Case 8000
                data(5) = &H2
            Case 16000
                data(5) = &H1
        End Select


        Select Case N_camp
            Case 64
                data(6) = &H1
            Case 128
                data(6) = &H2
            Case 256
                data(6) = &H3
            Case 512
                data(6) = &H4
            Case 1024
                data(6) = &H5
            Case 2048
                data(6) = &H6
            Case 4096
                data(6) = &H7
            Case 8192
                data(6) = &H8
            Case 16384
                data(6) = &H9
            Case Else
                data(6) = &HA  ' 32k
        End Select

        ' High byte then low byte of codice, so codice 300 gives data(0)=1 and data(1)=44; a value
        ' below 0 or above 65535 makes the byte conversion throw.
        data(0) = CByte(Int(codice / 256))
        data(1) = codice - data(0) * 256

        ' The same two codice bytes are repeated in positions 7 and 8.
        Temp = data(0)
        data(7) = CByte(Temp)
        Temp = data(1)
        data(8) = CByte(Temp)

        ' Byte 10 is 0 for an internal trigger, 1 for external with trigger_type 0, and 2 for any
        ' other external type; the command byte also differs, &H52 against &H50.
        If ext_trigger = 1 Then

            If trigger_type = 0 Then
                data(10) = &H1
            Else
                data(10) = &H2
            End If

        Else
            data(10) = &H0
        End If

        If ext_trigger = 1 Then
            data(31) = &H52
        Else
            data(31) = &H50
        End If


        Form_base.SerialPort1.Write(data, 0, 32)

    End Sub

    ''' <summary>
    ''' Reset del microcontrollore
    ''' </summary>
    Public Sub Reset_micro()

        Dim data(32) As Byte

        Form_base.Label_msg_centrale.Visible = True
        Form_base.Label_msg_centrale.Text = "RESET....."

        ' The menus stay disabled through both waits, so no other command can be started during
        ' the reset.
        dis_menu()

        data(31) = &HF0 ' RESET Microcontrollore
        Form_base.SerialPort1.Write(data, 0, 32)
        ' The loop runs until Time_expired is true, with DoEvents letting timer and other events
        ' run, and it clears the flag so the next wait starts fresh; if the flag is already true,
        ' the loop ends at once.
        Form_base.Timer_attesa.Enabled = True
        Form_base.Timer_attesa.Interval = 2000
        Do
            Application.DoEvents()
            If Time_expired Then
                Variables.Time_expired = False
                Exit Do
            End If
        Loop

        ' A second frame, &HFF, is followed by the same 2000 ms wait.
        data(31) = &HFF ' RESET PC
        Form_base.SerialPort1.Write(data, 0, 32)
        Form_base.Timer_attesa.Enabled = True
        Form_base.Timer_attesa.Interval = 2000
        Do
            Application.DoEvents()
            If Time_expired Then
                Variables.Time_expired = False
                Exit Do
            End If
        Loop

        abil_menu()
        Form_base.Label_msg_centrale.Visible = False

    End Sub


    Public Function ricN(ByVal codice As Integer, ByVal n As Int64, ByVal fine As Boolean, ByVal timeout As Boolean) As Integer
        ' Acquisizione
        Dim data(63), dato(10000), pre(1000) As Byte
        Dim k, kk, z As Integer
        Dim j As Int64
        Dim media As Single
        Dim j1, i1 As Int64
        Dim n_bytes_da_ricevere As Int64
        Dim timeout_rx As Single

        ' Each sample is 3 bytes, so n=1024 expects 3072 bytes; the threshold holds back the
        ' port's data-received notification until that many bytes are buffered.
        n_bytes_da_ricevere = n * 3
        Form_base.SerialPort1.ReceivedBytesThreshold = n_bytes_da_ricevere

        Variables.dati_ricevuti = False

        ' Stale bytes are dropped so they do not count toward the threshold.
        Form_base.SerialPort1.DiscardInBuffer()
        Variables.N_bytes_da_ricevere = n_bytes_da_ricevere

        timeout_rx = 1000

        ' Larger captures get longer timeouts, for example 16384 samples gives 7000 ms; any count
        ' not listed keeps 1000 ms.
        If n = 1024 Then timeout_rx = 1500
        If n = 2048 Then timeout_rx = 2000
        If n = 4096 Then timeout_rx = 3000
        If n = 8192 Then timeout_rx = 4000
        If n = 16384 Then timeout_rx = 7000

        ' The sample count goes high/low into bytes 5-6, so n=1024 gives 4 and 0.
        data(5) = CByte(Int(n / 256))
        data(6) = n - data(5) * 256

        data(31) = &H70

        'Rimando ricezione
        data(0) = CByte(Int(codice / 256))
        data(1) = codice - data(0) * 256

        Form_base.SerialPort1.Write(data, 0, 32)
        Form_base.Timer_attesa.Enabled = True
        Form_base.Timer_attesa.Interval = timeout_rx

        ' Returns 10 on a user exit and 0 on a timeout; the loop ends normally once the data are
        ' flagged as received.
        Do
            Application.DoEvents()
            If Variables.ALT Then ' uscita per EXIT
                Form_base.Timer_attesa.Enabled = False
                Return 10
            End If
            If Variables.Time_expired Then ' uscita per errore nella ricezione
                Variables.Time_expired = False
                Return 0
            End If
            If Variables.dati_ricevuti Then ' uscita per ok
                Form_base.Timer_attesa.Enabled = False
                Exit Do
            End If
        Loop
        z = Form_base.SerialPort1.Read(Variables.data_rx, 0, n_bytes_da_ricevere)

        media = 0
        ' Data come in 32-byte blocks of ten 3-byte samples, and bytes 30-31 of each block are
        ' skipped. For 3072 bytes, 96 blocks yield 960 samples, which becomes N_grafico.
        For j1 = 0 To n_bytes_da_ricevere - 32 Step 32
            i1 = 0
            Do
                kk = Variables.data_rx(j1 + i1)
                k = Variables.data_rx(j1 + i1 + 1)
                z = Variables.data_rx(j1 + i1 + 2)

                ' Big-endian 24-bit two's complement: bytes FF FF FE give 16777214, which is above
                ' 8388607, so 16777214 - 16777216 = -2.
                dati(j) = z + k * 256 + kk * 65536
                If dati(j) > 8388607 Then
                    dati(j) = -16777216 + dati(j)
                End If
                media = media + dati(j)
                j = j + 1
                i1 = i1 + 3
            Loop Until i1 > 29
        Next

        ' The mean of all decoded samples is subtracted from each one, leaving a zero average.
        media = media / j
        N_grafico = j

        For k = 0 To N_grafico - 1
            dati(k) = dati(k) - media
        Next

        ' After centering, the entries at delta_trigger and delta_trigger+1 are overwritten with
        ' the first sample.
        dati(delta_trigger) = dati(0)
        dati(delta_trigger + 1) = dati(0)

        Return 1


    End Function
    ''' <summary>
    ''' Sends command &amp;H10 and returns Read_Nbytes' result for 2 bytes: the big-endian value, or
    ''' -1 after 1000 ms or a user exit; with ext_trigger 1 the value goes to delta_trigger instead
    ''' and 0 is returned.
    ''' </summary>
    Function read_Unit() As Integer

        Dim data(63) As Byte

        data(31) = &H10
        Form_base.SerialPort1.Write(data, 0, 32)

        Return Read_Nbytes(1000, 2)

    End Function

    ''' <summary>
    ''' Sends codice high/low in bytes 0-1 under command &amp;H12; no reply is awaited.
    ''' </summary>
    Public Sub write_Unit(ByVal codice As Integer)

        Dim data(63) As Byte

        data(0) = CByte(Int(codice / 256))
        data(1) = codice - data(0) * 256

        data(31) = &H12
        Form_base.SerialPort1.Write(data, 0, 32)

    End Sub


    ''' <summary>
    ''' Command &amp;H58 with no parameters.
    ''' </summary>
    Public Sub manda_Trigger()
        Dim data(63) As Byte

        data(31) = &H58
        Form_base.SerialPort1.Write(data, 0, 32)

    End Sub


    Public Sub trg_correct()

        Dim data(63) As Byte
        Dim correzione As Integer
        ' The global Fs selects a per-rate correction; any other rate leaves it 0.
        Select Case Fs
            Case 125
                correzione = TRG_corr_125
            Case 250
                correzione = TRG_corr_250
            Case 500
                correzione = TRG_corr_500
            Case 1000
                correzione = TRG_corr_1000
            Case 2000
                correzione = TRG_corr_2000
            Case 4000
                correzione = TRG_corr_4000
            Case 8000
                correzione = TRG_corr_8000
            Case 16000
                correzione = TRG_corr_16000
        End Select

        ' For example, delta_trigger 100, Pre_campioni 50 and correction 20 give 130, sent as
        ' bytes 0 and 130. Negative results are clamped to 0, and 65536 or more makes the byte
        ' conversion throw.
        delta_trigger = delta_trigger + Variables.Pre_campioni - correzione

        If delta_trigger < 0 Then delta_trigger = 0

        data(5) = CByte(Int(delta_trigger / 256))
        data(6) = delta_trigger - data(5) * 256

        data(31) = &H5C
        Form_base.SerialPort1.Write(data, 0, 32)


    End Sub


    ''' <summary>
    ''' attesa is the timeout in milliseconds, with 0 meaning wait with no limit; ALT still aborts.
    ''' Returns -1 on a timeout or an abort, and 0 if the read throws.
    ''' </summary>
    Public Function Read_Nbytes(ByVal attesa As Single, ByVal Num_bytes As Single) As Integer

        Form_base.SerialPort1.ReceivedBytesThreshold = Num_bytes
        Variables.dati_ricevuti = False
        Form_base.SerialPort1.DiscardInBuffer()

        Variables.N_bytes_da_ricevere = Num_bytes

        Variables.time_expired = False
        Dim con_timeout As Boolean
        If attesa = 0 Then
            con_timeout = False
        Else
            con_timeout = True
            Form_base.Timer_attesa.Enabled = True
            Form_base.Timer_attesa.Interval = attesa
        End If

        Do
            Application.DoEvents()

            If Variables.dati_ricevuti Then
                Variables.dati_ricevuti = False
                Form_base.Timer_attesa.Enabled = False
                Exit Do
            End If

            If con_timeout Then
                If Variables.time_expired Then
                    Variables.time_expired = False
                    Read_Nbytes = -1
                    Form_base.Timer_attesa.Enabled = False
                    Exit Function
                End If
            End If

            If Variables.ALT Then
                Read_Nbytes = -1
                Form_base.Timer_attesa.Enabled = False
                Exit Function
            End If
        Loop

        Form_base.Timer_attesa.Enabled = False
        Try
            Form_base.SerialPort1.Read(Variables.Data, 0, Num_bytes)
        Catch ex As Exception
            Exit Function
        End Try

        ' A single byte is returned directly. Otherwise, with ext_trigger 1, bytes 1-2 become
        ' delta_trigger and the function returns 0; in every other case bytes 0-1 are returned
        ' big-endian.
        If Num_bytes = 1 Then
            Read_Nbytes = Variables.Data(0)
        Else
            If Variables.ext_trigger = 1 Then
                Variables.delta_trigger = Variables.Data(1) * 256 + Variables.Data(2)
            Else
                Read_Nbytes = Variables.Data(0) * 256 + Variables.Data(1)
            End If
        End If

    End Function

End Module
