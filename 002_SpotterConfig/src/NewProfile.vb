Public Class NewProfile
    Public NewProfileName As String = ""

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Set before hiding, so the caller can read the name once the dialog returns.
        Me.NewProfileName = Me.txtProfileName.Text
        Me.Visible = False
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' The form is reused, so a name typed before is dropped.
        Me.NewProfileName = ""
    End Sub

    Private Sub NewProfile_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Me.txtProfileName.Focus()
    End Sub
End Class
