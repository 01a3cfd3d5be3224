' Lists the serial ports found when the form loads, then opens the one the user picks on
' Form_base.SerialPort1. A successful open locks the choice, switches Form_base's controls into
' their connected state, hides this form and starts Form_base's Timer_WD_Refresh.
Imports System.IO.Ports

Public Class Form_COM

    Private Sub Form_COM_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim Buff(16) As String


        ListBox1.Items.Clear()


        ' Load runs once per form instance and the form is only hidden, never closed, so this list
        ' is not rebuilt when the form is shown again.
        For Each sp As String In My.Computer.Ports.SerialPortNames
            ListBox1.Items.Add(sp)

        Next

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Hide()
    End Sub


    Public Sub ListBox1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged

        Dim Buff(10) As Byte
        Dim PORT As String

        PORT = ListBox1.SelectedItem()

        ' Settings are applied before Open because the port name cannot be changed while the port
        ' is open.
        Form_base.SerialPort1.PortName = PORT
        Form_base.SerialPort1.BaudRate = 1000000
        Form_base.SerialPort1.Parity = System.IO.Ports.Parity.None
        Form_base.SerialPort1.DataBits = 8
        Form_base.SerialPort1.StopBits = System.IO.Ports.StopBits.One
        Form_base.SerialPort1.ReadTimeout = 500
        Form_base.SerialPort1.WriteTimeout = 500
        Form_base.SerialPort1.ReadBufferSize = 50000

        Try

            Form_base.SerialPort1.Open()
        Catch ex As Exception When TypeOf ex Is System.IO.IOException OrElse TypeOf ex Is UnauthorizedAccessException

            MsgBox("Port Number not correct")

        End Try

        ' A port that is missing or refuses access stays closed and skips this block, keeping the
        ' list enabled for another pick.
        If Form_base.SerialPort1.IsOpen = True Then

            ' Disabling the list stops a second pick from retargeting a port that is already open.
            ListBox1.Enabled = False

            MsgBox("Port Number correct")

            Form_base.RS485_ToolStrip.Enabled = False

            Form_base.TRIGGER.Enabled = True
            Form_base.RUN.Enabled = True
            Form_base.ALT.Enabled = True
            Form_base.RESET.Enabled = True
            Form_base.STATUS.Enabled = True

            Me.Hide()

            ' The timer starts last, after the controls are enabled.
            Form_base.Timer_WD_Refresh.Enabled = True
        End If


    End Sub

End Class
