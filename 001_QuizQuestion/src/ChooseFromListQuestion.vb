''' <summary>
''' A regular question that also keeps a link to the ChooseFromListSet it belongs to. The set can be
''' replaced later, and saving adds nothing beyond RegularQuestion.Update.
''' </summary>
Public Class ChooseFromListQuestion
    Inherits RegularQuestion

    Private ParentSet As ChooseFromListSet

    Public Sub New(ByVal DatabaseRow As DataRow, ByVal ParentSet As ChooseFromListSet)
        MyBase.New(DatabaseRow, TestQuestionType.ChooseFromList)
        Me.ParentSet = ParentSet
    End Sub

    Public Function GetParentSet() As ChooseFromListSet
        Return Me.ParentSet
    End Function

    Public Sub SetParentSet(ByVal value As ChooseFromListSet)
        Me.ParentSet = value
    End Sub

    Public Overrides Sub Update()
        MyBase.Update()

    End Sub
End Class
