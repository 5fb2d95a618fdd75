
''' <summary>
''' Abstract base giving subclasses a settable integer ID, exposed read-only to callers, plus a
''' dirty flag.
''' </summary>
Public MustInherit Class BaseObject
    
    
    Protected m_ID As Integer
    Protected IsDirty As Boolean
    
    Public ReadOnly Property ID() As Integer
        Get
            Return Me.m_ID
        End Get
    End Property
    
End Class
