''' <summary>
''' Checks a typed code against a number sequence built from a fixed seed, and opens Form_CODE when
''' the code equals one of the next 1000 values. The fields y and enum_abilitato are not reset, so
''' the sequence and the last result carry over between clicks.
''' </summary>
Public Class Password

    Dim y As Int64 = 123456789
    Dim x As String
    Dim result As MsgBoxResult
    Dim counter As Integer
    Dim enum_abilitato As Boolean
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        Form_Init.Hide()

        counter = 0
        x = MaskedTextBox1.Text
        If x <> "" Then
            While (1)
                counter = counter + 1
                y = (y << 1) Xor (y >> 1)
                ' The bitwise And bounds y after each shift, but it is not a modulo.
                If (y > 999999999) Then
                    y = y And 999999999
                End If
                ' The typed text is compared with y as a number, and the loop stops at the first
                ' match.
                If (y = x) Then
                    enum_abilitato = True
                    Exit While
                End If
                If (counter = 1000) Then
                    enum_abilitato = False
                    Exit While
                End If
                Application.DoEvents()
            End While
        End If


        If enum_abilitato Then
            Me.Hide()
            Application.DoEvents()
            result = MsgBox("Password Correct !")
            Form_CODE.Show()
        Else
            result = MsgBox("Password NOT Correct")
        End If


    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Hide()
    End Sub
End Class
