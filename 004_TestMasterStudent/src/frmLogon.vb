''' <summary>
''' The student logon: the student picks a name and enters a password; OK sets CurStudentRow.
''' </summary>
Public Class frmLogon
  Inherits System.Windows.Forms.Form

  Public Sub New()
    MyBase.New()
    InitializeComponent()

    Dim dr As DataRow
    For Each dr In tblStudents.Select("", "LastName, FirstName")
      cboStudents.Items.Add(New StudentItem(dr))
    Next
    If cboStudents.Items.Count > 0 Then cboStudents.SelectedIndex = 0
  End Sub

  ''' <summary>
  ''' Returns OK only when the password matches the chosen student's; a miss clears the box and
  ''' keeps the form open for another try.
  ''' </summary>
  Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
    Dim drStudent As DataRow = CType(cboStudents.SelectedItem, StudentItem).Row
    If txtPassword.Text = drStudent("StudentPassword").ToString Then
      CurStudentRow = drStudent
      Me.DialogResult = DialogResult.OK
      Me.Close()
    Else
      MessageBox.Show("Incorrect Password!", "TestMaster", MessageBoxButtons.OK, MessageBoxIcon.Error)
      txtPassword.Clear()
      txtPassword.Focus()
    End If
  End Sub

  ''' <summary>
  ''' A student of the list, shown by name.
  ''' </summary>
  Private Class StudentItem
    Public ReadOnly Row As DataRow
    Public Sub New(ByVal StudentRow As DataRow)
      Row = StudentRow
    End Sub
    Public Overrides Function ToString() As String
      Return Row("FirstName").ToString & " " & Row("LastName").ToString
    End Function
  End Class

End Class
