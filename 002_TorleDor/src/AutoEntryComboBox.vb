' Adds type-ahead completion to a combo box. After each ordinary key is released, the typed text
' is matched against the list items. The rest of the first matching item is then appended and left
' selected, so further typing overwrites it.
Imports System.Windows.Forms

Public Class AutoEntryComboBox

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

#Region "Auto Text Completing Combobox"
    Private Sub AutoEntryComboBox_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyUp
        Dim idx As Integer
        Dim o As Object
        Dim str As String
        Dim newstr As String
        Dim remstr As String
        Select Case e.KeyCode
            ' Editing and navigation keys skip completion; otherwise Backspace would only remove
            ' the selected tail for it to be completed straight back.
            Case Keys.Back, Keys.Left, Keys.Right, Keys.Delete, Keys.Down, Keys.Up, Keys.ShiftKey, Keys.Menu, Keys.ControlKey, _
                 Keys.F1, Keys.F2, Keys.F3, Keys.F4, Keys.F5, Keys.F6, Keys.F7, Keys.F8, _
                 Keys.F9, Keys.F10, Keys.F11, Keys.F12, Keys.Home, Keys.End, Keys.PageDown, _
                 Keys.PageUp, Keys.Pause, Keys.PrintScreen, Keys.CapsLock, Keys.Tab, Keys.Enter
                e.Handled = False
            Case Else
                With Me
                    If e.KeyCode <> Keys.Shift Then
                        str = .Text
                        idx = .FindString(str)
                        If idx >= 0 Then
                            o = .Items(idx)
                            newstr = .GetItemText(o)
                            ' FindString matches a prefix ignoring case, so the typed letters keep
                            ' their own case and only the tail comes from the item; e.g. typed
                            ' "joh" against "John" gives "joh" plus "n", with "n" selected.
                            remstr = newstr.Substring(str.Length)
                            .Text = str & remstr
                            .SelectionStart = str.Length
                            .SelectionLength = remstr.Length
                        End If
                    End If
                End With
        End Select
    End Sub

#End Region

End Class
