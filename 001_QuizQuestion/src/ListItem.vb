''' <summary>
''' One entry of a ListQuestion, holding its text, its position in the list, the student's answer
''' and a back-reference to the owning question. Each call to set the answer raises
''' StudentAnswerChanged, which ListQuestion uses to recompute whether the whole question is
''' answered. RemoveFromList hands the item to the parent to take it out and renumber the rest.
''' </summary>
Public Class ListItem

    Private ParentQuestion As ListQuestion
    Private ListItem As String
    Private Position As Integer

    Private StudentAnswer As String

    Public Sub New(ByVal ParentQuestion As ListQuestion, ByVal ListItem As String)
        Me.ParentQuestion = ParentQuestion
        Me.ListItem = ListItem

        ' NumListItems is the count before this item is added, so an item appended to a list of
        ' three gets position 3.
        Position = Me.ParentQuestion.NumListItems
    End Sub
    Public Sub New(ByVal ParentQuestion As ListQuestion, ByVal ListItem As String, ByVal Position As Integer)
        Me.ParentQuestion = ParentQuestion
        Me.ListItem = ListItem
        Me.Position = Position
    End Sub

    Public Function GetParentQuestion() As ListQuestion
        Return ParentQuestion
    End Function

    Public Sub SetParentQuestion(ByVal value As TestQuestion)
        ParentQuestion = value
    End Sub

    Public Function GetListItem() As String
        Return ListItem
    End Function

    Public Sub SetListItem(ByVal ListItem As String)
        Me.ListItem = ListItem
    End Sub

    Public Function GetListPosition() As Integer
        Return Position
    End Function

    Public Sub SetListPosition(ByVal Position As Integer)
        Me.Position = Position
    End Sub

    Public Event StudentAnswerChanged()

    Public Sub SetStudentAnswer(ByVal value As String)
        StudentAnswer = value
        RaiseEvent StudentAnswerChanged()
    End Sub

    Public Function GetStudentAnswer() As String
        Return StudentAnswer
    End Function

    Public Sub RemoveFromList()
        ParentQuestion.Remove(Me)
    End Sub

End Class
