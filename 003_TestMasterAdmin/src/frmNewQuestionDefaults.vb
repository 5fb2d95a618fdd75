' Builds the form, then preselects the given question type and point value in its controls.
Imports QuizQuestion.TestQuestion

Public Class frmNewQuestionDefaults

    Sub New(ByVal QuestionType As TestQuestionType, ByVal Points As Double)
        MyBase.New()
        InitializeComponent()

        ' The enum's numeric value is used as the list position, so the items must follow the
        ' enum's order.
        Me.cboQuestionType.SelectedIndex = QuestionType
        Me.numPoints.Value = CDec(Points)
    End Sub

End Class
