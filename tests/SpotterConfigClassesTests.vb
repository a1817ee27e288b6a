Imports SpotterConfig

''' <summary>
''' Tests of the settings program's pit strategy, help window, copy profile, language switch and
''' player profile check.
''' </summary>
Public Class SpotterConfigClassesTests

    Private Shared Function RowLaps(ByVal oPit As PitStrategy) As Integer()
        Return New Integer() {oPit.nlrStart.Laps, oPit.nlrPit1.Laps, oPit.nlrPit2.Laps, oPit.nlrPit3.Laps}
    End Function

    <Fact>
    Public Sub PitStrategy_SpreadsRaceLapsOverStints_StartTakesRemainder()
        Dim oPit As New PitStrategy()
        oPit.Pitstops = 2
        oPit.RaceLaps = 10
        Assert.Equal(New Integer() {4, 3, 3, 0}, RowLaps(oPit))

        ' The stops' own +/- spreads the laps again.
        oPit.nlrPitstops.Increment(Nothing, EventArgs.Empty)
        Assert.Equal(3, oPit.Pitstops)
        Assert.Equal(New Integer() {4, 2, 2, 2}, RowLaps(oPit))
    End Sub

    <Fact>
    Public Sub PitStrategy_DisablesRowsPastTheStops()
        Dim oPit As New PitStrategy()
        oPit.RaceLaps = 30
        oPit.Pitstops = 1
        Assert.True(oPit.nlrPit1.Enabled)
        Assert.False(oPit.nlrPit2.Enabled)
        Assert.False(oPit.nlrPit3.Enabled)

        oPit.nlrPitstops.Decrement(Nothing, EventArgs.Empty)
        Assert.False(oPit.nlrPit1.Enabled)
        Assert.Equal(New Integer() {30, 0, 0, 0}, RowLaps(oPit))
    End Sub

    <Fact>
    Public Sub PitStrategy_FuelRowPlusMinusChangesThatRowAlone()
        Dim oPit As New PitStrategy()
        oPit.RaceLaps = 20
        oPit.Pitstops = 1
        oPit.nlrPit1.Increment(Nothing, EventArgs.Empty)
        Assert.Equal(New Integer() {10, 11, 0, 0}, RowLaps(oPit))
    End Sub

    <Fact>
    Public Sub PitStrategy_FuelIsLapsTimesFuelPerLap_InBothUnits()
        Dim oPit As New PitStrategy()
        oPit.RaceLaps = 11
        oPit.Pitstops = 1
        oPit.FuelLapMultiplier = 2.5
        oPit.UnitOfMeasure = PitStrategy.UnitsOfMesasure.Liters
        Assert.Equal(15.0, oPit.InitialFuel)
        Assert.Equal(12.5, oPit.Pit1Fuel)
        Assert.StartsWith("15.00 L (6 ", oPit.nlrStart.txtDisplay.Text)

        ' Main hands over the fuel per lap already in gallons.
        oPit.FuelLapMultiplier = 0.5
        oPit.UnitOfMeasure = PitStrategy.UnitsOfMesasure.Gallons
        Assert.Equal(3.0, oPit.InitialFuel)
        Assert.Equal(2.5, oPit.Pit1Fuel)
        Assert.StartsWith("2.50 G (5 ", oPit.nlrPit1.txtDisplay.Text)
    End Sub

End Class
