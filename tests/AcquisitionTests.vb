Imports Quasano
Imports Quasano.My.MyProject

<Collection("program")>
Public Class AcquisitionTests

    Private Shared ReadOnly DataFolder As String = Path.Combine(Program.Folder, "data")

    <Fact>
    Public Sub Go_trigger_fires_receives_plots_and_saves_the_shot()
        UI.Run(Sub()
                   Using board As New Board()
                       Program.Restart(Program.InitLines(geofoni:=4))
                       Program.Connect(board.Port)
                       Dim main = Forms.Form_base
                       Dim name = Path.Combine(DataFolder, "shot" & Date.Now.Ticks)
                       main.SaveFileDialog.FileName = name
                       UI.OnForm(Of Form_geometry)(Sub(f) f.Button_SHOT.PerformClick())
                       UI.OnForm(Of Data_ready)(Sub(f) f.Button_OK.PerformClick())
                       UI.Answer("Yes", "Save")
                       Program.Click(main.TRIGGER)
                       Assert.True(UI.WaitFor(Function() File.Exists(name & ".txt"), 30), String.Join(";", board.Commands) & String.Join(";", UI.Seen))
                       Assert.Contains(UI.Seen, Function(s) s.Contains("Save File ?"))

                       ' Armed, triggered, fired, corrected, then the data of each unit.
                       Assert.Equal({"99", "52", "58", "5C", "70"}, board.Commands.Select(Function(c) c.Substring(4, 2)).Where(Function(c) c <> "01").Distinct())
                       Assert.Equal(4, board.Received("70").Count)
                       For k = 0 To 3
                           Assert.Equal(240, main.Chart1.Series(k).Points.Count)
                       Next
                       Dim data = File.ReadAllLines(Path.Combine(DataFolder, "data_trigger.txt"))
                       Assert.Contains("Canale numero 4", data)
                       Dim saved = File.ReadAllLines(name & ".txt")
                       Assert.Equal("240", saved(0).Trim())
                       Assert.False(File.Exists(name & ".sg2"))
                       ' The SEG-Y file reads back by its header: 500 us, 256 samples, IEEE floats, 4 traces.
                       Dim segy = File.ReadAllBytes(name & ".sgy")
                       Dim word = Function(at As Integer) segy(at) * 256 + segy(at + 1)
                       Assert.Equal({500, 256, 5}, {word(3216), word(3220), word(3224)})
                       Assert.Equal(3600 + 4 * (240 + 256 * 4), segy.Length)
                   End Using
               End Sub)
    End Sub
End Class
