''' <summary>
''' A list entry for a put-in-order question that adds a record ID and the position the student gave
''' it, beside the correct position held by the base ListItem.
''' </summary>
Public Class PutInOrderItem
    Inherits ListItem
    Private ID As Integer
    ''' <summary>
    ''' This stays 0 until SetStudentPosition is called.
    ''' </summary>
    Private StudentPosition As Integer

    Public Sub New(ByVal ParentQuestion As ListQuestion, ByVal ID As Integer, ByVal ListItem As String)
        MyBase.New(ParentQuestion, ListItem)
        Me.ID = ID
    End Sub

    Public Sub New(ByVal ParentQuestion As ListQuestion, ByVal ID As Integer, ByVal ListItem As String, ByVal Position As Integer)
        MyBase.New(ParentQuestion, ListItem, Position)
        Me.ID = ID
    End Sub

    Public Function GetStudentPosition() As Integer
        Return StudentPosition
    End Function

    Public Sub SetStudentPosition(ByVal value As Integer)
        StudentPosition = value
    End Sub

    Public Function GetID() As Integer
        Return ID
    End Function

    Public Sub SetID(ByVal value As Integer)
        Me.ID = value
    End Sub


End Class
