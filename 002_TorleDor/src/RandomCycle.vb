''' <summary>
''' Returns random integers in an inclusive range without repeating any value until every value in
''' the range has been drawn, then clears its record and starts a new cycle. For example, bounds 1
''' and 3 yield some order of 1, 2 and 3 before any number comes up again. Randomize seeds the
''' generator from the system timer, so orders differ between runs.
''' </summary>
Public Class RandomCycle

    Private NumbersUsed As New ArrayList()
    Private seed As Int32
    Private uBound As Integer
    Private lBound As Integer

    Public Sub New(ByVal lowerbound As Int32, ByVal upperbound As Int32)
        Me.New(1, lowerbound, upperbound)
    End Sub 'New

    Public Sub New(ByVal seed As Int32, ByVal lowerbound As Int32, ByVal upperbound As Int32)
        Randomize()
        Me.seed = seed
        Me.uBound = upperbound
        Me.lBound = lowerbound
    End Sub 'New

    Public Function GetNext() As Int32
        Dim nextNum As Int32
        Do
            nextNum = Int(((uBound - lBound + 1) * Rnd()) + lBound)
        Loop While NumbersUsed.Contains(nextNum)
        NumbersUsed.Add(nextNum)
        If NumbersUsed.Count = uBound - lBound + 1 Then ' reached end of the list
            NumbersUsed.Clear() ' start over
        End If
        Return nextNum
    End Function 'GetNext()
End Class
