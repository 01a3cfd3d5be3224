''' <summary>
''' Lets the user pick one of seven fixed receive frequencies, in MHz, and sends the choice to the
''' unit through Form_base's serial port. On load, the radio button matching the shared FREQUENZA_RX
''' value is checked. On confirmation, the checked button sets FREQUENZA_RX, which is turned into an
''' offset from 2400 and written as a 32-byte command. Form_units shows the result in GHz.
''' </summary>
Public Class Form_frequenze_RX

    Private Sub Form_frequenze_RX_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        ' If FREQUENZA_RX matches none of these cases, no button is checked.
        Select Case FREQUENZA_RX
            Case 2400
                RadioButton_24.Checked = True
            Case 2425
                RadioButton_2425.Checked = True
            Case 2450
                RadioButton_2450.Checked = True
            Case 2475
                RadioButton_2475.Checked = True
            Case 2500
                RadioButton_2500.Checked = True
            Case 2525
                RadioButton_2525.Checked = True
            Case 2405
                RadioButton_2405.Checked = True
        End Select

        ' Dividing by 1000 turns MHz into GHz, so 2425 is shown as 2.425 GHz.
        Form_units.Label_freq.Text = FREQUENZA_RX / 1000 & " GHz"

        Application.DoEvents()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        Dim Command_frequency(32) As Byte, f As Integer

        ' The status timer stays off while the command is written and the message box is open, and
        ' is turned back on only after both.
        Form_units.Timer_status.Enabled = False
        ' With no button checked, FREQUENZA_RX keeps its previous value.
        If RadioButton_24.Checked Then
            FREQUENZA_RX = 2400
        ElseIf RadioButton_2425.Checked Then
            FREQUENZA_RX = 2425
        ElseIf RadioButton_2450.Checked Then
            FREQUENZA_RX = 2450
        ElseIf RadioButton_2475.Checked Then
            FREQUENZA_RX = 2475
        ElseIf RadioButton_2500.Checked Then
            FREQUENZA_RX = 2500
        ElseIf RadioButton_2525.Checked Then
            FREQUENZA_RX = 2525
        ElseIf RadioButton_2405.Checked Then
            FREQUENZA_RX = 2405
        End If

        ' f is the offset in MHz above 2400, so 2475 gives 75. A value not listed here leaves f at
        ' 0.
        Select Case FREQUENZA_RX
            Case 2400
                f = 0
            Case 2425
                f = 25
            Case 2450
                f = 50
            Case 2475
                f = 75
            Case 2500
                f = 100
            Case 2525
                f = 125
            Case 2405
                f = 5
        End Select


        '----  Caricamento comando variazione frequenza TX
        Command_frequency(31) = &HE0 '----- Immesso Manualmente

        '----- Formattazione Frequenze

        Command_frequency(5) = Int(f / 256)
        Command_frequency(6) = f - Command_frequency(0) * 256

        ' Only bytes 0 to 31 are sent, and every byte other than 5, 6 and 31 stays zero.
        Form_base.SerialPort1.Write(Command_frequency, 0, 32)

        MsgBox("Radio Frequency Set")


        Form_units.Label_freq.Text = FREQUENZA_RX / 1000 & " GHz"

        Form_units.Timer_status.Enabled = True
        Me.Hide()
        Me.Close()

    End Sub


    Private Sub RadioButton_old_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton_2405.CheckedChanged
    End Sub
End Class
