Public Class CustomToolTip

    Public bModifyProfile As Boolean = False
    Public bIgnoreProfile As Boolean = False

    ''' <summary>
    ''' Hides instead of closing, so this instance's flags stay readable.
    ''' </summary>
    Private Sub llAction_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles llAction.Click
        bModifyProfile = True
        Me.Hide()
    End Sub

    Private Sub llClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles llClose.Click
        bModifyProfile = False
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Click runs after the toggle, so Checked is the new state.
    ''' </summary>
    Private Sub chkDontAskAgain_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkDontAskAgain.Click
        bIgnoreProfile = chkDontAskAgain.Checked
    End Sub
End Class
