Public Class Form_units

    Private Sub Form_units_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ToolTip1.SetToolTip(Label_freq, "Click to Change Radio Frequency")
        ' Under Mono a tip shown with an AutoPopDelay of 0 ends the program; it stays up 5 s.
        ToolTip1.AutoPopDelay = 5000
        ' Form_base's refresh timer stays off while this form polls the units. OK, or closing the
        ' window, switches it back on.
        Form_base.Timer_WD_Refresh.Enabled = False
        ' ALT False lets each tick re-arm Timer_status.
        ALT = False
        Dim j As Integer
        Dim larg_unita As Integer
        larg_unita = Check1.Width
        For j = 1 To 48

            ' Every unit control starts hidden. Only the units listed in Geofono are shown again
            ' below, so unlisted numbers stay invisible.
            unita(j).Visible = False
            V_batt(j).Visible = False
        Next

        For j = 1 To Geofoni
            ' Geofono(j).Text is used as an index, so it must hold a number within the bounds of
            ' both unita and V_batt. The same text indexes both arrays. With Geofoni at 0, no unit
            ' is shown.
            unita(Geofono(j).Text).Enabled = True
            unita(Geofono(j).Text).Visible = True
            unita(Geofono(j).Text).BackColor = Color.White
            unita(Geofono(j).Text).Font = New Font("Verdana", 10, FontStyle.Bold)
            unita(Geofono(j).Text).AutoSize = True

            V_batt(Geofono(j).Text).Enabled = True
            V_batt(Geofono(j).Text).Visible = True
            V_batt(Geofono(j).Text).Height = 12
            V_batt(Geofono(j).Text).Width = 100
        Next
        ' V_batt(3841) is the TRG battery label. It starts hidden and is shown only through
        ' Check_TRG.
        V_batt(3841).Visible = False

        ' This lets pending messages, such as repaints of the controls just shown, run before the
        ' first status poll starts.
        Application.DoEvents()
        Timer_status.Enabled = True
        ' The "/" operator yields a Double, so a value of 2450 is shown as "2.45 GHz".
        Label_freq.Text = frequenza_RX / 1000 & " GHz"
        ' Under Mono the form's font scaling leaves the box smaller than its 14 pt text, which is then not drawn.
        Dim testo As Size = TextRenderer.MeasureText(Label_freq.Text, Label_freq.Font)
        Label_freq.ClientSize = New Size(Math.Max(Label_freq.ClientSize.Width, testo.Width), Math.Max(Label_freq.ClientSize.Height, testo.Height))

    End Sub

    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click
        Form_base.Timer_WD_Refresh.Enabled = True
        Timer_status.Enabled = False
        ' ALT is set before closing so that a tick still in progress does not re-enable
        ' Timer_status. Form_base's refresh timer, which was switched off on load, is restored
        ' here. OK is the form's CancelButton, so pressing Esc also lands here.
        ALT = True

        Me.Hide()

        Close()

    End Sub

    Private Sub Form_units_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles MyBase.FormClosed
        ' The window's close button ends the polling as OK does.
        Form_base.Timer_WD_Refresh.Enabled = True
        Timer_status.Enabled = False
        ALT = True
    End Sub

    ''' <summary>
    ''' These handlers also run inside InitializeComponent, because the designer sets Checked = True
    ''' on each box. As a result, the matching Abilitaz_unita entries start out True.
    ''' </summary>
    Private Sub Check1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Check1.CheckedChanged
        ' If the box text cannot be converted to an index, the InvalidCastException is swallowed
        ' and the flag keeps its previous value.
        Try
            ' This handler reads Check1 directly while the others read sender, but both refer to
            ' the same box here. sender.Text ("1" to "48") is late-bound and converted to the
            ' index into Abilitaz_unita, so the flag index equals the unit number.
            If Check1.CheckState = CheckState.Checked Then
                ' set flag to be used download operations
                Abilitaz_unita(sender.text) = True
            Else
                ' set flag to be used in download operations
                Abilitaz_unita(sender.text) = False
            End If

        Catch ex As InvalidCastException
        End Try

    End Sub

    ''' <summary>
    ''' Same rule as Check1_CheckedChanged: the unit number comes from the box's Text.
    ''' </summary>
    Private Sub Check2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Check2.CheckedChanged
        Try
            If sender.CheckState = CheckState.Checked Then
                ' set flag to be used download operations
                Abilitaz_unita(sender.text) = True
            Else
                ' set flag to be used in download operations
                Abilitaz_unita(sender.text) = False
            End If

        Catch ex As InvalidCastException
        End Try

    End Sub

    Private Sub Check3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Check3.CheckedChanged

        Try
            If sender.CheckState = CheckState.Checked Then
                ' set flag to be used download operations
                Abilitaz_unita(sender.text) = True
            Else
                ' set flag to be used in download operations
                Abilitaz_unita(sender.text) = False
            End If

        Catch ex As InvalidCastException
        End Try
    End Sub

    Private Sub Check4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Check4.CheckedChanged
        Try
            If sender.CheckState = CheckState.Checked Then
                ' set flag to be used download operations
                Abilitaz_unita(sender.text) = True
            Else
                ' set flag to be used in download operations
                Abilitaz_unita(sender.text) = False
            End If

        Catch ex As InvalidCastException
        End Try
    End Sub

    Private Sub Check5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Check5.CheckedChanged
        Try
            If sender.CheckState = CheckState.Checked Then
                ' set flag to be used download operations
                Abilitaz_unita(sender.text) = True
            Else
                ' set flag to be used in download operations
                Abilitaz_unita(sender.text) = False
            End If

        Catch ex As InvalidCastException
        End Try
    End Sub

    Private Sub Check6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Check6.CheckedChanged
        Try
            If sender.CheckState = CheckState.Checked Then
                ' set flag to be used download operations
                Abilitaz_unita(sender.text) = True
            Else
                ' set flag to be used in download operations
                Abilitaz_unita(sender.text) = False
            End If

        Catch ex As InvalidCastException
        End Try
    End Sub

    Private Sub Check7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Check7.CheckedChanged
        Try
            If sender.CheckState = CheckState.Checked Then
                ' set flag to be used download operations
                Abilitaz_unita(sender.text) = True
            Else
                ' set flag to be used in download operations
                Abilitaz_unita(sender.text) = False
            End If

        Catch ex As InvalidCastException
        End Try
    End Sub

    Private Sub Check8_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Check8.CheckedChanged
        Try
            If sender.CheckState = CheckState.Checked Then
                ' set flag to be used download operations
                Abilitaz_unita(sender.text) = True
            Else
                ' set flag to be used in download operations
                Abilitaz_unita(sender.text) = False
            End If

        Catch ex As InvalidCastException
        End Try
    End Sub

    Private Sub Check9_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Check9.CheckedChanged
        Try
            If sender.CheckState = CheckState.Checked Then
                ' set flag to be used download operations
                Abilitaz_unita(sender.text) = True
            Else
                ' set flag to be used in download operations
                Abilitaz_unita(sender.text) = False
            End If

        Catch ex As InvalidCastException
        End Try
    End Sub
    Private Sub Check10_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Check10.CheckedChanged
        Try
            If sender.CheckState = CheckState.Checked Then
                ' set flag to be used download operations
                Abilitaz_unita(sender.text) = True
            Else
                ' set flag to be used in download operations
                Abilitaz_unita(sender.text) = False
            End If

        Catch ex As InvalidCastException
        End Try
    End Sub

    Private Sub Check11_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Check11.CheckedChanged
        Try
            If sender.CheckState = CheckState.Checked Then
                ' set flag to be used download operations
                Abilitaz_unita(sender.text) = True
            Else
                ' set flag to be used in download operations
                Abilitaz_unita(sender.text) = False
            End If

        Catch ex As InvalidCastException
        End Try
    End Sub

    Private Sub Check12_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Check12.CheckedChanged
        Try
            If sender.CheckState = CheckState.Checked Then
                ' set flag to be used download operations
                Abilitaz_unita(sender.text) = True
            Else
                ' set flag to be used in download operations
                Abilitaz_unita(sender.text) = False
            End If

        Catch ex As InvalidCastException
        End Try
    End Sub

    Private Sub Check13_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Check13.CheckedChanged
        Try
            If sender.CheckState = CheckState.Checked Then
                ' set flag to be used download operations
                Abilitaz_unita(sender.text) = True
            Else
                ' set flag to be used in download operations
                Abilitaz_unita(sender.text) = False
            End If

        Catch ex As InvalidCastException
        End Try
    End Sub

    Private Sub Check14_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Check14.CheckedChanged
        Try
            If sender.CheckState = CheckState.Checked Then
                ' set flag to be used download operations
                Abilitaz_unita(sender.text) = True
            Else
                ' set flag to be used in download operations
                Abilitaz_unita(sender.text) = False
            End If

        Catch ex As InvalidCastException
        End Try
    End Sub

    Private Sub Check15_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Check15.CheckedChanged
        Try
            If sender.CheckState = CheckState.Checked Then
                ' set flag to be used download operations
                Abilitaz_unita(sender.text) = True
            Else
                ' set flag to be used in download operations
                Abilitaz_unita(sender.text) = False
            End If

        Catch ex As InvalidCastException
        End Try
    End Sub

    Private Sub Check16_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Check16.CheckedChanged
        Try
            If sender.CheckState = CheckState.Checked Then
                ' set flag to be used download operations
                Abilitaz_unita(sender.text) = True
            Else
                ' set flag to be used in download operations
                Abilitaz_unita(sender.text) = False
            End If

        Catch ex As InvalidCastException
        End Try
    End Sub

    Private Sub Check17_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Check17.CheckedChanged
        Try
            If sender.CheckState = CheckState.Checked Then
                ' set flag to be used download operations
                Abilitaz_unita(sender.text) = True
            Else
                ' set flag to be used in download operations
                Abilitaz_unita(sender.text) = False
            End If

        Catch ex As InvalidCastException
        End Try
    End Sub

    Private Sub Check18_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Check18.CheckedChanged
        Try
            If sender.CheckState = CheckState.Checked Then
                ' set flag to be used download operations
                Abilitaz_unita(sender.text) = True
            Else
                ' set flag to be used in download operations
                Abilitaz_unita(sender.text) = False
            End If

        Catch ex As InvalidCastException
        End Try
    End Sub

    Private Sub Check19_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Check19.CheckedChanged
        Try
            If sender.CheckState = CheckState.Checked Then
                ' set flag to be used download operations
                Abilitaz_unita(sender.text) = True
            Else
                ' set flag to be used in download operations
                Abilitaz_unita(sender.text) = False
            End If

        Catch ex As InvalidCastException
        End Try
    End Sub

    Private Sub Check20_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Check20.CheckedChanged
        Try
            If sender.CheckState = CheckState.Checked Then
                ' set flag to be used download operations
                Abilitaz_unita(sender.text) = True
            Else
                ' set flag to be used in download operations
                Abilitaz_unita(sender.text) = False
            End If

        Catch ex As InvalidCastException
        End Try
    End Sub

    Private Sub Check21_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Check21.CheckedChanged
        Try
            If sender.CheckState = CheckState.Checked Then
                ' set flag to be used download operations
                Abilitaz_unita(sender.text) = True
            Else
                ' set flag to be used in download operations
                Abilitaz_unita(sender.text) = False
            End If

        Catch ex As InvalidCastException
        End Try
    End Sub

    Private Sub Check22_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Check22.CheckedChanged
        Try
            If sender.CheckState = CheckState.Checked Then
                ' set flag to be used download operations
                Abilitaz_unita(sender.text) = True
            Else
                ' set flag to be used in download operations
                Abilitaz_unita(sender.text) = False
            End If

        Catch ex As InvalidCastException
        End Try
    End Sub

    Private Sub Check23_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Check23.CheckedChanged
        Try
            If sender.CheckState = CheckState.Checked Then
                ' set flag to be used download operations
                Abilitaz_unita(sender.text) = True
            Else
                ' set flag to be used in download operations
                Abilitaz_unita(sender.text) = False
            End If

        Catch ex As InvalidCastException
        End Try
    End Sub

    Private Sub Check24_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Check24.CheckedChanged
        Try
            If sender.CheckState = CheckState.Checked Then
                ' set flag to be used download operations
                Abilitaz_unita(sender.text) = True
            Else
                ' set flag to be used in download operations
                Abilitaz_unita(sender.text) = False
            End If

        Catch ex As InvalidCastException
        End Try
    End Sub


    ''' <summary>
    ''' Draws a fixed 10 x 50 rectangle at (100, 100) on every Paint. The red fill is drawn after
    ''' the blue outline and covers all of it except the right and bottom edges.
    ''' </summary>
    Private Sub Form_units_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint

        Dim blueBrush As New SolidBrush(Color.Blue)
        Dim redBrush As New SolidBrush(Color.Red)
        Dim formGraphics As Graphics = e.Graphics
        Dim r1 As New Rectangle(100, 100, 10, 50)
        Dim pen As New Pen(Color.Blue, 1)
        formGraphics.DrawRectangle(pen, r1)
        formGraphics.FillRectangle(redBrush, r1)
        blueBrush.Dispose()
        redBrush.Dispose()
        pen.Dispose()

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_status.Tick
        ' The timer stays stopped for the whole tick, so a slow poll of many units cannot overlap
        ' the next tick. It is restarted at the end only while ALT is False.
        Timer_status.Enabled = False
        If Geofoni > 96 Then
            ' At most 96 units are polled per tick, taken in the order they are listed in Geofono.
            N_unita = 96
        Else
            N_unita = Geofoni
        End If
        Dim formato As String
        Dim k As Integer
        formato = TabControl1.SelectedTab.ToString

        ' aggiorna lo stato/livello di batteria dell'unita '
        For k = 1 To N_unita

            Stato_Unita(Geofono(k).Text)

        Next

        ' controllo stato TRG '
        If Check_TRG.Checked Then
            ' The TRG unit is polled only while Check_TRG is ticked, which matches when its
            ' battery label is visible.
            Stato_Unita(3841)
        End If

        ' Stato batteria MOM '
        vbatt = Leggi_Vbatt(2561)
        ' Clamping to 300..415 keeps the computed value inside 0..415, which is the bar's Maximum.
        ' A value outside that range would make the Value assignment throw.
        If vbatt > 415 Then vbatt = 415
        If vbatt < 300 Then vbatt = 300
        If vbatt < 323 And vbatt >= 300 Then
            barra_MOM.ForeColor = Color.Red
            ' Maps the clamped reading onto the bar's 0 to 415 range. A reading of 300 gives 0,
            ' 415 gives 415, and 346 gives 415 * 46 / 115 = 166. Readings under 323 (bar values
            ' under 83) are drawn red, the rest green.
            barra_MOM.Value = 415 * (vbatt - 300) / 115
        Else
            barra_MOM.ForeColor = Color.Green
            barra_MOM.Value = 415 * (vbatt - 300) / 115
        End If

        ' OK and closing the window set ALT to True, so a tick already running when the form closes
        ' does not start polling again.
        If ALT = False Then Timer_status.Enabled = True

    End Sub

    Private Sub Check_TRG_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Check_TRG.CheckedChanged
        ' Only the TRG battery label is toggled here. Polling of unit 3841 is gated separately in
        ' the timer tick.
        If Check_TRG.Checked Then
            V_batt(3841).Visible = True
        Else

            V_batt(3841).Visible = False
        End If
    End Sub

    Private Sub TabControl1_Selecting(ByVal sender As Object, ByVal e As System.Windows.Forms.TabControlCancelEventArgs) Handles TabControl1.Selecting


        Dim tab As String
        tab = sender.ToString

    End Sub

    Private Sub Check84_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Check95_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Check94_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Check93_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Check92_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Check91_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Check90_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Check89_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Check73_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Check72_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Check71_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Check70_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Check69_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Check68_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Check88_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Check87_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Check86_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Check85_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    Private Sub Check96_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Check83_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Check82_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Check81_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Check80_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Check79_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Check78_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Check77_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Check76_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Check75_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Check74_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Check67_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Check66_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Check65_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Check31_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Check31.CheckedChanged

    End Sub

    Private Sub TabPage1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabPage1.Click

    End Sub

    Private Sub Label_freq_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label_freq.Click

        ' The dialog is modal, but Timer_status keeps ticking meanwhile, since the dialog runs a
        ' message loop on the same thread.
        Form_frequenze_RX.ShowDialog()

    End Sub

    Private Sub Label_freq_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label_freq.MouseHover

        ' The hand cursor is set on the whole form, not just the label. MouseLeave restores the
        ' arrow.
        Me.Cursor = Cursors.Hand

    End Sub

    Private Sub Label_freq_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label_freq.MouseLeave
        Me.Cursor = Cursors.Arrow
    End Sub
End Class
