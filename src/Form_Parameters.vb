''' <summary>
''' Lets the user set the sampling rate, sample count, pre-trigger count and trigger edge, and
''' stores each choice in shared variables that Form_base also reads. The Fs and N spinners hold an
''' index from 1 to 7 that picks a power-of-two value. Their handlers recompute the duration
''' N_samples / Fs and copy it onto Form_base's labels. The pre-trigger spinner is capped at half
''' the sample count and draws a red marker in Form_base.Chart1. Button1 clears the chart, sizes its
''' Y axis and closes the form.
''' </summary>
Public Class Form_Parameters

    Private Sub Form_Parameters_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load



        ' Same mapping as the MouseDown table: index 3 gives 125 * 8 = 1000 Hz.
        Fs = 125 * 2 ^ (NumericUpDown_Fs.Value)

        Label_Fs.Text = Fs & " Hz"

        Label_Ts.Text = Ts_display()
        Ts = 1 / Fs

        Label_N.Text = N_samples
        Label_Duration.Text = N_samples / Fs & " sec"
        Label_Npre.Text = 0

        ' Checking a radio button raises its CheckedChanged, which writes back the same
        ' trigger_type.
        If trigger_type = 0 Then
            RadioButton_closing.Checked = True
        Else
            RadioButton_opening.Checked = True
        End If


        ' Centres each spinner on its label: a 20-pixel spinner beside a 14-pixel label sits 3
        ' pixels higher.
        NumericUpDown_Fs.Top = Label_Fs.Top - (NumericUpDown_Fs.Height - Label_Fs.Height) / 2
        NumericUpDown_N.Top = Label_N.Top - (NumericUpDown_N.Height - Label_N.Height) / 2
        NumericUpDown_Pre.Top = Label_Npre.Top - (NumericUpDown_Pre.Height - Label_Npre.Height) / 2

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim i As Integer
        For i = 1 To Geofoni
            Form_base.Chart1.Series(i - 1).Points.Clear()
        Next
        Form_base.Chart1.ChartAreas(0).AxisY.Enabled = DataVisualization.Charting.AxisEnabled.True
        ' The Y axis spans the record duration times fattore_scala, the same scale the pre-trigger
        ' marker uses.
        Form_base.Chart1.ChartAreas(0).AxisY.Maximum = fattore_scala * N_samples / Fs
        Form_base.Chart1.ChartAreas(0).AxisY.Minimum = 0
        Form_base.Chart1.Series(0).Points.AddXY(0, 0)
        Me.Hide()
        Me.Close()
    End Sub

    Private Sub NumericUpDown_Fs_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NumericUpDown_Fs.MouseDown


        ' Index values outside 1 to 7 leave Fs unchanged.
        Select Case NumericUpDown_Fs.Value

            Case 1
                Fs = 250
            Case 2
                Fs = 500
            Case 3
                Fs = 1000
            Case 4
                Fs = 2000
            Case 5
                Fs = 4000
            Case 6
                Fs = 8000
            Case 7
                Fs = 16000

        End Select

        Label_Fs.Text = Fs & " Hz"
        Form_base.Label_Fs.Text = Fs
        Label_Duration.Text = N_samples / Fs & " sec"
        Form_base.Label_Duration.Text = N_samples / Fs
        Label_Ts.Text = Ts_display()

    End Sub

    Private Sub NumericUpDown_N_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NumericUpDown_N.MouseDown

        ' Count is 256 * 2 ^ (index - 1): index 4 gives 2048 samples, or 2.048 sec at 1000 Hz.
        Select Case NumericUpDown_N.Value

            Case 1
                N_samples = 256
            Case 2
                N_samples = 512
            Case 3
                N_samples = 1024
            Case 4
                N_samples = 2048
            Case 5
                N_samples = 4096
            Case 6
                N_samples = 8192
            Case 7
                N_samples = 16384

        End Select

        Label_N.Text = N_samples
        Label_Duration.Text = N_samples / Fs & " sec"
        Form_base.Label_Samples.Text = Label_N.Text
        Form_base.Label_Samples.Text = N_samples
        Form_base.Label_Duration.Text = N_samples / Fs

    End Sub

    Private Sub RadioButton_closing_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton_closing.CheckedChanged

        trigger_type = 0

    End Sub

    Private Sub RadioButton_opening_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton_opening.CheckedChanged

        trigger_type = 1

    End Sub


    Private Sub NumericUpDown_Pre_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown_Pre.ValueChanged

        ' With 1024 samples, entering 600 sets 512. Writing Value raises this handler again, and
        ' 512 then takes the Else branch.
        If NumericUpDown_Pre.Value > N_samples / 2 Then
            Pre_campioni = N_samples / 2
            NumericUpDown_Pre.Value = N_samples / 2
        Else
            Pre_campioni = NumericUpDown_Pre.Value
        End If

        Label_Npre.Text = Pre_campioni

        'Draw PRE in red
        Form_base.Chart1.Series(256).Points.Clear()
        Form_base.Chart1.Series(256).Color = Color.Red
        ' Two points far apart on X draw a horizontal line across the whole visible chart.
        Form_base.Chart1.Series(256).Points.AddXY(-10000, fattore_scala * Pre_campioni / Fs)
        Form_base.Chart1.Series(256).Points.AddXY(10000, fattore_scala * Pre_campioni / Fs)

    End Sub

    Private Sub NumericUpDown_Fs_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown_Fs.ValueChanged
        ' Under Mono the spinner's arrows raise no MouseDown, only ValueChanged. The values set
        ' before the form shows are the start's own.
        If Visible Then NumericUpDown_Fs_MouseDown(sender, Nothing)
    End Sub

    Private Sub NumericUpDown_N_ValueChanged(sender As System.Object, e As System.EventArgs) Handles NumericUpDown_N.ValueChanged
        ' Forwards the change to the MouseDown handler like the Fs spinner does. That handler
        ' never reads its mouse argument, so passing Nothing is harmless.
        If Visible Then NumericUpDown_N_MouseDown(sender, Nothing)
    End Sub
End Class
