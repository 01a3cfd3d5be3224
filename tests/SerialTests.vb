Imports Quasano
Imports Quasano.My.MyProject

<Collection("program")>
Public Class SerialTests

    <Fact>
    Public Sub Connect_opens_the_boards_port_enables_the_buttons_and_starts_the_watchdog()
        UI.Run(Sub()
                   Using board As New Board()
                       Program.Restart(Program.InitLines())
                       Program.Connect(board.Port)
                       Assert.Contains(UI.Seen, Function(s) s.Contains("Port Number correct"))
                       Dim main = Forms.Form_base
                       Assert.True(main.SerialPort1.IsOpen, "port open")
                       Assert.True(main.TRIGGER.Enabled AndAlso main.RUN.Enabled AndAlso main.ALT.Enabled AndAlso main.RESET.Enabled AndAlso main.STATUS.Enabled, $"buttons enabled {main.Enabled} {main.TRIGGER.Enabled} {main.RUN.Enabled} {main.ALT.Enabled} {main.RESET.Enabled} {main.STATUS.Enabled}")
                       Assert.False(main.RS485_ToolStrip.Enabled)
                       Assert.True(UI.WaitFor(Function() board.Received("01").Count >= 1, 8), "watchdog: " & String.Join(";", board.Commands))
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub Connect_to_a_port_that_is_no_device_says_so_and_keeps_the_list_open()
        UI.Run(Sub()
                   Const dead = "/dev/ttyUSB6"
                   File.Delete(dead)
                   Dim link = Process.Start("ln", "-s /nonexistent/pty " & dead)
                   link.WaitForExit()
                   Try
                       Program.Restart(Program.InitLines())
                       Dim listStillOpen As Boolean
                       UI.OnForm(Of Form_COM)(Sub(f) f.ListBox1.SelectedItem = dead)
                       UI.Answer("OK")
                       UI.OnForm(Of Form_COM)(Sub(f)
                                                  listStillOpen = f.ListBox1.Enabled
                                                  f.Close()
                                              End Sub)
                       Forms.Form_base.RS485_ToolStrip.PerformClick()
                       Assert.Contains(UI.Seen, Function(s) s.Contains("Port Number not correct"))
                       Assert.True(listStillOpen)
                       Assert.False(Forms.Form_base.SerialPort1.IsOpen)
                   Finally
                       File.Delete(dead)
                   End Try
               End Sub)
    End Sub
End Class
