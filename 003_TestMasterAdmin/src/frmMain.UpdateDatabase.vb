' Saves pending edits from two in-memory data sets back to their two OLE DB databases and can then
' reload them. UpdateDatabase opens each connection and sends inserted rows parents first, then
' modified rows, then deleted rows children first, and then closes the connection.
' LoadUpdateEvents creates one identity query per connection and attaches RowUpdated handlers.
' Those handlers run inside the adapters' Update calls and copy each newly assigned key back into
' the inserted row, so LoadUpdateEvents must run once before UpdateDatabase for new rows to get
' their database keys.
#If Not PocketPC Then
Imports QuizQuestion
Imports System.Data.OleDb
Imports System.IO.File
Imports PinkieControls.ProgressBarEx
Imports System.Drawing.Drawing2D
Imports Microsoft.Win32
Imports WindowsControlLibrary1.Buttons
Imports TorleDor
Partial Class frmMain
  Inherits System.Windows.Forms.Form
#Region " Windows Form Designer generated code "

#End Region
#Region " Member variables "
#End Region

  ''' <summary>
  ''' A data set with no pending changes is skipped entirely. RefreshDataSet decides whether
  ''' LoadDataSet rebuilds the in-memory data after both saves.
  ''' </summary>
  Private Sub UpdateDatabase(ByVal RefreshDataSet As Boolean)
    'Writes the changes made in the data sets back to the databases.

    If datTestMaster.HasChanges Then
      ' Inserts go in the listed parent-to-child order, for example a category before the
      ' subcategories that refer to it. This way each parent row already exists, and already
      ' carries its real key from the RowUpdated handler, when its children are sent.
      Try
        Try
          conTestMaster.Open()
        Catch ex As Exception
          Dim f As New frmDatabaseConnectionError(ex.ToString)
          ' If the connection cannot be opened, the error dialog lets the user retry. Retry calls
          ' this method again with the same flag, which starts the whole save over.
          If (f.ShowDialog = DialogResult.Retry) Then
            UpdateDatabase(RefreshDataSet)
          End If
        End Try

        'Update insertions
        adpCategories.Update(tblCategories.Select("", "", DataViewRowState.Added))
        adpSubcategories.Update(tblSubcategories.Select("", "", DataViewRowState.Added))
        adpUnits.Update(tblUnits.Select("", "", DataViewRowState.Added))
        adpTests.Update(tblTests.Select("", "", DataViewRowState.Added))
        adpFillInTheBlank.Update(tblFillInTheBlank.Select("", "", DataViewRowState.Added))
        adpChooseFromList.Update(tblChooseFromList.Select("", "", DataViewRowState.Added))
        adpChooseFromListQuestions.Update(tblChooseFromListQuestions.Select("", "", DataViewRowState.Added))
        adpChooseFromListIncorrect.Update(tblChooseFromListIncorrect.Select("", "", DataViewRowState.Added))
        adpMultipleChoice.Update(tblMultipleChoice.Select("", "", DataViewRowState.Added))
        adpLists.Update(tblLists.Select("", "", DataViewRowState.Added))
        adpQuestionListItems.Update(tblQuestionListItems.Select("", "", DataViewRowState.Added))

        'Update modified data
        adpCategories.Update(tblCategories.Select("", "", DataViewRowState.ModifiedCurrent))
        ' Select with an empty filter and sort returns every row in the given state.
        ' ModifiedCurrent picks rows edited in place and excludes inserted rows, whose keys the
        ' handlers have already set and accepted.
        adpSubcategories.Update(tblSubcategories.Select("", "", DataViewRowState.ModifiedCurrent))
        adpUnits.Update(tblUnits.Select("", "", DataViewRowState.ModifiedCurrent))
        adpTests.Update(tblTests.Select("", "", DataViewRowState.ModifiedCurrent))
        adpFillInTheBlank.Update(tblFillInTheBlank.Select("", "", DataViewRowState.ModifiedCurrent))
        adpChooseFromList.Update(tblChooseFromList.Select("", "", DataViewRowState.ModifiedCurrent))
        adpChooseFromListQuestions.Update(tblChooseFromListQuestions.Select("", "", DataViewRowState.ModifiedCurrent))
        adpChooseFromListIncorrect.Update(tblChooseFromListIncorrect.Select("", "", DataViewRowState.ModifiedCurrent))
        adpMultipleChoice.Update(tblMultipleChoice.Select("", "", DataViewRowState.ModifiedCurrent))
        adpLists.Update(tblLists.Select("", "", DataViewRowState.ModifiedCurrent))
        adpQuestionListItems.Update(tblQuestionListItems.Select("", "", DataViewRowState.ModifiedCurrent))

        'Update deletions
        adpQuestionListItems.Update(tblQuestionListItems.Select("", "", DataViewRowState.Deleted))
        ' Deletions run in reverse order, removing child rows before their parents, so no row is
        ' removed while rows in another table still point at it.
        adpLists.Update(tblLists.Select("", "", DataViewRowState.Deleted))
        adpMultipleChoice.Update(tblMultipleChoice.Select("", "", DataViewRowState.Deleted))
        adpChooseFromListIncorrect.Update(tblChooseFromListIncorrect.Select("", "", DataViewRowState.Deleted))
        adpChooseFromListQuestions.Update(tblChooseFromListQuestions.Select("", "", DataViewRowState.Deleted))
        adpChooseFromList.Update(tblChooseFromList.Select("", "", DataViewRowState.Deleted))
        adpFillInTheBlank.Update(tblFillInTheBlank.Select("", "", DataViewRowState.Deleted))
        adpTests.Update(tblTests.Select("", "", DataViewRowState.Deleted))
        adpUnits.Update(tblUnits.Select("", "", DataViewRowState.Deleted))
        adpSubcategories.Update(tblSubcategories.Select("", "", DataViewRowState.Deleted))
        adpCategories.Update(tblCategories.Select("", "", DataViewRowState.Deleted))

      Catch exc As System.Exception
        ' A failure stops the remaining Update calls for this database and shows the full
        ' exception text. Rows that were not yet sent keep their pending state.
        MsgBox(exc.ToString)
      Finally
        ' Runs whether or not the save succeeded, so the connection is not left open between
        ' saves.
        conTestMaster.Close()
      End Try
    End If

    'Now update the local database
    If datLocal.HasChanges Then
      ' The local database follows the same insert, modify and delete ordering, with answer list
      ' items as the innermost child table. Here an open failure goes straight to the message box.
      Try
        conTMLocal.Open()

        'Update insertions
        adpStudents.Update(tblStudents.Select("", "", DataViewRowState.Added))
        adpCompletedTests.Update(tblCompletedTests.Select("", "", DataViewRowState.Added))
        adpAnswers.Update(tblAnswers.Select("", "", DataViewRowState.Added))
        adpAnswerListItems.Update(tblAnswerListItems.Select("", "", DataViewRowState.Added))
        'Update modified data
        adpStudents.Update(tblStudents.Select("", "", DataViewRowState.ModifiedCurrent))
        adpCompletedTests.Update(tblCompletedTests.Select("", "", DataViewRowState.ModifiedCurrent))
        adpAnswers.Update(tblAnswers.Select("", "", DataViewRowState.ModifiedCurrent))
        adpAnswerListItems.Update(tblAnswerListItems.Select("", "", DataViewRowState.ModifiedCurrent))
        'Update deletions
        adpAnswerListItems.Update(tblAnswerListItems.Select("", "", DataViewRowState.Deleted))
        adpAnswers.Update(tblAnswers.Select("", "", DataViewRowState.Deleted))
        adpCompletedTests.Update(tblCompletedTests.Select("", "", DataViewRowState.Deleted))
        adpStudents.Update(tblStudents.Select("", "", DataViewRowState.Deleted))

        ' Settings are sent as a whole table in one call after the ordered passes, and the adapter
        ' picks out the added, modified and deleted rows itself.
        adpSettings.Update(tblSettings)
      Catch exc As System.Exception
        MsgBox(exc.ToString)
      Finally
        conTMLocal.Close()
      End Try
    End If

    ' Reloading after the save replaces the in-memory rows with what the databases now hold.
    If RefreshDataSet Then LoadDataSet()
  End Sub

  Private Sub LoadUpdateEvents()
    'This subroutine is for loading the identity for each row update to ensure referential integrity
    cmdGetIdentity1 = New OleDbCommand("SELECT @@IDENTITY", conTestMaster)
    cmdGetIdentity2 = New OleDbCommand("SELECT @@IDENTITY", conTMLocal)
    'Set events for data adapters
    AddHandler adpStudents.RowUpdated, AddressOf tblStudentsUpdated
    AddHandler adpCompletedTests.RowUpdated, AddressOf tblCompletedTestsUpdated
    AddHandler adpAnswers.RowUpdated, AddressOf tblAnswersUpdated
    AddHandler adpCategories.RowUpdated, AddressOf tblCategoriesUpdated
    AddHandler adpSubcategories.RowUpdated, AddressOf tblSubcategoriesUpdated
    AddHandler adpUnits.RowUpdated, AddressOf tblUnitsUpdated
    AddHandler adpTests.RowUpdated, AddressOf tblTestsUpdated
    AddHandler adpChooseFromList.RowUpdated, AddressOf tblChooseFromListUpdated
    AddHandler adpLists.RowUpdated, AddressOf tblListsUpdated
    AddHandler adpScriptures.RowUpdated, AddressOf tblScripturesUpdated
  End Sub

  Private Sub tblScripturesUpdated(ByVal sender As Object, ByVal e As OleDbRowUpdatedEventArgs)
    ' Status Continue means the insert succeeded. Updates, deletes and failed rows are left
    ' untouched.
    If e.Status = UpdateStatus.Continue AndAlso e.StatementType = StatementType.Insert Then
      ' Runs right after the insert while the adapter still has the connection open, so @@IDENTITY
      ' still reports this row's key. For example, if the database assigns 57, ScriptureID becomes
      ' 57.
      e.Row.Item("ScriptureID") = CInt(cmdGetIdentity1.ExecuteScalar())
      ' Writing the key marks the row as modified. Accepting changes returns it to unchanged, so
      ' the later ModifiedCurrent pass does not send it again.
      e.Row.AcceptChanges()
    End If
  End Sub

  ''' <summary>
  ''' Same pattern as the scripture handler, filling CategoryID from the main database's identity.
  ''' </summary>
  Private Sub tblCategoriesUpdated(ByVal sender As Object, ByVal e As OleDbRowUpdatedEventArgs)
    If e.Status = UpdateStatus.Continue AndAlso e.StatementType = StatementType.Insert Then
      e.Row.Item("CategoryID") = CInt(cmdGetIdentity1.ExecuteScalar())
      e.Row.AcceptChanges()
    End If
  End Sub

  ''' <summary>
  ''' Same pattern, filling SubcategoryID so units inserted afterwards can refer to it.
  ''' </summary>
  Private Sub tblSubcategoriesUpdated(ByVal sender As Object, ByVal e As OleDbRowUpdatedEventArgs)
    If e.Status = UpdateStatus.Continue AndAlso e.StatementType = StatementType.Insert Then
      e.Row.Item("SubcategoryID") = CInt(cmdGetIdentity1.ExecuteScalar())
      e.Row.AcceptChanges()
    End If
  End Sub

  ''' <summary>
  ''' Same pattern, filling UnitID from the main connection.
  ''' </summary>
  Private Sub tblUnitsUpdated(ByVal sender As Object, ByVal e As OleDbRowUpdatedEventArgs)
    If e.Status = UpdateStatus.Continue AndAlso e.StatementType = StatementType.Insert Then
      e.Row.Item("UnitID") = CInt(cmdGetIdentity1.ExecuteScalar())
      e.Row.AcceptChanges()
    End If
  End Sub

  ''' <summary>
  ''' Same pattern, filling TestID from the main connection.
  ''' </summary>
  Private Sub tblTestsUpdated(ByVal sender As Object, ByVal e As OleDbRowUpdatedEventArgs)
    If e.Status = UpdateStatus.Continue AndAlso e.StatementType = StatementType.Insert Then
      e.Row.Item("TestID") = CInt(cmdGetIdentity1.ExecuteScalar())
      e.Row.AcceptChanges()
    End If
  End Sub

  ''' <summary>
  ''' Same pattern, filling ChooseFromListID from the main connection.
  ''' </summary>
  Private Sub tblChooseFromListUpdated(ByVal sender As Object, ByVal e As OleDbRowUpdatedEventArgs)
    If e.Status = UpdateStatus.Continue AndAlso e.StatementType = StatementType.Insert Then
      e.Row.Item("ChooseFromListID") = CInt(cmdGetIdentity1.ExecuteScalar())
      e.Row.AcceptChanges()
    End If
  End Sub

  ''' <summary>
  ''' Writes the new key into the QuestionID column of the lists table, read from the main
  ''' database's identity.
  ''' </summary>
  Private Sub tblListsUpdated(ByVal sender As Object, ByVal e As OleDbRowUpdatedEventArgs)
    If e.Status = UpdateStatus.Continue AndAlso e.StatementType = StatementType.Insert Then
      e.Row.Item("QuestionID") = CInt(cmdGetIdentity1.ExecuteScalar())
      e.Row.AcceptChanges()
    End If
  End Sub

  ''' <summary>
  ''' Same pattern against the local database, reading the key through the second identity command
  ''' and filling StudentID.
  ''' </summary>
  Private Sub tblStudentsUpdated(ByVal sender As Object, ByVal e As OleDbRowUpdatedEventArgs)
    If e.Status = UpdateStatus.Continue AndAlso e.StatementType = StatementType.Insert Then
      e.Row.Item("StudentID") = CInt(cmdGetIdentity2.ExecuteScalar())
      e.Row.AcceptChanges()
    End If
  End Sub

  ''' <summary>
  ''' Same pattern on the local connection, filling CompletedTestID so answers inserted afterwards
  ''' can refer to it.
  ''' </summary>
  Private Sub tblCompletedTestsUpdated(ByVal sender As Object, ByVal e As OleDbRowUpdatedEventArgs)
    If e.Status = UpdateStatus.Continue AndAlso e.StatementType = StatementType.Insert Then
      e.Row.Item("CompletedTestID") = CInt(cmdGetIdentity2.ExecuteScalar())
      e.Row.AcceptChanges()
    End If
  End Sub

  ''' <summary>
  ''' Same pattern on the local connection, filling AnswerID before the answer list items are
  ''' inserted.
  ''' </summary>
  Private Sub tblAnswersUpdated(ByVal sender As Object, ByVal e As OleDbRowUpdatedEventArgs)
    If e.Status = UpdateStatus.Continue AndAlso e.StatementType = StatementType.Insert Then
      e.Row.Item("AnswerID") = CInt(cmdGetIdentity2.ExecuteScalar())
      e.Row.AcceptChanges()
    End If
  End Sub

End Class
#End If
