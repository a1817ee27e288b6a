Imports System.ComponentModel

Public Class NumericLeftRight

    ''' <summary>
    ''' Indexed by the UnitOfMeasures value, so this order must match that enum: Liters = 0 is "L",
    ''' Gallons = 1 is "G".
    ''' </summary>
    Private UnitOfMeasureAbbreviations() As String = {"L", "G"} 'Abbreviations for Liters and Gallons resp.

    Private MyLaps As Integer 'Number of laps to display current fuel for
    Private MyPitstops As Integer 'Number of Pitstops so far in the race
    Private MyFuelPerLapMultiplier As Double 'Each lap this much fuel is used
    Private MyType As NumericLeftRightTypes 'Type of control
    Private MyUOM As UnitOfMeasures 'Indicates gallons or liters for display

    'Property to set the Unit of Measure to display
    Property UnitOfMeasure() As UnitOfMeasures
        Get
            Return MyUOM
        End Get
        Set(ByVal value As UnitOfMeasures)
            MyUOM = value
            RefreshDisplay()
        End Set
    End Property
    'Property to store how many pit stops the race has
    Property Pitstops() As Integer
        Get
            Return MyPitstops
        End Get
        Set(ByVal value As Integer)
            ' Pit stops are kept in the range 0 to 3.
            If value > 3 Then value = 3
            If value < 0 Then value = 0
            MyPitstops = value
            RefreshDisplay()
        End Set
    End Property
    'Property to store whether this control is for fuel or pitstops
    Property Type() As NumericLeftRightTypes
        Get
            Return MyType
        End Get
        Set(ByVal value As NumericLeftRightTypes)
            MyType = value
            RefreshDisplay()
        End Set
    End Property
    'Property to store how many laps to display fuel for
    Property Laps() As Integer
        Get
            Return MyLaps
        End Get
        Set(ByVal value As Integer)
            'Bounds check
            If value < 0 Then value = 0 'If less than 0 then 0
            ' Laps has no upper bound.
            MyLaps = value
            RefreshDisplay()
        End Set
    End Property
    'Property to store how much fuel is spent per lap
    Property FuelPerLapMultiplier() As Double
        Get
            Return MyFuelPerLapMultiplier
        End Get
        Set(ByVal value As Double)
            MyFuelPerLapMultiplier = value
            RefreshDisplay()
        End Set
    End Property

    'Called by the increment button
    Sub Increment(ByVal Sender As Object, ByVal e As EventArgs) Handles btnIncrement.Click
        'Increment Laps or Pitstops depending
        Select Case Type
            ' Goes through the property setter, so clamping and RefreshDisplay still apply.
            Case NumericLeftRightTypes.Fuel
                Laps += 1
            Case NumericLeftRightTypes.Pitstop
                ' ValueChanged is still raised when the clamp leaves the value unchanged, e.g. at
                ' 3 pit stops.
                Pitstops += 1
        End Select
        'Call the ValueChanged event so the parent can decide what to do
        RaiseEvent ValueChanged()
    End Sub
    'Called by the decrement button
    Sub Decrement(ByVal Sender As Object, ByVal e As EventArgs) Handles btnDecrement.Click
        'Decrement Laps or Pitstops depending on type.
        Select Case Type
            Case NumericLeftRightTypes.Fuel
                Laps -= 1
            Case NumericLeftRightTypes.Pitstop
                Pitstops -= 1
        End Select
        'Call the ValueChange event so the parent can decide what to do.
        RaiseEvent ValueChanged()
    End Sub
    'Updates the main textbox on the control.
    Private Sub RefreshDisplay()
        Select Case Type
            ' Shows laps times fuel per lap with two decimals, then the unit and lap count, e.g. 3
            ' laps at 2.5 gives "7.50 L (3 " plus the lblLaps text and ")".
            Case NumericLeftRightTypes.Fuel
                'Display of fuel for the Number of Laps
                txtDisplay.Text = String.Format("{0:0.00}", MyLaps * MyFuelPerLapMultiplier) & " " & UnitOfMeasureAbbreviations(UnitOfMeasure) & " (" & MyLaps & " " & lblLaps.Text & ")"
            Case NumericLeftRightTypes.Pitstop
                'Display of Number of Pitstops
                txtDisplay.Text = String.Format("{0:0}", MyPitstops)
        End Select
    End Sub

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        MyLaps = 1
        ' Fields are set directly so the display refreshes only once, at the end.
        MyPitstops = 0
        MyFuelPerLapMultiplier = 1.0
        MyType = NumericLeftRightTypes.Fuel

        RefreshDisplay()
    End Sub

    ''' <summary>
    ''' No member is 0, so the constructor sets MyType explicitly; with neither value,
    ''' RefreshDisplay writes nothing.
    ''' </summary>
    Public Enum NumericLeftRightTypes
        Pitstop = 1
        Fuel = 2
    End Enum
    Public Enum UnitOfMeasures
        Liters = 0
        Gallons = 1
    End Enum

    'Event to be raised on change so parents can do their bit
    Public Event ValueChanged()

    'Disallow typing of numbers directly in the textbox
    Private Sub txtDisplay_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDisplay.GotFocus
        ' Moving focus away keeps the caret out of the textbox.
        btnIncrement.Focus()
    End Sub
    Private Sub txtDisplay_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtDisplay.KeyPress
        'Handle all key presses everytime. (Disallow editing).
        e.Handled = True
    End Sub

    Public Sub ChangeUICulture()
        'Call the Resource Manager for the current language version of the Numeric control
        Dim resources As ComponentResourceManager = New ComponentResourceManager(GetType(NumericLeftRight))
        'Pause the layout system while we change things over
        Me.SuspendLayout()
        Dim i As Integer
        For i = 0 To Me.Controls.Count - 1
            ' Resources are looked up by each control's Name, so renaming a control breaks its
            ' translation.
            resources.ApplyResources(Me.Controls.Item(i), Me.Controls.Item(i).Name)
        Next
        ' Runs after the resources are reapplied so the fuel text picks up the translated lblLaps
        ' text.
        RefreshDisplay()
        'Resume the layout system
        Me.ResumeLayout(True)
    End Sub

End Class
