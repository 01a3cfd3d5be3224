Partial Public Class Form_Unit_TRG
    Inherits Form

    ''' <summary>
    ''' These handlers are empty, so ticking or clearing a box only changes its Checked state.
    ''' Nothing here reads, stores or checks that value against the other boxes.
    ''' </summary>
    Private Sub Check95_CheckedChanged(sender As Object, e As EventArgs) Handles Check95.CheckedChanged

    End Sub

    ''' <summary>
    ''' Each Handles clause needs a WithEvents field of that exact name on this form. Renaming or
    ''' removing a box means renaming or deleting its handler as well, or the form no longer
    ''' compiles.
    ''' </summary>
    Private Sub Check94_CheckedChanged(sender As Object, e As EventArgs) Handles Check94.CheckedChanged

    End Sub

    ''' <summary>
    ''' CheckedChanged is raised whenever Checked changes, whether from a click or from code that
    ''' sets it, but not when it is set to the value it already has.
    ''' </summary>
    Private Sub Check93_CheckedChanged(sender As Object, e As EventArgs) Handles Check93.CheckedChanged

    End Sub

    ''' <summary>
    ''' The Inherits Form in this part must match the base class named in any other part of
    ''' Form_Unit_TRG, since parts of one class cannot name different bases.
    ''' </summary>
    Private Sub Check92_CheckedChanged(sender As Object, e As EventArgs) Handles Check92.CheckedChanged

    End Sub

    Private Sub Check91_CheckedChanged(sender As Object, e As EventArgs) Handles Check91.CheckedChanged

    End Sub

    Private Sub Check90_CheckedChanged(sender As Object, e As EventArgs) Handles Check90.CheckedChanged

    End Sub

    Private Sub Check89_CheckedChanged(sender As Object, e As EventArgs) Handles Check89.CheckedChanged

    End Sub

    ''' <summary>
    ''' The handlers appear out of numeric order. Their place in the file has no effect, as each is
    ''' tied to its box only by its Handles clause.
    ''' </summary>
    Private Sub Check73_CheckedChanged(sender As Object, e As EventArgs) Handles Check73.CheckedChanged

    End Sub

    Private Sub Check72_CheckedChanged(sender As Object, e As EventArgs) Handles Check72.CheckedChanged

    End Sub

    Private Sub Check71_CheckedChanged(sender As Object, e As EventArgs) Handles Check71.CheckedChanged

    End Sub

    Private Sub Check70_CheckedChanged(sender As Object, e As EventArgs) Handles Check70.CheckedChanged

    End Sub

    Private Sub Check69_CheckedChanged(sender As Object, e As EventArgs) Handles Check69.CheckedChanged

    End Sub

    Private Sub Check68_CheckedChanged(sender As Object, e As EventArgs) Handles Check68.CheckedChanged

    End Sub

    Private Sub Check88_CheckedChanged(sender As Object, e As EventArgs) Handles Check88.CheckedChanged

    End Sub

    Private Sub Check87_CheckedChanged(sender As Object, e As EventArgs) Handles Check87.CheckedChanged

    End Sub

    Private Sub Check86_CheckedChanged(sender As Object, e As EventArgs) Handles Check86.CheckedChanged

    End Sub

    Private Sub Check85_CheckedChanged(sender As Object, e As EventArgs) Handles Check85.CheckedChanged

    End Sub

    ''' <summary>
    ''' Boxes Check65 through Check96 each have one handler in this file, thirty-two in all.
    ''' </summary>
    Private Sub Check96_CheckedChanged(sender As Object, e As EventArgs) Handles Check96.CheckedChanged

    End Sub

    Private Sub Check84_CheckedChanged(sender As Object, e As EventArgs) Handles Check84.CheckedChanged

    End Sub

    Private Sub Check83_CheckedChanged(sender As Object, e As EventArgs) Handles Check83.CheckedChanged

    End Sub

    Private Sub Check82_CheckedChanged(sender As Object, e As EventArgs) Handles Check82.CheckedChanged

    End Sub

    Private Sub Check81_CheckedChanged(sender As Object, e As EventArgs) Handles Check81.CheckedChanged

    End Sub

    Private Sub Check80_CheckedChanged(sender As Object, e As EventArgs) Handles Check80.CheckedChanged

    End Sub

    Private Sub Check79_CheckedChanged(sender As Object, e As EventArgs) Handles Check79.CheckedChanged

    End Sub

    Private Sub Check78_CheckedChanged(sender As Object, e As EventArgs) Handles Check78.CheckedChanged

    End Sub

    Private Sub Check77_CheckedChanged(sender As Object, e As EventArgs) Handles Check77.CheckedChanged

    End Sub

    Private Sub Check76_CheckedChanged(sender As Object, e As EventArgs) Handles Check76.CheckedChanged

    End Sub

    Private Sub Check75_CheckedChanged(sender As Object, e As EventArgs) Handles Check75.CheckedChanged

    End Sub

    Private Sub Check74_CheckedChanged(sender As Object, e As EventArgs) Handles Check74.CheckedChanged

    End Sub

    ''' <summary>
    ''' A Handles clause may list several boxes separated by commas, and sender then gives the box
    ''' that raised the event.
    ''' </summary>
    Private Sub Check67_CheckedChanged(sender As Object, e As EventArgs) Handles Check67.CheckedChanged

    End Sub

    Private Sub Check66_CheckedChanged(sender As Object, e As EventArgs) Handles Check66.CheckedChanged

    End Sub

    Private Sub Check65_CheckedChanged(sender As Object, e As EventArgs) Handles Check65.CheckedChanged

    End Sub
End Class
