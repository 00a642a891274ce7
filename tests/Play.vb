' Every window of the game shares one message loop and the global Virus, so the tests run one
' at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Answers each message box or input box that opens, as a player would, and keeps its caption
''' and text. It only acts while a message loop runs, which every open box has.
''' </summary>
Public Class DialogAnswerer
    Implements IDisposable

    Public ReadOnly Messages As New List(Of String)
    Public ReadOnly Captions As New List(Of String)
    Public Answer As DialogResult = DialogResult.OK
    Public InputText As String = ""
    Private ReadOnly Answered As New HashSet(Of Form)
    Private WithEvents Ticker As New Timer With {.Interval = 20}

    Public Sub New()
        Ticker.Start()
    End Sub

    Private Sub Ticker_Tick(sender As Object, e As EventArgs) Handles Ticker.Tick
        For Each Box In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal AndAlso Not Answered.Contains(f)).ToList()
            Answered.Add(Box)
            Captions.Add(Box.Text)
            Dim Entry = Box.Controls.OfType(Of TextBox)().FirstOrDefault()
            If Entry Is Nothing Then
                Messages.Add(CStr(Box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Box)))
                Box.DialogResult = Answer
            Else
                Messages.Add(Box.Controls.OfType(Of Label)().First().Text)
                Entry.Text = InputText
                Box.DialogResult = DialogResult.OK
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Ticker.Dispose()
    End Sub
End Class

''' <summary>
''' Plays VirusGameForm the way the program shows it: Show(), button clicks, and its own
''' Timer1_Tick for each tick of the epidemic.
''' </summary>
Public Module Play
    Public Function NewGame() As VirusGameForm
        Virus = New VirusData
        VirusName = "Blight"
        Rnd(-1)
        Randomize(1)
        Dim Game As New VirusGameForm
        Game.Show()
        Return Game
    End Function

    ''' <summary>
    ''' Clicks Start The Game!, then stops the real timer so that the test runs each tick itself;
    ''' Tick stops it again after a spread message has restarted it.
    ''' </summary>
    Public Sub StartGame(Game As VirusGameForm)
        Game.Button1.PerformClick()
        Game.Timer1.Stop()
    End Sub

    Public Sub Tick(Game As VirusGameForm, Optional Count As Integer = 1)
        Dim TickHandler = GetType(VirusGameForm).GetMethod("Timer1_Tick", BindingFlags.NonPublic Or BindingFlags.Instance)
        For Counter = 1 To Count
            TickHandler.Invoke(Game, {Game.Timer1, EventArgs.Empty})
            Game.Timer1.Stop()
        Next
    End Sub

    Public Function AnswerButton(Game As VirusGameForm, Right As Boolean) As Button
        Dim Correct = Game.Questions(Virus.QuestionIndexCurrent).Correct
        Dim Letter = If(Right, Correct, If(Correct = "A", "B", "A"))
        Return CType(Game.Controls.Find("ButtonQuestion" + Letter, True)(0), Button)
    End Function

    ''' <summary>
    ''' Answers the question on show and waits out the two-tick pause before the next one.
    ''' </summary>
    Public Sub AnswerAndWait(Game As VirusGameForm, Right As Boolean)
        AnswerButton(Game, Right).PerformClick()
        Tick(Game, 2)
    End Sub

    Public Function BuffButtons(Game As VirusGameForm) As Button()
        Return {Game.ButtonBuffLockdown, Game.ButtonBuffVaccine, Game.ButtonBuffIFR, Game.ButtonBuffR0, Game.ButtonBuffPropaganda}
    End Function

    Public Function ZoneButton(Game As VirusGameForm, Zone As GeographyData) As Button
        Return CType(Game.Controls.Find("Button" + Zone.Name.Replace(" ", ""), True)(0), Button)
    End Function

    Public Sub CloseAll()
        For Each Open In Application.OpenForms.Cast(Of Form)().ToList()
            Open.Dispose()
        Next
    End Sub
End Module
