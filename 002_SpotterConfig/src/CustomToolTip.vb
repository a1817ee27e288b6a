Public Class CustomToolTip

    Public bModifyProfile As Boolean = False
    Public bIgnoreProfile As Boolean = False

    ''' <summary>
    ''' Ends the dialog through DialogResult, which hides it and gives the owner back its input;
    ''' this instance and its flags stay readable.
    ''' </summary>
    Private Sub llAction_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles llAction.Click
        bModifyProfile = True
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub llClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles llClose.Click
        bModifyProfile = False
        Me.DialogResult = DialogResult.Cancel
    End Sub

    ''' <summary>
    ''' Click runs after the toggle, so Checked is the new state.
    ''' </summary>
    Private Sub chkDontAskAgain_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkDontAskAgain.Click
        bIgnoreProfile = chkDontAskAgain.Checked
    End Sub
End Class
