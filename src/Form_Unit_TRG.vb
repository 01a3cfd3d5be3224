' Manages a form that shows unit and battery controls for the configured number of geophones and
' records which units are enabled. The load routine turns off the watchdog refresh timer on
' Form_base and clears ALT. It hides all 96 unit and battery controls, then shows the first
' Geofoni of them and starts the status timer. Button1 reverses that timer and flag state and
' hides the form. The checkbox handlers write each box's checked state into Abilitaz_unita, keyed
' by the box's caption.
Partial Public Class Form_Unit_TRG
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' WithEvents lets Handles clauses attach to these boxes; for each box wired to a handler
    ''' below, its caption is used as the Abilitaz_unita index.
    ''' </summary>
    Friend WithEvents Check16 As System.Windows.Forms.CheckBox
    Friend WithEvents Check15 As System.Windows.Forms.CheckBox
    Friend WithEvents Check14 As System.Windows.Forms.CheckBox
    Friend WithEvents Check13 As System.Windows.Forms.CheckBox
    Friend WithEvents Check12 As System.Windows.Forms.CheckBox
    Friend WithEvents Check11 As System.Windows.Forms.CheckBox
    Friend WithEvents Check10 As System.Windows.Forms.CheckBox
    Friend WithEvents Check3 As System.Windows.Forms.CheckBox
    Friend WithEvents Check2 As System.Windows.Forms.CheckBox
    Friend WithEvents Check1 As System.Windows.Forms.CheckBox
    Friend WithEvents Check64 As System.Windows.Forms.CheckBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents Check96 As System.Windows.Forms.CheckBox
    Friend WithEvents Check95 As System.Windows.Forms.CheckBox
    Friend WithEvents Check94 As System.Windows.Forms.CheckBox
    Friend WithEvents Check93 As System.Windows.Forms.CheckBox
    Friend WithEvents Check92 As System.Windows.Forms.CheckBox
    Friend WithEvents Check91 As System.Windows.Forms.CheckBox
    Friend WithEvents Check90 As System.Windows.Forms.CheckBox
    Friend WithEvents Check89 As System.Windows.Forms.CheckBox
    Friend WithEvents Check73 As System.Windows.Forms.CheckBox
    Friend WithEvents Check72 As System.Windows.Forms.CheckBox
    Friend WithEvents Check71 As System.Windows.Forms.CheckBox
    Friend WithEvents Check70 As System.Windows.Forms.CheckBox
    Friend WithEvents Check69 As System.Windows.Forms.CheckBox
    Friend WithEvents Check68 As System.Windows.Forms.CheckBox
    Friend WithEvents Check88 As System.Windows.Forms.CheckBox
    Friend WithEvents Check87 As System.Windows.Forms.CheckBox
    Friend WithEvents Check86 As System.Windows.Forms.CheckBox
    Friend WithEvents Check85 As System.Windows.Forms.CheckBox
    Friend WithEvents Check84 As System.Windows.Forms.CheckBox
    Friend WithEvents Check83 As System.Windows.Forms.CheckBox
    Friend WithEvents Check82 As System.Windows.Forms.CheckBox
    Friend WithEvents Check81 As System.Windows.Forms.CheckBox
    Friend WithEvents Check80 As System.Windows.Forms.CheckBox
    Friend WithEvents Check79 As System.Windows.Forms.CheckBox
    Friend WithEvents Check78 As System.Windows.Forms.CheckBox
    Friend WithEvents Check77 As System.Windows.Forms.CheckBox
    Friend WithEvents Check76 As System.Windows.Forms.CheckBox
    Friend WithEvents Check75 As System.Windows.Forms.CheckBox
    Friend WithEvents Check74 As System.Windows.Forms.CheckBox
    Friend WithEvents Check67 As System.Windows.Forms.CheckBox
    Friend WithEvents Check66 As System.Windows.Forms.CheckBox
    Friend WithEvents Check65 As System.Windows.Forms.CheckBox

    Private Sub Form_Unit_TRG_Load(sender As System.Object, e As System.EventArgs)
        ' The watchdog refresh stays off while this form is up, and Button1 turns it back on.
        Form_base.Timer_WD_Refresh.Enabled = False
        ALT = False
        Dim i As Integer
        Dim row As Integer = Check1.Width


        ' Hiding every slot first means units beyond the configured count stay hidden; with
        ' Geofoni = 24, units 1 to 24 show and 25 to 96 stay hidden.
        For i = 1 To 96
            unita(i).Visible = False
            V_batt(i).Visible = False
        Next


        ' If Geofoni is zero or less this loop does not run, and every unit stays hidden.
        For i = 1 To Geofoni
            unita(i).Enabled = True
            unita(i).Visible = True
            V_batt(i).Enabled = True
            V_batt(i).Visible = True
        Next
        ' The TRG battery bar starts hidden, and only Check_TRG makes it visible.
        V_batt(3841).Visible = False

        ' Handles pending paint messages so the controls shown above are drawn before the status
        ' timer starts ticking.
        Application.DoEvents()

        Timer_status.Enabled = True
    End Sub

    ''' <summary>
    ''' Restores the timer and ALT state that the load routine changed. Hide keeps the form
    ''' instance, so checkbox states survive until it is shown again.
    ''' </summary>
    Private Sub Button1_Click_1(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Form_base.Timer_WD_Refresh.Enabled = True
        Timer_status.Enabled = False
        ALT = True
        Hide()

    End Sub


    Private Sub Check1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Check1.CheckedChanged
        Try
            ' Indeterminate counts as disabled.
            If Check1.CheckState = CheckState.Checked Then
                ' The caption is converted to the index, so a box captioned "1" sets
                ' Abilitaz_unita(1).
                Abilitaz_unita(sender.text) = True
            Else : Abilitaz_unita(sender.text) = False
            End If
        Catch ex As InvalidCastException
        End Try
    End Sub

    ''' <summary>
    ''' One shared handler for Check2 to Check24, which reads sender so that each box updates only
    ''' the entry named by its own caption.
    ''' </summary>
    Private Sub Check2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Check2.CheckedChanged, _
        Check3.CheckedChanged, Check4.CheckedChanged, Check5.CheckedChanged, Check6.CheckedChanged, Check7.CheckedChanged, Check8.CheckedChanged, Check9.CheckedChanged, Check10.CheckedChanged, Check11.CheckedChanged, Check12.CheckedChanged, Check13.CheckedChanged, _
        Check14.CheckedChanged, Check15.CheckedChanged, Check16.CheckedChanged, Check17.CheckedChanged, Check18.CheckedChanged, Check19.CheckedChanged, Check20.CheckedChanged, Check21.CheckedChanged, Check22.CheckedChanged, Check23.CheckedChanged, Check24.CheckedChanged
        Try
            ' sender is late-bound, and a caption that cannot convert to an index throws
            ' InvalidCastException, which is caught so that Abilitaz_unita is left unchanged.
            If sender.CheckState = CheckState.Checked Then
                Abilitaz_unita(sender.text) = True
            Else : Abilitaz_unita(sender.text) = False
            End If
        Catch ex As InvalidCastException
        End Try
    End Sub

    Private Sub Check_TRG_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Check_TRG.CheckedChanged
        ' The TRG battery bar shows only while its box is ticked, as on Form_units.
        V_batt(3841).Visible = Check_TRG.Checked
    End Sub

End Class
