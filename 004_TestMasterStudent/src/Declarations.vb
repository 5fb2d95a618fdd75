''' <summary>
''' Holds program-wide shared state: display colours, password-protection flags, the current student
''' row, auto-hide settings, and the DataTables and DataRelations of the loaded data. Nothing here
''' assigns them. CalculateTestScore needs CompletedTests_Answers set before it is called.
''' OkToProceed reads none of this state; it takes the flag to check, such as ProtectBeginTest, as
''' its argument.
''' </summary>
Module Declarations

    Public clrForeColor, clrBackColor, clrSelected, clrAnswerText As Color

    'Security Declarations
    Public ProtectBeginTest, ProtectQuitTest As Boolean
    Public AdminPassword As String

    'Student control
    Public CurStudentRow As DataRow

    'AutoHide Declarations
    Public AutoHideTests As Boolean
    Public NumAutoHideDays As Integer

    'DataRelations
    Public Students_CompletedTests, CompletedTests_Answers, Answers_ListItems As DataRelation
    Public Categories_Subcategories, Subcategories_Units, Units_Tests As DataRelation
    Public Tests_FillInTheBlank, Tests_ChooseFromList, Tests_MultipleChoice, Tests_Lists As DataRelation
    Public ChooseFromList_Questions, ChooseFromList_Incorrect, Lists_Items As DataRelation
    Public Scriptures_Controls As DataRelation

    'DataTables
    Public tblStudents As DataTable
    Public tblCompletedTests As DataTable
    Public tblAnswers As DataTable
    Public tblAnswerListItems As DataTable
    Public tblSettings As DataTable

    Public tblCategories, tblSubcategories, tblUnits, tblTests As DataTable
    Public tblFillInTheBlank, tblChooseFromList, tblMultipleChoice, tblLists As DataTable
    Public tblChooseFromListQuestions, tblChooseFromListIncorrect, tblQuestionListItems As DataTable
    Public tblScriptures, tblScriptureControls As DataTable

    'Calculates the score for the current test
    Public Function CalculateTestScore(ByVal CurTestRow As DataRow) As Double
        Dim score As Double = 0
        Dim CurAnswerRow As DataRow
        ' The test row must belong to the parent table of CompletedTests_Answers, or GetChildRows
        ' throws. The score is the sum of PointsAwarded over every linked answer row. For example,
        ' answers of 2, 1.5 and 0 give 3.5. A test with no answers scores 0. A DBNull
        ' PointsAwarded makes CDbl throw.
        For Each CurAnswerRow In CurTestRow.GetChildRows(CompletedTests_Answers)
            score += CDbl(CurAnswerRow("PointsAwarded"))
        Next
        Return score
    End Function


    'Prompts the user for a password before proceeding
    Public Function OkToProceed(ByVal ProtectAction As Boolean) As Boolean
        ' An unprotected action returns True without any dialog. A protected one returns True only
        ' when frmEnterPassword closes with DialogResult.OK. Cancel or closing the window gives
        ' False.
        If ProtectAction = True Then
            Dim _frmEnterPassword As New frmEnterPassword
            If _frmEnterPassword.ShowDialog = DialogResult.OK Then
                Return True
            Else
                Return False
            End If
        Else
            Return True
        End If
    End Function

End Module
