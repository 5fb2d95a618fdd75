' Builds a multiple-choice question from one correct answer and one to three wrong ones, and keeps
' the wrong answers in Incorrect with slot 0 left empty. At construction it orders them with the
' correct answer into Choice, also 1-based, following the sequence drawn from RandomCycle. Choice
' is fixed once LoadChoices runs, so later edits to Incorrect are saved by Update but not shown in
' Choice.
Imports TorleDor

Public Class MultipleChoiceQuestion
    Inherits RegularQuestion
    ''' <summary>
    ''' Slot 0 is a placeholder so that Incorrect(1) to Incorrect(3) line up with the Incorrect1 to
    ''' Incorrect3 columns, and the upper bound equals the count of wrong answers.
    ''' </summary>
    Private Incorrect() As String = {"", "", "", ""}
    Private Choice() As String
    Private tmpChoices As ArrayList

    Public Sub New(ByVal DatabaseRow As DataRow, ByVal QuestionType As TestQuestionType)
        MyBase.New(DatabaseRow, QuestionType)
        LoadChoices()
    End Sub
    Public Sub New(ByVal DatabaseRow As DataRow, ByVal QuestionType As TestQuestionType, ByVal Incorrect1 As String)
        MyBase.New(DatabaseRow, QuestionType)
        Dim NewIncorrect(1) As String
        NewIncorrect(0) = ""
        NewIncorrect(1) = Incorrect1
        Incorrect = NewIncorrect

        LoadChoices()
    End Sub

    Public Sub New(ByVal DatabaseRow As DataRow, ByVal QuestionType As TestQuestionType, ByVal Incorrect1 As String, ByVal Incorrect2 As String)
        MyBase.New(DatabaseRow, QuestionType)
        Dim NewIncorrect(2) As String
        NewIncorrect(0) = ""
        NewIncorrect(1) = Incorrect1
        NewIncorrect(2) = Incorrect2
        Incorrect = NewIncorrect

        LoadChoices()
    End Sub

    Public Sub New(ByVal DatabaseRow As DataRow, ByVal QuestionType As TestQuestionType, ByVal Incorrect1 As String, ByVal Incorrect2 As String, ByVal Incorrect3 As String)
        MyBase.New(DatabaseRow, QuestionType)
        Dim NewIncorrect(3) As String
        NewIncorrect(0) = ""
        NewIncorrect(1) = Incorrect1
        NewIncorrect(2) = Incorrect2
        NewIncorrect(3) = Incorrect3
        Incorrect = NewIncorrect

        LoadChoices()
    End Sub

    Public Function GetIncorrect(ByVal index As Integer) As String
        Return Incorrect(index)
    End Function

    Public Function NumIncorrect() As Integer
        ' This returns the upper bound rather than the length because slot 0 is unused: with two
        ' wrong answers the array is (0 To 2) and this returns 2.
        Return Incorrect.GetUpperBound(0)
    End Function

    Private Sub LoadChoices()
        Dim i As Integer

        tmpChoices = New ArrayList
        Dim max As Integer = Incorrect.GetUpperBound(0)
        Dim rc As New RandomCycle(0, max)

        For i = 0 To max
            ' Index 0 from the cycle stands for the correct answer, and any other index picks that
            ' wrong answer.
            Dim index As Integer = rc.GetNext
            If index = 0 Then
                tmpChoices.Add(CorrectAnswer)
            Else
                tmpChoices.Add(Incorrect(index))
            End If
        Next

        ' The count is the upper bound plus one, which is 2 to 4 for every constructor, so one
        ' case always runs. The leading empty string makes Choice 1-based: for example, two wrong
        ' answers give four slots and NumChoices returns 3.
        Select Case tmpChoices.Count
            Case 2
                Choice = New String() {"", tmpChoices(0).ToString, tmpChoices(1).ToString}
            Case 3
                Choice = New String() {"", tmpChoices(0).ToString, tmpChoices(1).ToString, tmpChoices(2).ToString}
            Case 4
                Choice = New String() {"", tmpChoices(0).ToString, tmpChoices(1).ToString, tmpChoices(2).ToString, tmpChoices(3).ToString}
        End Select
    End Sub

    Public Function GetChoice(ByVal index As Integer) As String
        Return Choice(index)
    End Function

    Public Function NumChoices() As Integer
        Return Choice.GetUpperBound(0)
    End Function

    ''' <summary>
    ''' This writes slots 1 to 3, so the array must have upper bound 3, as it does after the default
    ''' or three-answer constructor.
    ''' </summary>
    Public Sub SetIncorrect(ByVal value1 As String, ByVal value2 As String, ByVal value3 As String)

        Incorrect(1) = value1
        Incorrect(2) = value2
        Incorrect(3) = value3
    End Sub

    Public Overrides Sub Update()
        Dim i As Integer
        MyBase.Update()

        With DatabaseRow
            For i = 1 To Incorrect.GetUpperBound(0)
                Select Case i
                    Case 1
                        .Item("Incorrect1") = Incorrect(1)
                    Case 2
                        .Item("Incorrect2") = Incorrect(2)
                    Case 3
                        .Item("Incorrect3") = Incorrect(3)
                End Select
            Next
        End With
    End Sub

End Class
