Imports Quasano
Imports Quasano.My.MyProject

<Collection("program")>
Public Class SerialTests

    <Fact>
    Public Sub Connect_opens_the_boards_port_enables_the_buttons_and_starts_the_watchdog()
        UI.Run(Sub()
                   Using board As New Board()
                       Program.Restart(Program.InitLines())
                       ' Connect queues its Form_COM steps before it clicks RS485_ToolStrip, so
                       ' the port choice and the OK happen during that click.
                       Program.Connect(board.Port)
                       ' Seen holds the text of each answered box, so the OK queued in Connect
                       ' also records this confirmation.
                       Assert.Contains(UI.Seen, Function(s) s.Contains("Port Number correct"))
                       Dim main = Forms.Form_base
                       Assert.True(main.SerialPort1.IsOpen, "port open")
                       ' The failure message lists every state, so it shows which button stayed
                       ' off.
                       Assert.True(main.TRIGGER.Enabled AndAlso main.RUN.Enabled AndAlso main.ALT.Enabled AndAlso main.RESET.Enabled AndAlso main.STATUS.Enabled, $"buttons enabled {main.Enabled} {main.TRIGGER.Enabled} {main.RUN.Enabled} {main.ALT.Enabled} {main.RESET.Enabled} {main.STATUS.Enabled}")
                       ' The connect button is off once the port is open.
                       Assert.False(main.RS485_ToolStrip.Enabled)
                       ' The watchdog must send at least one "01" within 8 s; on failure, the
                       ' whole command log is shown.
                       Assert.True(UI.WaitFor(Function() board.Received("01").Count >= 1, 8), "watchdog: " & String.Join(";", board.Commands))
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub Connect_to_a_port_that_is_no_device_says_so_and_keeps_the_list_open()
        UI.Run(Sub()
                   ' Two names under /dev that are not real devices: one is a link to nothing, the
                   ' other a link to a file that takes no writer.
                   Const dead = "/dev/ttyUSB6"
                   Const denied = "/dev/ttyUSB5"
                   ' Links left from an earlier run are removed first; File.Delete does not fail
                   ' when the file is missing.
                   File.Delete(dead)
                   File.Delete(denied)
                   ' ln -s makes a dangling link, so opening this port finds no device.
                   Process.Start("ln", "-s /nonexistent/pty " & dead).WaitForExit()
                   ' A port that refuses access: the kernel's read-only file takes no writer, not even root.
                   Process.Start("ln", "-s /sys/devices/system/cpu/online " & denied).WaitForExit()
                   ' Finally removes both links even when an assert fails.
                   Try
                       Program.Restart(Program.InitLines())
                       Dim listStillOpen As Boolean
                       ' Three steps on Form_COM: pick the dead port and OK, pick the denied port
                       ' and OK, then record whether the list is still enabled and close the form.
                       UI.OnForm(Of Form_COM)(Sub(f) f.ListBox1.SelectedItem = dead)
                       UI.Answer("OK")
                       UI.OnForm(Of Form_COM)(Sub(f) f.ListBox1.SelectedItem = denied)
                       UI.Answer("OK")
                       UI.OnForm(Of Form_COM)(Sub(f)
                                                  listStillOpen = f.ListBox1.Enabled
                                                  f.Close()
                                              End Sub)
                       ' The click opens Form_COM, and all the queued steps run inside it.
                       Forms.Form_base.RS485_ToolStrip.PerformClick()
                       ' One "not correct" message for each failed port, two in all.
                       Assert.Equal(2, UI.Seen.Where(Function(s) s.Contains("Port Number not correct")).Count())
                       Assert.True(listStillOpen)
                       Assert.False(Forms.Form_base.SerialPort1.IsOpen)
                   Finally
                       File.Delete(dead)
                       File.Delete(denied)
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub Reset_sends_F0_then_FF_with_the_menus_disabled_meanwhile()
        UI.Run(Sub()
                   Using board As New Board()
                       Program.Restart(Program.InitLines())
                       Program.Connect(board.Port)
                       Dim main = Forms.Form_base
                       Dim disabledMeanwhile As Boolean
                       ' Form_base is already visible, so this step runs at the first tick the
                       ' RESET handler pumps and records the buttons mid-reset; if the handler
                       ' pumped nothing, the flag would stay False.
                       UI.OnForm(Of Form_base)(Sub(f) disabledMeanwhile = Not (f.TRIGGER.Enabled Or f.RUN.Enabled Or f.STATUS.Enabled Or f.ApriToolStripButton.Enabled))
                       Program.Click(main.RESET)
                       Assert.True(disabledMeanwhile)
                       ' All four buttons are back on, and the centre message is hidden, by the
                       ' time Click returns.
                       Assert.True(main.TRIGGER.Enabled AndAlso main.RUN.Enabled AndAlso main.STATUS.Enabled AndAlso main.ApriToolStripButton.Enabled)
                       Assert.False(main.Label_msg_centrale.Visible)
                       ' FF may arrive after Click returns, hence the wait of up to 5 s.
                       UI.WaitFor(Function() board.Received("FF").Count > 0, 5)
                       ' Only commands starting "cmd F" are kept, cut to six characters, so the
                       ' assert demands exactly F0 then FF and no other of that kind.
                       Dim order = board.Commands.Where(Function(c) c.StartsWith("cmd F")).ToList()
                       Assert.Equal({"cmd F0", "cmd FF"}, order.Select(Function(c) c.Substring(0, 6)))
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub Units_show_power_and_battery_TRG_and_MOM_and_No_Signal_for_a_unit_the_board_lacks()
        UI.Run(Sub()
                   Using board As New Board()
                       ' geofoni:=26 sets how many units the poll runs through.
                       Program.Restart(Program.InitLines(geofoni:=26))
                       Program.Connect(board.Port)
                       Dim texts As New Dictionary(Of Integer, String)
                       Dim bars As New Dictionary(Of Integer, Color)
                       Dim mom, trgShown As Integer
                       ' The first poll ends with unit 26, which the board lacks, then reads MOM; the second poll's MOM read shows the first is drawn.
                       UI.OnForm(Of Form_units)(Sub(f)
                                                    ' Units 1, 7, 24 and 25 are sampled: their texts
                                                    ' come from unita and their bar colours from V_batt.
                                                    For Each k In {1, 7, 24, 25}
                                                        texts(k) = unita(k).Text.Trim()
                                                        bars(k) = V_batt(k).ForeColor
                                                    Next
                                                    ' barra_MOM is read before Check_TRG is ticked; the
                                                    ' visibility of V_batt(3841) is read right after.
                                                    mom = f.barra_MOM.Value
                                                    f.Check_TRG.Checked = True
                                                    trgShown = If(V_batt(3841).Visible, 1, 0)
                                                End Sub, Function(f) board.Received("20").Where(Function(c) c.Contains("unit 2561")).Count() >= 2)
                       ' OK is held until unita(3841) starts with "TRG" without "No Signal" and a
                       ' "30" command for unit 3841 has been logged.
                       UI.OnForm(Of Form_units)(Sub(f) f.OK.PerformClick(), Function(f) unita(3841).Text.StartsWith("TRG") AndAlso Not unita(3841).Text.Contains("No Signal") AndAlso board.Received("30").Any(Function(c) c.Contains("unit 3841")))
                       ' STATUS opens Form_units, and both steps run while it is open.
                       Program.Click(Forms.Form_base.STATUS)
                       Assert.Equal("1", texts(1))
                       Assert.Equal(Color.Green, bars(1))
                       ' There are three spaces between the number and "week".
                       Assert.Equal("7   week", texts(7))
                       Assert.Equal(Color.Red, bars(7))
                       Assert.Equal("25 No Signal", texts(25))
                       ' 415*(400-300)/115 = 360.87, which CInt rounds to 361.
                       Assert.Equal(CInt(415 * (400 - 300) / 115), mom)
                       Assert.Equal(1, trgShown)
                       Assert.True(board.Received("20").Any(Function(c) c.Contains("unit 2561")))
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub Radio_frequency_label_opens_the_choice_which_sends_E0_with_the_offset()
        UI.Run(Sub()
                   Using board As New Board()
                       ' A first start, with no init.txt.
                       Program.Restart(Nothing)
                       Program.Connect(board.Port)
                       Dim first As String = ""
                       Dim shown As String = ""
                       Dim drawn As Boolean
                       ' The step waits for Timer_status, then reads the label, checks its pixels
                       ' and clicks it.
                       UI.OnForm(Of Form_units)(Sub(f)
                                                    first = f.Label_freq.Text
                                                    ' The label's dark text on its light blue box, as the screen shows it.
                                                    Using shot = UI.OnScreen(f.Label_freq)
                                                        ' Each index i maps to the pixel (i Mod Width, i \
                                                        ' Width); any pixel with brightness below 0.3 counts
                                                        ' as dark text drawn.
                                                        drawn = Enumerable.Range(0, shot.Width * shot.Height).Any(Function(i) shot.GetPixel(i Mod shot.Width, i \ shot.Width).GetBrightness() < 0.3)
                                                    End Using
                                                    ' This click opens Form_frequenze_RX from inside the
                                                    ' step; UI runs steps through BeginInvoke, so the
                                                    ' timer keeps ticking and the next step can reach
                                                    ' the new form.
                                                    Program.Click(f.Label_freq)
                                                End Sub, Function(f) f.Timer_status.Enabled) ' Load pumps messages, then starts the poll and writes the frequency.
                       UI.OnForm(Of Form_frequenze_RX)(Sub(f)
                                                           ' 2450 is chosen; Button1's box is answered by the
                                                           ' OK queued below.
                                                           f.RadioButton_2450.Checked = True
                                                           f.Button1.PerformClick()
                                                       End Sub)
                       UI.Answer("OK")
                       ' Closed by the window's close button, as OK closes it.
                       UI.OnForm(Of Form_units)(Sub(f)
                                                    shown = f.Label_freq.Text
                                                    f.Close()
                                                End Sub, Function(f) Not Windows.Forms.Application.OpenForms.OfType(Of Form_frequenze_RX).Any(Function(x) x.Visible))
                       Program.Click(Forms.Form_base.STATUS)
                       ' After Form_units closes, its status timer is off and the main watchdog is
                       ' on again.
                       Assert.True(Forms.Form_base.Timer_WD_Refresh.Enabled AndAlso Not Forms.Form_units.Timer_status.Enabled, "watchdog back, polling over")
                       ' A first start shows 2.4 GHz; after the choice, it shows 2.45 GHz.
                       Assert.Equal({"2.4 GHz", "2.45 GHz"}, {first, shown})
                       Assert.True(drawn, "frequency drawn")
                       Assert.Contains(UI.Seen, Function(s) s.Contains("Radio Frequency Set"))
                       ' The E0 command must start with unit 0 and word 50; the rest of it is not
                       ' checked.
                       Assert.Contains(board.Received("E0"), Function(c) c.StartsWith("cmd E0 unit 0 word 50 "))
                   End Using
               End Sub)
    End Sub
End Class
