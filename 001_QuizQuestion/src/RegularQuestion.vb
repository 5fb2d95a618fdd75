''' <summary>
''' Adds a correct answer to TestQuestion: it is read from the CorrectAnswer column on construction,
''' with DBNull becoming an empty string, and written back by Update.
''' </summary>
Public Class RegularQuestion
    Inherits TestQuestion

    Public Sub New(ByVal DatabaseRow As DataRow, ByVal QuestionType As TestQuestionType)
        MyBase.New(DatabaseRow, QuestionType)

        CorrectAnswer = DatabaseRow("CorrectAnswer").ToString
    End Sub

    Public Overrides Sub Update()
        MyBase.Update()

        DatabaseRow("CorrectAnswer") = CorrectAnswer
    End Sub
End Class
