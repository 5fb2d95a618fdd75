' Shows one student's finished test question by question, lets the grader change the points given
' for each answer, and keeps the test's score in step. On load, the test's answer rows are
' gathered into a view sorted by question number. If the last of them is a scripture passage, its
' passage and the student's answers are prepared first; then the question list is filled and its
' first item selected. Selecting a list item fills the points editor and rebuilds the answer panel
' for that question's type, with the correct answer on the left and the student's on the right.
' Point changes go straight into the answer rows, and on closing the recomputed score is stored on
' the test row if it differs.
Imports QuizQuestion

Public Class frmTestResults

    ''' <summary>
    ''' Keeps the student and completed-test rows for the load handler; nothing is read from them
    ''' until the form loads.
    ''' </summary>
    Public Sub New(ByVal CurStudentRow As DataRow, ByVal CurTestRow As DataRow)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        Me.CurStudentRow = CurStudentRow
        Me.CurTestRow = CurTestRow

    End Sub

    ''' <summary>
    ''' The student and test rows come from the caller, while CurScriptureRow, CurScripture and
    ''' ScriptureBoxes are set only when the test ends in a scripture question whose passage row is
    ''' found.
    ''' </summary>
    Private CurStudentRow, CurTestRow, CurScriptureRow As DataRow
    ''' <summary>
    ''' One row per question of this test, in QuestionNumber order; list item indexes in
    ''' lvwQuestions are used directly as indexes into this view, so both must keep the same order.
    ''' </summary>
    Private dvwAnswers As DataView
    Private CurScripture As ScriptureQuestion
    ''' <summary>
    ''' Text boxes of the scripture passage keyed by 0, 1, 2 and so on, matching the GetTextBox
    ''' indexes of CurScripture.
    ''' </summary>
    Private ScriptureBoxes As SortedList

    Private Sub frmTestResults_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        dvwAnswers = New DataView(tblAnswers)
        ' CurrentRows leaves out deleted answer rows; the ModifiedCurrent flag is already part of
        ' it.
        dvwAnswers.RowStateFilter = DataViewRowState.ModifiedCurrent Or DataViewRowState.CurrentRows
        dvwAnswers.Sort = "QuestionNumber"
        ' The ID is quoted, so it is compared as text.
        dvwAnswers.RowFilter = "CompletedTestID = '" & CurTestRow("CompletedTestID").ToString & "'"

        ' Only the last answer by question number is checked, so a scripture passage is handled
        ' only when it comes at the end of the test.
        If CInt(dvwAnswers.Item(dvwAnswers.Count - 1).Row("QuestionType")) = TestQuestion.TestQuestionType.Scripture Then SetupScripture()

        ' This has to follow SetupScripture, because selecting the first item displays it at once
        ' and a scripture question needs CurScripture ready.
        LoadQuestions()

        lblScore.Text = Format(CalculateTestScore(CurTestRow), "0.00") & "%"

    End Sub

    Private Sub frmTestResults_Closing( _
    ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) _
    Handles MyBase.Closing

        ' Comparing first leaves the test row untouched when the score has not changed.
        Dim dblTestScore As Double = CalculateTestScore(CurTestRow)
        If CDbl(CurTestRow("TestScore")) <> dblTestScore Then
            CurTestRow("TestScore") = dblTestScore
        End If

    End Sub

    Private Sub SetupScripture()

        ' For a scripture answer the Question column holds the PaceNumber used to find its passage
        ' row; with no such row CurScriptureRow stays Nothing.
        Dim drwScriptures() As DataRow = tblScriptures.Select("PaceNumber = " & _
        dvwAnswers.Item(dvwAnswers.Count - 1).Row("Question").ToString)
        If drwScriptures.Length > 0 Then CurScriptureRow = drwScriptures(0)

        If Not CurScriptureRow Is Nothing Then
            ' CurScripture is built only when a passage row was found, which is what the Scripture
            ' case in ShowQuestion tests for.
            CurScripture = _
            New ScriptureQuestion(CurScriptureRow, dvwAnswers.Count)
            ScriptureBoxes = New SortedList

            Dim drwAnswer As DataRow = _
            dvwAnswers.Item(dvwAnswers.Count - 1).Row

            If CInt(drwAnswer("QuestionType")) = TestQuestion.TestQuestionType.Scripture Then

                Dim i As Integer
                ' The student's passage answers are kept in one field, separated by asterisks:
                ' "grace*faith" puts "grace" in box 0 and "faith" in box 1.
                Dim strStudentAnswer() As String = _
                drwAnswer("StudentAnswer").ToString.Split("*")
                For i = 0 To strStudentAnswer.GetUpperBound(0)
                    CurScripture.GetTextBox(i).StudentAnswer = strStudentAnswer(i)
                Next

            End If

        End If

    End Sub

#Region "Question List Display"

    ''' <summary>
    ''' Rebuilds the question list from dvwAnswers and selects the item at the given index.
    ''' </summary>
    Private Sub LoadQuestions(ByVal value As Integer)

        lvwQuestions.Items.Clear()

        Dim drvAnswers As DataRowView
        Dim lviQuestion As ListViewItem

        For Each drvAnswers In dvwAnswers
            ' The first column holds AnswerID, and items are added in dvwAnswers order, which is
            ' what lets CurQuestionRow map an item index back to its row.
            lviQuestion = New ListViewItem(drvAnswers("AnswerID").ToString)

            lviQuestion.SubItems.Add( _
            drvAnswers("QuestionNumber").ToString)

            ' A scripture row shows a fixed word, since its Question column holds a PaceNumber
            ' rather than question text.
            If CInt(drvAnswers("QuestionType")) = TestQuestion.TestQuestionType.Scripture Then
                lviQuestion.SubItems.Add("Scripture")
            Else
                lviQuestion.SubItems.Add( _
                drvAnswers("Question").ToString)
            End If

            lvwQuestions.Items.Add(lviQuestion)

            ' Any question without full marks is listed in red.
            If CDbl(drvAnswers("PointsAwarded")) <> CDbl(drvAnswers("PointsAvailable")) Then
                lviQuestion.ForeColor = Color.Red
            End If

        Next

        ' Selecting the item raises SelectedIndexChanged, which fills the points editor and draws
        ' the answer panel.
        lvwQuestions.Items(value).Selected = True

    End Sub

    Private Sub LoadQuestions()

        Call LoadQuestions(0)

    End Sub

