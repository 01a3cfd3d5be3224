Imports Quasano
Imports Quasano.My.MyProject

<Collection("program")>
Public Class StartTests

    <Fact>
    Public Sub Start_reads_init_txt_beside_the_program_and_falls_back_to_defaults()
        UI.Run(Sub()
                   ' Values from init.txt reach the labels and the geofoni box.
                   Program.Restart(Program.InitLines(Fs:=4000, samples:=512, geofoni:=12))
                   Assert.Equal("4000", Forms.Form_base.Label_Fs.Text)
                   Assert.Equal("512", Forms.Form_base.Label_Samples.Text)
                   Assert.Equal("12", Forms.Form_base.TextBox_geofoni.Text)
                   ' Starting creates the data folder beside the program.
                   Assert.True(Directory.Exists(Path.Combine(Program.Folder, "data")))

                   ' With no init.txt, the defaults are 2000, 256 and 1.
                   Program.Restart(Nothing)
                   Assert.Equal("2000", Forms.Form_base.Label_Fs.Text)
                   Assert.Equal("256", Forms.Form_base.Label_Samples.Text)
                   Assert.Equal("1", Forms.Form_base.TextBox_geofoni.Text)

                   ' A damaged init.txt, then a fase.txt shorter than its 256 lines: defaults for both.
                   File.WriteAllText(Path.Combine(Program.Folder, "fase.txt"), "1" & vbCr & "-1" & vbCr)
                   ' A one-line init.txt holding "abc" must fall back to the defaults, as a
                   ' missing file does.
                   Program.Restart({"abc"})
                   ' fase.txt is removed right after the start has read it, so later tests do not
                   ' see it.
                   File.Delete(Path.Combine(Program.Folder, "fase.txt"))
                   Assert.Equal("2000", Forms.Form_base.Label_Fs.Text)
                   ' The two-line fase.txt is ignored: fase(1) is 1, not the -1 it held.
                   Assert.Equal(1, fase(1))
               End Sub)
    End Sub
End Class
