''' <summary>
''' A list entry for a check-one-or-more question that carries two flags: whether the item should be
''' checked, set at construction or by SetCorrect, and whether the student checked it. Its position
''' comes from the base ListItem, either given or taken from the parent's current item count.
''' </summary>
Public Class CheckOneOrMoreItem
    Inherits ListItem
    Private CorrectChecked As Boolean
    Private StudentChecked As Boolean

    Public Sub New(ByVal ParentQuestion As ListQuestion, ByVal ListItem As String, ByVal CorrectAnswer As Boolean)
        MyBase.New(ParentQuestion, ListItem)
        CorrectChecked = CorrectAnswer
    End Sub

    Public Sub New(ByVal ParentQuestion As ListQuestion, ByVal ListItem As String, ByVal Position As Integer, ByVal CorrectAnswer As Boolean)
        MyBase.New(ParentQuestion, ListItem, Position)
        CorrectChecked = CorrectAnswer
    End Sub

    Public Sub SetCorrect(ByVal value As Boolean)
        CorrectChecked = value
    End Sub

    Public Function IsCorrectChecked() As Boolean
        Return CorrectChecked
    End Function

    Public Sub SetStudentChecked(ByVal value As Boolean)
        StudentChecked = value
    End Sub

    Public Function IsStudentChecked() As Boolean
        Return StudentChecked
    End Function


End Class
