<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class VR
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(VR))
        Me.lblLastRecognizedCommand = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblStatus = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.lblDebugingMessage = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'lblLastRecognizedCommand
        '
        Me.lblLastRecognizedCommand.AutoSize = True
        Me.lblLastRecognizedCommand.Location = New System.Drawing.Point(12, 25)
        Me.lblLastRecognizedCommand.Name = "lblLastRecognizedCommand"
        Me.lblLastRecognizedCommand.Size = New System.Drawing.Size(336, 13)
        Me.lblLastRecognizedCommand.TabIndex = 0
        Me.lblLastRecognizedCommand.Tag = "Last Recognized Command: "
        Me.lblLastRecognizedCommand.Text = "Last Recognized Command: [Enable Test Mode to have this updated]"
        '
        'Label1
        '
        Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.BackColor = System.Drawing.SystemColors.Info
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.Location = New System.Drawing.Point(12, 130)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(441, 41)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = resources.GetString("Label1.Text")
        '
        'lblStatus
        '
        Me.lblStatus.AutoSize = True
        Me.lblStatus.Location = New System.Drawing.Point(12, 9)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(139, 13)
        Me.lblStatus.TabIndex = 2
        Me.lblStatus.Tag = "Recognition Engine Status: "
        Me.lblStatus.Text = "Recognition Engine Status: "
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 41)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(102, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Tag = "Debuging Message:"
        Me.Label2.Text = "Debuging Message:"
        '
        'lblDebugingMessage
        '
        Me.lblDebugingMessage.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDebugingMessage.Location = New System.Drawing.Point(112, 41)
        Me.lblDebugingMessage.Name = "lblDebugingMessage"
        Me.lblDebugingMessage.Size = New System.Drawing.Size(341, 86)
        Me.lblDebugingMessage.TabIndex = 4
        '
        'VR
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(466, 180)
        Me.Controls.Add(Me.lblDebugingMessage)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lblStatus)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblLastRecognizedCommand)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimumSize = New System.Drawing.Size(474, 209)
        Me.Name = "VR"
        Me.Text = "Spotter Plugin 2 - Voice recognition component"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblLastRecognizedCommand As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblDebugingMessage As System.Windows.Forms.Label
End Class
