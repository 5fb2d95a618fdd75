Imports System.Runtime.InteropServices
''' <summary>
''' A SortableObject is an object whose position determines
''' where it goes in a sequence.
''' </summary>
Public MustInherit Class SortableObject
    Inherits BaseObject

    ''' <summary>
    ''' No, I don't think that naming objects is such a great idea, 
    ''' but feel free to experiment
    ''' </summary>
    Protected m_Name As String

    ''' <summary>
    ''' The position value is used like an array index.
    ''' We want a contiguous array with NO repeated values.
    ''' </summary>
    Protected m_Position As Integer

    Public MustOverride Sub Update()

#Region " Constructors "

    ''' <summary>
    ''' Constructor
    ''' </summary>
    ''' <param name="newName">The requested name</param>
    ''' <param name="array">The array the SortableObject will be
    ''' added to.</param>
    Public Sub New(ByVal newName As String, ByVal array() As Object)
        ' A new object takes the current array length as its position, which puts it at the end:
        ' an array of 3 gives position 3. A Nothing array gives 0.
        m_Name = newName
        If array Is Nothing Then
            m_Position = 0
        Else
            m_Position = array.Length
        End If
    End Sub

    ''' <summary>
    ''' Default constructor
    ''' </summary>
    Public Sub New()
    End Sub

#End Region

#Region " Methods "

    ''' <summary>
    ''' Property: Name. Flags object as dirty, if necessary
    ''' </summary>
    Public Property Name() As String
        Get
            Return m_Name
        End Get
        Set(ByVal Value As String)
            ' Assigning the same name does not mark the object dirty.
            If m_Name <> Value Then
                IsDirty = True
                m_Name = Value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Property: Position
    ''' </summary>
    ''' <remarks>This is a readonly property</remarks>
    Public ReadOnly Property Position() As Integer
        Get
            Return m_Position
        End Get
    End Property

    ''' <summary>
    ''' Like Array.getByValue
    ''' </summary>
    Private Shared Function GetByPosition(ByVal array() As Object, ByVal position As Integer) As SortableObject
        ' This is a linear search that returns Nothing when no element holds the position. Every
        ' element must be a SortableObject, or DirectCast throws.
        For Each sob As Object In array
            If DirectCast(sob, SortableObject).m_Position = position Then
                Return DirectCast(sob, SortableObject)
            End If
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Like Array.increment
    ''' </summary>
    Protected Sub IncreasePosition(ByVal array() As Object)
        ' Swaps places with the element one after, which keeps positions contiguous. It needs an
        ' element holding m_Position + 1; both objects are marked dirty and saved.
        If m_Position <> array.Length - 1 Then
            Dim mover As SortableObject = GetByPosition(array, m_Position + 1)
            m_Position += 1
            mover.m_Position -= 1
            IsDirty = True
            mover.IsDirty = True
            Update()
            mover.Update()
        End If
    End Sub

    ''' <summary>
    ''' Like Array.decrement
    ''' </summary>
    Protected Sub DecreasePosition(ByVal array() As Object)
        ' This mirrors IncreasePosition and swaps with the element one before.
        If m_Position <> 0 Then
            Dim mover As SortableObject = GetByPosition(array, m_Position - 1)
            m_Position -= 1
            mover.m_Position += 1
            IsDirty = True
            mover.IsDirty = True
            Update()
            mover.Update()
        End If
    End Sub

    ''' <summary>
    ''' Like Array.remove
    ''' </summary>
    Protected Shared Sub ReorderPositions(ByVal array() As Object, ByVal deletedPosition As Integer)
        ' Closes the gap left by a removal. Deleting position 2 from positions 0 to 4 turns 3 and
        ' 4 into 2 and 3. A Nothing array does nothing.
        If array IsNot Nothing Then
            Dim s_obj As SortableObject
            For Each o_obj As Object In array
                s_obj = CType(o_obj, SortableObject)
                If s_obj.m_Position > deletedPosition Then
                    s_obj.m_Position -= 1
                    s_obj.IsDirty = True
                    s_obj.Update()
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' So that arrays of SortableObjects display properly
    ''' </summary>
    Public Overrides Function ToString() As String
        Return m_Name
    End Function

#End Region

End Class
