' Tab page carrying the settings for one scripture exercise: a reference, the correct text, a
' single-letters flag and a name used to find the tab. Setting the correct text also splits it
' into the word array returned by Answers. Answers is therefore Nothing until CorrectScripture has
' been set.
Imports System.ComponentModel

Public Class ScriptureTab

    Public Sub New()
        MyBase.New()
        InitializeComponent()
        
    End Sub


#Region "Class Variables"
    Private _CorrectScripture, _Reference As String
    Private _SingleLetters As Boolean 'settings for this particular tab page
    Private _TabName As String
    Private AnswerBlank() As String
#End Region

    <CategoryAttribute("Scripture Settings")> _
    Public Property Reference() As String
        Get
            Return _Reference
        End Get
        Set(ByVal Value As String)
            _Reference = Value
        End Set
    End Property

    <CategoryAttribute("Scripture Settings")> _
    Public Property CorrectScripture() As String
        Get
            Return _CorrectScripture
        End Get
        Set(ByVal Value As String)
            _CorrectScripture = Value
            'set up the array of answers.  
            AnswerBlank = Value.Split(" "c)
        End Set
    End Property

    ''' <summary>
    ''' Returns the stored array itself, so changing its elements changes this tab's answers.
    ''' </summary>
    Public ReadOnly Property Answers() As String()
        Get
            Return AnswerBlank
        End Get
    End Property

    <CategoryAttribute("Scripture Settings")> _
    Public Property SingleLetters() As Boolean
        Get
            Return _SingleLetters
        End Get
        Set(ByVal Value As Boolean)
            _SingleLetters = Value
        End Set
    End Property

    <CategoryAttribute("Scripture Settings")> _
    Public Property TabName() As String
        Get
            Return _TabName
        End Get
        Set(ByVal Value As String)
            _TabName = Value
        End Set
    End Property
End Class
