''' <summary>
''' Declares a public class that has no members.
''' </summary>
Public Class Utilities

End Class
