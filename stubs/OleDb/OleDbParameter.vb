' Stand-in for the Jet OLE DB provider's OleDbParameter, OleDbType and OleDbParameterCollection: they only hold
' what the data adapters set; OleDbCommand binds the values to SQLite by position.
Namespace Global.System.Data.OleDb

    Public Enum OleDbType
        [Integer] = 3
        [Double] = 5
        [Boolean] = 11
        [Decimal] = 14
        DBDate = 133
        VarWChar = 202
    End Enum

    Public Class OleDbParameter
        Inherits Common.DbParameter

        Public Sub New(ByVal name As String, ByVal dataType As OleDbType, ByVal size As Integer, ByVal srcColumn As String)
            ParameterName = name
            OleDbType = dataType
            Me.Size = size
            SourceColumn = srcColumn
        End Sub

        ' Precision and scale mean nothing to SQLite and are not kept.
        Public Sub New(ByVal parameterName As String, ByVal dbType As OleDbType, ByVal size As Integer, ByVal direction As ParameterDirection, ByVal isNullable As Boolean, ByVal precision As Byte, ByVal scale As Byte, ByVal srcColumn As String, ByVal srcVersion As DataRowVersion, ByVal value As Object)
            Me.New(parameterName, dbType, size, srcColumn)
            Me.Direction = direction
            Me.IsNullable = isNullable
            SourceVersion = srcVersion
            Me.Value = value
        End Sub

        ''' <summary>
        ''' OleDbType and DbType are separate properties in this stub, so setting one leaves the
        ''' other as it was; in the .NET OleDbParameter, setting OleDbType also changes DbType to
        ''' the matching type.
        ''' </summary>
        Public Property OleDbType As OleDbType
        Public Overrides Property DbType As DbType = Data.DbType.Object
        Public Overrides Property Direction As ParameterDirection = ParameterDirection.Input
        Public Overrides Property IsNullable As Boolean
        Public Overrides Property ParameterName As String
        Public Overrides Property Size As Integer
        Public Overrides Property SourceColumn As String
        Public Overrides Property SourceColumnNullMapping As Boolean
        Public Overrides Property SourceVersion As DataRowVersion = DataRowVersion.Current
        Public Overrides Property Value As Object

        ''' <summary>
        ''' The body is empty here; the .NET OleDbParameter's ResetDbType clears the set type so it
        ''' is inferred from Value again.
        ''' </summary>
        Public Overrides Sub ResetDbType()
        End Sub

    End Class

    Public Class OleDbParameterCollection
        Inherits Common.DbParameterCollection

        Private ReadOnly items As New Collections.Generic.List(Of OleDbParameter)

        Public Overrides ReadOnly Property Count As Integer
            Get
                Return items.Count
            End Get
        End Property

        Public Overrides ReadOnly Property SyncRoot As Object
            Get
                Return items
            End Get
        End Property

        Public Overrides Function Add(ByVal value As Object) As Integer
            items.Add(CType(value, OleDbParameter))
            Return items.Count - 1
        End Function

        Public Overrides Sub AddRange(ByVal values As Array)
            For Each value As Object In values
                Add(value)
            Next
        End Sub

        Public Overrides Sub Insert(ByVal index As Integer, ByVal value As Object)
            items.Insert(index, CType(value, OleDbParameter))
        End Sub

        Public Overrides Sub Clear()
            items.Clear()
        End Sub

        Public Overrides Sub Remove(ByVal value As Object)
            items.Remove(CType(value, OleDbParameter))
        End Sub

        Public Overrides Sub RemoveAt(ByVal index As Integer)
            items.RemoveAt(index)
        End Sub

        Public Overrides Sub RemoveAt(ByVal parameterName As String)
            items.RemoveAt(IndexOf(parameterName))
        End Sub

        Public Overrides Function IndexOf(ByVal value As Object) As Integer
            Return items.IndexOf(TryCast(value, OleDbParameter))
        End Function

        Public Overrides Function IndexOf(ByVal parameterName As String) As Integer
            Return items.FindIndex(Function(p) p.ParameterName = parameterName)
        End Function

        Public Overrides Function Contains(ByVal value As Object) As Boolean
            Return IndexOf(value) >= 0
        End Function

        Public Overrides Function Contains(ByVal value As String) As Boolean
            Return IndexOf(value) >= 0
        End Function

        Public Overrides Sub CopyTo(ByVal array As Array, ByVal index As Integer)
            CType(items, Collections.ICollection).CopyTo(array, index)
        End Sub

        Public Overrides Function GetEnumerator() As Collections.IEnumerator
            Return items.GetEnumerator()
        End Function

        Protected Overrides Function GetParameter(ByVal index As Integer) As Common.DbParameter
            Return items(index)
        End Function

        Protected Overrides Function GetParameter(ByVal parameterName As String) As Common.DbParameter
            Return items(IndexOf(parameterName))
        End Function

        Protected Overrides Sub SetParameter(ByVal index As Integer, ByVal value As Common.DbParameter)
            items(index) = CType(value, OleDbParameter)
        End Sub

        Protected Overrides Sub SetParameter(ByVal parameterName As String, ByVal value As Common.DbParameter)
            items(IndexOf(parameterName)) = CType(value, OleDbParameter)
        End Sub

    End Class

End Namespace
