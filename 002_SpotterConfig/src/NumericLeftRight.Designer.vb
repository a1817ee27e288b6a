<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NumericLeftRight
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

    'Required by the Control Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NumericLeftRight))
        Me.btnIncrement = New System.Windows.Forms.Button()
        Me.btnDecrement = New System.Windows.Forms.Button()
        Me.txtDisplay = New System.Windows.Forms.TextBox()
        Me.lblLaps = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'btnIncrement
        '
        resources.ApplyResources(Me.btnIncrement, "btnIncrement")
        Me.btnIncrement.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btnIncrement.FlatAppearance.BorderColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.btnIncrement.Name = "btnIncrement"
        Me.btnIncrement.UseVisualStyleBackColor = False
        '
        'btnDecrement
        '
        resources.ApplyResources(Me.btnDecrement, "btnDecrement")
        Me.btnDecrement.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btnDecrement.FlatAppearance.BorderColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.btnDecrement.Name = "btnDecrement"
        Me.btnDecrement.UseVisualStyleBackColor = False
        '
        'txtDisplay
        '
        resources.ApplyResources(Me.txtDisplay, "txtDisplay")
        Me.txtDisplay.Name = "txtDisplay"
        '
        'lblLaps
        '
        resources.ApplyResources(Me.lblLaps, "lblLaps")
        Me.lblLaps.Name = "lblLaps"
        '
        'NumericLeftRight
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.lblLaps)
        Me.Controls.Add(Me.btnIncrement)
        Me.Controls.Add(Me.btnDecrement)
        Me.Controls.Add(Me.txtDisplay)
        Me.Name = "NumericLeftRight"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnIncrement As System.Windows.Forms.Button
    Friend WithEvents btnDecrement As System.Windows.Forms.Button
    Friend WithEvents txtDisplay As System.Windows.Forms.TextBox
    Friend WithEvents lblLaps As System.Windows.Forms.Label

End Class
