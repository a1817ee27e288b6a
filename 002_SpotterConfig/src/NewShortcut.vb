''' <summary>
''' OK copies the text box into NewCommand and hides the form without closing it; showing the form
''' puts focus in the text box.
''' </summary>
Public Class NewShortcut
    Public NewCommand As String

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.NewCommand = Me.txtDOSCommand.Text
        Me.Visible = False
    End Sub

    Private Sub NewShortcut_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Me.txtDOSCommand.Focus()
    End Sub
End Class
