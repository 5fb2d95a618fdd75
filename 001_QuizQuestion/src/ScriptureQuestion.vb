''' <summary>
''' Builds a scripture question from a Scriptures row and its child control rows, turning each child
''' into a ScriptureControl that describes a label or text box by location, size, alignment and
''' text. Labels keep their row order in an ArrayList, while text boxes are kept in a SortedList
''' keyed by tab index, so they are enumerated in tab order. Unlike the other questions, it fills
''' the base fields itself rather than through the row-reading TestQuestion constructor.
''' </summary>
Public Class ScriptureQuestion
    Inherits TestQuestion

    Public Enum ScriptureControlType
        Label
        TextBox
    End Enum

    Public Class ScriptureControl
        Public ControlType As ScriptureControlType

        Public Location As Point
        Public Size As Size

        Public TextAlignment As HorizontalAlignment
        Public LabelAlignment As ContentAlignment

        Public Text As String
        Public TabIndex As Integer

        Public StudentAnswer As String
    End Class

    Private PaceNumber As Integer
    Private SingleLetter As Boolean
    Private Labels As ArrayList
    Private TextBoxes As SortedList

    Public Sub New(ByVal DatabaseRow As DataRow, ByVal QuestionNumber As Integer)
        Dim curRow As DataRow
        Dim tempTB As ScriptureControl
        Dim tempLab As ScriptureControl

        ' The parameterless base constructor runs first, so every base field is set here, and
        ' Question and CorrectAnswer are left unset.
        QuestionID = DatabaseRow("ScriptureID")
        Me.DatabaseRow = DatabaseRow

        SingleLetter = DatabaseRow("SingleLetter")
        PaceNumber = DatabaseRow("PaceNumber")


        QuestionType = TestQuestionType.Scripture
        Me.QuestionNumber = QuestionNumber
        PointsAvailable = DatabaseRow("Points")
        PointsAwarded = 0
        QuestionAnswered = False

        TextBoxes = New SortedList
        Labels = New ArrayList

        'GET ALL LABELS AND TEXT BOXES FOR THIS QUESTION
        For Each curRow In DatabaseRow.GetChildRows("ScripturesScriptureControls")
            ' Only the Label value (0) makes a label, and every other ControlType value is treated
            ' as a text box.
            If CType(curRow("ControlType"), Integer) = ScriptureControlType.Label Then
                tempLab = New ScriptureControl
                tempLab.ControlType = ScriptureControlType.Label
                tempLab.Location = New Point(curRow("ControlLeft"), curRow("ControlTop"))
                tempLab.Size = New System.Drawing.Size(curRow("ControlWidth"), curRow("ControlHeight"))
                tempLab.LabelAlignment = curRow("ControlTextAlign")
                tempLab.Text = curRow("ControlText").ToString

                Labels.Add(tempLab)
            Else '(if CType(curRow("ControlType"), Integer) = ScriptureControlType.Label Then)
                tempTB = New ScriptureControl
                tempTB.ControlType = ScriptureControlType.TextBox
                tempTB.Location = New Point(curRow("ControlLeft"), curRow("ControlTop"))
                tempTB.Size = New System.Drawing.Size(curRow("ControlWidth"), curRow("ControlHeight"))
                tempTB.TextAlignment = curRow("ControlTextAlign")
                tempTB.Text = curRow("ControlText").ToString

                ' SortedList.Add throws if two text boxes share a tab index.
                TextBoxes.Add(CInt(curRow("ControlTabIndex")), tempTB)
            End If
        Next
    End Sub

    Public Function GetPaceNumber() As Integer
        Return PaceNumber
    End Function

    Public Function IsSingleLetter() As Boolean
        Return SingleLetter
    End Function

    Public Function GetTextBox(ByVal Index As Integer) As ScriptureControl
        ' This looks up by tab-index key, not by position, and returns Nothing for an absent key,
        ' whereas GetLabel indexes by position.
        Return TextBoxes(Index)
    End Function

    Public Function GetLabel(ByVal Index As Integer) As ScriptureControl
        Return Labels(Index)
    End Function

    Public Function GetNumLabels() As Integer
        Return Labels.Count
    End Function

    Public Function GetNumTextBoxes() As Integer
        Return TextBoxes.Count
    End Function


End Class
