''' <summary>
''' One zone of the world map. Head counts are Long because several zones pass two billion
''' once summed.
''' </summary>
Public Class GeographyData
    Public Property Name As String
    Public Property StartingPopulation As Long
    Public Property CurrentPopulation As Long
    Public Property CurrentInfected As Long
    Public Property CurrentDead As Long
    Public Property CurrentVaccinated As Long
    Public Property CurrentVaccinationProduction As Double
    Public Property CurrentIsLockedDown As Boolean
    ''' <summary>
    ''' Whole ticks, so that the countdown in UpdateInfectionsData reaches exactly 0.
    ''' </summary>
    Public Property CurrentLockDownTimer As Integer
    Public Property StatMortalityCoefficient As Double
    Public Property StatLockdownEffectivenessCoefficient As Double
    Public Property StatMovementCoefficient As Double
    Public Property StatVaccineProductionCoefficient As Double
    Public Property StatSelectionProbability As Double
    Public Property StatFearFactor As Double
End Class
