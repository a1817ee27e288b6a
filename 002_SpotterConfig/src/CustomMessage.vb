Imports System.ComponentModel

Public Class CustomMessage
    Private MySectionName As String
    Private MyDescription As String
    Private MyEventEnabled As Boolean
    Private MyEventProbability As Integer
    Private MyEventPriority As Integer
    Private MyEventDelay As Integer
    Private MySessions As Integer
    Private MySessionLocked As Integer
    Private OriginalColor As Color
    Public Sub New(ByVal SectionName As String, ByVal Description As String, ByVal EventEnabled As Boolean, ByVal EventProbability As Integer, ByVal EventPriority As Integer, ByVal EventDelay As Integer, ByVal Sessions As Integer, ByVal SessionLocked As Integer)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        OriginalColor = Me.BackColor
        ' Color.Empty makes the row take its parent's background. The captured Control color is
        ' what HighlightRow restores, so the plain Control color is the highlight.
        Me.BackColor = Color.Empty

        Me.SectionName = SectionName
        Me.Description = Description
        Me.EventEnabled = EventEnabled
        Me.EventProbability = EventProbability
        Me.EventPriority = EventPriority
        Me.EventDelay = EventDelay
        Me.Sessions = Sessions
        Me.SessionLocked = SessionLocked

        lblMessageName.Text = MyDescription
        chkMessageEnabled.Checked = EventEnabled
        ' The stepper shows 100 - EventProbability * 10, so a stored 3 shows as 70. Setting Value
        ' raises ValueChanged, which writes EventProbability back through the inverse formula. A
        ' result outside the stepper's Minimum to Maximum range throws.
        udProbability.Value = 100 - (EventProbability * 10)
        chkPracticeEnabled.Checked = SessionInSelection(CInt(chkPracticeEnabled.Tag), MySessions)
        chkQualifyingEnabled.Checked = SessionInSelection(CInt(chkQualifyingEnabled.Tag), MySessions)
        chkRaceEnabled.Checked = SessionInSelection(CInt(chkRaceEnabled.Tag), MySessions)
        ' The index is the stored priority, so EventPriority must be -1 or 0 to 4 (five items);
        ' any other value throws. This also raises TextChanged, which copies the index back.
        udPriority.SelectedIndex = EventPriority
        ' EventDelay must lie within the stepper's range, whose Maximum is 10000, or this throws.
        udDelay.Value = EventDelay

        ' A set bit in SessionLocked leaves that session box enabled, and a clear bit disables it.
        ' Sessions only changes through the enabled boxes.
        chkPracticeEnabled.Enabled = SessionInSelection(CInt(chkPracticeEnabled.Tag), MySessionLocked)
        chkQualifyingEnabled.Enabled = SessionInSelection(CInt(chkQualifyingEnabled.Tag), MySessionLocked)
        chkRaceEnabled.Enabled = SessionInSelection(CInt(chkRaceEnabled.Tag), MySessionLocked)
    End Sub

    Public Property SectionName() As String
        Get
            Return MySectionName
        End Get

        Set(ByVal value As String)
            MySectionName = value
        End Set
    End Property

    Public Property Description() As String
        Get
            Return MyDescription
        End Get

        Set(ByVal value As String)
            MyDescription = value
        End Set
    End Property

    Public Property EventEnabled() As Boolean
        Get
            Return MyEventEnabled
        End Get

        Set(ByVal value As Boolean)
            MyEventEnabled = value
        End Set
    End Property

    Public Property EventProbability() As Integer
        Get
            Return MyEventProbability
        End Get

        Set(ByVal value As Integer)
            MyEventProbability = value
        End Set
    End Property

    Public Property EventPriority() As Integer
        Get
            Return MyEventPriority
        End Get

        Set(ByVal value As Integer)
            MyEventPriority = value
        End Set
    End Property

    Public Property EventDelay() As Integer
        Get
            Return MyEventDelay
        End Get

        Set(ByVal value As Integer)
            MyEventDelay = value
        End Set
    End Property

    Public Property Sessions() As Integer
        Get
            Return MySessions
        End Get

        Set(ByVal value As Integer)
            MySessions = value
        End Set
    End Property

    Public Property SessionLocked() As Integer
        Get
            Return MySessionLocked
        End Get

        Set(ByVal value As Integer)
            MySessionLocked = value
        End Set
    End Property

    ''' <summary>
    ''' Tests whether a session's bit (1, 2 or 4) is in a mask from 0 to 7. For example, session 2
    ''' is in 3, 6 and 7. Any other session number, or any mask outside 1 to 7, gives False.
    ''' </summary>
    Private Function SessionInSelection(ByVal iSessionNumber, ByVal iSelectionNumber) As Boolean
        Select Case iSessionNumber
            Case 1
                Return (iSelectionNumber = 1 Or iSelectionNumber = 3 Or iSelectionNumber = 5 Or iSelectionNumber = 7)
            Case 2
                Return (iSelectionNumber = 2 Or iSelectionNumber = 3 Or iSelectionNumber = 6 Or iSelectionNumber = 7)
            Case 4
                Return (iSelectionNumber = 4 Or iSelectionNumber = 5 Or iSelectionNumber = 6 Or iSelectionNumber = 7)
            Case Else
                Return False
        End Select
    End Function

    Private Sub HighlightRow()
        Me.BackColor = OriginalColor
    End Sub

    Private Sub ResetRowHighlight()
        Me.BackColor = Color.Empty
    End Sub

    ' -----------------------------------------------------------------<Row Highlight>

    Private Sub CustomMessage_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MouseEnter
        ' The row raises MouseLeave when the pointer moves onto a child control. Each child's
        ' MouseEnter handler therefore re-applies the highlight.
        HighlightRow()
    End Sub

    Private Sub CustomMessage_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MouseLeave
        ResetRowHighlight()
    End Sub

    Private Sub lblMessageName_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblMessageName.MouseEnter
        HighlightRow()
    End Sub

    Private Sub lblMessageName_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblMessageName.MouseLeave
        ResetRowHighlight()
    End Sub

    Private Sub chkMessageEnabled_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkMessageEnabled.Click
        EventEnabled = chkMessageEnabled.Checked
    End Sub

    Private Sub chkMessageEnabled_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkMessageEnabled.GotFocus
        ' When focus moves between controls in the row, LostFocus resets the highlight and the
        ' next GotFocus restores it.
        HighlightRow()
    End Sub

    Private Sub chkMessageEnabled_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkMessageEnabled.LostFocus
        ResetRowHighlight()
    End Sub

    Private Sub chkMessageEnabled_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkMessageEnabled.MouseEnter
        HighlightRow()
    End Sub

    Private Sub chkMessageEnabled_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkMessageEnabled.MouseLeave
        ResetRowHighlight()
    End Sub

    Private Sub udProbability_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles udProbability.GotFocus
        HighlightRow()
    End Sub

    Private Sub udProbability_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles udProbability.LostFocus
        ResetRowHighlight()
    End Sub

    Private Sub chkPracticeEnabled_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkPracticeEnabled.Click
        ' Sessions is a bit mask built from the check box tags: practice 1, qualifying 2, race 4.
        ' For example, practice plus race gives 5. Click fires after a CheckBox has toggled, so
        ' Checked already holds the new state.
        Me.Sessions = (IIf(chkPracticeEnabled.Checked, 1, 0) * CInt(chkPracticeEnabled.Tag)) + (IIf(chkQualifyingEnabled.Checked, 1, 0) * CInt(chkQualifyingEnabled.Tag)) + (IIf(chkRaceEnabled.Checked, 1, 0) * CInt(chkRaceEnabled.Tag))
    End Sub

    Private Sub chkPracticeEnabled_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkPracticeEnabled.GotFocus
        HighlightRow()
    End Sub

    Private Sub chkPracticeEnabled_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkPracticeEnabled.LostFocus
        ResetRowHighlight()
    End Sub

    Private Sub chkPracticeEnabled_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkPracticeEnabled.MouseEnter
        HighlightRow()
    End Sub

    Private Sub chkPracticeEnabled_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkPracticeEnabled.MouseLeave
        ResetRowHighlight()
    End Sub

    Private Sub chkQualifyingEnabled_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkQualifyingEnabled.Click
        Me.Sessions = (IIf(chkPracticeEnabled.Checked, 1, 0) * CInt(chkPracticeEnabled.Tag)) + (IIf(chkQualifyingEnabled.Checked, 1, 0) * CInt(chkQualifyingEnabled.Tag)) + (IIf(chkRaceEnabled.Checked, 1, 0) * CInt(chkRaceEnabled.Tag))
    End Sub

    Private Sub chkQualifyingEnabled_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkQualifyingEnabled.GotFocus
        HighlightRow()
    End Sub

    Private Sub chkQualifyingEnabled_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkQualifyingEnabled.LostFocus
        ResetRowHighlight()
    End Sub

    Private Sub chkQualifyingEnabled_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkQualifyingEnabled.MouseEnter
        HighlightRow()
    End Sub

    Private Sub chkQualifyingEnabled_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkQualifyingEnabled.MouseLeave
        ResetRowHighlight()
    End Sub

    Private Sub chkRaceEnabled_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkRaceEnabled.Click
        Me.Sessions = (IIf(chkPracticeEnabled.Checked, 1, 0) * CInt(chkPracticeEnabled.Tag)) + (IIf(chkQualifyingEnabled.Checked, 1, 0) * CInt(chkQualifyingEnabled.Tag)) + (IIf(chkRaceEnabled.Checked, 1, 0) * CInt(chkRaceEnabled.Tag))
    End Sub

    Private Sub chkRaceEnabled_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkRaceEnabled.GotFocus
        HighlightRow()
    End Sub

    Private Sub chkRaceEnabled_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkRaceEnabled.LostFocus
        ResetRowHighlight()
    End Sub

    Private Sub chkRaceEnabled_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkRaceEnabled.MouseEnter
        HighlightRow()
    End Sub

    Private Sub chkRaceEnabled_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkRaceEnabled.MouseLeave
        ResetRowHighlight()
    End Sub

    Private Sub udProbability_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles udProbability.ValueChanged
        ' This inverts the constructor's mapping, so a shown 70 is stored as 3.
        EventProbability = (100 - udProbability.Value) / 10
    End Sub

    Private Sub udPriority_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles udPriority.GotFocus
        HighlightRow()
    End Sub

    Private Sub udPriority_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles udPriority.KeyPress
        ' Swallowing typed characters limits changes to the arrow keys and spin buttons. Text that
        ' names no item never reaches SelectedIndex.
        e.Handled = True
    End Sub

    Private Sub udPriority_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles udPriority.LostFocus
        ResetRowHighlight()
    End Sub

    Private Sub udDelay_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles udDelay.GotFocus
        HighlightRow()
    End Sub

    Private Sub udDelay_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles udDelay.KeyPress
        ' Swallowing typed characters keeps the delay on the stepper's increments of 500 within
        ' its range.
        e.Handled = True
    End Sub

    Private Sub udDelay_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles udDelay.LostFocus
        ResetRowHighlight()
    End Sub

    Private Sub udPriority_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles udPriority.TextChanged
        ' TextChanged also fires when the items are rebuilt in ChangeUICulture. The index restored
        ' there is what gets stored.
        EventPriority = udPriority.SelectedIndex
    End Sub

    Private Sub udDelay_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles udDelay.ValueChanged
        EventDelay = udDelay.Value
    End Sub

    ''' <summary>
    ''' Reloads every visible text from the current UI culture. The stored values stay untouched.
    ''' </summary>
    Public Sub ChangeUICulture()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CustomMessage))
        Dim iSelectedPriority As Integer

        ' Layout is suspended so that the several ApplyResources calls relayout the row only once,
        ' at ResumeLayout.
        Me.SuspendLayout()

        ' The index is saved first and restored after the items are rebuilt. The selection is
        ' dropped before Items.Clear, which under Mono keeps the old index and shifts it on each Add.
        iSelectedPriority = Me.udPriority.SelectedIndex

        ' Localize Label
        lblMessageName.Text = My.Resources.messages.ResourceManager.GetString("cm_" & Replace(Me.SectionName, " ", "_"))

        ' Localize "Priority" ComboBox
        udPriority.SelectedIndex = -1
        udPriority.Items.Clear()
        resources.ApplyResources(udPriority, udPriority.Name)
        ' The items must be added in the same order as in InitializeComponent, because the stored
        ' priority is an item index.
        udPriority.Items.Add(resources.GetString(udPriority.Name & ".Items"))
        udPriority.Items.Add(resources.GetString(udPriority.Name & ".Items1"))
        udPriority.Items.Add(resources.GetString(udPriority.Name & ".Items2"))
        udPriority.Items.Add(resources.GetString(udPriority.Name & ".Items3"))
        udPriority.Items.Add(resources.GetString(udPriority.Name & ".Items4"))

        Me.udPriority.SelectedIndex = iSelectedPriority

        ' Localize "Enabled" checkbox
        resources.ApplyResources(chkMessageEnabled, chkMessageEnabled.Name)
        'Localize "Probability Stepper"
        resources.ApplyResources(udProbability, udProbability.Name)
        'Localize "Practice Enabled" checkbox
        resources.ApplyResources(chkPracticeEnabled, chkPracticeEnabled.Name)
        'Localize "Qualifying Enabled" checkbox
        resources.ApplyResources(chkQualifyingEnabled, chkQualifyingEnabled.Name)
        'Localize "Race Enabled" checkbox
        resources.ApplyResources(chkRaceEnabled, chkRaceEnabled.Name)
        'Localize "Delay Stepper"
        resources.ApplyResources(udDelay, udDelay.Name)

        Me.ResumeLayout(True)
    End Sub
End Class
