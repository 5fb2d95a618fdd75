' Module holding a date interval value type with an inclusive containment test and an adjustable
' color for filling it.
Imports System.Drawing

Public Module DateRangeData
    Public Structure DateRange
        Private ReadOnly m_start As Date
        Private ReadOnly m_finish As Date
        Private CurColor As Color
        
        Public Sub New(ByVal start As Date, ByVal finish As Date)
            Me.m_start = start
            Me.m_finish = finish
        End Sub
        
        Public ReadOnly Property Start() As Date
            Get
                Return Me.m_start
            End Get
        End Property
        
        Public ReadOnly Property Finish() As Date
            Get
                Return m_finish
            End Get
        End Property
        
        Public Property FillColor() As Color
            Get
                Return CurColor
            End Get
            Set(ByVal Value As Color)
                CurColor = Value
            End Set
        End Property
        
        ''' <summary>
        ''' Both ends are inclusive and the time of day counts, so a range finishing at midnight
        ''' excludes later times that same day; if start is after finish nothing is contained.
        ''' </summary>
        Public Function Contains(ByVal value As Date) As Boolean
            Return (m_start <= value) AndAlso (value <= m_finish)
        End Function
    End Structure
End Module
