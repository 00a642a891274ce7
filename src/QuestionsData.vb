''' <summary>
''' Holds one quiz question, its four answer texts and the correct answer's letter.
''' </summary>
Public Class QuestionsData
    Public Property Question As String
    Public Property AnswerA As String
    Public Property AnswerB As String
    Public Property AnswerC As String
    Public Property AnswerD As String
    Public Property Correct As String
End Class
