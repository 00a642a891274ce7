''' <summary>
''' The end-of-game window. The game window is only hidden behind it, so closing this one ends
''' the program.
''' </summary>
Public Class GameEndStats
    Private Sub GameEndStats_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LabelVirusName.Text = "Virus: " + Virus.Name
        LabelTotalRight.Text = "Questions right: " + CStr(Virus.ScoringTotalRight)
        LabelTotalWrong.Text = "Questions wrong: " + CStr(Virus.ScoringTotalWrong)
        LabelDead.Text = "Dead: " + Virus.GlobalDead.ToString("N0")
        LabelInfected.Text = "Infected: " + Virus.GlobalInfected.ToString("N0")
        LabelHealthy.Text = "Healthy: " + Virus.GlobalHealthy.ToString("N0")
        LabelVaccinated.Text = "Vaccinated: " + Virus.GlobalVaccinated.ToString("N0")
    End Sub

    Private Sub GameEndStats_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        Application.Exit()
    End Sub
End Class
