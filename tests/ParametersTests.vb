Imports Quasano
Imports Quasano.My.MyProject

<Collection("program")>
Public Class ParametersTests

    <Fact>
    Public Sub Acq_par_sets_rate_samples_pre_trigger_and_type_that_the_next_shot_sends()
        UI.Run(Sub()
                   Using board As New Board()
                       Program.Restart(Program.InitLines())
                       Program.Connect(board.Port)
                       Dim main = Forms.Form_base
                       Dim period As String = ""
                       UI.OnForm(Of Form_Parameters)(Sub(f)
                                                         ' One step up on each: from InitLines' 2000 and 256
                                                         ' to 4000 and 512, as the asserts show.
                                                         f.NumericUpDown_Fs.UpButton()
                                                         f.NumericUpDown_N.UpButton()
                                                         ' 400 is more than half of 512, so it is capped at
                                                         ' 256, whose red series sits at 1000*256/4000 = 64
                                                         ' ms.
                                                         f.NumericUpDown_Pre.Value = 400
                                                         f.RadioButton_opening.PerformClick()
                                                         ' Label_Ts is read before OK: 1/4000 s is 0.25 ms.
                                                         period = f.Label_Ts.Text
                                                         f.Button1.PerformClick()
                                                     End Sub)
                       Program.Click(main.PARAMETERS)
                       Assert.Equal(4000, Fs)
                       Assert.Equal(512, N_samples)
                       Assert.Equal("0.25 msec", period)
                       ' The duration is 512/4000 = 0.128 s, and the chart's Y axis tops out at
                       ' 128 ms.
                       Assert.Equal({"4000", "512", "0.128"}, {main.Label_Fs.Text, main.Label_Samples.Text, main.Label_Duration.Text})
                       ' PRE is capped at half the samples, and its red line drawn at that time.
                       Assert.Equal(256, Pre_campioni)
                       Assert.Equal(1000.0 * 256 / 4000, main.Chart1.Series(256).Points(0).YValues(0))
                       Assert.Equal(Color.Red, main.Chart1.Series(256).Color)
                       Assert.Equal(1, trigger_type)
                       Assert.Equal(1000.0 * 512 / 4000, main.Chart1.ChartAreas(0).AxisY.Maximum)

                       ' The next shot arms the board with rate code 3, length code 4, opening contact.
                       UI.OnForm(Of Form_geometry)(Sub(f) f.Button_SHOT.PerformClick())
                       Program.Click(main.TRIGGER)
                       Assert.True(UI.WaitFor(Function() board.Received("52").Any(), 5))
                       ' 772 is 3*256 + 4, both codes packed in one word; the opening contact goes
                       ' out as type 2 even though trigger_type is 1.
                       Assert.Equal("cmd 52 unit 1 word 772 type 2", board.Received("52").Single())
                       main.Button_Exit_Trigger.PerformClick()
                   End Using
               End Sub)
    End Sub
End Class
