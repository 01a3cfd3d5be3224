Imports Quasano
Imports Quasano.My.MyProject

<Collection("program")>
Public Class SpectrumTests

    <Fact>
    Public Sub Spectrum_of_a_sine_trace_peaks_at_its_frequency()
        UI.Run(Sub()
                   Program.Restart(Program.InitLines())
                   ' An opened recording of 2 traces, 256 samples at 1000 Hz: sines of 125 and 250 Hz.
                   Dim name = Path.Combine(Program.Folder, "data", "sine" & Date.Now.Ticks & ".txt")
                   Dim lines As New List(Of String) From {"256", "1000", "1", "0", "2"}
                   For Each hz In {125, 250}
                       For k = 0 To 255
                           ' Amplitude 1000; at 1000 Hz, a 250 Hz sine repeats every 4 samples.
                           lines.Add(Str(1000 * Math.Sin(2 * Math.PI * hz * k / 1000)))
                       Next
                   Next
                   File.WriteAllLines(name, lines)
                   Program.Open(name)

                   Dim readout As String = ""
                   Dim peakPixel As PointF
                   ' Two steps: pick trace 2 and compute, then on the next tick read the label and
                   ' exit.
                   UI.OnForm(Of Form_Spettro)(Sub(f)
                                                  f.NumericUpDown_traccia.Value = 2
                                                  f.Button_spettro.PerformClick()
                                                  f.Refresh()
                                              End Sub)
                   UI.OnForm(Of Form_Spettro)(Sub(f)
                                                  readout = f.Label_info.Text
                                                  f.Button_exit.PerformClick()
                                              End Sub)
                   ' SPETTRO opens Form_Spettro and runs both steps.
                   Program.Click(Forms.Form_base.SPETTRO)
                   Assert.Equal("Trace 2: peak at 250 Hz", readout)
                   Assert.Equal(2, traccia_spettro)
                   Assert.Equal(1, N_spettro)
                   ' The drawn line reaches the top of the plot at 250 Hz, half way across.
                   Dim top = Enumerable.Range(0, 128).OrderBy(Function(k) f(k).Y).First()
                   Assert.Equal(250, g(top).X)
                   ' Expected X is 60 plus half of (f(127).X - 60)*128/127; precision 0 compares
                   ' the values rounded.
                   Assert.Equal(60 + (f(127).X - 60) * 128 / 127 / 2, f(top).X, 0)
               End Sub)
    End Sub
End Class
