''' <summary>
''' Drives the real VirusGameForm through the Play helpers: each test builds a game, clicks its
''' buttons and calls its tick handler directly, then checks labels, colours, zone figures and the
''' message boxes DialogAnswerer recorded. Virus is a global that every form reads, so each test
''' starts from a fresh one. NewGame also reseeds the random generator, so figures such as the first
''' spread or lockdown lengths repeat from run to run. xUnit builds a new instance per test, so
''' Dispose runs after each one and disposes every form still open, leaving nothing for the next
''' test.
''' </summary>
Public Class GameTests
    Implements IDisposable

    Private ReadOnly Answerer As New DialogAnswerer

    Public Sub Dispose() Implements IDisposable.Dispose
        Answerer.Answer = DialogResult.Yes
        CloseAll()
        Answerer.Dispose()
    End Sub

    ''' <summary>
    ''' An empty name takes Form1_Load's fallback, because Main turns "" into Nothing.
    ''' </summary>
    <Theory>
    <InlineData("Blight", "Blight")>
    <InlineData("", "Idiot who cant follow instructions")>
    Public Sub StartAsksForTheNameAndShowsTheVirusAndAQuestion(Typed As String, Shown As String)
        ' Main reads the global Virus, so a fresh one keeps figures from earlier tests out.
        Virus = New VirusData
        Answerer.InputText = Typed
        ' Yes answers the exit prompt that Game.Close raises below, so the form can close and
        ' Application.Run in Main returns.
        Answerer.Answer = DialogResult.Yes
        Dim Seen As New List(Of String)
        Dim FirstZone As GeographyData = Nothing
        Dim Asked As QuestionsData = Nothing
        ' Application.Run blocks until the game closes, so the checks run from a timer that ticks
        ' inside that same message loop.
        Using Player As New Timer With {.Interval = 50}
            AddHandler Player.Tick,
                Sub()
                    Dim Game = Application.OpenForms.OfType(Of VirusGameForm)().FirstOrDefault()
                    ' The figures are filled in once the first message box of Form1_Load is answered.
                    If Game IsNot Nothing AndAlso Game.LabelVirusTicksLeft.Text <> "Ticks left:" Then
                        ' Stopped first, so that the modal exit prompt raised by Game.Close, which
                        ' pumps messages, cannot run this handler a second time.
                        Player.Stop()
                        Asked = Game.Questions(Virus.QuestionIndexCurrent)
                        Seen.AddRange({Game.LabelVirusIFR.Text, Game.LabelVirusR0.Text, Game.LabelVirusRecoveryRate.Text, Game.LabelVirusLockdown.Text, Game.LabelVirusVaccineRate.Text, Game.LabelVirusTicksLeft.Text,
                                       Game.RichTextBoxQuestion.Text, Game.ButtonQuestionA.Text, Game.ButtonQuestionB.Text, Game.ButtonQuestionC.Text, Game.ButtonQuestionD.Text})
                        ' Main seeds from the clock, so the start zone is read from the game
                        ' rather than fixed; Single also checks that exactly one zone is infected.
                        FirstZone = Game.Continents.Single(Function(Zone) Zone.CurrentInfected > 0)
                        Game.Close()
                    End If
                End Sub
            Player.Start()
            GameGlobals.Main()
        End Using

        ' These starting figures do not depend on the random start zone.
        Assert.Equal({"IFR: 0.01", "R0: 0.22", "RR: 0.05", "LC: 3", "VC: 1", "Ticks Left: 700",
                      Asked.Question, Asked.AnswerA, Asked.AnswerB, Asked.AnswerC, Asked.AnswerD}, Seen)
        ' The boxes come in order: the name prompt from Main, the discovery message that comes
        ' before the figures, and the exit prompt from Game.Close.
        Assert.Equal({"Name your virus:", Shown + " has been discovered in " + FirstZone.Name + "!", "Are you sure you want to end the game?"}, Answerer.Messages)
    End Sub

    <Fact>
    Public Sub StartTheGameUnlocksAnswersAndBuffsAndRunsTheTimer()
        Dim Game = NewGame()
        Dim Asked = Game.RichTextBoxQuestion.Text
        ' A buff is made available, so the vaccine click below could spend it if clicks counted
        ' before the start.
        Virus.ScoringBuffsAvailable = 1
        AnswerButton(Game, True).PerformClick()
        Game.ButtonBuffVaccine.PerformClick()
        ' Before Start The Game! is clicked, answer and buff clicks change nothing: same question,
        ' grey button, no score, no spent buff, unchanged coefficient, and the timer stays off.
        Assert.Equal(Asked, Game.RichTextBoxQuestion.Text)
        Assert.Equal(Color.Gainsboro, AnswerButton(Game, True).BackColor)
        Assert.Equal(0, Virus.ScoringTotalRight)
        Assert.Equal(1, Virus.ScoringBuffsAvailable)
        Assert.Equal(1.0, Virus.VacccineCoefficient)
        Assert.False(Game.Timer1.Enabled)

        Game.Button1.PerformClick()
        Assert.True(Game.Timer1.Enabled)
        Assert.False(Game.Button1.Visible)
        ' A count set directly does not show the buff buttons.
        Assert.DoesNotContain(BuffButtons(Game), Function(Shown) Shown.Visible)
        AnswerButton(Game, True).PerformClick()
        Assert.Equal(1, Virus.ScoringTotalRight)
    End Sub

    <Fact>
    Public Sub AnsweringColoursTheButtonAndTheNextQuestionComesTwoTicksLater()
        Dim Game = NewGame()
        StartGame(Game)
        ' Each answer removes its question from Questions, so the count drops by one.
        Dim Count = Game.Questions.Count
        Dim Right = AnswerButton(Game, True)
        Right.PerformClick()
        Assert.Equal(Color.LawnGreen, Right.BackColor)
        Assert.Equal(Count - 1, Game.Questions.Count)
        ' A second click during the pause does not count.
        AnswerButton(Game, False).PerformClick()
        Assert.Equal(0, Virus.ScoringTotalWrong)

        ' The next question appears on the second tick after an answer, not the first; then the
        ' button colour resets and one right answer shows as 2 on ProgressBar1.
        Dim Answered = Game.RichTextBoxQuestion.Text
        Tick(Game)
        Assert.Equal(Answered, Game.RichTextBoxQuestion.Text)
        Tick(Game)
        Assert.NotEqual(Answered, Game.RichTextBoxQuestion.Text)
        Assert.Equal(Color.Gainsboro, Right.BackColor)
        Assert.Equal(2, Game.ProgressBar1.Value)

        ' The wrong button is A, or B when A is the right one.
        Dim Wrong = AnswerButton(Game, False)
        Wrong.PerformClick()
        Assert.Equal(Color.Salmon, Wrong.BackColor)
        Assert.Equal(1, Virus.ScoringTotalRight)
        Assert.Equal(1, Virus.ScoringTotalWrong)
    End Sub

    <Fact>
    Public Sub OnlyThreeRightAnswersInARowEarnABuff()
        Dim Game = NewGame()
        StartGame(Game)
        ' The wrong answer in the middle breaks the run, so neither pair of right answers reaches
        ' three.
        For Each RightAnswer In {True, True, False, True, True}
            AnswerAndWait(Game, RightAnswer)
        Next
        Assert.Equal(0, Virus.ScoringBuffsAvailable)
        Assert.False(Game.ButtonBuffLockdown.Visible)

        ' A third right answer in a row earns the buff and shows every buff button.
        AnswerAndWait(Game, True)
        Assert.Equal(1, Virus.ScoringBuffsAvailable)
        Assert.Equal("Buffs: 1", Game.LabelBuffsNum.Text)
        Assert.All(BuffButtons(Game), Sub(Shown) Assert.True(Shown.Visible))
    End Sub

    <Fact>
    Public Sub OnlyTwoWrongAnswersInARowMutateTheVirus()
        Dim Game = NewGame()
        StartGame(Game)
        Dim Labels = {Game.LabelVirusIFR, Game.LabelVirusR0, Game.LabelVirusRecoveryRate, Game.LabelVirusVaccineRate}
        Dim Before = Labels.Select(Function(Shown) Shown.Text).ToList()
        ' The right answer between the two wrong ones breaks the run, so no mutation yet.
        For Each RightAnswer In {False, True, False}
            AnswerAndWait(Game, RightAnswer)
        Next
        Assert.DoesNotContain(Answerer.Messages, Function(Message) Message.Contains("is becoming stronger"))

        AnswerAndWait(Game, False)
        ' The mutation message ends with the new value after its last space.
        Dim Mutation = Answerer.Messages.Single(Function(Message) Message.StartsWith("Blight is becoming stronger, "))
        ' Exactly one of the four figures changes, and its label shows that value rounded to four
        ' places.
        Dim Changed = Enumerable.Range(0, Labels.Length).Where(Function(Index) Labels(Index).Text <> Before(Index)).ToList()
        Assert.Single(Changed)
        Assert.EndsWith(" " + CStr(Math.Round(Val(Mutation.Substring(Mutation.LastIndexOf(" ") + 1)), 4)), Labels(Changed(0)).Text)
    End Sub

    <Fact>
    Public Sub FortyRightAnswersFindTheVaccineAndEveryZoneIsVaccinated()
        Dim Game = NewGame()
        StartGame(Game)
        ' Forty-one answers, one past forty, check with Single that the vaccine message is not
        ' shown a second time.
        For Answered = 1 To 41
            AnswerAndWait(Game, True)
        Next
        Assert.Equal(100, Game.ProgressBar1.Value)
        Assert.Single(Answerer.Messages, "A vaccine for Blight has now been found!!")

        Tick(Game, 10)
        ' Small zones make less than one dose a tick, which must still add up.
        Assert.All(Game.Continents, Sub(Zone) Assert.InRange(Zone.CurrentVaccinated, 1, Zone.CurrentPopulation))
        ' The vaccinated box is the sum over all zones, formatted with digit grouping.
        Assert.Equal(Game.Continents.Sum(Function(Zone) Zone.CurrentVaccinated).ToString("N0"), Game.TextBoxNumberVaccinated.Text)
    End Sub

    <Fact>
    Public Sub BuffsChangeTheirFiguresAndCountDown()
        Dim Game = NewGame()
        StartGame(Game)
        ' Fifteen right answers make five runs of three, hence five buffs.
        For Answered = 1 To 15
            AnswerAndWait(Game, True)
        Next
        Assert.Equal("Buffs: 5", Game.LabelBuffsNum.Text)

        Game.ButtonBuffLockdown.PerformClick()
        ' The lockdown buff locks every zone at once.
        Assert.All(Game.Continents, Sub(Zone) Assert.True(Zone.CurrentIsLockedDown))
        Assert.Equal("Buffs: 4", Game.LabelBuffsNum.Text)
        Game.ButtonBuffVaccine.PerformClick()
        Game.ButtonBuffIFR.PerformClick()
        Game.ButtonBuffR0.PerformClick()
        ' Propaganda is still shown while one buff is left; all buttons hide only once the count
        ' reaches 0.
        Assert.True(Game.ButtonBuffPropaganda.Visible)
        Game.ButtonBuffPropaganda.PerformClick()
        Assert.Equal("Buffs: 0", Game.LabelBuffsNum.Text)
        Assert.DoesNotContain(BuffButtons(Game), Function(Shown) Shown.Visible)

        Tick(Game)
        ' The figures change only on the next tick: VC 1 to 1.3 is ×1.3, IFR 0.01 to 0.008 is
        ' ×0.8, R0 0.22 to 0.1913 is 0.22 / 1.15 rounded to four places, and LC 3 to 3.75 is
        ' ×1.25.
        Assert.Equal({"VC: 1.3", "IFR: 0.008", "R0: 0.1913", "LC: 3.75"}, {Game.LabelVirusVaccineRate.Text, Game.LabelVirusIFR.Text, Game.LabelVirusR0.Text, Game.LabelVirusLockdown.Text})
        Assert.False(Game.ButtonBuffLockdown.Visible)
    End Sub

    <Fact>
    Public Sub LockdownEndsAfterItsWholeTicksAndBorderStatusShowsIt()
        Dim Game = NewGame()
        StartGame(Game)
        ' One tick runs before the lockdown buff is spent, then CheckBox1 turns on the border
        ' view.
        Virus.ScoringBuffsAvailable = 1
        Tick(Game)
        Game.ButtonBuffLockdown.PerformClick()
        Game.CheckBox1.Checked = True
        ' Continents(0) is Europe and Continents(1) is North America in the form's list.
        Dim NorthAmerica = Game.Continents(1)
        Dim Europe = Game.Continents(0)
        ' With CheckBox1 on, a locked zone's button gets a red border.
        Assert.Equal(Color.Red, ZoneButton(Game, NorthAmerica).FlatAppearance.BorderColor)

        ' 15 * sqrt(0.5) is 10.6: North America stays locked for 11 ticks, Europe for 21.
        Tick(Game, 10)
        Assert.True(NorthAmerica.CurrentIsLockedDown)
        ' The eleventh tick lifts North America's lockdown and turns its border black, while
        ' Europe's stays red.
        Tick(Game)
        Assert.False(NorthAmerica.CurrentIsLockedDown)
        Assert.Equal(Color.Black, ZoneButton(Game, NorthAmerica).FlatAppearance.BorderColor)
        Assert.Equal(Color.Red, ZoneButton(Game, Europe).FlatAppearance.BorderColor)
        ' Ten more ticks make 21, the end of Europe's lockdown.
        Tick(Game, 10)
        Assert.False(Europe.CurrentIsLockedDown)

        ' Turning CheckBox1 off draws every border black.
        Game.CheckBox1.Checked = False
        Assert.All(Game.Continents, Sub(Zone) Assert.Equal(Color.Black, ZoneButton(Game, Zone).FlatAppearance.BorderColor))
    End Sub

    <Fact>
    Public Sub TicksGrowSpreadAndKillAndTheDisplaysFollow()
        Dim Game = NewGame()
        StartGame(Game)
        Dim FirstZone = Game.Continents.Single(Function(Zone) Zone.CurrentInfected > 0)
        Tick(Game)
        ' With the fixed seed, one tick leaves 3 infected in the start zone.
        Assert.Equal(3, FirstZone.CurrentInfected)

        Dim Ticks = 1
        ' The 700 bound is the game's whole length, so the loop cannot run past the end.
        Do While Not Answerer.Messages.Any(Function(Message) Message.Contains(" has spread to ")) AndAlso Ticks < 700
            Tick(Game)
            Ticks += 1
        Loop
        Dim Spread = Answerer.Messages.Single(Function(Message) Message.Contains(" has spread to "))
        ' The message must name exactly one zone, matched against the full text.
        Dim NewZone = Game.Continents.Single(Function(Zone) Spread = "Blight has spread to " + Zone.Name + "!")
        Assert.True(NewZone.CurrentInfected > 0)
        Assert.True(FirstZone.CurrentDead > 0)
        ' Deaths are taken off the population: CurrentPopulation is StartingPopulation less
        ' CurrentDead.
        Assert.Equal(FirstZone.StartingPopulation - FirstZone.CurrentDead, FirstZone.CurrentPopulation)

        ' Ticks includes the first tick, so the label shows 700 minus every tick run.
        Assert.Equal("Ticks Left: " + CStr(700 - Ticks), Game.LabelVirusTicksLeft.Text)
        Dim Infected = Game.Continents.Sum(Function(Zone) Zone.CurrentInfected)
        Assert.Equal(Infected.ToString("N0"), Game.TextBoxNumberInfected.Text)
        Assert.Equal(Game.Continents.Sum(Function(Zone) Zone.CurrentDead).ToString("N0"), Game.TextBoxNumberDead.Text)
        ' Healthy is the living population less the infected.
        Assert.Equal((Game.Continents.Sum(Function(Zone) Zone.CurrentPopulation) - Infected).ToString("N0"), Game.TextBoxNumberHealthy.Text)
        Assert.Contains("Infected " + FirstZone.CurrentInfected.ToString("N0"), Game.ToolTip1.GetToolTip(ZoneButton(Game, FirstZone)))
    End Sub

    <Fact>
    Public Sub DisplayButtonsRecolourTheMap()
        Dim Game = NewGame()
        StartGame(Game)
        ' With this seed, twenty ticks still leave a single infected zone.
        Tick(Game, 20)
        Dim Infected = Game.Continents.Single(Function(Zone) Zone.CurrentInfected > 0)
        Dim Healthy = Game.Continents.First(Function(Zone) Zone.CurrentInfected = 0)

        Game.ButtonDisplayCasesAny.PerformClick()
        ' In the any-cases view, an infected zone is red 200,0,0 and a clean one green 0,160,0;
        ' the chosen view's button turns white and the others grey.
        Assert.Equal(Color.FromArgb(200, 0, 0), ZoneButton(Game, Infected).BackColor)
        Assert.Equal(Color.FromArgb(0, 160, 0), ZoneButton(Game, Healthy).BackColor)
        Assert.Equal(Color.White, Game.ButtonDisplayCasesAny.BackColor)

        Game.ButtonDisplayCasesProp.PerformClick()
        ' In the proportional view, share = (infected / population) ^ 0.2, red = share × 200,
        ' green = (1 − share) × 160; for 1 in 100,000 the share is 0.1, giving red 20 and green
        ' 144.
        Dim Share = (Infected.CurrentInfected / Infected.CurrentPopulation) ^ 0.2
        Assert.Equal(Color.FromArgb(CInt(Share * 200), CInt((1 - Share) * 160), 0), ZoneButton(Game, Infected).BackColor)
        Assert.Equal({Color.Gray, Color.White}, {Game.ButtonDisplayCasesAny.BackColor, Game.ButtonDisplayCasesProp.BackColor})

        Game.ButtonDisplayDeathsProp.PerformClick()
        ' In the deaths view a zone without deaths stays green, and the infected zone, which has
        ' deaths, does not.
        Assert.Equal(Color.FromArgb(0, 160, 0), ZoneButton(Game, Healthy).BackColor)
        Assert.NotEqual(Color.FromArgb(0, 160, 0), ZoneButton(Game, Infected).BackColor)

        Game.ButtonDisplayVaccProp.PerformClick()
        ' No one is vaccinated yet, and the vaccination view shows every zone as 160,0,0.
        Assert.All(Game.Continents, Sub(Zone) Assert.Equal(Color.FromArgb(160, 0, 0), ZoneButton(Game, Zone).BackColor))
        Assert.Equal({Color.Gray, Color.Gray, Color.White}, {Game.ButtonDisplayCasesProp.BackColor, Game.ButtonDisplayDeathsProp.BackColor, Game.ButtonDisplayVaccProp.BackColor})
    End Sub

    <Fact>
    Public Sub WhenTheTicksRunOutTheStatsShowAndClosingThemEndsTheProgram()
        Dim Game = NewGame()
        StartGame(Game)
        ' Two answers take four ticks, so 696 more make 700, and the label shows 0 while the game
        ' is still running.
        AnswerAndWait(Game, True)
        AnswerAndWait(Game, False)
        Tick(Game, 696)
        Assert.Equal("Ticks Left: 0", Game.LabelVirusTicksLeft.Text)
        Assert.Empty(Application.OpenForms.OfType(Of GameEndStats)())
        ' The stats window must show these totals as they stood before the ending tick.
        Dim Totals = {Game.TextBoxNumberDead.Text, Game.TextBoxNumberInfected.Text, Game.TextBoxNumberHealthy.Text, Game.TextBoxNumberVaccinated.Text}
        ' The 701st tick opens GameEndStats and only hides the game.
        Tick(Game)
        Dim Stats = Application.OpenForms.OfType(Of GameEndStats)().Single()
        Assert.False(Game.Visible)
        Assert.Equal({"Virus: Blight", "Questions right: 1", "Questions wrong: 1",
                      "Dead: " + Totals(0), "Infected: " + Totals(1), "Healthy: " + Totals(2), "Vaccinated: " + Totals(3)},
                     {Stats.LabelVirusName.Text, Stats.LabelTotalRight.Text, Stats.LabelTotalWrong.Text,
                      Stats.LabelDead.Text, Stats.LabelInfected.Text, Stats.LabelHealthy.Text, Stats.LabelVaccinated.Text})

        ' Closing the stats window calls Application.Exit, which also closes the hidden game.
        Stats.Close()
        Assert.Empty(Application.OpenForms)
        ' Application.Exit leaves a quit message, which would end the next test's first message box.
        Application.DoEvents()
        ' The game closes without its end-game prompt.
        Assert.DoesNotContain("Are you sure you want to end the game?", Answerer.Messages)
    End Sub

    <Fact>
    Public Sub ClosingTheGameAsksFirstAndOnlyYesEndsIt()
        Dim Game = NewGame()
        StartGame(Game)
        ' The timer is started so the test can show that a refused close leaves it running.
        Game.Timer1.Start()
        Answerer.Answer = DialogResult.No
        ' No cancels the close: the game stays visible and its timer keeps running.
        Game.Close()
        Assert.Equal("Are you sure you want to end the game?", Answerer.Messages.Last())
        Assert.Equal("Exit Game", Answerer.Captions.Last())
        Assert.True(Game.Visible)
        Assert.True(Game.Timer1.Enabled)

        Answerer.Answer = DialogResult.Yes
        ' Yes lets the close go through and dispose the form, so the prompt has been asked twice
        ' in all.
        Game.Close()
        Assert.Equal(2, Answerer.Messages.Where(Function(Message) Message = "Are you sure you want to end the game?").Count())
        Assert.True(Game.IsDisposed)
    End Sub

    <Fact>
    Public Sub TheLastQuestionIsAskedBeforeTheQuizEnds()
        Dim Game = NewGame()
        StartGame(Game)
        ' Answer until one question is left.
        Do While Game.Questions.Count > 1
            AnswerAndWait(Game, True)
        Loop
        ' That last question is on show with its buttons, and the all-done message has not
        ' appeared yet.
        Dim Last = Game.Questions(0)
        Assert.Equal(Last.Question, Game.RichTextBoxQuestion.Text)
        Assert.True(Game.ButtonQuestionA.Visible)
        Assert.DoesNotContain("You got through all the questions! sit back and wait!", Answerer.Messages)

        Dim Right = AnswerButton(Game, True)
        Right.PerformClick()
        Assert.Equal(Color.LawnGreen, Right.BackColor)
        ' Answering it empties Questions, but the all-done message waits for the same two-tick
        ' pause, and then every answer button is hidden.
        Assert.Empty(Game.Questions)
        Tick(Game)
        Assert.DoesNotContain("You got through all the questions! sit back and wait!", Answerer.Messages)
        Tick(Game)
        Assert.Equal("You got through all the questions! sit back and wait!", Answerer.Messages.Last())
        Assert.False(Game.ButtonQuestionA.Visible OrElse Game.ButtonQuestionB.Visible OrElse Game.ButtonQuestionC.Visible OrElse Game.ButtonQuestionD.Visible)
    End Sub
End Class
