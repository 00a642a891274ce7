Module GameGlobals
    ''' <summary>
    ''' The name the player gives at the start; Nothing lets Form1_Load use its fallback name.
    ''' </summary>
    Public VirusName As String
    Public Virus As New VirusData

    Sub Main()
        VirusName = InputBox("Name your virus:", "New Virus")
        If VirusName = "" Then VirusName = Nothing
        Randomize()
        Application.Run(New VirusGameForm)
    End Sub
End Module
