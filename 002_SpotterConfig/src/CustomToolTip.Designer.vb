<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CustomToolTip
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CustomToolTip))
        Me.llAction = New System.Windows.Forms.LinkLabel()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.pbToolTipIcon = New System.Windows.Forms.PictureBox()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.lblMessage = New System.Windows.Forms.Label()
        Me.llClose = New System.Windows.Forms.LinkLabel()
        Me.chkDontAskAgain = New System.Windows.Forms.CheckBox()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.pbToolTipIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'llAction
        '
        Me.llAction.ActiveLinkColor = System.Drawing.Color.Blue
        resources.ApplyResources(Me.llAction, "llAction")
        Me.llAction.Name = "llAction"
        Me.llAction.TabStop = True
        Me.llAction.VisitedLinkColor = System.Drawing.Color.Blue
        '
        'TableLayoutPanel1
        '
        resources.ApplyResources(Me.TableLayoutPanel1, "TableLayoutPanel1")
        Me.TableLayoutPanel1.Controls.Add(Me.llAction, 2, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.pbToolTipIcon, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.lblTitle, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.lblMessage, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.llClose, 2, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.chkDontAskAgain, 0, 3)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        '
        'pbToolTipIcon
        '
        Me.pbToolTipIcon.Image = My.Resources.Resources._1
        resources.ApplyResources(Me.pbToolTipIcon, "pbToolTipIcon")
        Me.pbToolTipIcon.Name = "pbToolTipIcon"
        Me.pbToolTipIcon.TabStop = False
        '
        'lblTitle
        '
        resources.ApplyResources(Me.lblTitle, "lblTitle")
        Me.TableLayoutPanel1.SetColumnSpan(Me.lblTitle, 2)
        Me.lblTitle.Name = "lblTitle"
        '
        'lblMessage
        '
        resources.ApplyResources(Me.lblMessage, "lblMessage")
        Me.TableLayoutPanel1.SetColumnSpan(Me.lblMessage, 2)
        Me.lblMessage.MaximumSize = New System.Drawing.Size(550, 900)
        Me.lblMessage.Name = "lblMessage"
        '
        'llClose
        '
        Me.llClose.ActiveLinkColor = System.Drawing.Color.Blue
        resources.ApplyResources(Me.llClose, "llClose")
        Me.llClose.Name = "llClose"
        Me.llClose.TabStop = True
        Me.llClose.VisitedLinkColor = System.Drawing.Color.Blue
        '
        'chkDontAskAgain
        '
        resources.ApplyResources(Me.chkDontAskAgain, "chkDontAskAgain")
        Me.TableLayoutPanel1.SetColumnSpan(Me.chkDontAskAgain, 2)
        Me.chkDontAskAgain.Name = "chkDontAskAgain"
        Me.chkDontAskAgain.UseVisualStyleBackColor = True
        '
        'CustomToolTip
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Info
        Me.ControlBox = False
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "CustomToolTip"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.TopMost = True
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        CType(Me.pbToolTipIcon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents llAction As System.Windows.Forms.LinkLabel
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents pbToolTipIcon As System.Windows.Forms.PictureBox
    Friend WithEvents lblMessage As System.Windows.Forms.Label
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents chkDontAskAgain As System.Windows.Forms.CheckBox
    Friend WithEvents llClose As System.Windows.Forms.LinkLabel
End Class
