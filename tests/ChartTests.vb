Imports Quasano
Imports Quasano.My.MyProject

''' <summary>
''' Shares the "program" collection with AcquisitionTests, so xUnit runs the two classes' tests one
''' at a time.
''' </summary>
<Collection("program")>
Public Class ChartTests

    ''' <summary>A recording as salva_file writes it: samples, Fs, spacing, shot, geophones, then 2 channels of 4 samples.</summary>
    Private Shared Function Recording() As String
        Dim name = Path.Combine(Program.Folder, "data", "rec" & Date.Now.Ticks & ".txt")
        ' Worked: 4 samples, 1000 Hz, spacing 2, shot 0 and 2 geophones. Channel 1 is 1, -3, 2, 0
        ' and channel 2 is 10, 20, -10, 5, so Table_trg(1,1) is 20 and the duration is 4 / 1000 =
        ' 0.004 s.
        File.WriteAllLines(name, {" 4 ", " 1000 ", " 2 ", " 0 ", " 2 ", "1", "-3", "2", "0", "10", "20", "-10", "5"})
        Return name
    End Function

    ''' <summary>A SEG-2 file laid out as recupera_file_sg2 reads it: 2 traces of 3 floats, 1 ms, receivers at 0 and 2 m.</summary>
    Private Shared Function Seg2() As String
        ' The 40 header bytes are 32 fixed bytes plus an 8-byte pointer block, with one 4-byte
        ' pointer for each of the two traces.
        Dim bytes As New List(Of Byte)(New Byte(39) {})
        bytes(4) = 8    ' size of the trace pointer block
        bytes(6) = 2    ' traces
        Dim traces = {New Single() {1.5F, -2, 3.25F}, New Single() {0.5F, 4, -1}}
        For k = 0 To 1
            Dim at = bytes.Count
            For b = 0 To 3
                ' The first trace's descriptor starts at 40. Pointers are written in
                ' BitConverter's byte order, little-endian on the usual machines.
                bytes(32 + 4 * k + b) = BitConverter.GetBytes(at)(b)
            Next
            ' Bytes 8 and 12 of the trace descriptor hold the sample count 3 and data format code
            ' 4, which SEG-2 uses for 4-byte IEEE floats.
            Dim descriptor(31) As Byte
            descriptor(8) = 3
            descriptor(12) = 4
            bytes.AddRange(descriptor)
            ' The keyword strings end in NUL, and extra NULs close the block. An interval of 0.001
            ' s gives Fs 1000, receivers at 0 and 2 give spacing 2, and source 5 gives shot
            ' position 5.
            bytes.AddRange(Text.Encoding.ASCII.GetBytes("SAMPLE_INTERVAL 0.001" & ChrW(0) & "SOURCE_LOCATION 5" & ChrW(0) & "RECEIVER_LOCATION " & (2 * k) & ChrW(0) & ChrW(0) & ChrW(0)))
            For Each value In traces(k)
                bytes.AddRange(BitConverter.GetBytes(value))
            Next
        Next
        Dim name = Path.Combine(Program.Folder, "data", "rec" & Date.Now.Ticks & ".sg2")
        File.WriteAllBytes(name, bytes.ToArray())
        Return name
    End Function

    ''' <summary>A digest of the control's pixels as the screen shows them once pending messages are handled.</summary>
    Private Shared Function OnScreen(ByVal target As Control) As String
        Using shot = UI.OnScreen(target), png As New MemoryStream
            shot.Save(png, Imaging.ImageFormat.Png)
            ' The MD5 digest only lets two screenshots be compared as strings.
            Return Convert.ToBase64String(Security.Cryptography.MD5.Create().ComputeHash(png.ToArray()))
        End Using
    End Function

    <Fact>
    Public Sub Open_loads_and_plots_a_txt_recording_and_a_SEG2_file()
        UI.Run(Sub()
                   Program.Restart(Program.InitLines())
                   Dim main = Forms.Form_base
                   Dim txt = Recording()
                   Program.Open(txt)
                   Assert.Equal({"1000", "4", "0.004", "2", Path.GetFileName(txt)}, {main.Label_Fs.Text, main.Label_Samples.Text, main.Label_Duration.Text, main.TextBox_geofoni.Text, main.Label_file_loaded.Text})
                   Assert.Equal(4, main.Chart1.Series(1).Points.Count)
                   ' Table_trg is indexed by channel and then by sample.
                   Assert.Equal(20, Table_trg(1, 1))

                   Program.Open(Seg2())
                   Assert.Equal({"1000", "3", "2"}, {main.Label_Fs.Text, main.Label_Samples.Text, main.TextBox_geofoni.Text})
                   ' The floats are compared exactly, since they come back just as written.
                   Assert.Equal({1.5F, -2, 3.25F, 0.5F, 4, -1}, {Table_trg(0, 0), Table_trg(0, 1), Table_trg(0, 2), Table_trg(1, 0), Table_trg(1, 1), Table_trg(1, 2)})
                   Assert.Equal(2, dist_tra_geofoni)
                   Assert.Equal(5, shot_pos)
                   Assert.Equal(3, main.Chart1.Series(1).Points.Count)
               End Sub)
    End Sub

    <Fact>
    Public Sub Chart_save_writes_the_chart_as_a_JPEG_where_the_dialog_says()
        UI.Run(Sub()
                   Program.Restart(Program.InitLines())
                   Program.Open(Recording())
                   Dim name = Path.Combine(Program.Folder, "data", "chart" & Date.Now.Ticks & ".jpg")
                   Forms.Form_base.SaveFileDialog.FileName = name
                   UI.Answer("Save")
                   Forms.Form_base.salvaToolStripButton.PerformClick()
                   Dim picture = File.ReadAllBytes(name)
                   ' FF D8 is the JPEG start-of-image marker.
                   Assert.Equal({&HFF, &HD8}, picture.Take(2).Select(Function(b) CInt(b)))
                   Using picture2 = Image.FromFile(name)
                       Assert.Equal(Forms.Form_base.Chart1.Size, picture2.Size)
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub Print_sends_the_chart_to_the_printer_which_makes_a_PDF()
        UI.Run(Sub()
                   ' printer.sh runs to completion before anything is printed. PDFs are then
                   ' looked for in the PDF folder of the user profile.
                   Process.Start("bash", Path.Combine(Program.Folder, "..", "..", "..", "stubs", "printer.sh")).WaitForExit()
                   Dim output = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
                   ' Counting first lets the wait below detect a new PDF even if older ones are
                   ' there.
                   Dim before = If(Directory.Exists(output), Directory.GetFiles(output).Length, 0)
                   Program.Restart(Program.InitLines())
                   Program.Open(Recording())
                   UI.Answer("OK")
                   Forms.Form_base.StampaToolStripButton.PerformClick()
                   Assert.True(UI.WaitFor(Function() Directory.Exists(output) AndAlso Directory.GetFiles(output, "*.pdf").Length > before, 30), String.Join(";", UI.Seen))
                   ' The page as an image: the chart is drawn whole, its second trace in the
                   ' page's right half and nothing cut at the page's right margin.
                   Dim pdf = Directory.GetFiles(output, "*.pdf").OrderBy(Function(f) File.GetLastWriteTime(f)).Last()
                   Dim png = Path.Combine(output, "page.png")
                   ' Ghostscript renders the newest PDF as a grayscale PNG at 40 dpi. The step is
                   ' retried until gs exits within 20 s and the file exists.
                   Assert.True(UI.WaitFor(Function() Process.Start("gs", "-q -dNOPAUSE -dBATCH -sDEVICE=pnggray -r40 -sOutputFile=" & png & " " & pdf).WaitForExit(20000) AndAlso File.Exists(png)))
                   Using page As New Bitmap(png)
                       ' A column counts as inked if any of its pixels has red below 250. The PNG
                       ' is deleted before the asserts, so a failure leaves no image behind.
                       Dim inked = Enumerable.Range(0, page.Width).Where(Function(x) Enumerable.Range(0, page.Height).Any(Function(y) page.GetPixel(x, y).R < 250)).ToList()
                       File.Delete(png)
                       Assert.Contains(inked, Function(x) x > page.Width / 2)
                       Assert.True(inked.Max() < page.Width - 20, "drawn up to column " & inked.Max() & " of " & page.Width)
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub Gain_auto_and_track_bar_replot_the_traces_and_graph_clear_empties_them()
        UI.Run(Sub()
                   Program.Restart(Program.InitLines())
                   Program.Open(Recording())
                   Dim main = Forms.Form_base
                   ' Trace 2 spans -10 to 20 over samples 1 to 3: AUTO fills its 10000-wide lane.
                   main.ToolStripButton_auto.PerformClick()
                   ' Worked: trace 2 spans 30, from -10 to 20. AUTO maps sample 1 (value 20) to 20
                   ' × 20000 / (30 × 2) ≈ 6666.67, plus lane centre 5000, giving ≈ 11666.67,
                   ' checked to two decimals.
                   Assert.Equal(20 * 20000 / (30 * 2) + 5000, main.Chart1.Series(1).Points(1).XValue, 2)
                   ' Each change of gain shows on the screen at once.
                   Dim shown = OnScreen(main.Chart1)
                   main.TrackBar_gain.Value = 2000
                   Program.MouseClick(main.TrackBar_gain)
                   ' At gain 2000 the same sample lands 20 × 2 / 1000 = 0.04 past 5000, and
                   ' clicking the bar turns AUTO off.
                   Assert.Equal(20 * 2 / 1000 + 5000, main.Chart1.Series(1).Points(1).XValue, 2)
                   Assert.False(main.ToolStripButton_auto.Checked)
                   Assert.NotEqual(shown, OnScreen(main.Chart1))
                   shown = OnScreen(main.Chart1)
                   main.Button_Clear.PerformClick()
                   Assert.Equal(0, main.Chart1.Series(0).Points.Count + main.Chart1.Series(1).Points.Count)
                   ' Clearing must change the pixels too, not just the series.
                   Assert.NotEqual(shown, OnScreen(main.Chart1))
               End Sub)
    End Sub

    <Fact>
    Public Sub Geophones_box_and_spinner_set_the_channel_count_and_labels()
        UI.Run(Sub()
                   Program.Restart(Program.InitLines(geofoni:=4))
                   Dim main = Forms.Form_base
                   main.NumericUpDown_Geophones.UpButton()
                   ' UpButton takes the count from 4 to 5 in both the global and the box.
                   Assert.Equal({"5", "5"}, {CStr(Geofoni), main.TextBox_geofoni.Text})
                   Assert.True(main.Controls.Contains(num_unit(5)))
                   Forms.Form_Ordinamento.Show()
                   ' Ordinamento shows a box for each channel up to the count, so TextBox5 is
                   ' visible and TextBox6 is not.
                   Assert.Equal({True, False}, {Forms.Form_Ordinamento.TextBox5.Visible, Forms.Form_Ordinamento.TextBox6.Visible})
                   Forms.Form_Ordinamento.Close()

                   main.TextBox_geofoni.Text = "abc"
                   Assert.Equal("", main.TextBox_geofoni.Text)
                   ' 60 is past the 48 units that Units and Ordinamento bind; Units then polls up to unit 48.
                   main.TextBox_geofoni.Text = "60"
                   ' 60 is clamped to 48 in both the box and the global.
                   Assert.Equal({"48", "48"}, {main.TextBox_geofoni.Text, CStr(Geofoni)})
                   Using board As New Board("1-48")
                       Program.Connect(board.Port)
                       ' OK is clicked only once the board has logged a status (30) command for
                       ' unit 48. The board serves units 1 to 48, so every polled unit answers.
                       UI.OnForm(Of Form_units)(Sub(f) f.OK.PerformClick(), Function(f) board.Received("30").Any(Function(c) c.Contains("unit 48")))
                       Program.Click(main.STATUS)
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub Time_cursor_reads_the_time_under_the_mouse_after_the_two_click_calibration()
        UI.Run(Sub()
                   Program.Restart(Program.InitLines())
                   Dim main = Forms.Form_base
                   Program.Open(Recording())
                   UI.OnForm(Of Form_Init)(Sub(f) f.Button_cursor.PerformClick())
                   UI.Answer("OK")
                   Program.Click(main.INIT_PAR)
                   UI.Answer("OK")
                   ' The two clicks at y 40 and y 640 calibrate the start and end of the 4 ms
                   ' record.
                   Program.MouseClick(main.Chart1, 10, 40)
                   UI.Answer("OK")
                   Program.MouseClick(main.Chart1, 10, 640)
                   Assert.Contains("Now verify if cursor is correct; if yes, exit to save", UI.Seen.Last())
                   Program.MouseMove(main.Chart1, 10, 340)
                   ' Worked: (340 − 40) / (640 − 40) × 4 = 2.00.
                   Assert.Equal("2.00", main.Label_tempo.Text)
                   Program.MouseMove(main.Chart1, 10, 2000)
                   ' y 2000 lies past the second click yet reads 4.00, the record's end.
                   Assert.Equal("4.00", main.Label_tempo.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub Closing_the_window_saves_init_txt_for_the_next_start()
        UI.Run(Sub()
                   Program.Restart(Program.InitLines())
                   Forms.Form_base.TextBox_geofoni.Text = "5"
                   Forms.Form_base.Close()
                   ' Geofoni is reset so that only init.txt can bring back the value 5.
                   Geofoni = 1
                   Program.Reopen()
                   Assert.Equal(5, Geofoni)
                   Assert.Equal("5", Forms.Form_base.TextBox_geofoni.Text)
               End Sub)
    End Sub
End Class
