Imports Quasano
Imports Quasano.My.MyProject

''' <summary>
''' Every class in the "program" collection shares the UI module's one thread, the program's globals
''' and the files beside it, so xUnit runs these classes one after another.
''' </summary>
<Collection("program")>
Public Class InitTests

    <Fact>
    Public Sub Init_par_values_reach_the_chart_and_run_button_and_come_back_from_init_txt()
        ' UI.Run executes the whole body on the UI module's STA thread; the OnForm and Answer
        ' steps queued here run only from its timer, while a later Click is still pumping
        ' messages.
        UI.Run(Sub()
                   Program.Restart(Program.InitLines())
                   ' Queued before the click that opens Form_Init; that click keeps pumping
                   ' messages while the form is open, and the timer runs this step then.
                   UI.OnForm(Of Form_Init)(Sub(f)
                                               f.ComboBox_Fs_running.SelectedItem = "4000"
                                               f.ComboBox_N_running.SelectedItem = "512"
                                               f.TextBox_master.Text = "3"
                                               f.NumericUpDown_corr_16000.Value = 5
                                               ' Button_default is clicked after the 5 is entered,
                                               ' and the check on TRG_corr_16000 below expects 137,
                                               ' the ninth value InitLines writes, so the 5 does
                                               ' not survive it.
                                               f.Button_default.PerformClick()
                                               f.RadioButton_black.Checked = True
                                               f.CheckBox_grid.Checked = True
                                               f.ComboBox_color.SelectedIndex = 2
                                               f.Button_OK.PerformClick()
                                           End Sub)
                   Dim main = Forms.Form_base
                   ' Opening Form_Init runs the queued step, so the asserts that follow see the
                   ' state that Button_OK left.
                   Program.Click(main.INIT_PAR)
                   Assert.Equal({"4000Hz", "512"}, {main.Label_FS_running.Text, main.Label_N_running.Text})
                   ' The black background and the grid show on the chart's first area at once,
                   ' before any restart.
                   Assert.Equal(Color.Black, main.Chart1.ChartAreas(0).BackColor)
                   Assert.True(main.Chart1.ChartAreas(0).AxisY.MajorGrid.Enabled)
                   Assert.Equal(137, TRG_corr_16000)

                   ' Zeroed so that the values checked after Reopen cannot be ones left over from
                   ' this run.
                   Fs_running = 0
                   line_color = 0
                   ' Reopen drops the forms and the non-array globals, then starts again from the
                   ' init.txt that Button_OK wrote.
                   Program.Reopen()
                   ' The black radio reads back as Background_color 1, and colour index 2 reads
                   ' back as line_color 2.
                   Assert.Equal({4000, 512, 1, 2}, {Fs_running, N_samples_running, Background_color, line_color})
                   Assert.Equal("3", Num_sch_master)
                   Assert.True(Grid)

                   ' A master that is no number keeps the previous one.
                   UI.OnForm(Of Form_Init)(Sub(f)
                                               f.TextBox_master.Text = "x"
                                               f.Button_OK.PerformClick()
                                           End Sub)
                   ' A second click on INIT_PAR opens Form_Init again for the step queued just
                   ' above.
                   Program.Click(Forms.Form_base.INIT_PAR)
                   Assert.Equal("3", Num_sch_master)
               End Sub)
    End Sub

    <Fact>
    Public Sub Unit_code_password_refuses_a_wrong_entry_and_Form_CODE_reads_and_writes_the_code()
        UI.Run(Sub()
                   Using board As New Board()
                       Program.Restart(Program.InitLines())
                       Program.Connect(board.Port)
                       ' Steps in order: Button_password in Form_Init opens Password; the wrong
                       ' entry "1" and Button1 raise a box that the queued OK answers; Button2
                       ' then closes Password.
                       UI.OnForm(Of Form_Init)(Sub(f) f.Button_password.PerformClick())
                       UI.OnForm(Of Password)(Sub(f)
                                                  f.MaskedTextBox1.Text = "1"
                                                  f.Button1.PerformClick()
                                              End Sub)
                       UI.Answer("OK")
                       UI.OnForm(Of Password)(Sub(f) f.Button2.PerformClick())
                       ' This click opens Form_Init and runs all three steps while it is open.
                       Program.Click(Forms.Form_base.INIT_PAR)
                       ' ButtonClick stores the text of each answered box in Seen, which confirms
                       ' the refusal; no Form_CODE was opened for the wrong entry.
                       Assert.Contains(UI.Seen, Function(s) s.Contains("Password NOT Correct"))
                       Assert.False(Windows.Forms.Application.OpenForms.OfType(Of Form_CODE).Any())
                       ' Password hid Init PAR; it opens again.
                       UI.Pump()
                       ' Queued before the click, so the Form_Init that shows again is closed and
                       ' the click can return.
                       UI.OnForm(Of Form_Init)(Sub(f) f.Close())
                       Program.Click(Forms.Form_base.INIT_PAR)

                       ' Behind the password, as Password opens it for its own entry.
                       Dim code = Forms.Form_CODE
                       ' Shown directly through its default instance, without going through
                       ' Password.
                       code.Show()
                       Assert.Equal("1", code.text_read.Text)
                       Assert.Equal("This Unit has this Number", code.TextBox_program.Text)
                       code.Text_write.Text = "7"
                       ' Queued before the click because Button_write asks for a Yes; MouseClick
                       ' raises Click and then MouseClick, since some buttons handle only the
                       ' latter.
                       UI.Answer("Yes")
                       Program.MouseClick(code.Button_write)
                       ' Setting a My.Forms default instance to Nothing disposes it, so the next
                       ' access builds a fresh Form_CODE, and its "7" shows that the write took.
                       Forms.Form_CODE = Nothing
                       Forms.Form_CODE.Show()
                       Assert.Equal("7", Forms.Form_CODE.text_read.Text)

                       code = Forms.Form_CODE
                       ' Switch to TRG and write again, with the Yes queued before the click.
                       Program.MouseClick(code.RadioButton_TRG)
                       UI.Answer("Yes")
                       Program.MouseClick(code.Button_write2)
                       ' Back on UNIT, the code can be read again.
                       Program.MouseClick(code.RadioButton_Unit)
                       Assert.True(code.Button_read.Visible AndAlso code.text_read.Visible, "read button and box")
                       ' A fresh instance again: it reports a trigger unit and checks
                       ' RadioButton_TRG by itself.
                       Forms.Form_CODE = Nothing
                       Forms.Form_CODE.Show()
                       Assert.Equal("This Unit is a Trigger Unit", Forms.Form_CODE.TextBox_program.Text)
                       Assert.True(Forms.Form_CODE.RadioButton_TRG.Checked)
                       ' Waits up to 3 s for two "12" commands in the board's log; the wait's
                       ' result is ignored, so the exact-count assert gives the failure, and a
                       ' third command would also fail it.
                       UI.WaitFor(Function() board.Received("12").Count = 2, 3)
                       Assert.Equal(2, board.Received("12").Count)
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub Phase_inverts_the_units_trace_from_fase_txt_on_the_next_start()
        UI.Run(Sub()
                   ' Removed first, so the file read below can only be the one Form_fase writes.
                   File.Delete(Path.Combine(Program.Folder, "fase.txt"))
                   ' geofoni:=2 gives the two units that NumericUpDown_unita can pick from.
                   Program.Restart(Program.InitLines(geofoni:=2))
                   UI.OnForm(Of Form_Init)(Sub(f) f.Button_fase.PerformClick())
                   UI.OnForm(Of Form_fase)(Sub(f)
                                               ' Unit 2 is set to inverted; Button_set raises a box
                                               ' that the queued OK answers, and Button1 then
                                               ' closes Form_fase.
                                               f.NumericUpDown_unita.Value = 2
                                               f.CheckBox_invert.Checked = True
                                               f.Button_set.PerformClick()
                                           End Sub)
                   UI.Answer("OK")
                   UI.OnForm(Of Form_fase)(Sub(f) f.Button1.PerformClick())
                   ' Form_Init gets a close step of its own, so the click below returns.
                   UI.OnForm(Of Form_Init)(Sub(f) f.Close())
                   Program.Click(Forms.Form_base.INIT_PAR)
                   ' The file is split on vbCr, the same separator Restart uses for init.txt.
                   Dim saved = File.ReadAllText(Path.Combine(Program.Folder, "fase.txt")).Split(vbCr)
                   ' One value per unit: 1 for unit 1, -1 for the inverted unit 2, and 1 for the
                   ' next.
                   Assert.Equal({"1", "-1", "1"}, saved.Take(3))

                   Using board As New Board()
                       ' fase(1) is unit 2's entry, forced to 1 here; Reopen leaves arrays as they
                       ' are, so a -1 afterwards can only come from fase.txt.
                       fase(1) = 1
                       Program.Reopen()
                       Assert.Equal(-1, fase(1))
                       Program.Connect(board.Port)
                       Dim main = Forms.Form_base
                       Program.Click(main.RUN)
                       ' Waits up to 15 s for at least four "70" commands, then up to 5 s for
                       ' points in the second series, before ALT is clicked.
                       Assert.True(UI.WaitFor(Function() board.Received("70").Count >= 4, 15))
                       UI.WaitFor(Function() main.Chart1.Series(1).Points.Count > 0, 5)
                       Program.Click(main.ALT)
                       ' Units 1 and 2 see nearly the same wavelet: the second comes back inverted.
                       Dim product As Double
                       ' Sum of products over the first 200 samples of rows 0 and 1: if row 1 were
                       ' exactly minus row 0, the sum would be minus the sum of squares, so a
                       ' negative sum means an inverted trace.
                       For k = 0 To 199
                           product += Table_trg(0, k) * Table_trg(1, k)
                       Next
                       Assert.True(product < 0)
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub Display_switches_the_chart_between_1D_and_3D()
        UI.Run(Sub()
                   Program.Restart(Program.InitLines())
                   Dim states As New List(Of Boolean)
                   UI.OnForm(Of Form_Init)(Sub(f) f.Button_display.PerformClick())
                   UI.OnForm(Of Form_Display)(Sub(f)
                                                  ' The chart area is taken inside the step, from the
                                                  ' Form_base that is currently running.
                                                  Dim area = Forms.Form_base.Chart1.ChartAreas(0)
                                                  f.RadioButton_3D.Checked = True
                                                  ' Enable3D is sampled right after each radio change,
                                                  ' so the chart must switch when the check changes,
                                                  ' before Button1 is pressed.
                                                  states.Add(area.Area3DStyle.Enable3D)
                                                  f.RadioButton_1D.Checked = True
                                                  states.Add(area.Area3DStyle.Enable3D)
                                                  f.Button1.PerformClick()
                                              End Sub)
                   ' The ready test holds this close until Form_Init is Enabled; until then the
                   ' step stays at the head of the queue and blocks later steps.
                   UI.OnForm(Of Form_Init)(Sub(f) f.Close(), Function(f) f.Enabled)
                   Program.Click(Forms.Form_base.INIT_PAR)
                   ' {True, False} means 3D is on after the first radio and off after the second.
                   Assert.Equal({True, False}, states)
               End Sub)
    End Sub
End Class
