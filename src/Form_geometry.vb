''' <summary>
''' Draws the geophone spread as a thick horizontal line with one square marker and one numbered
''' label per geophone, and lets the user place the shot along it and change the spacing between
''' geophones. Load builds the labels and computes start_point and intervallo. Paint recomputes the
''' same two values from the current width, and the move handlers reuse them to turn shot_pos into a
''' pixel offset. Geofoni, shot_pos and dist_tra_geofoni are shared with the rest of the program and
''' are read and written directly here. The exit and shot buttons both remove and dispose the labels
''' before the form is closed or hidden; the shot button then calls prepara_trigger.
''' </summary>
Public Class Form_geometry

    ''' <summary>
    ''' Holds the number labels in slots 1 to Geofoni, leaving slot 0 empty, so at most 256
    ''' geophones get a label.
    ''' </summary>
    Dim numero(256) As Control
   
    ''' <summary>
    ''' Pixel x of the first geophone, set in Load and reused by every handler that moves the shot
    ''' marker.
    ''' </summary>
    Dim start_point As Integer
    ''' <summary>
    ''' Pixels between neighbouring geophones, set in Load; in the single-geophone case it is a
    ''' fixed 200 pixels per spacing unit.
    ''' </summary>
    Dim intervallo As Integer


    Private Sub Form_geometry_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint

        Dim newPen As New Pen(Color.Black)
        Dim g As Graphics = Me.CreateGraphics()

        newPen.Width = 5.0F
        ' The baseline sits at y = 300 and ends 20 pixels short of each edge; the markers stand
        ' just above it and the labels start at 310, just below.
        e.Graphics.DrawLine(newPen, 20, 300, Size.Width - 20, 300)


        Dim mybrush As New SolidBrush(Color.LightSkyBlue)
        Dim point, passo As Integer

        ' Uses the same formula as start_point in Load, so the squares line up with the labels as
        ' long as the width has not changed. For a width of 1000 and 24 geophones, 40 + 1000 / 24
        ' = 81.67, which is stored as 82, and the step is (1000 - 164 - 20) / 23 = 35.48, stored
        ' as 35.
        point = 40 + Me.Size.Width / Geofoni
        If (Geofoni > 1) Then
            passo = (Me.Width - 2 * point - 20) / (Geofoni - 1)
            If (Geofoni = 2) Then
                passo = -passo
            End If
            Dim i As Integer
            For i = 0 To Geofoni - 1
                g.FillRectangle(mybrush, New Rectangle(point + i * passo, 300 - 10, 10, 10)) ' display new track
            Next i
        Else
            ' A single geophone is drawn at the horizontal centre, matching where Load puts its
            ' label.
            g.FillRectangle(mybrush, New Rectangle(Me.Size.Width / 2, 300 - 10, 10, 10)) ' display new track
        End If

        mybrush.Dispose()
        newPen.Dispose()
        g.Dispose()

    End Sub

    Private Sub Form_geometry_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        ' Aligns with the base form horizontally and takes its width, so every pixel position
        ' below scales with that width.
        Me.Left = Form_base.Left
        Me.Width = Form_base.Width
        Button_EXIT.Left = Me.Width - Button_EXIT.Width - 50

        start_point = 40 + Me.Size.Width / Geofoni
        If (Geofoni > 1) Then
            intervallo = (Me.Width - (2 * start_point) - 20) / (Geofoni - 1)
            If (Geofoni = 2) Then
                intervallo = -intervallo
            End If
            Dim j As Integer
            For j = 1 To Geofoni

                Dim label1 As New Label
                ' Label j belongs to geophone j and sits directly under the square drawn for index
                ' j - 1 in Paint.
                numero(j) = label1
                numero(j).Text = j
                numero(j).Top = 310
                numero(j).Left = start_point + (j - 1) * intervallo
                numero(j).ForeColor = Color.Black
                numero(j).Visible = True
                numero(j).Font = New Font("Arial", 7, FontStyle.Bold)
                numero(j).Size = New Size(24, 20)
                Me.Controls.Add(numero(j))
            Next j

            ' Above 80 geophones the labels would crowd each other, so the odd-numbered ones are
            ' hidden and only the even numbers stay visible.
            If (Geofoni > 80) Then
                Dim k As Integer
                For k = 1 To Geofoni Step 2
                    numero(k).Visible = False
                Next
            End If

            Label_Shot.Top = 300 - Label_Shot.Height
            ' shot_pos divided by the spacing gives the shot's distance in geophone intervals, and
            ' that is scaled by intervallo pixels. With start_point 82, intervallo 35, spacing 5
            ' and shot_pos 2.5, this gives 82 + 17.5, stored as 100. A shot_pos of 0 puts the shot
            ' under the first geophone.
            Label_Shot.Left = start_point + shot_pos * intervallo / dist_tra_geofoni
            Picture_Shot.Top = Label_Shot.Top - Picture_Shot.Height
            ' Centres the shot picture horizontally on the label's left edge.
            Picture_Shot.Left = Label_Shot.Left - Picture_Shot.Width / 2

        Else

            Dim label1 As New Label
            numero(1) = label1
            numero(1).Text = 1
            numero(1).Top = 310
            numero(1).Left = Me.Size.Width / 2
            numero(1).ForeColor = Color.Black
            numero(1).Visible = True
            numero(1).Font = New Font("Arial", 7, FontStyle.Bold)
            numero(1).Size = New Size(20, 20)
            Me.Controls.Add(numero(1))

            intervallo = 200
            Label_Shot.Top = 300 - Label_Shot.Height
            ' With one geophone the shot is measured from the centre. With width 1000, spacing 2
            ' and shot_pos 1, the result is 500 + 1 * 200 / 2 = 600.
            Label_Shot.Left = Me.Size.Width / 2 + shot_pos * intervallo / dist_tra_geofoni
            Picture_Shot.Top = Label_Shot.Top - Picture_Shot.Height
            Picture_Shot.Left = Label_Shot.Left - Picture_Shot.Width / 2

        End If

        TextBox_spacing.Text = dist_tra_geofoni
        

        Label_distance.Text = FormatNumber(shot_pos, 2)

        TextBox_distance.Text = Label_distance.Text


    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_ds.Click
        ' Fine step to the right; the other move buttons step by -0.05 and by ±5, and each then
        ' repeats the same placement and clamping.
        shot_pos = shot_pos + 0.05
        Label_distance.Text = Format(shot_pos, "f")
        TextBox_distance.Text = Label_distance.Text

        If (Geofoni > 1) Then
            Label_Shot.Left = start_point + shot_pos * intervallo / dist_tra_geofoni
            Picture_Shot.Left = Label_Shot.Left - Picture_Shot.Width / 2
        Else
            Label_Shot.Left = Me.Size.Width / 2 + shot_pos * intervallo / dist_tra_geofoni
            Picture_Shot.Left = Label_Shot.Left - Picture_Shot.Width / 2
        End If

        ' Keeps the picture inside the form. When it is clamped, the label is pinned to the same
        ' edge and no longer follows shot_pos, while shot_pos itself stays unclamped.
        If (Picture_Shot.Left < 0) Then
            Picture_Shot.Left = 0
            Label_Shot.Left = 0
        End If

        If (Picture_Shot.Left > Me.Width - Picture_Shot.Width) Then
            Picture_Shot.Left = Me.Width - Picture_Shot.Width
            Label_Shot.Left = Picture_Shot.Left
        End If

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_sn.Click
        shot_pos = shot_pos - 0.05
        Label_distance.Text = Format(shot_pos, "f")
        TextBox_distance.Text = Label_distance.Text

        If (Geofoni > 1) Then
            Label_Shot.Left = start_point + shot_pos * intervallo / dist_tra_geofoni
            Picture_Shot.Left = Label_Shot.Left - Picture_Shot.Width / 2
        Else
            Label_Shot.Left = Me.Size.Width / 2 + shot_pos * intervallo / dist_tra_geofoni
            Picture_Shot.Left = Label_Shot.Left - Picture_Shot.Width / 2
        End If

        If (Picture_Shot.Left < 0) Then
            Picture_Shot.Left = 0
            Label_Shot.Left = 0
        End If

        If (Picture_Shot.Left > Me.Width - Picture_Shot.Width) Then
            Picture_Shot.Left = Me.Width - Picture_Shot.Width
            Label_Shot.Left = Picture_Shot.Left
        End If
    End Sub

    Public Sub Button_SHOT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Button_EXIT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_EXIT.Click

        ' Adds the point (0, 0) to series 257 of the base form's chart, which the inline comment
        ' names as the source's plot.
        Form_base.Chart1.Series(257).Points.AddXY(0, 0) ' rappresentazione grafica della sorgente
        Dim jj As Integer
        For jj = 1 To Geofoni
            Me.Controls.Remove(numero(jj))
            numero(jj).Dispose()
        Next jj
        ' The labels are disposed before save_init and Close, so none of them outlive the form.
        save_init()
        Me.Close()

    End Sub


    Private Sub Button_sn_fast_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_sn_fast.Click
        shot_pos = shot_pos - 5
        Label_distance.Text = Format(shot_pos, "f")
        TextBox_distance.Text = Label_distance.Text

        If (Geofoni > 1) Then
            Label_Shot.Left = start_point + shot_pos * intervallo / dist_tra_geofoni
            Picture_Shot.Left = Label_Shot.Left - Picture_Shot.Width / 2
        Else
            Label_Shot.Left = Me.Size.Width / 2 + shot_pos * intervallo / dist_tra_geofoni
            Picture_Shot.Left = Label_Shot.Left - Picture_Shot.Width / 2
        End If

        If (Picture_Shot.Left < 0) Then
            Picture_Shot.Left = 0
            Label_Shot.Left = 0
        End If

        If (Picture_Shot.Left > Me.Width - Picture_Shot.Width) Then
            Picture_Shot.Left = Me.Width - Picture_Shot.Width
            Label_Shot.Left = Picture_Shot.Left
        End If
    End Sub

    Private Sub Button_ds_fast_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_ds_fast.Click
        shot_pos = shot_pos + 5
        Label_distance.Text = Format(shot_pos, "f")
        TextBox_distance.Text = Label_distance.Text

        If (Geofoni > 1) Then
            Label_Shot.Left = start_point + shot_pos * intervallo / dist_tra_geofoni
            Picture_Shot.Left = Label_Shot.Left - Picture_Shot.Width / 2
        Else
            Label_Shot.Left = Me.Size.Width / 2 + shot_pos * intervallo / dist_tra_geofoni
            Picture_Shot.Left = Label_Shot.Left - Picture_Shot.Width / 2
        End If

        If (Picture_Shot.Left < 0) Then
            Picture_Shot.Left = 0
            Label_Shot.Left = 0
        End If

        If (Picture_Shot.Left > Me.Width - Picture_Shot.Width) Then
            Picture_Shot.Left = Me.Width - Picture_Shot.Width
            Label_Shot.Left = Picture_Shot.Left
        End If
    End Sub

    Private Sub Button2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        ' Writing the text box raises its TextChanged handler, which reads the new spacing back
        ' and trims it to one decimal place. The comparison with 10 then caps the value the box
        ' shows.
        dist_tra_geofoni = dist_tra_geofoni + 0.1
        TextBox_spacing.Text = dist_tra_geofoni
        If (TextBox_spacing.Text > 10) Then
            TextBox_spacing.Text = 10
        End If
        ' Changing the spacing puts the shot back at 0, so the marker returns to the first
        ' geophone at start_point.
        shot_pos = 0
        Label_distance.Text = shot_pos
        TextBox_distance.Text = Label_distance.Text
        Label_Shot.Left = start_point + shot_pos * intervallo
        Picture_Shot.Left = Label_Shot.Left - Picture_Shot.Width / 2

    End Sub

    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Same path as the increase button, with a lower bound of 0.1 instead of an upper one.
        dist_tra_geofoni = dist_tra_geofoni - 0.1
        TextBox_spacing.Text = dist_tra_geofoni
        If (TextBox_spacing.Text < 0.1) Then
            TextBox_spacing.Text = 0.1
        End If
        shot_pos = 0
        Label_distance.Text = shot_pos
        TextBox_distance.Text = Label_distance.Text
        Label_Shot.Left = start_point + shot_pos * intervallo
        Picture_Shot.Left = Label_Shot.Left - Picture_Shot.Width / 2

    End Sub

    Private Sub TextBox_spacing_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_spacing.TextChanged

        On Error GoTo Errore


        Dim diff As Single

        ' A spacing of 0 or less would divide the shot position by zero: the spacing is kept.
        If (TextBox_spacing.Text <= 0) Then Exit Sub
        ' The text is converted to a number here; non-numeric text raises a conversion error, and
        ' the error branch below empties the box.
        dist_tra_geofoni = TextBox_spacing.Text
        ' Keeps only one decimal place. For 2.37, diff becomes 23.7, then Int gives 23, then (23.7
        ' - 23) / 10 = 0.07, and the spacing becomes 2.3.
        diff = (dist_tra_geofoni) * 10
        diff = Int(diff)
        diff = (dist_tra_geofoni * 10 - diff) / 10

        If (diff > 0) Then
            dist_tra_geofoni = dist_tra_geofoni - diff
            ' Writing the trimmed value back raises this handler again with the one-decimal text.
            TextBox_spacing.Text = dist_tra_geofoni

        End If

        Exit Sub


Errore:

        TextBox_spacing.Text = ""


    End Sub

    Private Sub TextBox_spacing_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_spacing.MouseHover
        ' Shows a text cursor while the pointer hovers over the spacing box; the arrow comes back
        ' when the pointer leaves.
        Me.Cursor = Cursors.IBeam
    End Sub

    Private Sub TextBox_spacing_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_spacing.MouseLeave
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub DataGridView_layout_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Button3_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Opens the sorting form modally; this form waits until it closes.
        Form_Ordinamento.ShowDialog()
    End Sub

    Private Sub Button_SHOT_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_SHOT.Click

        Dim j As Integer
        For j = 1 To Geofoni
            Me.Controls.Remove(numero(j))
            numero(j).Dispose()
        Next j

        ' Marks the loaded data as stale before a new shot is prepared.
        dati_caricati = False

        ' The master channel must be one of the existing geophones, so any number above Geofoni is
        ' reset to 1.
        If (Num_sch_master > Geofoni) Then
            Num_sch_master = 1
        End If

        prepara_trigger()
        ' Hides the form instead of closing it; the labels have already been removed and disposed
        ' above.
        Me.Hide()
    End Sub

    Private Sub TextBox_distance_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_distance.TextChanged

    End Sub

    Private Sub TextBox_distance_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBox_distance.MouseClick

        If (IsNumeric(TextBox_distance.Text)) Then
            ' A click commits whatever numeric distance was typed. Non-numeric text is cleared,
            ' and the marker is then redrawn at the unchanged shot_pos.
            shot_pos = TextBox_distance.Text
            Label_distance.Text = Format(shot_pos, "f")
        Else
            TextBox_distance.Text = ""
        End If

        If (Geofoni > 1) Then
            Label_Shot.Left = start_point + shot_pos * intervallo / dist_tra_geofoni
            Picture_Shot.Left = Label_Shot.Left - Picture_Shot.Width / 2
        Else
            Label_Shot.Left = Me.Size.Width / 2 + shot_pos * intervallo / dist_tra_geofoni
            Picture_Shot.Left = Label_Shot.Left - Picture_Shot.Width / 2
        End If

        If (Picture_Shot.Left < 0) Then
            Picture_Shot.Left = 0
            Label_Shot.Left = 0
        End If

        If (Picture_Shot.Left > Me.Width - Picture_Shot.Width) Then
            Picture_Shot.Left = Me.Width - Picture_Shot.Width
            Label_Shot.Left = Picture_Shot.Left
        End If

        ' Processes pending window messages so the moved marker and picture are repainted right
        ' away.
        Application.DoEvents()

    End Sub
End Class
