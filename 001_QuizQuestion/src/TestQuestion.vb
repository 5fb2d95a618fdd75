''' <summary>
''' Base for every question type: it holds the fields common to all, loads them from a DataRow, and
''' writes them back to the same row in Update, which subclasses extend for their own columns. The
''' answered flag is set either from the student's answer text or directly by a subclass, as
''' ListQuestion does once all its items are filled.
''' </summary>
Public MustInherit Class TestQuestion

    ''' <summary>
    ''' Update stores the enum's numeric value in the QuestionType column, from 0 for FillInTheBlank
    ''' through 8 for Scripture.
    ''' </summary>
    Public Enum TestQuestionType
        FillInTheBlank
        MultipleChoice
        TrueAndFalse
        ChooseFromList
        Essay
        PutInOrder
        ListItems
        CheckOneOrMore
        Scripture
    End Enum

    Protected DatabaseRow As DataRow

    Protected QuestionID As Integer
    Protected QuestionType As TestQuestionType
    Protected QuestionNumber As Integer
    Protected Question As String
    Protected CorrectAnswer As String
    Protected PointsAvailable As Double
    Protected PointsAwarded As Double
    Protected StudentAnswer As String
    Protected QuestionAnswered As Boolean
    '=======================================================
    'SERVICE : Create question from existing recordset
    '   INPUT: DatabaseRow - current record from tblQuestions
    '          QuestionType - type of question (FillInTheBlank, MultipleChoice ect)
    'RETURNS: Test Question
    '=======================================================
    Public Sub New(ByVal DatabaseRow As DataRow, ByVal QuestionType As TestQuestionType)
        ' QuestionID, QuestionNumber and Points are converted implicitly and fail on DBNull, while
        ' Question goes through ToString and becomes an empty string.
        QuestionID = DatabaseRow("QuestionID")
        Me.DatabaseRow = DatabaseRow

        Question = DatabaseRow("Question").ToString
        Me.QuestionType = QuestionType
        QuestionNumber = DatabaseRow("QuestionNumber")
        PointsAvailable = DatabaseRow("Points")
        ' Each question starts unscored and unanswered whatever the row holds.
        PointsAwarded = 0
        QuestionAnswered = False

    End Sub

    ''' <summary>
    ''' This leaves every field at its default, for subclasses that fill them themselves as
    ''' ScriptureQuestion does.
    ''' </summary>
    Public Sub New()

    End Sub


    Public Function GetDatabaseRow() As DataRow
        Return DatabaseRow
    End Function

    Public Sub SetDatabaseRow(ByVal CurDatabaseRow As DataRow)
        DatabaseRow = CurDatabaseRow

    End Sub

    Public Function GetQuestionID() As Integer
        Return QuestionID
    End Function
    Public Sub SetQuestionID(ByVal value As Integer)
        QuestionID = value
    End Sub

    Public Function GetQuestionNumber() As Integer
        Return QuestionNumber
    End Function

    Public Function SetQuestionNumber(ByVal value As Integer) As Integer
        QuestionNumber = value
    End Function

    Public Function GetQuestionType() As TestQuestionType
        Return QuestionType
    End Function

    Public Function SetQuestionType(ByVal value As TestQuestionType) As TestQuestionType
        QuestionType = value
    End Function

    Public Function GetQuestion() As String
        Return Question
    End Function
    Public Sub SetQuestion(ByVal value As String)
        Question = value
    End Sub

    Public Function GetPointsAwarded() As Double
        Return PointsAwarded
    End Function
    Public Sub SetPointsAwarded(ByVal value As Double)
        PointsAwarded = value
    End Sub

    Public Function GetPointsAvailable() As Double
        Return PointsAvailable
    End Function
    Public Sub SetPointsAvailable(ByVal value As Double)
        PointsAvailable = value
    End Sub

    Public Function GetCorrectAnswer() As String
        Return CorrectAnswer
    End Function
    Public Sub SetCorrectAnswer(ByVal value As String)
        CorrectAnswer = value
    End Sub

    Public Function GetStudentAnswer() As String
        Return StudentAnswer
    End Function
    Public Sub SetStudentAnswer(ByVal value As String)
        StudentAnswer = value

        ' Nothing compares equal to an empty string in Visual Basic, so both mark the question
        ' unanswered.
        If StudentAnswer = "" Then
            QuestionAnswered = False
        Else
            QuestionAnswered = True
        End If
    End Sub

    ''' <summary>
    ''' This lets a subclass set the flag without a single answer string, and a later
    ''' SetStudentAnswer overwrites it.
    ''' </summary>
    Public Sub SetQuestionAnswered(ByVal value As Boolean)
        QuestionAnswered = value
    End Sub

    Public Function IsAnswered() As Boolean
        Return QuestionAnswered
    End Function

    ''' <summary>
    ''' CorrectAnswer, StudentAnswer and PointsAwarded are not written here, and RegularQuestion
    ''' adds CorrectAnswer. Setter changes reach the row only when this is called.
    ''' </summary>
    Public Overridable Sub Update()
        With Me.DatabaseRow
            .Item("Question") = Question
            .Item("QuestionType") = QuestionType
            .Item("QuestionNumber") = QuestionNumber
            .Item("Points") = PointsAvailable
        End With

    End Sub
End Class
