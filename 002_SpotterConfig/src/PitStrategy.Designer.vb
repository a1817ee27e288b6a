<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PitStrategy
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
        Me.lblPitstops = New System.Windows.Forms.Label()
        Me.nlrPitstops = New SpotterConfig.NumericLeftRight()
        Me.lblPitStart = New System.Windows.Forms.Label()
        Me.nlrStart = New SpotterConfig.NumericLeftRight()
        Me.lblPit1 = New System.Windows.Forms.Label()
        Me.nlrPit1 = New SpotterConfig.NumericLeftRight()
        Me.lblPit2 = New System.Windows.Forms.Label()
        Me.nlrPit2 = New SpotterConfig.NumericLeftRight()
        Me.lblPit3 = New System.Windows.Forms.Label()
        Me.nlrPit3 = New SpotterConfig.NumericLeftRight()
        Me.SuspendLayout()
        '
        'lblPitstops
        '
        Me.lblPitstops.AutoSize = True
        Me.lblPitstops.Location = New System.Drawing.Point(3, 8)
        Me.lblPitstops.Name = "lblPitstops"
        Me.lblPitstops.Text = "Pit stops"
        '
        'nlrPitstops
        '
        Me.nlrPitstops.Location = New System.Drawing.Point(60, 3)
        Me.nlrPitstops.Name = "nlrPitstops"
        Me.nlrPitstops.Type = SpotterConfig.NumericLeftRight.NumericLeftRightTypes.Pitstop
        '
        'lblPitStart
        '
        Me.lblPitStart.AutoSize = True
        Me.lblPitStart.Location = New System.Drawing.Point(3, 38)
        Me.lblPitStart.Name = "lblPitStart"
        Me.lblPitStart.Text = "Start"
        '
        'nlrStart
        '
        Me.nlrStart.Location = New System.Drawing.Point(60, 33)
        Me.nlrStart.Name = "nlrStart"
        '
        'lblPit1
        '
        Me.lblPit1.AutoSize = True
        Me.lblPit1.Location = New System.Drawing.Point(3, 68)
        Me.lblPit1.Name = "lblPit1"
        Me.lblPit1.Text = "Stop 1"
        '
        'nlrPit1
        '
        Me.nlrPit1.Location = New System.Drawing.Point(60, 63)
        Me.nlrPit1.Name = "nlrPit1"
        '
        'lblPit2
        '
        Me.lblPit2.AutoSize = True
        Me.lblPit2.Location = New System.Drawing.Point(3, 98)
        Me.lblPit2.Name = "lblPit2"
        Me.lblPit2.Text = "Stop 2"
        '
        'nlrPit2
        '
        Me.nlrPit2.Location = New System.Drawing.Point(60, 93)
        Me.nlrPit2.Name = "nlrPit2"
        '
        'lblPit3
        '
        Me.lblPit3.AutoSize = True
        Me.lblPit3.Location = New System.Drawing.Point(3, 128)
        Me.lblPit3.Name = "lblPit3"
        Me.lblPit3.Text = "Stop 3"
        '
        'nlrPit3
        '
        Me.nlrPit3.Location = New System.Drawing.Point(60, 123)
        Me.nlrPit3.Name = "nlrPit3"
        '
        'PitStrategy
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.lblPitstops)
        Me.Controls.Add(Me.nlrPitstops)
        Me.Controls.Add(Me.lblPitStart)
        Me.Controls.Add(Me.nlrStart)
        Me.Controls.Add(Me.lblPit1)
        Me.Controls.Add(Me.nlrPit1)
        Me.Controls.Add(Me.lblPit2)
        Me.Controls.Add(Me.nlrPit2)
        Me.Controls.Add(Me.lblPit3)
        Me.Controls.Add(Me.nlrPit3)
        Me.Name = "PitStrategy"
        Me.Size = New System.Drawing.Size(300, 153)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblPitstops As System.Windows.Forms.Label
    Friend WithEvents nlrPitstops As SpotterConfig.NumericLeftRight
    Friend WithEvents lblPitStart As System.Windows.Forms.Label
    Friend WithEvents nlrStart As SpotterConfig.NumericLeftRight
    Friend WithEvents lblPit1 As System.Windows.Forms.Label
    Friend WithEvents nlrPit1 As SpotterConfig.NumericLeftRight
    Friend WithEvents lblPit2 As System.Windows.Forms.Label
    Friend WithEvents nlrPit2 As SpotterConfig.NumericLeftRight
    Friend WithEvents lblPit3 As System.Windows.Forms.Label
    Friend WithEvents nlrPit3 As SpotterConfig.NumericLeftRight
End Class