#End Region

#Region "Question Display"

    ''' <summary>
    ''' Draws the selected question's correct and student answers into pnlAnswers, choosing controls
    ''' by question type; the Graphics object is used only to measure answer text.
    ''' </summary>
    Private Sub ShowQuestion()

        Dim drwAnswer As DataRow = CurQuestionRow()

        Dim g As Graphics = Me.CreateGraphics
        Dim intWidth As Integer
        Dim intRows As Integer
        ' Answer labels are 348 pixels wide; text wider than that is given extra rows through
        ' GetHeight.
        Dim intControlWidth As Integer = 348


        Dim dvwListItems As New DataView(tblAnswerListItems)
        ' Used by the list and check-box cases, filtered below to the current answer's items.
        dvwListItems.RowStateFilter = DataViewRowState.CurrentRows Or DataViewRowState.ModifiedCurrent
        dvwListItems.Sort = "ListItemPosition"

        ' Each question rebuilds the panel from nothing, which also removes the designer's Label1
        ' on the first display. The removed controls are disposed, so their handles are let go.
        Do While pnlAnswers.Controls.Count > 0
            pnlAnswers.Controls(0).Dispose()
        Loop
        pnlAnswers.Controls.Clear()
        ' The scripture button is shown again only by the Scripture case below.
        btnShowScripture.Hide()

        Select Case CInt(drwAnswer("QuestionType"))

            ' These types have a single text answer, shown as two labels side by side.
            Case TestQuestion.TestQuestionType.FillInTheBlank, _
            TestQuestion.TestQuestionType.MultipleChoice, _
            TestQuestion.TestQuestionType.Essay, _
            TestQuestion.TestQuestionType.ChooseFromList, _
            TestQuestion.TestQuestionType.TrueAndFalse

                SetupLabels()

                Dim CorrectAnswer As New Label
                With CorrectAnswer

                    .Text = drwAnswer("CorrectAnswer").ToString
                    .Location = New Point(20, 30)

                    intWidth = g.MeasureString(.Text, Font).Width
                    ' A 500-pixel answer needs Ceiling(500 / 348) = 2 rows, which GetHeight turns
                    ' into a 34-pixel label.
                    intRows = Math.Ceiling(intWidth / intControlWidth)
                    .Size = New Size(intControlWidth, GetHeight(intRows))
                    .ForeColor = Color.DarkGreen

                End With

                Dim StudentAnswer As New Label
                With StudentAnswer

                    .Text = drwAnswer("StudentAnswer").ToString
                    .Location = New Point(394, 30)
                    intWidth = g.MeasureString(.Text, Font).Width
                    intRows = Math.Ceiling(intWidth / intControlWidth)
                    .Size = New Size(intControlWidth, GetHeight(intRows))
                    ' The student's answer is blue only when it earned every available point,
                    ' otherwise red.
                    If CDbl(drwAnswer("PointsAvailable")) = CDbl(drwAnswer("PointsAwarded")) Then
                        .ForeColor = Color.DarkBlue
                    Else
                        .ForeColor = Color.Red
                    End If

                End With

                With pnlAnswers.Controls
                    .Add(CorrectAnswer)
                    .Add(StudentAnswer)
                End With

            ' Both types list several items; they differ only in what the right-hand list shows.
            Case TestQuestion.TestQuestionType.ListItems, _
            TestQuestion.TestQuestionType.PutInOrder

                SetupLabels()

                Dim lvwAnswer As New ListView
                With lvwAnswer

                    .Location = New Point(20, 30)
                    .Size = New Size(350, 120)
                    .BackColor = SystemColors.Control
                    .BorderStyle = BorderStyle.None
                    .View = View.Details
                    .HeaderStyle = ColumnHeaderStyle.None
                    .Columns.Add("Answer", 310, HorizontalAlignment.Left)

                End With

                Dim lvwStudentAnswer As New ListView
                With lvwStudentAnswer

                    .Location = New Point(394, 30)
                    .Size = New Size(350, 120)
                    .BackColor = SystemColors.Control
                    .BorderStyle = BorderStyle.None
                    .HeaderStyle = ColumnHeaderStyle.None
                    .View = View.Details
                    .Columns.Add("Answer", 310, HorizontalAlignment.Left)

                End With

                Dim drvListItem As DataRowView
                ' The filter also stays in force for the second pass over the view below.
                dvwListItems.RowFilter = "AnswerID = '" & _
                CurQuestionRow()("AnswerID").ToString & "'"

                For Each drvListItem In dvwListItems
                    lvwAnswer.Items.Add(drvListItem("ListItem").ToString)
                Next

                Select Case CInt(drwAnswer("QuestionType"))

                    ' Items stay in ListItemPosition order, and each shows what the student wrote
                    ' for it.
                    Case TestQuestion.TestQuestionType.ListItems
                        For Each drvListItem In dvwListItems
                            lvwStudentAnswer.Items.Add(drvListItem("StudentAnswer").ToString)
                        Next

                    Case TestQuestion.TestQuestionType.PutInOrder
                        ' Re-sorting by StudentPosition lists the same items in the order the
                        ' student put them, beside the correct order on the left.
                        dvwListItems.Sort = "StudentPosition"
                        For Each drvListItem In dvwListItems
                            lvwStudentAnswer.Items.Add(drvListItem("ListItem").ToString)
                        Next

                End Select

                With pnlAnswers.Controls
                    .Add(lvwAnswer)
                    .Add(lvwStudentAnswer)
                End With

            Case TestQuestion.TestQuestionType.CheckOneOrMore

                SetupLabels()

                Dim lvwAnswer As New ListView
                With lvwAnswer

                    .Location = New Point(20, 30)
                    .Size = New Size(350, 120)
                    .BackColor = SystemColors.Control
                    .BorderStyle = BorderStyle.None
                    .CheckBoxes = True
                    .HeaderStyle = ColumnHeaderStyle.None
                    .View = View.Details
                    ' The first column carries only the check box; the item text goes into the
                    ' second.
                    .Columns.Add("Check", 20, HorizontalAlignment.Center)
                    .Columns.Add("Answer", 310, HorizontalAlignment.Left)

                End With


                Dim lvwStudentAnswer As New ListView
                With lvwStudentAnswer

                    .Location = New Point(394, 30)
                    .Size = New Size(350, 120)
                    .BackColor = SystemColors.Control
                    .BorderStyle = BorderStyle.None
                    .CheckBoxes = True
                    .HeaderStyle = ColumnHeaderStyle.None
                    .View = View.Details
                    .Columns.Add("Check", 20, HorizontalAlignment.Center)
                    .Columns.Add("Answer", 310, HorizontalAlignment.Left)

                End With

                Dim drvListItem As DataRowView
                Dim lviItem As ListViewItem
                dvwListItems.RowFilter = "AnswerID = '" & _
                CurQuestionRow()("AnswerID").ToString & "'"

                For Each drvListItem In dvwListItems
                    ' Each item gets two separate ListViewItems, since one ListViewItem can belong
                    ' to only one ListView.
                    lviItem = New ListViewItem
                    lviItem.SubItems.Add(drvListItem("ListItem").ToString)
                    If CBool(drvListItem("CorrectChecked")) Then lviItem.Checked = True
                    lvwAnswer.Items.Add(lviItem)
                    lviItem = New ListViewItem
                    lviItem.SubItems.Add(drvListItem("ListItem").ToString)
                    If CBool(drvListItem("StudentChecked")) Then lviItem.Checked = True
                    lvwStudentAnswer.Items.Add(lviItem)
                Next

                With pnlAnswers.Controls
                    .Add(lvwAnswer)
                    .Add(lvwStudentAnswer)
                End With

            Case TestQuestion.TestQuestionType.Scripture

                ' Without its passage row there is no passage to show.
                If CurScripture Is Nothing Then Exit Select
                ' Boxes from an earlier display were disposed with the panel, so the list is
                ' emptied before being refilled.
                ScriptureBoxes.Clear()

                Dim i As Integer

                ' Labels take their text, position, size and alignment from CurScripture.
                For i = 0 To CurScripture.GetNumLabels - 1
                    Dim CurLabel As ScriptureQuestion.ScriptureControl = _
                    CurScripture.GetLabel(i)

                    Dim lblScripture As New Label
                    With lblScripture

                        .Text = CurLabel.Text
                        .Location = CurLabel.Location
                        .Size = CurLabel.Size
                        .TextAlign = CurLabel.LabelAlignment
                        .Font = New Font("Garamond", 20, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
                        pnlAnswers.Controls.Add(lblScripture)

                    End With
                Next

                For i = 0 To CurScripture.GetNumTextBoxes - 1

                    Dim CurTextBox As ScriptureQuestion.ScriptureControl = _
                    CurScripture.GetTextBox(i)

                    Dim txtScripture As New TextBox
                    With txtScripture

                        ' Tag keeps the correct text, while ShowScripture decides what the box
                        ' displays.
                        .Tag = CurTextBox.Text
                        .Location = CurTextBox.Location
                        .Size = CurTextBox.Size
                        .TextAlign = CurTextBox.TextAlignment
                        .TabIndex = i
                        .AutoSize = False
                        .Font = New Font("Garamond", 20, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
                        .Cursor = Cursors.Arrow
                        ' Boxes taller than 100 pixels are made multiline so their text can wrap.
                        If CurTextBox.Size.Height > 100 Then .Multiline = True

                        ' The key equals the GetTextBox index, so ShowScripture can pair each box
                        ' with its answer.
                        ScriptureBoxes.Add(i, txtScripture)

                        pnlAnswers.Controls.Add(txtScripture)
                        txtScripture.BringToFront()
                        ' Entering a box moves focus away, so the passage can be viewed but not
                        ' typed into.
                        AddHandler txtScripture.Enter, AddressOf ScriptureEnter

                        ' The button is reset to its first state and the student's answers are
                        ' shown, so the passage opens on what the student wrote.
                        With btnShowScripture
                            .Show()
                            .Tag = 0
                            .Text = "Show Correct Answer"
                        End With

                        ShowScripture(0)

                    End With

                Next

        End Select

        ' The Graphics object came from CreateGraphics, so it is released here.
        g.Dispose()

    End Sub

#End Region

    ''' <summary>
    ''' Adds the two column headings, placed above the left (correct) and right (student) answer
    ''' controls.
    ''' </summary>
    Private Sub SetupLabels()

        Dim lblCorrect As New Label
        lblCorrect.Text = "Correct Answer"
        lblCorrect.Location = New Point(10, 6)
        lblCorrect.Size = New Size(134, 23)
        lblCorrect.TextAlign = ContentAlignment.MiddleLeft

        Dim lblStudent As New Label
        lblStudent.Text = "Student's Answer"
        lblStudent.Location = New Point(384, 6)
        lblStudent.Size = New Size(134, 23)
        lblStudent.TextAlign = ContentAlignment.MiddleLeft

        With pnlAnswers.Controls
            .Add(lblCorrect)
            .Add(lblStudent)
        End With

    End Sub

    Private Sub lvwQuestions_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvwQuestions.SelectedIndexChanged

        ' This event also fires when the old selection is cleared before the new one is set, so
        ' the empty case returns at once.
        If lvwQuestions.SelectedItems.Count = 0 Then Exit Sub

        lblPointsAvailable.Text = "/ " & CurQuestionRow()("PointsAvailable").ToString

        Dim decPointsAwarded As Decimal = CDec(CurQuestionRow()("PointsAwarded"))

        With numPointsAwarded

            ' Maximum is set before Value so the awarded points fit inside the control's range.
            .Maximum = CurQuestionRow()("PointsAvailable").ToString
            .Value = decPointsAwarded

            ' Full marks restore the normal text colour in the list, otherwise the item turns red.
            If .Value = .Maximum Then
                SelectedQuestion.ForeColor = SystemColors.ControlText
            Else
                SelectedQuestion.ForeColor = Color.Red
            End If

        End With

        ShowQuestion()

    End Sub

#Region "Numeric up/down control"

    ''' <summary>
    ''' Edits are written straight into the answer row, so the score label and the stored TestScore
    ''' follow them without a separate save step.
    ''' </summary>
    Private Sub numPointsAwarded_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numPointsAwarded.ValueChanged

        With numPointsAwarded

            CurQuestionRow()("PointsAwarded") = .Value
            .Select(0, .Text.Length)

            ' Keeps the list item's colour in step with the new points, as LoadQuestions colours
            ' it.
            If Convert.ToDouble(.Value) = CDbl(CurQuestionRow()("PointsAvailable")) Then
                lvwQuestions.SelectedItems(0).ForeColor = Color.Black
            Else
                lvwQuestions.SelectedItems(0).ForeColor = Color.Red
            End If

        End With

        lblScore.Text = Format(CalculateTestScore(CurTestRow), "0.00") & "%"

    End Sub

    ''' <summary>
    ''' Text typed but not yet applied is clamped into the control's range and applied: typing 12
    ''' with 10 points available stores 10. If applying fails, the earlier value is put back.
    ''' </summary>
    Private Sub numPointsAwarded_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numPointsAwarded.Leave

        Dim SavedValue As Decimal = numPointsAwarded.Value
        Dim TextValue As Decimal = numPointsAwarded.Text

        Try
            With numPointsAwarded
                If TextValue > .Maximum Then
                    TextValue = .Maximum
                ElseIf TextValue < .Minimum Then
                    TextValue = .Minimum
                End If
                .Value = TextValue
            End With

        Catch
            numPointsAwarded.Value = SavedValue

        End Try

    End Sub

    ''' <summary>
    ''' Selecting all the text on entry lets a new number replace the old one as it is typed.
    ''' </summary>
    Private Sub numPointsAwarded_Enter( _
    ByVal sender As System.Object, _
    ByVal e As System.EventArgs) _
    Handles numPointsAwarded.Enter

        With numPointsAwarded
            .Select(0, .Text.Length)
        End With

    End Sub

#End Region

#Region "Scripture Question"


    ''' <summary>
    ''' Tag records which view is on screen, 0 for the student's answers and 1 for the correct ones;
    ''' the caption names the other view.
    ''' </summary>
    Private Sub btnShowScripture_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnShowScripture.Click

        With btnShowScripture
            If CInt(.Tag) = 0 Then
                .Text = "Show Student's Answer"
                .Tag = 1
            Else
                .Text = "Show Correct Answer"
                .Tag = 0
            End If
            ShowScripture(.Tag)
        End With

    End Sub

    ''' <summary>
    ''' Fills every passage box with the student's answer (value 0) or the correct text (value 1).
    ''' </summary>
    Private Sub ShowScripture(ByVal value As Integer)

        Dim i As Integer
        For i = 0 To ScriptureBoxes.Count - 1
            Dim txtBox As TextBox = CType(ScriptureBoxes(i), TextBox)
            With CurScripture.GetTextBox(i)

                Select Case value
                    Case 0
                        txtBox.Text = .StudentAnswer
                        ' A student answer is blue only on an exact, case-sensitive match with the
                        ' correct text, otherwise red.
                        If .StudentAnswer = .Text Then
                            txtBox.ForeColor = Color.DarkBlue
                        Else
                            txtBox.ForeColor = Color.Red
                        End If
                    Case 1
                        txtBox.Text = .Text
                        txtBox.ForeColor = Color.DarkGreen
                End Select

            End With
        Next

    End Sub

#End Region

#Region "Helper functions"

    Private Sub lvwQuestions_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvwQuestions.Resize
        ' Keeps the question column 70 pixels narrower than the list as it is resized.
        colQuestion.Width = lvwQuestions.Width - 70
    End Sub

    ''' <summary>
    ''' Attached to each scripture box so that focus passes to the panel as soon as a box is
    ''' entered.
    ''' </summary>
    Private Sub ScriptureEnter(ByVal sender As Object, ByVal e As System.EventArgs)

        pnlAnswers.Focus()

    End Sub

    Private Function SelectedQuestion() As ListViewItem

        If lvwQuestions.SelectedItems.Count = 0 Then
            Return Nothing
        Else
            Return lvwQuestions.SelectedItems(0)
        End If

    End Function


    ''' <summary>
    ''' Returns the dvwAnswers row at the selected item's index, or Nothing when no item is
    ''' selected.
    ''' </summary>
    Private Function CurQuestionRow() As DataRow

        If SelectedQuestion() Is Nothing Then
            Return Nothing
        Else
            Return dvwAnswers.Item(SelectedQuestion.Index).Row
        End If

    End Function

    ''' <summary>
    ''' Turns a count of text rows into a label height. Even counts give 34 pixels per two rows, so
    ''' 2 rows give 34 and 4 give 68. Odd counts give (Ceiling(rows / 2) + 1) * 24, so 1 row gives
    ''' 48 and 3 rows give 72.
    ''' </summary>
    Private Function GetHeight(ByVal NumRows As Integer) As Integer

        If NumRows Mod 2 = 0 Then
            Return CInt(NumRows / 2) * 34
        Else
            Return CInt(Math.Ceiling(NumRows / 2) + 1) * 24
        End If

    End Function

#End Region


End Class
