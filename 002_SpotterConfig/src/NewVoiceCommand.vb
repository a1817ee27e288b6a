' Dialog for a new voice command under a category. OK is enabled only while the category text and
' the command text are both non-empty, rechecked when either changes. Leaving the command box
' checks for a duplicate in Main's command tree. OK only hides the form, while Cancel closes and
' disposes it.
Imports System.ComponentModel

Public Class NewVoiceCommand

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If Not Me.cboCategory.SelectedText = "" And Not Me.txtVoiceCommand.Text = "" Then
            ' Hiding keeps the form and its controls alive, unlike Cancel, which disposes them.
            Me.Hide()
        End If
    End Sub
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
        Me.Dispose()
    End Sub
    Private Sub txtVoiceCommand_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtVoiceCommand.TextChanged
        If Not Me.cboCategory.Text = "" And Not Me.txtVoiceCommand.Text = "" Then
            Me.btnOK.Enabled = True
        Else
            Me.btnOK.Enabled = False
        End If
    End Sub
    Private Sub cboCategory_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboCategory.TextChanged
        If Not Me.cboCategory.Text = "" And Not Me.txtVoiceCommand.Text = "" Then
            Me.btnOK.Enabled = True
        Else
            Me.btnOK.Enabled = False
        End If
    End Sub
    Private Sub NewVoiceCommand_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        ' Focus moves to the command box only if the combo already has text when the form appears.
        If Not Me.cboCategory.Text = "" Then
            Me.txtVoiceCommand.Focus()
        End If
    End Sub

    Private Sub txtVoiceCommand_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtVoiceCommand.Validating
        Dim s As TreeNode
        Dim c As TreeNode
        ' Top-level nodes act as categories, and only their direct children are compared with the
        ' typed text.
        For Each s In Main.tvSpotterCommands.Nodes
            For Each c In s.Nodes
                If c.Text = Me.txtVoiceCommand.Text Then
                    MessageBox.Show("The voice command entered already exists.", "Spotter Config", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    e.Cancel = True
                    Me.txtVoiceCommand.Text = ""
                    Me.txtVoiceCommand.Focus()
                    Exit For
                End If
            Next
            ' The inner Exit For leaves only the child loop, so the flag is checked again here to
            ' stop the outer loop too.
            If e.Cancel = True Then
                Exit For
            End If
        Next
    End Sub
End Class
