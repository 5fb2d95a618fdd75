''' <summary>
''' Holds a set's ID, its data row and a growing list of wrong-answer strings that can be added,
''' removed and read back as an array.
''' </summary>
Public Class ChooseFromListSet
    Private SetID As Integer
    Private DatabaseRow As DataRow
    Private IncorrectOptions As ArrayList

    Public Sub New(ByVal DatabaseRow As DataRow, ByVal SetID As Integer)
        Me.DatabaseRow = DatabaseRow
        Me.SetID = SetID
        IncorrectOptions = New ArrayList
    End Sub

    Public Function GetDatabaseRow() As DataRow
        Return DatabaseRow
    End Function

    Public Function GetSetID() As Integer
        Return SetID
    End Function

    Public Sub AddIncorrect(ByVal value As String)
        IncorrectOptions.Add(value)
    End Sub

    ''' <summary>
    ''' ArrayList.Remove drops only the first equal string and does nothing if none matches.
    ''' </summary>
    Public Sub RemoveIncorrect(ByVal value As String)
        IncorrectOptions.Remove(value)
    End Sub

    Public Function GetIncorrect() As Array
        Return IncorrectOptions.ToArray
    End Function

End Class
