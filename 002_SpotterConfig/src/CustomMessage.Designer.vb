<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CustomMessage
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CustomMessage))
        Me.lblMessageName = New System.Windows.Forms.Label
        Me.chkMessageEnabled = New System.Windows.Forms.CheckBox
        Me.udProbability = New System.Windows.Forms.NumericUpDown
        Me.chkPracticeEnabled = New System.Windows.Forms.CheckBox
        Me.chkQualifyingEnabled = New System.Windows.Forms.CheckBox
        Me.chkRaceEnabled = New System.Windows.Forms.CheckBox
        Me.udPriority = New System.Windows.Forms.DomainUpDown
        Me.udDelay = New System.Windows.Forms.NumericUpDown
        CType(Me.udProbability, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udDelay, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblMessageName
        '
        Me.lblMessageName.AccessibleDescription = Nothing
        Me.lblMessageName.AccessibleName = Nothing
        resources.ApplyResources(Me.lblMessageName, "lblMessageName")
        Me.lblMessageName.AutoEllipsis = True
        Me.lblMessageName.BackColor = System.Drawing.Color.Transparent
        Me.lblMessageName.Font = Nothing
        Me.lblMessageName.MaximumSize = New System.Drawing.Size(340, 0)
        Me.lblMessageName.Name = "lblMessageName"
        '
        'chkMessageEnabled
        '
        Me.chkMessageEnabled.AccessibleDescription = Nothing
        Me.chkMessageEnabled.AccessibleName = Nothing
        resources.ApplyResources(Me.chkMessageEnabled, "chkMessageEnabled")
        Me.chkMessageEnabled.BackColor = System.Drawing.Color.Transparent
        Me.chkMessageEnabled.BackgroundImage = Nothing
        Me.chkMessageEnabled.Font = Nothing
        Me.chkMessageEnabled.Name = "chkMessageEnabled"
        Me.chkMessageEnabled.UseVisualStyleBackColor = False
        '
        'udProbability
        '
        Me.udProbability.AccessibleDescription = Nothing
        Me.udProbability.AccessibleName = Nothing
        resources.ApplyResources(Me.udProbability, "udProbability")
        Me.udProbability.Font = Nothing
        Me.udProbability.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.udProbability.Name = "udProbability"
        '
        'chkPracticeEnabled
        '
        Me.chkPracticeEnabled.AccessibleDescription = Nothing
        Me.chkPracticeEnabled.AccessibleName = Nothing
        resources.ApplyResources(Me.chkPracticeEnabled, "chkPracticeEnabled")
        Me.chkPracticeEnabled.BackColor = System.Drawing.Color.Transparent
        Me.chkPracticeEnabled.BackgroundImage = Nothing
        Me.chkPracticeEnabled.Font = Nothing
        Me.chkPracticeEnabled.Name = "chkPracticeEnabled"
        Me.chkPracticeEnabled.Tag = "1"
        Me.chkPracticeEnabled.UseVisualStyleBackColor = False
        '
        'chkQualifyingEnabled
        '
        Me.chkQualifyingEnabled.AccessibleDescription = Nothing
        Me.chkQualifyingEnabled.AccessibleName = Nothing
        resources.ApplyResources(Me.chkQualifyingEnabled, "chkQualifyingEnabled")
        Me.chkQualifyingEnabled.BackColor = System.Drawing.Color.Transparent
        Me.chkQualifyingEnabled.BackgroundImage = Nothing
        Me.chkQualifyingEnabled.Font = Nothing
        Me.chkQualifyingEnabled.Name = "chkQualifyingEnabled"
        Me.chkQualifyingEnabled.Tag = "2"
        Me.chkQualifyingEnabled.UseVisualStyleBackColor = False
        '
        'chkRaceEnabled
        '
        Me.chkRaceEnabled.AccessibleDescription = Nothing
        Me.chkRaceEnabled.AccessibleName = Nothing
        resources.ApplyResources(Me.chkRaceEnabled, "chkRaceEnabled")
        Me.chkRaceEnabled.BackColor = System.Drawing.Color.Transparent
        Me.chkRaceEnabled.BackgroundImage = Nothing
        Me.chkRaceEnabled.Font = Nothing
        Me.chkRaceEnabled.Name = "chkRaceEnabled"
        Me.chkRaceEnabled.Tag = "4"
        Me.chkRaceEnabled.UseVisualStyleBackColor = False
        '
        'udPriority
        '
        Me.udPriority.AccessibleDescription = Nothing
        Me.udPriority.AccessibleName = Nothing
        resources.ApplyResources(Me.udPriority, "udPriority")
        Me.udPriority.Font = Nothing
        Me.udPriority.Items.Add(resources.GetString("udPriority.Items"))
        Me.udPriority.Items.Add(resources.GetString("udPriority.Items1"))
        Me.udPriority.Items.Add(resources.GetString("udPriority.Items2"))
        Me.udPriority.Items.Add(resources.GetString("udPriority.Items3"))
        Me.udPriority.Items.Add(resources.GetString("udPriority.Items4"))
        Me.udPriority.Name = "udPriority"
        '
        'udDelay
        '
        Me.udDelay.AccessibleDescription = Nothing
        Me.udDelay.AccessibleName = Nothing
        resources.ApplyResources(Me.udDelay, "udDelay")
        Me.udDelay.Font = Nothing
        Me.udDelay.Increment = New Decimal(New Integer() {500, 0, 0, 0})
        Me.udDelay.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.udDelay.Name = "udDelay"
        Me.udDelay.Value = New Decimal(New Integer() {1000, 0, 0, 0})
        '
        'CustomMessage
        '
        Me.AccessibleDescription = Nothing
        Me.AccessibleName = Nothing
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.BackgroundImage = Nothing
        Me.Controls.Add(Me.udDelay)
        Me.Controls.Add(Me.udPriority)
        Me.Controls.Add(Me.chkRaceEnabled)
        Me.Controls.Add(Me.chkQualifyingEnabled)
        Me.Controls.Add(Me.chkPracticeEnabled)
        Me.Controls.Add(Me.udProbability)
        Me.Controls.Add(Me.chkMessageEnabled)
        Me.Controls.Add(Me.lblMessageName)
        Me.Font = Nothing
        Me.Name = "CustomMessage"
        CType(Me.udProbability, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udDelay, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblMessageName As System.Windows.Forms.Label
    Friend WithEvents chkMessageEnabled As System.Windows.Forms.CheckBox
    Friend WithEvents udProbability As System.Windows.Forms.NumericUpDown
    Friend WithEvents chkPracticeEnabled As System.Windows.Forms.CheckBox
    Friend WithEvents chkQualifyingEnabled As System.Windows.Forms.CheckBox
    Friend WithEvents chkRaceEnabled As System.Windows.Forms.CheckBox
    Friend WithEvents udPriority As System.Windows.Forms.DomainUpDown
    Friend WithEvents udDelay As System.Windows.Forms.NumericUpDown
End Class
