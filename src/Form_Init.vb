''' <summary>
''' Running and display parameters (INIT PAR). OK keeps them in init.txt; the other screens of
''' the set-up (unit code, phase, display) open from here.
''' </summary>
Public Class Form_Init

    ''' <summary>
    ''' Each control is loaded from the shared globals, so the form shows the values in use, and
    ''' Button_OK writes them back in the same pairings. ComboBox_color and ComboBox_style take the
    ''' stored numbers as indexes. Setting SelectedIndex outside -1 to the item count minus one
    ''' throws, so line_color and tipo_grafico must fit their lists.
    ''' </summary>
    Private Sub Form_Init_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ComboBox_Fs_running.SelectedItem = CStr(Fs_running)
        ComboBox_N_running.SelectedItem = CStr(N_samples_running)
        TextBox_master.Text = Num_sch_master
        mostra_correzioni()
        ' Any nonzero Background_color counts as black, while Button_OK stores only 0 or 1.
        RadioButton_white.Checked = (Background_color = 0)
        RadioButton_black.Checked = (Background_color <> 0)
        CheckBox_grid.Checked = Grid
        ComboBox_color.SelectedIndex = line_color
        ComboBox_style.SelectedIndex = tipo_grafico
        CheckBox_SN.Checked = SN
    End Sub

    ''' <summary>
    ''' NumericUpDown.Value throws ArgumentOutOfRangeException for a value outside Minimum..Maximum,
    ''' so a stored correction beyond a box's range stops this call.
    ''' </summary>
    Private Sub mostra_correzioni()
        NumericUpDown_corr_16000.Value = TRG_corr_16000
        NumericUpDown_corr_8000.Value = TRG_corr_8000
        NumericUpDown_corr_4000.Value = TRG_corr_4000
        NumericUpDown_corr_2000.Value = TRG_corr_2000
        NumericUpDown_corr_1000.Value = TRG_corr_1000
        NumericUpDown_corr_500.Value = TRG_corr_500
        NumericUpDown_corr_250.Value = TRG_corr_250
        NumericUpDown_corr_125.Value = TRG_corr_125
    End Sub

    Private Sub Button_default_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_default.Click
        ' Only the correction boxes are refreshed after default_values. The other controls keep
        ' showing what they held, and Button_OK copies those back into their globals.
        default_values()
        mostra_correzioni()
    End Sub

    Private Sub Button_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_OK.Click
        Fs_running = ComboBox_Fs_running.Text
        N_samples_running = ComboBox_N_running.Text
        ' A non-numeric entry leaves Num_sch_master as it was. The rate and sample count are taken
        ' from the combo boxes with no such check.
        If IsNumeric(TextBox_master.Text) Then Num_sch_master = TextBox_master.Text
        TRG_corr_16000 = NumericUpDown_corr_16000.Value
        TRG_corr_8000 = NumericUpDown_corr_8000.Value
        TRG_corr_4000 = NumericUpDown_corr_4000.Value
        TRG_corr_2000 = NumericUpDown_corr_2000.Value
        TRG_corr_1000 = NumericUpDown_corr_1000.Value
        TRG_corr_500 = NumericUpDown_corr_500.Value
        TRG_corr_250 = NumericUpDown_corr_250.Value
        TRG_corr_125 = NumericUpDown_corr_125.Value
        Background_color = If(RadioButton_black.Checked, 1, 0)
        Grid = CheckBox_grid.Checked
        line_color = ComboBox_color.SelectedIndex
        tipo_grafico = ComboBox_style.SelectedIndex
        SN = CheckBox_SN.Checked

        ' Background and grid go on the chart as Form_base_Load puts them.
        Form_base.Chart1.ChartAreas(0).BackColor = If(Background_color = 0, Color.White, Color.Black)
        Form_base.Chart1.ChartAreas(0).AxisX.MajorGrid.Enabled = Grid
        Form_base.Chart1.ChartAreas(0).AxisY.MajorGrid.Enabled = Grid
        Form_base.Chart1.ChartAreas(0).AxisX.MinorGrid.Enabled = Grid
        Form_base.Label_FS_running.Text = Fs_running & "Hz"
        Form_base.Label_N_running.Text = N_samples_running
        Form_base.ToolTip1.SetToolTip(Form_base.RUN, "Continuous Acquisition of " & N_samples_running & " at " & Fs_running & "Hz")
        ' save_init runs after every global above has been updated, so the file gets the values
        ' just chosen.
        save_init()
        Close()
    End Sub

    ''' <summary>
    ''' Starts the two-click calibration of the time cursor; Chart1_MouseClick takes the clicks.
    ''' </summary>
    Private Sub Button_cursor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_cursor.Click
        cursor_setting = True
        reg_curs = 0
        MsgBox("Click with Mouse on TOP of Graph", MsgBoxStyle.OkOnly)
        ' Closing here drops any edits made on this form, just as closing the window does, since
        ' only Button_OK copies the controls into the globals.
        Close()
    End Sub

    Private Sub Button_password_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_password.Click
        ' ShowDialog blocks this form until the sub-form, used through its default instance, is
        ' closed.
        Password.ShowDialog()
    End Sub

    Private Sub Button_fase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_fase.Click
        Form_fase.ShowDialog()
    End Sub

    Private Sub Button_display_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_display.Click
        Form_Display.ShowDialog()
    End Sub
End Class
