''' <summary>
''' The virus's properties, the player's score and the world totals of one game.
''' </summary>
Public Class VirusData
    Public Property Name As String
    Public Property BasicR0 As Double
    Public Property BasicIFR As Double
    Public Property BasicRecoveryRate As Double
    Public Property LockdownEffectiveness As Double
    Public Property FearFactorCoefficient As Double
    Public Property VacccineCoefficient As Double
    Public Property Displaytype As String
    Public Property TicksRemaining As Integer
    ''' <summary>
    ''' Index into the game form's Questions list of the question now on show.
    ''' </summary>
    Public Property QuestionIndexCurrent As Integer
    Public Property QuestionNext As Boolean
    Public Property QuestionCooldown As Integer
    ''' <summary>
    ''' Three right answers in a row earn one buff, and two wrong answers in a row mutate the virus;
    ''' an answer the other way breaks the run.
    ''' </summary>
    Public Property ScoringStreakRight As Integer
    Public Property ScoringStreakWrong As Integer
    Public Property ScoringTotalRight As Integer
    Public Property ScoringTotalWrong As Integer
    Public Property ScoringBuffsAvailable As Integer
    Public Property VaccineProgress As Double
    Public Property VaccineisReady As Boolean
    ''' <summary>
    ''' World totals are Long, like the zone head counts.
    ''' </summary>
    Public Property GlobalDead As Long
    Public Property GlobalInfected As Long
    Public Property GlobalHealthy As Long
    Public Property GlobalVaccinated As Long
End Class
