' Lets the user read a unit's code and reprogram it as a numbered unit, a MOM unit or a Trigger
' unit. read_Unit supplies the code, and ranges decide the mode: below 2560 is a unit number, 2560
' to 3839 is MOM, and 3841 is Trigger. The radio buttons only change the layout and the in-memory
' codice. Nothing reaches the unit until a confirmed click on Button_write or Button_write2 calls
' write_Unit.
Imports System.Windows.Forms.DataVisualization.Charting
Public Class Form_CODE

    ''' <summary>
    ''' The value read is kept in codice, so switching back to Unit mode later shows this reading
    ''' again.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button_read.Click
        codice = read_Unit()
        text_read.Text = codice
    End Sub

    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles Text_write.TextChanged
        Dim risposta As Boolean
        ' Any text that IsNumeric rejects, such as "12a", clears the whole box rather than only
        ' the bad key.
        risposta = IsNumeric(Text_write.Text)
        If (risposta <> True) Then
            Text_write.Text = ""
        End If
        Text_write.Refresh()
    End Sub

    Private Sub Form_CODE_Load(sender As Object, e As EventArgs) Handles Me.Load
        ALT = False
        codice = read_Unit()
        ' Only this second reading is classified below.
        codice = read_Unit()
        ' For example, 2561 gives the yellow MOM layout, 3841 the red Trigger one, and 100 the
        ' blue layout with write controls. A code of 3840, or one above 3841, matches no branch,
        ' so the form keeps its designer layout.
        If (codice >= 2560 And codice < 3840) Then
            Me.BackColor = Color.Yellow
            TextBox_program.Visible = True
            TextBox_program.BackColor = Color.Yellow
            TextBox_program.Multiline = True
            TextBox_program.Text = "This Unit is a MOM Unit"
            RadioButton_MOM.Checked = True
        ElseIf (codice = 3841) Then
            Me.BackColor = Color.Red
            TextBox_program.Visible = True
            TextBox_program.BackColor = Color.Red
            TextBox_program.Multiline = True
            TextBox_program.Text = "This Unit is a Trigger Unit"
            RadioButton_TRG.Checked = True

        ElseIf (codice < 2560) Then
            Me.BackColor = Color.LightBlue
            text_read.Visible = True
            text_read.Text = codice
            TextBox_program.BackColor = Color.LightBlue
            TextBox_program.Visible = True
            TextBox_program.Text = "This Unit has this Number"
            RadioButton_Unit.Checked = True
            Button_write.Visible = True
            Text_write.Visible = True
            Label1.Visible = True
            Button_write2.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' The form is hidden here, but the close itself is not cancelled.
    ''' </summary>
    Private Sub Form_CODE_Closing(ByVal sender As Object, e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        Hide()
    End Sub

    ''' <summary>
    ''' codice may hold the last reading, or 2561 or 3841 if the MOM or Trigger button was clicked
    ''' since.
    ''' </summary>
    Private Sub RadioButton_Unit_MouseClick(sender As Object, e As MouseEventArgs) Handles RadioButton_Unit.MouseClick
        Me.BackColor = Color.LightBlue
        text_read.Text = codice
        Button_read.Visible = True
        text_read.Visible = True
        RadioButton_Unit.Checked = True
        TextBox_program.BackColor = Color.LightBlue
        Button_write.Visible = True
        Text_write.Visible = True
        Label1.Visible = True
        Button_write2.Visible = False
    End Sub

    ''' <summary>
    ''' Setting codice to 3841 only changes memory; the unit is written only by Button_write2.
    ''' </summary>
    Private Sub RadioButton_TRG_MouseClick(sender As Object, e As MouseEventArgs) Handles RadioButton_TRG.MouseClick
        Me.BackColor = Color.Red
        TextBox_program.Visible = True
        Button_read.Visible = False
        text_read.Visible = False
        Text_write.Visible = False
        Button_write.Visible = False
        TextBox_program.BackColor = Color.Red
        TextBox_program.Multiline = True
        Button_write2.Visible = True
        TextBox_program.Text = "Press Wirite to Program as Trigger Unit"
        codice = 3841
        Label1.Visible = False
    End Sub

    ''' <summary>
    ''' As with Trigger, 2561 stays in memory until Button_write2 is confirmed.
    ''' </summary>
    Private Sub RadioButton_MOM_MouseClick(sender As Object, e As MouseEventArgs) Handles RadioButton_MOM.MouseClick
        Me.BackColor = Color.Yellow
        TextBox_program.Visible = True
        Button_read.Visible = False
        text_read.Visible = False
        Text_write.Visible = False
        Button_write.Visible = False

        TextBox_program.BackColor = Color.Yellow
        TextBox_program.Multiline = True
        Button_write2.Visible = True
        TextBox_program.Text = "Press Wirite to Program as MOM Unit"
        codice = 2561
    End Sub

    ''' <summary>
    ''' A mouse click raises both this handler and Button3_Click, so the form is hidden and then
    ''' closed.
    ''' </summary>
    Private Sub Button3_MouseClick(sender As Object, e As MouseEventArgs) Handles Button3.MouseClick
        Hide()
    End Sub

    Private Sub Button_write_MouseClick(sender As Object, e As MouseEventArgs) Handles Button_write.MouseClick
        Dim risposta As MsgBoxResult
        risposta = MsgBox("Are You Sure ?", MsgBoxStyle.YesNo)
        If (risposta = MsgBoxResult.Yes) Then
            ' A unit number is a whole number below 2560, from which codes mean MOM or trigger;
            ' any other entry writes nothing.
            If IsNumeric(Text_write.Text) AndAlso Text_write.Text >= 0 AndAlso Text_write.Text < 2560 AndAlso Text_write.Text = Int(Text_write.Text) Then
                Dim Value As Integer
                Value = Text_write.Text
                codice = Value
                write_Unit(codice)
            End If
        Else
        End If
    End Sub

    Private Sub Button_write2_MouseClick(sender As Object, e As MouseEventArgs) Handles Button_write2.MouseClick      ' Programming as Trg or MOM
        Dim risposta As MsgBoxResult
        risposta = MsgBox("Are You Sure ?", MsgBoxStyle.YesNo)
        If (risposta = MsgBoxResult.Yes) Then
            ' The written code comes from the checked radio button, not from codice; with neither
            ' button checked, nothing is written.
            If (RadioButton_TRG.Checked) Then
                write_Unit(3841)
            ElseIf (RadioButton_MOM.Checked) Then
                write_Unit(2561)
            End If
        End If
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Close()
    End Sub

    ''' <summary>
    ''' The writing is done in the MouseClick handler above, so this Click handler has nothing to
    ''' do.
    ''' </summary>
    Private Sub Button_write2_Click(sender As Object, e As EventArgs) Handles Button_write2.Click

    End Sub
End Class
