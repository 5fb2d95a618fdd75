''' <summary>
''' Items are keyed by list position, so two items with the same position cannot both be added.
''' </summary>
Public Class ListQuestion
    Inherits TestQuestion

    Private ListItems As SortedList
    Private CurKey As Integer

    Public Sub New(ByVal DatabaseRow As DataRow, ByVal QuestionType As TestQuestionType)
        MyBase.New(DatabaseRow, QuestionType)
        ListItems = New SortedList
        CurKey = 0
    End Sub

    ''' <summary>
    ''' Does nothing unless UseDefaultKey is True. Keys then come from a counter starting at 1, and
    ''' no answer handler is attached, so these items never change the answered state.
    ''' </summary>
    Public Sub AddItem(ByVal NewListItem As ListItem, ByVal UseDefaultKey As Boolean)
        If UseDefaultKey = True Then
            ListItems.Add(NextKey(), NewListItem)
        End If
    End Sub

    ''' <summary>
    ''' Adding an item whose position is already a key throws.
    ''' </summary>
    Public Sub AddItem(ByVal NewListItem As ListItem)
        ListItems.Add(NewListItem.GetListPosition(), NewListItem)
        AddHandler NewListItem.StudentAnswerChanged, AddressOf StudentAnswerChanged
    End Sub

    Public Function GetListItems() As SortedList
        Return ListItems
    End Function

    Public Function NumListItems() As Integer
        Return ListItems.Count
    End Function

    Private Sub StudentAnswerChanged()
        If AllItemsCompleted() Then
            SetQuestionAnswered(True)
        Else
            SetQuestionAnswered(False)
        End If

    End Sub

    ''' <summary>
    ''' An empty list counts as completed. A Nothing answer counts as blank, because VB's = treats
    ''' Nothing like an empty string.
    ''' </summary>
    Private Function AllItemsCompleted() As Boolean
        Dim CurObject As ListItem
        For Each CurObject In ListItems.Values
            'if found one that isn't completed, return False
            If CurObject.GetStudentAnswer = "" Then
                Return False

            End If
        Next
        '7/20 if control gets here, ALL items have student answers
        Return True
    End Function

    Public Sub Remove(ByVal item As ListItem)
        Dim listposition As Integer
        Dim item2 As ListItem

        listposition = item.GetListPosition

        ' The keys after the removed one shift down with the positions, so a key that came from a
        ' position stays that position, and the next default position is free.
        Dim index As Integer = ListItems.IndexOfValue(item)
        ListItems.RemoveAt(index)
        For i As Integer = index To ListItems.Count - 1
            item2 = ListItems.GetByIndex(i)
            Dim key As Integer = ListItems.GetKey(i)
            ListItems.RemoveAt(i)
            ListItems.Add(key - 1, item2)
        Next


        'RENUMBER ALL POSTIONS OF OBJECTS BELOW THIS ONE
        For Each item2 In ListItems.Values
            If item2.GetListPosition > listposition Then
                item2.SetListPosition(item2.GetListPosition - 1)
            End If
        Next
    End Sub

    Private Function NextKey() As Integer
        CurKey += 1
        Return CurKey
    End Function

    Public Overrides Sub Update()
        MyBase.Update()
    End Sub


End Class
