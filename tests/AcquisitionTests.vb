Imports Quasano
Imports Quasano.My.MyProject

''' <summary>
''' Tests in the "program" collection, here and in ChartTests, are run by xUnit one after another
''' and never in parallel, since each restarts and drives the same forms, globals and data folder.
''' </summary>
<Collection("program")>
Public Class AcquisitionTests

    ''' <summary>
    ''' data_trigger.txt is written here, and the shots' names are put here so their .txt, .sgy and
    ''' .sg2 files can be checked.
    ''' </summary>
    Private Shared ReadOnly DataFolder As String = Path.Combine(Program.Folder, "data")

    <Fact>
    Public Sub Go_trigger_fires_receives_plots_and_saves_the_shot()
        UI.Run(Sub()
                   Using board As New Board()
                       Program.Restart(Program.InitLines(geofoni:=4))
                       Program.Connect(board.Port)
                       Dim main = Forms.Form_base
                       ' The tick count makes the name new on each run, so a file left by an
                       ' earlier run cannot satisfy the File.Exists waits below.
                       Dim name = Path.Combine(DataFolder, "shot" & Date.Now.Ticks)
                       main.SaveFileDialog.FileName = name
                       ' An emptied spacing box keeps the spacing; a distance typed and clicked is the shot's.
                       UI.OnForm(Of Form_geometry)(Sub(f)
                                                       f.TextBox_spacing.Text = ""
                                                       f.TextBox_distance.Text = "6"
                                                       Program.MouseClick(f.TextBox_distance)
                                                       f.Button_SHOT.PerformClick()
                                                   End Sub)
                       UI.OnForm(Of Data_ready)(Sub(f) f.Button_OK.PerformClick())
                       UI.Answer("Yes", "Save")
                       Program.Click(main.TRIGGER)
                       ' Waits up to 30 seconds for the saved .txt. On failure the message carries
                       ' the board's command log and every dialog text seen, which shows how far
                       ' the shot got.
                       Assert.True(UI.WaitFor(Function() File.Exists(name & ".txt"), 30), String.Join(";", board.Commands) & String.Join(";", UI.Seen))
                       Assert.Contains(UI.Seen, Function(s) s.Contains("Save File ?"))

                       ' Armed, triggered, fired, corrected, then the data of each unit.
                       Assert.Equal({"99", "52", "58", "5C", "70"}, board.Commands.Select(Function(c) c.Substring(4, 2)).Where(Function(c) c <> "01").Distinct())
                       ' Board logs each command as "cmd 70 unit ...", so characters 4 and 5 are
                       ' the opcode, as in the filter above. One 70 data request goes out per
                       ' geophone, so four here.
                       Assert.Equal(4, board.Received("70").Count)
                       For k = 0 To 3
                           ' The chart holds 240 points per series, while the SEG-Y traces below
                           ' hold 256 samples.
                           Assert.Equal(240, main.Chart1.Series(k).Points.Count)
                       Next
                       Dim data = File.ReadAllLines(Path.Combine(DataFolder, "data_trigger.txt"))
                       Assert.Contains("Canale numero 4", data)
                       Dim saved = File.ReadAllLines(name & ".txt")
                       Assert.Equal({"240", "2", "6"}, {saved(0).Trim(), saved(2).Trim(), saved(3).Trim()})
                       ' The SEG-2 converter refuses every key and writes nothing, so no .sg2 may
                       ' appear beside the .txt.
                       Assert.False(File.Exists(name & ".sg2"))
                       ' The SEG-Y file reads back by its header: 500 us, 256 samples, IEEE floats, 4 traces.
                       Dim segy = File.ReadAllBytes(name & ".sgy")
                       ' Reads a big-endian 16-bit word, the way PutShort in WriteSegy writes it.
                       Dim word = Function(at As Integer) segy(at) * 256 + segy(at + 1)
                       ' 3216, 3220 and 3224 are offsets 16, 20 and 24 of the 400-byte binary
                       ' header that follows the 3200-byte text header. They hold the interval,
                       ' the samples per trace and format code 5.
                       Assert.Equal({500, 256, 5}, {word(3216), word(3220), word(3224)})
                       ' After 3600 header bytes, each trace has a 240-byte header and 256
                       ' four-byte floats: 3600 + 4 × 1264 = 8656 bytes.
                       Assert.Equal(3600 + 4 * (240 + 256 * 4), segy.Length)

                       ' The next shot's save cancelled: the dialog keeps the name, the files stay.
                       Dim savedAt = File.GetLastWriteTimeUtc(name & ".txt")
                       UI.OnForm(Of Form_geometry)(Sub(f) f.Button_SHOT.PerformClick())
                       UI.OnForm(Of Data_ready)(Sub(f) f.Button_OK.PerformClick())
                       UI.Answer("Yes", "Cancel")
                       Program.Click(main.TRIGGER)
                       ' "Save a sg2" is counted over both shots, so a count of 2 means the second
                       ' shot reached the same prompt as the first.
                       Assert.True(UI.WaitFor(Function() UI.Seen.Where(Function(s) s.Contains("Save a sg2")).Count() = 2, 30), String.Join(";", UI.Seen))
                       ' WaitFor returning False after 5 seconds means the .txt's write time never
                       ' moved, so the cancelled dialog left the first shot's file as it was.
                       Assert.False(UI.WaitFor(Function() File.GetLastWriteTimeUtc(name & ".txt") <> savedAt, 5), "rewritten")
                   End Using
               End Sub)
    End Sub

    ''' <summary>The values of a channel as data_trigger.txt holds them, one a line after its "Canale numero" line.</summary>
    Private Shared Function Channel(ByVal lines As String(), ByVal k As Integer) As Double()
        ' If the header line is missing, IndexOf gives -1 and reading starts at the file's first
        ' line. The trailing comma that Write# may leave is trimmed before Val parses.
        Dim at = Array.IndexOf(lines, "Canale numero " & k)
        Return lines.Skip(at + 1).TakeWhile(Function(l) Not l.StartsWith("Canale")).Select(Function(l) Val(l.Trim(" "c, ","c))).ToArray()
    End Function

    <Fact>
    Public Sub Stacking_adds_each_kept_shot_takes_a_rejected_one_back_and_writes_the_sum()
        UI.Run(Sub()
                   Using board As New Board()
                       Program.Restart(Program.InitLines(geofoni:=2))
                       Program.Connect(board.Port)
                       Dim main = Forms.Form_base
                       ' Two stacks, one after the other: each starts from empty traces, so each holds
                       ' one shot's worth after its first shot.
                       Dim oneShot As Double
                       For round = 1 To 2
                           UI.Answer("Yes")
                           Program.Click(main.STACKING)
                           ' Stacking is a program global. It is true while a stack is open and is
                           ' asserted false again once the trigger session ends.
                           Assert.True(Stacking)

                           ' Both channels are copied while the first shot's dialog is open and
                           ' before ADD, so the copy holds exactly that one shot.
                           Dim kept(1, 239) As Double
                           UI.OnForm(Of Form_geometry)(Sub(f) f.Button_SHOT.PerformClick())
                           UI.OnForm(Of Form_dialog)(Sub(f)
                                                         For k = 0 To 239
                                                             kept(0, k) = Table_trg(0, k)
                                                             kept(1, k) = Table_trg(1, k)
                                                         Next
                                                         f.Button_ADD.PerformClick()
                                                     End Sub)
                           UI.Answer("Yes")
                           UI.OnForm(Of Form_dialog)(Sub(f) f.Button_reject.PerformClick())
                           UI.Answer("Yes")
                           ' Arm commands (52) add up over both rounds, three per round, so 3 and
                           ' then 6. The exit button is clicked only once the board has received
                           ' that many.
                           Dim arms = 3 * round
                           UI.OnForm(Of Form_base)(Sub(f) f.Button_Exit_Trigger.PerformClick(), Function(f) board.Received("52").Count = arms)
                           UI.Answer("No", "Yes")
                           Program.Click(main.TRIGGER)
                           ' "Are You Sure ?" is counted over both rounds as well, so it reaches
                           ' arms in each round.
                           Assert.True(UI.WaitFor(Function() UI.Seen.Where(Function(s) s.Contains("Are You Sure ?")).Count() = arms, 40))
                           Assert.False(Stacking)
                           ' This is the sum of absolute values of the kept shot. Round 2 must
                           ' land within 0.8 to 1.25 of round 1; a stack that still held round 1's
                           ' sum would come out near double.
                           Dim size = Enumerable.Range(0, 240).Sum(Function(k) Math.Abs(kept(0, k)) + Math.Abs(kept(1, k)))
                           If round = 1 Then oneShot = size
                           Assert.InRange(size, 0.8 * oneShot, 1.25 * oneShot)
                           ' The second shot came back out of each channel: the sum written is the first shot.
                           Dim data = File.ReadAllLines(Path.Combine(DataFolder, "data_trigger.txt"))
                           For c = 0 To 1
                               Dim written = Channel(data, c + 1)
                               ' Sample 100 must be non-zero, so the ±1 comparison below cannot
                               ' pass on silent traces.
                               Assert.NotEqual(0, kept(c, 100))
                               For k = 0 To 239
                                   Assert.InRange(written(k), kept(c, k) - 1, kept(c, k) + 1)
                               Next
                           Next
                       Next
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub Go_running_plots_each_cycle_until_stop_and_says_no_response_when_the_board_is_silent()
        UI.Run(Sub()
                   Dim main As Form_base
                   Using board As New Board()
                       ' Running mode is set to 1000 Hz and 512 samples.
                       Program.Restart(Program.InitLines(geofoni:=2, FsRunning:=1000, samplesRunning:=512))
                       Program.Connect(board.Port)
                       main = Forms.Form_base
                       Program.Click(main.RUN)
                       Assert.True(UI.WaitFor(Function() board.Received("50").Count >= 2 AndAlso main.Chart1.Series(1).Points.Count > 0, 20))
                       Assert.Equal("ACQUISITION", main.Label_messaggi.Text)
                       ' The 512 samples of each cycle are plotted as 480 points.
                       Assert.Equal(480, main.Chart1.Series(0).Points.Count)
                       ' Word 1284 is bytes 5 and 6, valued 5 and 4. The board turns them into
                       ' 16000 >> (5 − 1) = 1000 Hz and 32 << 4 = 512 samples, the values set in
                       ' init. Unit 1 is the one addressed.
                       Assert.StartsWith("cmd 50 unit 1 word 1284 type 0", board.Received("50")(0))
                       ' The window keeps to the screen, as a maximised one does.
                       Assert.InRange(main.Width, 1, Screen.PrimaryScreen.WorkingArea.Width)
                       Program.Click(main.ALT)
                       Dim cycles = board.Received("50").Count
                       ' Stopping must send a 01 command and disable the cycle timer within 8
                       ' seconds.
                       Assert.True(UI.WaitFor(Function() board.Received("01").Count > 0 AndAlso Not main.Timer_running.Enabled, 8))
                       ' At most one more 50 cycle may already have been under way when ALT was
                       ' clicked.
                       Assert.InRange(board.Received("50").Count, cycles, cycles + 1)
                       Assert.True(main.RUN.Visible)
                   End Using
                   ' A board without unit 1 answers no 50 command, so each running cycle goes
                   ' unanswered.
                   Using silent As New Board(units:="2-24")
                       Program.Restart(Program.InitLines())
                       Program.Connect(silent.Port)
                       main = Forms.Form_base
                       Program.Click(main.RUN)
                       Assert.True(UI.WaitFor(Function() main.Label_messaggi.Text = "NO RESPONSE", 20))
                       Program.Click(main.ALT)
                       ' The result is not asserted; the wait only gives the timer time to stop
                       ' before the board is disposed.
                       UI.WaitFor(Function() Not main.Timer_running.Enabled, 5)
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub Passive_records_each_acquisition_to_files_and_says_how_many()
        UI.Run(Sub()
                   Using board As New Board()
                       Program.Restart(Program.InitLines(geofoni:=2))
                       Program.Connect(board.Port)
                       Dim name = "pas" & Date.Now.Ticks
                       Dim said As String = ""
                       Program.Click(Forms.Form_base.ENUMERATION)
                       Dim passive = Forms.Form_Passive
                       ' The files are numbered 1 and 2 after the stem typed below.
                       passive.TextBox_N_acq.Text = "2"
                       passive.TextBox_N_volte_passivo.Text = name
                       ' Label2 is read before Button1 closes the end-of-process form.
                       UI.OnForm(Of Form_Fine_processo)(Sub(f)
                                                            said = f.Label2.Text
                                                            f.Button1.PerformClick()
                                                        End Sub)
                       passive.Button2.PerformClick()
                       Assert.Equal("2 files have been recorded", said)
                       ' One 50 command goes out per acquisition.
                       Assert.Equal(2, board.Received("50").Count)
                       For k = 1 To 2
                           Assert.True(File.Exists(Path.Combine(DataFolder, name & k & ".sgy")))
                           Assert.False(File.Exists(Path.Combine(DataFolder, name & k & ".sg2")))
                       Next

                       ' An earlier first file: overwrite, then not sure, records nothing.
                       File.WriteAllText(Path.Combine(DataFolder, name & "1.sg2"), "")
                       ' An empty name1.sg2 now exists. Yes to overwriting and then No to the
                       ' confirmation stops the run, so the board's count stays at 2.
                       Program.Click(Forms.Form_base.ENUMERATION)
                       Forms.Form_Passive.TextBox_N_volte_passivo.Text = name
                       UI.Answer("Yes", "No")
                       Forms.Form_Passive.Button2.PerformClick()
                       Assert.Equal(2, board.Received("50").Count)
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub Geometry_sets_spacing_shot_position_and_channel_units_and_saves_them()
        UI.Run(Sub()
                   Program.Restart(Program.InitLines(geofoni:=4))
                   UI.OnForm(Of Form_geometry)(Sub(f)
                                                   f.Button2.PerformClick()
                                                   f.Button_ds.PerformClick()
                                                   ' A spacing of 0 keeps 2.1, and the shot still moves.
                                                   f.TextBox_spacing.Text = "0"
                                                   f.Button_ds.PerformClick()
                                                   f.Button3.PerformClick()
                                               End Sub)
                   UI.OnForm(Of Form_Ordinamento)(Sub(f)
                                                      f.TextBox3.Text = "30"
                                                      f.Button_OK.PerformClick()
                                                  End Sub)
                   ' Exit is clicked only once the geometry form is enabled again after
                   ' Ordinamento closes.
                   UI.OnForm(Of Form_geometry)(Sub(f) f.Button_EXIT.PerformClick(), Function(f) f.Enabled)
                   Program.Click(Forms.Form_base.PictureBox_geometry)
                   ' Entries in init.txt are split on carriage returns. Index 4 holds the spacing
                   ' and index 5 the shot position.
                   Dim init = File.ReadAllText(Path.Combine(Program.Folder, "init.txt")).Split(vbCr)
                   Assert.Equal({"2.1", "0.1"}, {init(4), init(5)})
                   ' The value typed into TextBox3 of Ordinamento is stored at index 22 + 3.
                   Assert.Equal("30", init(22 + 3))
               End Sub)
    End Sub
End Class
