''' <summary>
''' Form that lists each unit number beside its position in a two-column grid filled from Geofoni
''' and unit_pos when it loads. Clicking a cell reads its value as a Single only when the value is
''' numeric, and Button1 closes the form.
''' </summary>
Public Class form_geometria_2

    Private Sub form_geometria_2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.DataGridview_layout.Visible = True                                                                                            'rende visibile le coordinate
        Me.DataGridview_layout.ColumnCount = 2                                                                                           '2 colonne UNIT , Position

        Me.DataGridview_layout.Columns(0).Name = "UNIT Number"
        Me.DataGridview_layout.Columns(1).Name = "Position"

        Me.DataGridview_layout.CellBorderStyle = DataGridViewCellBorderStyle.Raised                                                      'rende a rilievo le celle della griglia

        ' Runs from 1 to Geofoni inclusive, so unit_pos must have indices up to Geofoni. For
        ' example, Geofoni = 3 adds rows 1, 2 and 3. A value of zero or less adds no rows.
        For ii As Integer = 1 To Geofoni                                                                                                 'riempimento della griglia con valori obsoleti
            Dim Row() As String = {ii, unit_pos(ii)}
            Me.DataGridview_layout.Rows.Add(Row)
        Next
        ' Set after the rows are added, so users can edit only the Position column.
        Me.DataGridview_layout.Columns(0).ReadOnly() = True

    End Sub

    Private Sub DataGridview_layout_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridview_layout.CellContentClick

    End Sub

    Private Sub DataGridview_layout_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridview_layout.CellClick

        Dim punto As Single
        ' IsNumeric guards the conversion to Single, so empty or text cells leave punto at 0.
        If IsNumeric(Me.DataGridview_layout.CurrentCell.Value) Then punto = Me.DataGridview_layout.CurrentCell.Value

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        Me.Close()

    End Sub

End Class
