' Pushes pending edits from two in-memory DataSets back to their OLE DB databases and keeps the
' keys of newly inserted rows in step with the database. UpdateDatabase writes the question data
' in datTestMaster through conTestMaster and the student results in datLocal through conTMLocal.
' For each table group it sends added rows first, in parent-to-child order, then modified rows,
' then deleted rows in reverse order. LoadUpdateEvents must run before any save, since it builds
' the two SELECT @@IDENTITY commands and hooks the RowUpdated handlers that copy each new identity
' back into its row.
Imports System.IO
Imports System.Drawing.Printing
Imports System.Security
Imports Microsoft.Win32
Imports QuizQuestion
Imports WindowsControlLibrary1
Imports PinkieControls

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region " Load And Save Data To Database "

    ''' <summary>
    ''' Saves only a DataSet that reports HasChanges, so a call with nothing pending opens no
    ''' connection. Each Update call receives only the rows in one DataViewRowState, which lets this
    ''' method set the order across tables rather than letting a single Update per table mix
    ''' inserts, edits and deletes.
    ''' </summary>
    Private Sub UpdateDatabase()

        'See if the TestMaster database has changed and if so save those changes...
        If datTestMaster.HasChanges Then
            Try
                Try
                    ' The connection is opened once here, so every Update below and the identity
                    ' command in the handlers use the same open connection and the same session
                    ' that @@IDENTITY reads.
                    conTestMaster.Open()
                Catch ex As Exception
                    Dim frmError As New frmDatabaseConnectionError(ex.ToString)
                    ' Choosing Retry in the error dialog starts the whole method again
                    ' recursively, including the HasChanges check.
                    If frmError.ShowDialog = DialogResult.Retry Then
                        UpdateDatabase()
                    End If
                End Try

                'Commit inserted data if there is any.
                adpCategories.Update(tblCategories.Select(Nothing, Nothing, DataViewRowState.Added))
                ' Inserts run parent tables first (categories, then subcategories, units and
                ' tests, then the question tables), so a child row's foreign key refers to a
                ' parent row already stored. Where a RowUpdated handler is hooked, the parent row
                ' gets its database key as soon as it is inserted, before the next table is sent.
                adpSubcategories.Update(tblSubcategories.Select(Nothing, Nothing, DataViewRowState.Added))
                adpUnits.Update(tblUnits.Select(Nothing, Nothing, DataViewRowState.Added))
                adpTests.Update(tblTests.Select(Nothing, Nothing, DataViewRowState.Added))
                adpFillInTheBlank.Update(tblFillInTheBlank.Select(Nothing, Nothing, DataViewRowState.Added))
                adpChooseFromList.Update(tblChooseFromList.Select(Nothing, Nothing, DataViewRowState.Added))
                adpChooseFromListQuestions.Update(tblChooseFromListQuestions.Select(Nothing, Nothing, DataViewRowState.Added))
                adpChooseFromListIncorrect.Update(tblChooseFromListIncorrect.Select(Nothing, Nothing, DataViewRowState.Added))
                adpMultipleChoice.Update(tblMultipleChoice.Select(Nothing, Nothing, DataViewRowState.Added))
                adpLists.Update(tblLists.Select(Nothing, Nothing, DataViewRowState.Added))
                adpQuestionListItems.Update(tblQuestionListItems.Select(Nothing, Nothing, DataViewRowState.Added))

                'Commit modified data if there is any.
                adpCategories.Update(tblCategories.Select(Nothing, Nothing, DataViewRowState.ModifiedCurrent))
                ' Modified rows are sent only after all inserts, in the same parent-first order.
                adpSubcategories.Update(tblSubcategories.Select(Nothing, Nothing, DataViewRowState.ModifiedCurrent))
                adpUnits.Update(tblUnits.Select(Nothing, Nothing, DataViewRowState.ModifiedCurrent))
                adpTests.Update(tblTests.Select(Nothing, Nothing, DataViewRowState.ModifiedCurrent))
                adpFillInTheBlank.Update(tblFillInTheBlank.Select(Nothing, Nothing, DataViewRowState.ModifiedCurrent))
                adpChooseFromList.Update(tblChooseFromList.Select(Nothing, Nothing, DataViewRowState.ModifiedCurrent))
                adpChooseFromListQuestions.Update(tblChooseFromListQuestions.Select(Nothing, Nothing, DataViewRowState.ModifiedCurrent))
                adpChooseFromListIncorrect.Update(tblChooseFromListIncorrect.Select(Nothing, Nothing, DataViewRowState.ModifiedCurrent))
                adpMultipleChoice.Update(tblMultipleChoice.Select(Nothing, Nothing, DataViewRowState.ModifiedCurrent))
                adpLists.Update(tblLists.Select(Nothing, Nothing, DataViewRowState.ModifiedCurrent))
                adpQuestionListItems.Update(tblQuestionListItems.Select(Nothing, Nothing, DataViewRowState.ModifiedCurrent))

                'Commit deleted data if there is any.
                adpQuestionListItems.Update(tblQuestionListItems.Select(Nothing, Nothing, DataViewRowState.Deleted))
                ' Deletions run in the reverse order, children before parents, so no parent is
                ' removed while a child row in the database still refers to it; adpCategories goes
                ' last.
                adpLists.Update(tblLists.Select(Nothing, Nothing, DataViewRowState.Deleted))
                adpMultipleChoice.Update(tblMultipleChoice.Select(Nothing, Nothing, DataViewRowState.Deleted))
                adpChooseFromListIncorrect.Update(tblChooseFromListIncorrect.Select(Nothing, Nothing, DataViewRowState.Deleted))
                adpChooseFromListQuestions.Update(tblChooseFromListQuestions.Select(Nothing, Nothing, DataViewRowState.Deleted))
                adpChooseFromList.Update(tblChooseFromList.Select(Nothing, Nothing, DataViewRowState.Deleted))
                adpFillInTheBlank.Update(tblFillInTheBlank.Select(Nothing, Nothing, DataViewRowState.Deleted))
                adpTests.Update(tblTests.Select(Nothing, Nothing, DataViewRowState.Deleted))
                adpUnits.Update(tblUnits.Select(Nothing, Nothing, DataViewRowState.Deleted))
                adpSubcategories.Update(tblSubcategories.Select(Nothing, Nothing, DataViewRowState.Deleted))
                adpCategories.Update(tblCategories.Select(Nothing, Nothing, DataViewRowState.Deleted))

            Catch ex As Exception
                ' Shows the full exception text. Rows that an earlier Update call already wrote
                ' are not rolled back, while rows not yet sent stay pending in datTestMaster.
                MsgBox(ex.ToString)
            Finally
                ' Runs on success and failure alike, so the next save can open the connection
                ' again.
                conTestMaster.Close()
            End Try
        End If

        'Save the local database if something changed.
        If datLocal.HasChanges Then
            Try
                ' The local tables follow the same pattern: inserts parent-first, then
                ' modifications, then deletions children-first.
                conTMLocal.Open()

                'First update the insert and delete...
                adpStudents.Update(tblStudents.Select(Nothing, Nothing, DataViewRowState.Added))
                ' For example, if a new student and a new completed test are saved together, the
                ' student row goes first. tblStudentsUpdated then sets its StudentID to the value
                ' the database assigned, and only after that is the completed test row sent.
                adpCompletedTests.Update(tblCompletedTests.Select(Nothing, Nothing, DataViewRowState.Added))
                adpAnswers.Update(tblAnswers.Select(Nothing, Nothing, DataViewRowState.Added))
                adpAnswerListItems.Update(tblAnswerListItems.Select(Nothing, Nothing, DataViewRowState.Added))

                'Second update the modifications...
                adpStudents.Update(tblStudents.Select(Nothing, Nothing, DataViewRowState.ModifiedCurrent))
                adpCompletedTests.Update(tblCompletedTests.Select(Nothing, Nothing, DataViewRowState.ModifiedCurrent))
                adpAnswers.Update(tblAnswers.Select(Nothing, Nothing, DataViewRowState.ModifiedCurrent))
                adpAnswerListItems.Update(tblAnswerListItems.Select(Nothing, Nothing, DataViewRowState.ModifiedCurrent))

                'Third update the deletions...
                adpAnswerListItems.Update(tblAnswerListItems.Select(Nothing, Nothing, DataViewRowState.Deleted))
                adpAnswers.Update(tblAnswers.Select(Nothing, Nothing, DataViewRowState.Deleted))
                adpCompletedTests.Update(tblCompletedTests.Select(Nothing, Nothing, DataViewRowState.Deleted))
                adpStudents.Update(tblStudents.Select(Nothing, Nothing, DataViewRowState.Deleted))

                'Update the settings file.
                adpSettings.Update(tblSettings)

            Catch ex As Exception
                MsgBox(ex.ToString)
                ' No reload over a failed save: the unsaved rows stay for the next save.
                Exit Sub
            Finally
                ' The Finally block still runs on the Exit Sub above, so conTMLocal is closed on
                ' both paths.
                conTMLocal.Close()
            End Try

            'Reload the DataSet with the changes if they exist.
            'This is to make sure that the DataSet that the DataGrids use
            'is the same that is present in the database.
            LoadDataSet()
        End If

    End Sub

    Private Sub LoadUpdateEvents()
        cmdGetIdentity1 = New OleDb.OleDbCommand("SELECT @@IDENTITY", conTestMaster)
        cmdGetIdentity2 = New OleDb.OleDbCommand("SELECT @@IDENTITY", conTMLocal)

        ' Only these nine adapters get a RowUpdated handler.
        AddHandler adpStudents.RowUpdated, AddressOf tblStudentsUpdated
        AddHandler adpCompletedTests.RowUpdated, AddressOf tblCompletedTestsUpdated
        AddHandler adpAnswers.RowUpdated, AddressOf tblAnswersUpdated
        AddHandler adpCategories.RowUpdated, AddressOf tblCategoriesUpdated
        AddHandler adpSubcategories.RowUpdated, AddressOf tblSubcategoriesUpdated
        AddHandler adpUnits.RowUpdated, AddressOf tblUnitsUpdated
        AddHandler adpTests.RowUpdated, AddressOf tblTestsUpdated
        AddHandler adpChooseFromList.RowUpdated, AddressOf tblChooseFromListUpdated
        AddHandler adpLists.RowUpdated, AddressOf tblListsUpdated
    End Sub

    ''' <summary>
    ''' Runs after the categories adapter sends each row. Only a successful insert (Status Continue,
    ''' StatementType Insert) is handled. The key the database just generated is read over the same
    ''' connection and stored in CategoryID, and AcceptChanges then marks the row Unchanged with
    ''' that key as its original value.
    ''' </summary>
    Private Sub tblCategoriesUpdated(ByVal sender As Object, ByVal e As OleDb.OleDbRowUpdatedEventArgs)
        If e.Status = UpdateStatus.Continue AndAlso e.StatementType = StatementType.Insert Then
            e.Row.Item("CategoryID") = CType(cmdGetIdentity1.ExecuteScalar, Int32)
            e.Row.AcceptChanges()
        End If
    End Sub

    ''' <summary>
    ''' Works the same way as tblCategoriesUpdated, storing the new identity from cmdGetIdentity1 in
    ''' SubcategoryID.
    ''' </summary>
    Private Sub tblSubcategoriesUpdated(ByVal sender As Object, ByVal e As OleDb.OleDbRowUpdatedEventArgs)
        If e.Status = UpdateStatus.Continue AndAlso e.StatementType = StatementType.Insert Then
            e.Row.Item("SubcategoryID") = CType(cmdGetIdentity1.ExecuteScalar, Int32)
            e.Row.AcceptChanges()
        End If
    End Sub

    ''' <summary>
    ''' Same insert-only pattern, storing the identity in UnitID.
    ''' </summary>
    Private Sub tblUnitsUpdated(ByVal sender As Object, ByVal e As OleDb.OleDbRowUpdatedEventArgs)
        If e.Status = UpdateStatus.Continue AndAlso e.StatementType = StatementType.Insert Then
            e.Row.Item("UnitID") = CType(cmdGetIdentity1.ExecuteScalar, Int32)
            e.Row.AcceptChanges()
        End If
    End Sub

    ''' <summary>
    ''' Same insert-only pattern, storing the identity in TestID.
    ''' </summary>
    Private Sub tblTestsUpdated(ByVal sender As Object, ByVal e As OleDb.OleDbRowUpdatedEventArgs)
        If e.Status = UpdateStatus.Continue AndAlso e.StatementType = StatementType.Insert Then
            e.Row.Item("TestID") = CType(cmdGetIdentity1.ExecuteScalar, Int32)
            e.Row.AcceptChanges()
        End If
    End Sub

    ''' <summary>
    ''' Same insert-only pattern, storing the identity in ChooseFromListID.
    ''' </summary>
    Private Sub tblChooseFromListUpdated(ByVal sender As Object, ByVal e As OleDb.OleDbRowUpdatedEventArgs)
        If e.Status = UpdateStatus.Continue AndAlso e.StatementType = StatementType.Insert Then
            e.Row.Item("ChooseFromListID") = CType(cmdGetIdentity1.ExecuteScalar, Int32)
            e.Row.AcceptChanges()
        End If
    End Sub

    ''' <summary>
    ''' For an inserted lists row, the identity read from conTestMaster is stored in the QuestionID
    ''' column.
    ''' </summary>
    Private Sub tblListsUpdated(ByVal sender As Object, ByVal e As OleDb.OleDbRowUpdatedEventArgs)
        If e.Status = UpdateStatus.Continue AndAlso e.StatementType = StatementType.Insert Then
            e.Row.Item("QuestionID") = CType(cmdGetIdentity1.ExecuteScalar, Int32)
            e.Row.AcceptChanges()
        End If
    End Sub

    ''' <summary>
    ''' Local-database counterpart to the handlers above. It reads the identity through
    ''' cmdGetIdentity2 because the insert ran on conTMLocal, and a command on conTestMaster would
    ''' not see that identity. The value goes into StudentID.
    ''' </summary>
    Private Sub tblStudentsUpdated(ByVal sender As Object, ByVal e As OleDb.OleDbRowUpdatedEventArgs)
        If e.Status = UpdateStatus.Continue AndAlso e.StatementType = StatementType.Insert Then
            e.Row.Item("StudentID") = CType(cmdGetIdentity2.ExecuteScalar, Int32)
            e.Row.AcceptChanges()
        End If
    End Sub

    ''' <summary>
    ''' Same local pattern, storing the identity from conTMLocal in CompletedTestID.
    ''' </summary>
    Private Sub tblCompletedTestsUpdated(ByVal sender As Object, ByVal e As OleDb.OleDbRowUpdatedEventArgs)
        If e.Status = UpdateStatus.Continue AndAlso e.StatementType = StatementType.Insert Then
            e.Row.Item("CompletedTestID") = CType(cmdGetIdentity2.ExecuteScalar, Int32)
            e.Row.AcceptChanges()
        End If
    End Sub

    ''' <summary>
    ''' Same local pattern, storing the identity from conTMLocal in AnswerID.
    ''' </summary>
    Private Sub tblAnswersUpdated(ByVal sender As Object, ByVal e As OleDb.OleDbRowUpdatedEventArgs)
        If e.Status = UpdateStatus.Continue AndAlso e.StatementType = StatementType.Insert Then
            e.Row.Item("AnswerID") = CType(cmdGetIdentity2.ExecuteScalar, Int32)
            e.Row.AcceptChanges()
        End If
    End Sub

#End Region


End Class
