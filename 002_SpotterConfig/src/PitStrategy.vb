''' <summary>
''' Spreads the race's laps over the start and up to three pit stops, one NumericLeftRight row
''' each, and gives the fuel each of them needs.
''' </summary>
Public Class PitStrategy

    Private MyRaceLaps As Integer 'Number of laps in the race

    Public Enum UnitsOfMesasure
        Liters = 0
        Gallons = 1
    End Enum

    'Property to set the race length; the laps are spread again over the stints
    WriteOnly Property RaceLaps() As Integer
        Set(ByVal value As Integer)
            MyRaceLaps = value
            SpreadLaps()
        End Set
    End Property
    'Property to store how many pit stops the race has
    Property Pitstops() As Integer
        Get
            Return nlrPitstops.Pitstops
        End Get
        Set(ByVal value As Integer)
            nlrPitstops.Pitstops = value
            SpreadLaps()
        End Set
    End Property
    'Property to set how much fuel is spent per lap, handed to every fuel row
    WriteOnly Property FuelLapMultiplier() As Double
        Set(ByVal value As Double)
            nlrStart.FuelPerLapMultiplier = value
            nlrPit1.FuelPerLapMultiplier = value
            nlrPit2.FuelPerLapMultiplier = value
            nlrPit3.FuelPerLapMultiplier = value
        End Set
    End Property
    'Property to set the Unit of Measure displayed by every fuel row
    WriteOnly Property UnitOfMeasure() As UnitsOfMesasure
        Set(ByVal value As UnitsOfMesasure)
            nlrStart.UnitOfMeasure = CType(value, NumericLeftRight.UnitOfMeasures)
            nlrPit1.UnitOfMeasure = CType(value, NumericLeftRight.UnitOfMeasures)
            nlrPit2.UnitOfMeasure = CType(value, NumericLeftRight.UnitOfMeasures)
            nlrPit3.UnitOfMeasure = CType(value, NumericLeftRight.UnitOfMeasures)
        End Set
    End Property

    'Fuel for the start and for each stop: the row's laps times the fuel per lap
    ReadOnly Property InitialFuel() As Double
        Get
            Return nlrStart.Laps * nlrStart.FuelPerLapMultiplier
        End Get
    End Property
    ReadOnly Property Pit1Fuel() As Double
        Get
            Return nlrPit1.Laps * nlrPit1.FuelPerLapMultiplier
        End Get
    End Property
    ReadOnly Property Pit2Fuel() As Double
        Get
            Return nlrPit2.Laps * nlrPit2.FuelPerLapMultiplier
        End Get
    End Property
    ReadOnly Property Pit3Fuel() As Double
        Get
            Return nlrPit3.Laps * nlrPit3.FuelPerLapMultiplier
        End Get
    End Property

    ''' <summary>
    ''' Each stint, the start and each stop, gets the race's laps divided by the number of stints;
    ''' the start also takes the remainder, so 10 laps and 2 stops give 4, 3 and 3. Rows of stops
    ''' past the number of stops get 0 laps and are disabled.
    ''' </summary>
    Private Sub SpreadLaps()
        Dim iStints As Integer = nlrPitstops.Pitstops + 1

        nlrStart.Laps = MyRaceLaps \ iStints + MyRaceLaps Mod iStints
        nlrPit1.Enabled = nlrPitstops.Pitstops > 0
        nlrPit2.Enabled = nlrPitstops.Pitstops > 1
        nlrPit3.Enabled = nlrPitstops.Pitstops > 2
        nlrPit1.Laps = IIf(nlrPit1.Enabled, MyRaceLaps \ iStints, 0)
        nlrPit2.Laps = IIf(nlrPit2.Enabled, MyRaceLaps \ iStints, 0)
        nlrPit3.Laps = IIf(nlrPit3.Enabled, MyRaceLaps \ iStints, 0)
    End Sub

    Private Sub nlrPitstops_ValueChanged() Handles nlrPitstops.ValueChanged
        SpreadLaps()
    End Sub

End Class
