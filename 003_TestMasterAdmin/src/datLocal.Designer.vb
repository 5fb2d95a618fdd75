<System.Serializable(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.ComponentModel.ToolboxItem(True), _
 System.Diagnostics.DebuggerStepThrough()> Public Class datLocal
    Inherits System.Data.DataSet

#Region "Class Member Declarations"
    Private tableAnswers As AnswersDataTable
    Private tableCompletedTests As CompletedTestsDataTable
    Private tableListItems As ListItemsDataTable
    Private tableStudents As StudentsDataTable
    Private tableSettings As SettingsDataTable
    Private relationAnswersListItems As DataRelation
    Private relationStudentsCompletedTests As DataRelation
    Private relationCompletedTestsAnswers As DataRelation
#End Region

    Public Sub New()
        MyBase.New()
        InitClass()
        Dim schemaChangedHandler As System.ComponentModel.CollectionChangeEventHandler = AddressOf SchemaChanged
        AddHandler Tables.CollectionChanged, schemaChangedHandler
        AddHandler Relations.CollectionChanged, schemaChangedHandler
    End Sub

    Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
        MyBase.New()
        Dim schema As String = CType(info.GetValue("XmlSchema", GetType(System.String)), String)
        If (Not (schema) Is Nothing) Then
            Dim ds As System.Data.DataSet = New System.Data.DataSet()
            ds.ReadXmlSchema(New System.Xml.XmlTextReader(New System.IO.StringReader(schema)))
            If (Not (ds.Tables("Answers")) Is Nothing) Then
                Tables.Add(New AnswersDataTable(ds.Tables("Answers")))
            End If
            If (Not (ds.Tables("CompletedTests")) Is Nothing) Then
                Tables.Add(New CompletedTestsDataTable(ds.Tables("CompletedTests")))
            End If
            If (Not (ds.Tables("ListItems")) Is Nothing) Then
                Tables.Add(New ListItemsDataTable(ds.Tables("ListItems")))
            End If
            If (Not (ds.Tables("Students")) Is Nothing) Then
                Tables.Add(New StudentsDataTable(ds.Tables("Students")))
            End If
            If (Not (ds.Tables("Settings")) Is Nothing) Then
                Tables.Add(New SettingsDataTable(ds.Tables("Settings")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, False, System.Data.MissingSchemaAction.Add)
            InitVars()
        Else
            InitClass()
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As System.ComponentModel.CollectionChangeEventHandler = AddressOf SchemaChanged
        AddHandler Tables.CollectionChanged, schemaChangedHandler
        AddHandler Relations.CollectionChanged, schemaChangedHandler
    End Sub

    <System.ComponentModel.Browsable(False), System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property Answers() As AnswersDataTable
        Get
            Return Me.tableAnswers
        End Get
    End Property

    <System.ComponentModel.Browsable(False), System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property CompletedTests() As CompletedTestsDataTable
        Get
            Return Me.tableCompletedTests
        End Get
    End Property

    <System.ComponentModel.Browsable(False), System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property ListItems() As ListItemsDataTable
        Get
            Return Me.tableListItems
        End Get
    End Property

    <System.ComponentModel.Browsable(False), System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property Students() As StudentsDataTable
        Get
            Return Me.tableStudents
        End Get
    End Property

    <System.ComponentModel.Browsable(False), System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property Settings() As SettingsDataTable
        Get
            Return Me.tableSettings
        End Get
    End Property

    Public Overrides Function Clone() As System.Data.DataSet
        Dim cln As datLocal = CType(MyBase.Clone, datLocal)
        cln.InitVars()
        Return cln
    End Function

    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return False
    End Function

    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return False
    End Function

    Protected Overrides Sub ReadXmlSerializable(ByVal reader As System.Xml.XmlReader)
        Reset()
        Dim ds As System.Data.DataSet = New System.Data.DataSet()
        ds.ReadXml(reader)
        If (Not (ds.Tables("Answers")) Is Nothing) Then
            Tables.Add(New AnswersDataTable(ds.Tables("Answers")))
        End If
        If (Not (ds.Tables("CompletedTests")) Is Nothing) Then
            Tables.Add(New CompletedTestsDataTable(ds.Tables("CompletedTests")))
        End If
        If (Not (ds.Tables("ListItems")) Is Nothing) Then
            Tables.Add(New ListItemsDataTable(ds.Tables("ListItems")))
        End If
        If (Not (ds.Tables("Students")) Is Nothing) Then
            Tables.Add(New StudentsDataTable(ds.Tables("Students")))
        End If
        If (Not (ds.Tables("Settings")) Is Nothing) Then
            Tables.Add(New SettingsDataTable(ds.Tables("Settings")))
        End If
        Me.DataSetName = ds.DataSetName
        Me.Prefix = ds.Prefix
        Me.Namespace = ds.Namespace
        Me.Locale = ds.Locale
        Me.CaseSensitive = ds.CaseSensitive
        Me.EnforceConstraints = ds.EnforceConstraints
        Me.Merge(ds, False, System.Data.MissingSchemaAction.Add)
        InitVars()
    End Sub

    Protected Overrides Function GetSchemaSerializable() As System.Xml.Schema.XmlSchema
        Dim stream As System.IO.MemoryStream = New System.IO.MemoryStream()
        WriteXmlSchema(New System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return System.Xml.Schema.XmlSchema.Read(New System.Xml.XmlTextReader(stream), Nothing)
    End Function

    Friend Sub InitVars()
        Me.tableAnswers = CType(Me.Tables("Answers"), AnswersDataTable)
        If (Not (Me.tableAnswers) Is Nothing) Then
            Me.tableAnswers.InitVars()
        End If
        Me.tableCompletedTests = CType(Me.Tables("CompletedTests"), CompletedTestsDataTable)
        If (Not (Me.tableCompletedTests) Is Nothing) Then
            Me.tableCompletedTests.InitVars()
        End If
        Me.tableListItems = CType(Me.Tables("ListItems"), ListItemsDataTable)
        If (Not (Me.tableListItems) Is Nothing) Then
            Me.tableListItems.InitVars()
        End If
        Me.tableStudents = CType(Me.Tables("Students"), StudentsDataTable)
        If (Not (Me.tableStudents) Is Nothing) Then
            Me.tableStudents.InitVars()
        End If
        Me.tableSettings = CType(Me.Tables("Settings"), SettingsDataTable)
        If (Not (Me.tableSettings) Is Nothing) Then
            Me.tableSettings.InitVars()
        End If
        Me.relationAnswersListItems = Me.Relations("AnswersListItems")
        Me.relationStudentsCompletedTests = Me.Relations("StudentsCompletedTests")
        Me.relationCompletedTestsAnswers = Me.Relations("CompletedTestsAnswers")
    End Sub

    Private Sub InitClass()
        Me.DataSetName = "datLocal"
        Me.Prefix = ""
        Me.Namespace = "http://www.tempuri.org/datLocal.xsd"
        Me.Locale = New System.Globalization.CultureInfo("en-US")
        Me.CaseSensitive = False
        Me.EnforceConstraints = True
        Me.tableAnswers = New AnswersDataTable()
        Me.Tables.Add(Me.tableAnswers)
        Me.tableCompletedTests = New CompletedTestsDataTable()
        Me.Tables.Add(Me.tableCompletedTests)
        Me.tableListItems = New ListItemsDataTable()
        Me.Tables.Add(Me.tableListItems)
        Me.tableStudents = New StudentsDataTable()
        Me.Tables.Add(Me.tableStudents)
        Me.tableSettings = New SettingsDataTable()
        Me.Tables.Add(Me.tableSettings)
        Dim fkc As ForeignKeyConstraint
        fkc = New ForeignKeyConstraint("CompletedTestsAnswers", New System.Data.DataColumn() {Me.tableCompletedTests.CompletedTestIDColumn}, New System.Data.DataColumn() {Me.tableAnswers.CompletedTestIDColumn})
        Me.tableAnswers.Constraints.Add(fkc)
        fkc.AcceptRejectRule = System.Data.AcceptRejectRule.None
        fkc.DeleteRule = System.Data.Rule.Cascade
        fkc.UpdateRule = System.Data.Rule.Cascade
        fkc = New ForeignKeyConstraint("StudentsCompletedTests", New System.Data.DataColumn() {Me.tableStudents.StudentIDColumn}, New System.Data.DataColumn() {Me.tableCompletedTests.StudentIDColumn})
        Me.tableCompletedTests.Constraints.Add(fkc)
        fkc.AcceptRejectRule = System.Data.AcceptRejectRule.None
        fkc.DeleteRule = System.Data.Rule.Cascade
        fkc.UpdateRule = System.Data.Rule.Cascade
        fkc = New ForeignKeyConstraint("AnswersListItems", New System.Data.DataColumn() {Me.tableAnswers.AnswerIDColumn}, New System.Data.DataColumn() {Me.tableListItems.AnswerIDColumn})
        Me.tableListItems.Constraints.Add(fkc)
        fkc.AcceptRejectRule = System.Data.AcceptRejectRule.None
        fkc.DeleteRule = System.Data.Rule.Cascade
        fkc.UpdateRule = System.Data.Rule.Cascade
        Me.relationAnswersListItems = New DataRelation("AnswersListItems", New System.Data.DataColumn() {Me.tableAnswers.AnswerIDColumn}, New System.Data.DataColumn() {Me.tableListItems.AnswerIDColumn}, False)
        Me.Relations.Add(Me.relationAnswersListItems)
        Me.relationStudentsCompletedTests = New DataRelation("StudentsCompletedTests", New System.Data.DataColumn() {Me.tableStudents.StudentIDColumn}, New System.Data.DataColumn() {Me.tableCompletedTests.StudentIDColumn}, False)
        Me.Relations.Add(Me.relationStudentsCompletedTests)
        Me.relationCompletedTestsAnswers = New DataRelation("CompletedTestsAnswers", New System.Data.DataColumn() {Me.tableCompletedTests.CompletedTestIDColumn}, New System.Data.DataColumn() {Me.tableAnswers.CompletedTestIDColumn}, False)
        Me.Relations.Add(Me.relationCompletedTestsAnswers)
    End Sub

    Private Function ShouldSerializeAnswers() As Boolean
        Return False
    End Function

    Private Function ShouldSerializeCompletedTests() As Boolean
        Return False
    End Function

    Private Function ShouldSerializeListItems() As Boolean
        Return False
    End Function

    Private Function ShouldSerializeStudents() As Boolean
        Return False
    End Function

    Private Function ShouldSerializeSettings() As Boolean
        Return False
    End Function

    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = System.ComponentModel.CollectionChangeAction.Remove) Then
            InitVars()
        End If
    End Sub

    Public Delegate Sub AnswersRowChangeEventHandler(ByVal sender As Object, ByVal e As AnswersRowChangeEvent)

    Public Delegate Sub CompletedTestsRowChangeEventHandler(ByVal sender As Object, ByVal e As CompletedTestsRowChangeEvent)

    Public Delegate Sub ListItemsRowChangeEventHandler(ByVal sender As Object, ByVal e As ListItemsRowChangeEvent)

    Public Delegate Sub StudentsRowChangeEventHandler(ByVal sender As Object, ByVal e As StudentsRowChangeEvent)

    Public Delegate Sub SettingsRowChangeEventHandler(ByVal sender As Object, ByVal e As SettingsRowChangeEvent)

    <System.Diagnostics.DebuggerStepThrough()> Public Class AnswersDataTable
        Inherits System.Data.DataTable
        Implements System.Collections.IEnumerable

        Private columnAnswerID As System.Data.DataColumn
        Private columnCompletedTestID As System.Data.DataColumn
        Private columnCorrectAnswer As System.Data.DataColumn
        Private columnPointsAvailable As System.Data.DataColumn
        Private columnPointsAwarded As System.Data.DataColumn
        Private columnQuestion As System.Data.DataColumn
        Private columnQuestionNumber As System.Data.DataColumn
        Private columnQuestionType As System.Data.DataColumn
        Private columnStudentAnswer As System.Data.DataColumn

        Friend Sub New()
            MyBase.New("Answers")
            Me.InitClass()
        End Sub

        Friend Sub New(ByVal table As System.Data.DataTable)
            MyBase.New(table.TableName)
            If (Not table.CaseSensitive = table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (Not table.Locale.ToString = table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (Not table.Namespace = table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
            Me.DisplayExpression = table.DisplayExpression
        End Sub

        <System.ComponentModel.Browsable(False)> Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Friend ReadOnly Property AnswerIDColumn() As System.Data.DataColumn
            Get
                Return Me.columnAnswerID
            End Get
        End Property

        Friend ReadOnly Property CompletedTestIDColumn() As System.Data.DataColumn
            Get
                Return Me.columnCompletedTestID
            End Get
        End Property

        Friend ReadOnly Property CorrectAnswerColumn() As System.Data.DataColumn
            Get
                Return Me.columnCorrectAnswer
            End Get
        End Property

        Friend ReadOnly Property PointsAvailableColumn() As System.Data.DataColumn
            Get
                Return Me.columnPointsAvailable
            End Get
        End Property

        Friend ReadOnly Property PointsAwardedColumn() As System.Data.DataColumn
            Get
                Return Me.columnPointsAwarded
            End Get
        End Property

        Friend ReadOnly Property QuestionColumn() As System.Data.DataColumn
            Get
                Return Me.columnQuestion
            End Get
        End Property

        Friend ReadOnly Property QuestionNumberColumn() As System.Data.DataColumn
            Get
                Return Me.columnQuestionNumber
            End Get
        End Property

        Friend ReadOnly Property QuestionTypeColumn() As System.Data.DataColumn
            Get
                Return Me.columnQuestionType
            End Get
        End Property

        Friend ReadOnly Property StudentAnswerColumn() As System.Data.DataColumn
            Get
                Return Me.columnStudentAnswer
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As AnswersRow
            Get
                Return CType(Me.Rows(index), AnswersRow)
            End Get
        End Property

        Public Event AnswersRowChanged As AnswersRowChangeEventHandler

        Public Event AnswersRowDeleted As AnswersRowChangeEventHandler

        Public Event AnswersRowDeleting As AnswersRowChangeEventHandler

        Public Event AnswersRowChanging As AnswersRowChangeEventHandler

        Public Overloads Sub AddAnswersRow(ByVal row As AnswersRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddAnswersRow(ByVal parentCompletedTestsRowByCompletedTestsAnswers As CompletedTestsRow, ByVal CorrectAnswer As String, ByVal PointsAvailable As Double, ByVal PointsAwarded As Double, ByVal Question As String, ByVal QuestionNumber As Integer, ByVal QuestionType As Integer, ByVal StudentAnswer As String) As AnswersRow
            Dim rowAnswersRow As AnswersRow = CType(Me.NewRow, AnswersRow)
            rowAnswersRow.ItemArray = New Object() {Nothing, parentCompletedTestsRowByCompletedTestsAnswers(0), CorrectAnswer, PointsAvailable, PointsAwarded, Question, QuestionNumber, QuestionType, StudentAnswer}
            Me.Rows.Add(rowAnswersRow)
            Return rowAnswersRow
        End Function

        Public Function FindByAnswerID(ByVal AnswerID As Integer) As AnswersRow
            Return CType(Me.Rows.Find(New Object() {AnswerID}), AnswersRow)
        End Function

        Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        Public Overrides Function Clone() As System.Data.DataTable
            Dim cln As AnswersDataTable = CType(MyBase.Clone, AnswersDataTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As System.Data.DataTable
            Return New AnswersDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnAnswerID = MyBase.Columns("AnswerID")
            Me.columnCompletedTestID = MyBase.Columns("CompletedTestID")
            Me.columnCorrectAnswer = MyBase.Columns("CorrectAnswer")
            Me.columnPointsAvailable = MyBase.Columns("PointsAvailable")
            Me.columnPointsAwarded = MyBase.Columns("PointsAwarded")
            Me.columnQuestion = MyBase.Columns("Question")
            Me.columnQuestionNumber = MyBase.Columns("QuestionNumber")
            Me.columnQuestionType = MyBase.Columns("QuestionType")
            Me.columnStudentAnswer = MyBase.Columns("StudentAnswer")
        End Sub

        Private Sub InitClass()
            Me.columnAnswerID = New System.Data.DataColumn("AnswerID", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAnswerID)
            Me.columnCompletedTestID = New System.Data.DataColumn("CompletedTestID", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCompletedTestID)
            Me.columnCorrectAnswer = New System.Data.DataColumn("CorrectAnswer", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCorrectAnswer)
            Me.columnPointsAvailable = New System.Data.DataColumn("PointsAvailable", GetType(System.Double), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPointsAvailable)
            Me.columnPointsAwarded = New System.Data.DataColumn("PointsAwarded", GetType(System.Double), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPointsAwarded)
            Me.columnQuestion = New System.Data.DataColumn("Question", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQuestion)
            Me.columnQuestionNumber = New System.Data.DataColumn("QuestionNumber", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQuestionNumber)
            Me.columnQuestionType = New System.Data.DataColumn("QuestionType", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQuestionType)
            Me.columnStudentAnswer = New System.Data.DataColumn("StudentAnswer", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStudentAnswer)
            Me.Constraints.Add(New System.Data.UniqueConstraint("Constraint1", New System.Data.DataColumn() {Me.columnAnswerID}, True))
            Me.columnAnswerID.AutoIncrement = True
            Me.columnAnswerID.AllowDBNull = False
            Me.columnAnswerID.Unique = True
        End Sub

        Public Function NewAnswersRow() As AnswersRow
            Return CType(Me.NewRow, AnswersRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As System.Data.DataRowBuilder) As System.Data.DataRow
            Return New AnswersRow(builder)
        End Function

        Protected Overrides Function GetRowType() As System.Type
            Return GetType(AnswersRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent AnswersRowChanged(Me, New AnswersRowChangeEvent(CType(e.Row, AnswersRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent AnswersRowChanging(Me, New AnswersRowChangeEvent(CType(e.Row, AnswersRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent AnswersRowDeleted(Me, New AnswersRowChangeEvent(CType(e.Row, AnswersRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent AnswersRowDeleting(Me, New AnswersRowChangeEvent(CType(e.Row, AnswersRow), e.Action))
        End Sub

        Public Sub RemoveAnswersRow(ByVal row As AnswersRow)
            Me.Rows.Remove(row)
        End Sub
    End Class

    <System.Diagnostics.DebuggerStepThrough()> Public Class AnswersRow
        Inherits System.Data.DataRow

        Private tableAnswers As AnswersDataTable

        Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAnswers = CType(Me.Table, AnswersDataTable)
        End Sub

        Public Property AnswerID() As Integer
            Get
                Return CType(Me(Me.tableAnswers.AnswerIDColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableAnswers.AnswerIDColumn) = value
            End Set
        End Property

        Public Property CompletedTestID() As Integer
            Get
                Try
                    Return CType(Me(Me.tableAnswers.CompletedTestIDColumn), Integer)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableAnswers.CompletedTestIDColumn) = value
            End Set
        End Property

        Public Property CorrectAnswer() As String
            Get
                Try
                    Return CType(Me(Me.tableAnswers.CorrectAnswerColumn), String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableAnswers.CorrectAnswerColumn) = value
            End Set
        End Property

        Public Property PointsAvailable() As Double
            Get
                Try
                    Return CType(Me(Me.tableAnswers.PointsAvailableColumn), Double)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Double)
                Me(Me.tableAnswers.PointsAvailableColumn) = value
            End Set
        End Property

        Public Property PointsAwarded() As Double
            Get
                Try
                    Return CType(Me(Me.tableAnswers.PointsAwardedColumn), Double)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Double)
                Me(Me.tableAnswers.PointsAwardedColumn) = value
            End Set
        End Property

        Public Property Question() As String
            Get
                Try
                    Return CType(Me(Me.tableAnswers.QuestionColumn), String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableAnswers.QuestionColumn) = value
            End Set
        End Property

        Public Property QuestionNumber() As Integer
            Get
                Try
                    Return CType(Me(Me.tableAnswers.QuestionNumberColumn), Integer)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableAnswers.QuestionNumberColumn) = value
            End Set
        End Property

        Public Property QuestionType() As Integer
            Get
                Try
                    Return CType(Me(Me.tableAnswers.QuestionTypeColumn), Integer)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableAnswers.QuestionTypeColumn) = value
            End Set
        End Property

        Public Property StudentAnswer() As String
            Get
                Try
                    Return CType(Me(Me.tableAnswers.StudentAnswerColumn), String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableAnswers.StudentAnswerColumn) = value
            End Set
        End Property

        Public Property CompletedTestsRow() As CompletedTestsRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("CompletedTestsAnswers")), CompletedTestsRow)
            End Get
            Set(ByVal value As CompletedTestsRow)
                Me.SetParentRow(value, Me.Table.ParentRelations("CompletedTestsAnswers"))
            End Set
        End Property

        Public Function IsCompletedTestIDNull() As Boolean
            Return Me.IsNull(Me.tableAnswers.CompletedTestIDColumn)
        End Function

        Public Sub SetCompletedTestIDNull()
            Me(Me.tableAnswers.CompletedTestIDColumn) = System.Convert.DBNull
        End Sub

        Public Function IsCorrectAnswerNull() As Boolean
            Return Me.IsNull(Me.tableAnswers.CorrectAnswerColumn)
        End Function

        Public Sub SetCorrectAnswerNull()
            Me(Me.tableAnswers.CorrectAnswerColumn) = System.Convert.DBNull
        End Sub

        Public Function IsPointsAvailableNull() As Boolean
            Return Me.IsNull(Me.tableAnswers.PointsAvailableColumn)
        End Function

        Public Sub SetPointsAvailableNull()
            Me(Me.tableAnswers.PointsAvailableColumn) = System.Convert.DBNull
        End Sub

        Public Function IsPointsAwardedNull() As Boolean
            Return Me.IsNull(Me.tableAnswers.PointsAwardedColumn)
        End Function

        Public Sub SetPointsAwardedNull()
            Me(Me.tableAnswers.PointsAwardedColumn) = System.Convert.DBNull
        End Sub

        Public Function IsQuestionNull() As Boolean
            Return Me.IsNull(Me.tableAnswers.QuestionColumn)
        End Function

        Public Sub SetQuestionNull()
            Me(Me.tableAnswers.QuestionColumn) = System.Convert.DBNull
        End Sub

        Public Function IsQuestionNumberNull() As Boolean
            Return Me.IsNull(Me.tableAnswers.QuestionNumberColumn)
        End Function

        Public Sub SetQuestionNumberNull()
            Me(Me.tableAnswers.QuestionNumberColumn) = System.Convert.DBNull
        End Sub

        Public Function IsQuestionTypeNull() As Boolean
            Return Me.IsNull(Me.tableAnswers.QuestionTypeColumn)
        End Function

        Public Sub SetQuestionTypeNull()
            Me(Me.tableAnswers.QuestionTypeColumn) = System.Convert.DBNull
        End Sub

        Public Function IsStudentAnswerNull() As Boolean
            Return Me.IsNull(Me.tableAnswers.StudentAnswerColumn)
        End Function

        Public Sub SetStudentAnswerNull()
            Me(Me.tableAnswers.StudentAnswerColumn) = System.Convert.DBNull
        End Sub

        Public Function GetListItemsRows() As ListItemsRow()
            Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("AnswersListItems")), ListItemsRow())
        End Function
    End Class

    <System.Diagnostics.DebuggerStepThrough()> Public Class AnswersRowChangeEvent
        Inherits System.EventArgs

        Private eventRow As AnswersRow
        Private eventAction As System.Data.DataRowAction

        Public Sub New(ByVal row As AnswersRow, ByVal action As System.Data.DataRowAction)
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As AnswersRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    <System.Diagnostics.DebuggerStepThrough()> Public Class CompletedTestsDataTable
        Inherits System.Data.DataTable
        Implements System.Collections.IEnumerable

        Private columnCompletedTestID As System.Data.DataColumn
        Private columnDateCompleted As System.Data.DataColumn
        Private column_New As System.Data.DataColumn
        Private columnShowToStudent As System.Data.DataColumn
        Private columnStudentID As System.Data.DataColumn
        Private columnTestName As System.Data.DataColumn
        Private columnTestScore As System.Data.DataColumn

        Friend Sub New()
            MyBase.New("CompletedTests")
            Me.InitClass()
        End Sub

        Friend Sub New(ByVal table As System.Data.DataTable)
            MyBase.New(table.TableName)
            If (Not table.CaseSensitive = table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (Not table.Locale.ToString = table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (Not table.Namespace = table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
            Me.DisplayExpression = table.DisplayExpression
        End Sub

        <System.ComponentModel.Browsable(False)> Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Friend ReadOnly Property CompletedTestIDColumn() As System.Data.DataColumn
            Get
                Return Me.columnCompletedTestID
            End Get
        End Property

        Friend ReadOnly Property DateCompletedColumn() As System.Data.DataColumn
            Get
                Return Me.columnDateCompleted
            End Get
        End Property

        Friend ReadOnly Property _NewColumn() As System.Data.DataColumn
            Get
                Return Me.column_New
            End Get
        End Property

        Friend ReadOnly Property ShowToStudentColumn() As System.Data.DataColumn
            Get
                Return Me.columnShowToStudent
            End Get
        End Property

        Friend ReadOnly Property StudentIDColumn() As System.Data.DataColumn
            Get
                Return Me.columnStudentID
            End Get
        End Property

        Friend ReadOnly Property TestNameColumn() As System.Data.DataColumn
            Get
                Return Me.columnTestName
            End Get
        End Property

        Friend ReadOnly Property TestScoreColumn() As System.Data.DataColumn
            Get
                Return Me.columnTestScore
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As CompletedTestsRow
            Get
                Return CType(Me.Rows(index), CompletedTestsRow)
            End Get
        End Property

        Public Event CompletedTestsRowChanging As CompletedTestsRowChangeEventHandler

        Public Event CompletedTestsRowDeleted As CompletedTestsRowChangeEventHandler

        Public Event CompletedTestsRowDeleting As CompletedTestsRowChangeEventHandler

        Public Event CompletedTestsRowChanged As CompletedTestsRowChangeEventHandler

        Public Overloads Sub AddCompletedTestsRow(ByVal row As CompletedTestsRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddCompletedTestsRow(ByVal DateCompleted As Date, ByVal _New As Boolean, ByVal ShowToStudent As Boolean, ByVal parentStudentsRowByStudentsCompletedTests As StudentsRow, ByVal TestName As String, ByVal TestScore As Double) As CompletedTestsRow
            Dim rowCompletedTestsRow As CompletedTestsRow = CType(Me.NewRow, CompletedTestsRow)
            rowCompletedTestsRow.ItemArray = New Object() {Nothing, DateCompleted, _New, ShowToStudent, parentStudentsRowByStudentsCompletedTests(6), TestName, TestScore}
            Me.Rows.Add(rowCompletedTestsRow)
            Return rowCompletedTestsRow
        End Function

        Public Function FindByCompletedTestID(ByVal CompletedTestID As Integer) As CompletedTestsRow
            Return CType(Me.Rows.Find(New Object() {CompletedTestID}), CompletedTestsRow)
        End Function

        Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        Public Overrides Function Clone() As System.Data.DataTable
            Dim cln As CompletedTestsDataTable = CType(MyBase.Clone, CompletedTestsDataTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As System.Data.DataTable
            Return New CompletedTestsDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnCompletedTestID = MyBase.Columns("CompletedTestID")
            Me.columnDateCompleted = MyBase.Columns("DateCompleted")
            Me.column_New = MyBase.Columns("New")
            Me.columnShowToStudent = MyBase.Columns("ShowToStudent")
            Me.columnStudentID = MyBase.Columns("StudentID")
            Me.columnTestName = MyBase.Columns("TestName")
            Me.columnTestScore = MyBase.Columns("TestScore")
        End Sub

        Private Sub InitClass()
            Me.columnCompletedTestID = New System.Data.DataColumn("CompletedTestID", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCompletedTestID)
            Me.columnDateCompleted = New System.Data.DataColumn("DateCompleted", GetType(System.DateTime), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDateCompleted)
            Me.column_New = New System.Data.DataColumn("New", GetType(System.Boolean), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column_New)
            Me.columnShowToStudent = New System.Data.DataColumn("ShowToStudent", GetType(System.Boolean), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShowToStudent)
            Me.columnStudentID = New System.Data.DataColumn("StudentID", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStudentID)
            Me.columnTestName = New System.Data.DataColumn("TestName", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTestName)
            Me.columnTestScore = New System.Data.DataColumn("TestScore", GetType(System.Double), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTestScore)
            Me.Constraints.Add(New System.Data.UniqueConstraint("Constraint1", New System.Data.DataColumn() {Me.columnCompletedTestID}, True))
            Me.columnCompletedTestID.AutoIncrement = True
            Me.columnCompletedTestID.AllowDBNull = False
            Me.columnCompletedTestID.Unique = True
        End Sub

        Public Function NewCompletedTestsRow() As CompletedTestsRow
            Return CType(Me.NewRow, CompletedTestsRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As System.Data.DataRowBuilder) As System.Data.DataRow
            Return New CompletedTestsRow(builder)
        End Function

        Protected Overrides Function GetRowType() As System.Type
            Return GetType(CompletedTestsRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent CompletedTestsRowChanged(Me, New CompletedTestsRowChangeEvent(CType(e.Row, CompletedTestsRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent CompletedTestsRowChanging(Me, New CompletedTestsRowChangeEvent(CType(e.Row, CompletedTestsRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent CompletedTestsRowDeleted(Me, New CompletedTestsRowChangeEvent(CType(e.Row, CompletedTestsRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent CompletedTestsRowDeleting(Me, New CompletedTestsRowChangeEvent(CType(e.Row, CompletedTestsRow), e.Action))
        End Sub

        Public Sub RemoveCompletedTestsRow(ByVal row As CompletedTestsRow)
            Me.Rows.Remove(row)
        End Sub
    End Class

    <System.Diagnostics.DebuggerStepThrough()> Public Class CompletedTestsRow
        Inherits System.Data.DataRow

        Private tableCompletedTests As CompletedTestsDataTable

        Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableCompletedTests = CType(Me.Table, CompletedTestsDataTable)
        End Sub

        Public Property CompletedTestID() As Integer
            Get
                Return CType(Me(Me.tableCompletedTests.CompletedTestIDColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableCompletedTests.CompletedTestIDColumn) = value
            End Set
        End Property

        Public Property DateCompleted() As Date
            Get
                Try
                    Return CType(Me(Me.tableCompletedTests.DateCompletedColumn), Date)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableCompletedTests.DateCompletedColumn) = value
            End Set
        End Property

        Public Property _New() As Boolean
            Get
                Try
                    Return CType(Me(Me.tableCompletedTests._NewColumn), Boolean)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableCompletedTests._NewColumn) = value
            End Set
        End Property

        Public Property ShowToStudent() As Boolean
            Get
                Try
                    Return CType(Me(Me.tableCompletedTests.ShowToStudentColumn), Boolean)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableCompletedTests.ShowToStudentColumn) = value
            End Set
        End Property

        Public Property StudentID() As Integer
            Get
                Try
                    Return CType(Me(Me.tableCompletedTests.StudentIDColumn), Integer)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableCompletedTests.StudentIDColumn) = value
            End Set
        End Property

        Public Property TestName() As String
            Get
                Try
                    Return CType(Me(Me.tableCompletedTests.TestNameColumn), String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableCompletedTests.TestNameColumn) = value
            End Set
        End Property

        Public Property TestScore() As Double
            Get
                Try
                    Return CType(Me(Me.tableCompletedTests.TestScoreColumn), Double)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Double)
                Me(Me.tableCompletedTests.TestScoreColumn) = value
            End Set
        End Property

        Public Property StudentsRow() As StudentsRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("StudentsCompletedTests")), StudentsRow)
            End Get
            Set(ByVal value As StudentsRow)
                Me.SetParentRow(value, Me.Table.ParentRelations("StudentsCompletedTests"))
            End Set
        End Property

        Public Function IsDateCompletedNull() As Boolean
            Return Me.IsNull(Me.tableCompletedTests.DateCompletedColumn)
        End Function

        Public Sub SetDateCompletedNull()
            Me(Me.tableCompletedTests.DateCompletedColumn) = System.Convert.DBNull
        End Sub

        Public Function Is_NewNull() As Boolean
            Return Me.IsNull(Me.tableCompletedTests._NewColumn)
        End Function

        Public Sub Set_NewNull()
            Me(Me.tableCompletedTests._NewColumn) = System.Convert.DBNull
        End Sub

        Public Function IsShowToStudentNull() As Boolean
            Return Me.IsNull(Me.tableCompletedTests.ShowToStudentColumn)
        End Function

        Public Sub SetShowToStudentNull()
            Me(Me.tableCompletedTests.ShowToStudentColumn) = System.Convert.DBNull
        End Sub

        Public Function IsStudentIDNull() As Boolean
            Return Me.IsNull(Me.tableCompletedTests.StudentIDColumn)
        End Function

        Public Sub SetStudentIDNull()
            Me(Me.tableCompletedTests.StudentIDColumn) = System.Convert.DBNull
        End Sub

        Public Function IsTestNameNull() As Boolean
            Return Me.IsNull(Me.tableCompletedTests.TestNameColumn)
        End Function

        Public Sub SetTestNameNull()
            Me(Me.tableCompletedTests.TestNameColumn) = System.Convert.DBNull
        End Sub

        Public Function IsTestScoreNull() As Boolean
            Return Me.IsNull(Me.tableCompletedTests.TestScoreColumn)
        End Function

        Public Sub SetTestScoreNull()
            Me(Me.tableCompletedTests.TestScoreColumn) = System.Convert.DBNull
        End Sub

        Public Function GetAnswersRows() As AnswersRow()
            Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("CompletedTestsAnswers")), AnswersRow())
        End Function
    End Class

    <System.Diagnostics.DebuggerStepThrough()> Public Class CompletedTestsRowChangeEvent
        Inherits System.EventArgs

        Private eventRow As CompletedTestsRow
        Private eventAction As System.Data.DataRowAction

        Public Sub New(ByVal row As CompletedTestsRow, ByVal action As System.Data.DataRowAction)
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As CompletedTestsRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    <System.Diagnostics.DebuggerStepThrough()> Public Class ListItemsDataTable
        Inherits System.Data.DataTable
        Implements System.Collections.IEnumerable

        Private columnAnswerID As System.Data.DataColumn
        Private columnCorrectChecked As System.Data.DataColumn
        Private columnListItem As System.Data.DataColumn
        Private columnListItemID As System.Data.DataColumn
        Private columnListItemPosition As System.Data.DataColumn
        Private columnStudentAnswer As System.Data.DataColumn
        Private columnStudentChecked As System.Data.DataColumn
        Private columnStudentPosition As System.Data.DataColumn

        Friend Sub New()
            MyBase.New("ListItems")
            Me.InitClass()
        End Sub

        Friend Sub New(ByVal table As System.Data.DataTable)
            MyBase.New(table.TableName)
            If (Not table.CaseSensitive = table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (Not table.Locale.ToString = table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (Not table.Namespace = table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
            Me.DisplayExpression = table.DisplayExpression
        End Sub

        <System.ComponentModel.Browsable(False)> Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Friend ReadOnly Property AnswerIDColumn() As System.Data.DataColumn
            Get
                Return Me.columnAnswerID
            End Get
        End Property

        Friend ReadOnly Property CorrectCheckedColumn() As System.Data.DataColumn
            Get
                Return Me.columnCorrectChecked
            End Get
        End Property

        Friend ReadOnly Property ListItemColumn() As System.Data.DataColumn
            Get
                Return Me.columnListItem
            End Get
        End Property

        Friend ReadOnly Property ListItemIDColumn() As System.Data.DataColumn
            Get
                Return Me.columnListItemID
            End Get
        End Property

        Friend ReadOnly Property ListItemPositionColumn() As System.Data.DataColumn
            Get
                Return Me.columnListItemPosition
            End Get
        End Property

        Friend ReadOnly Property StudentAnswerColumn() As System.Data.DataColumn
            Get
                Return Me.columnStudentAnswer
            End Get
        End Property

        Friend ReadOnly Property StudentCheckedColumn() As System.Data.DataColumn
            Get
                Return Me.columnStudentChecked
            End Get
        End Property

        Friend ReadOnly Property StudentPositionColumn() As System.Data.DataColumn
            Get
                Return Me.columnStudentPosition
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As ListItemsRow
            Get
                Return CType(Me.Rows(index), ListItemsRow)
            End Get
        End Property

        Public Event ListItemsRowChanged As ListItemsRowChangeEventHandler

        Public Event ListItemsRowDeleting As ListItemsRowChangeEventHandler

        Public Event ListItemsRowDeleted As ListItemsRowChangeEventHandler

        Public Event ListItemsRowChanging As ListItemsRowChangeEventHandler

        Public Overloads Sub AddListItemsRow(ByVal row As ListItemsRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddListItemsRow(ByVal parentAnswersRowByAnswersListItems As AnswersRow, ByVal CorrectChecked As Boolean, ByVal ListItem As String, ByVal ListItemPosition As Integer, ByVal StudentAnswer As String, ByVal StudentChecked As Boolean, ByVal StudentPosition As Integer) As ListItemsRow
            Dim rowListItemsRow As ListItemsRow = CType(Me.NewRow, ListItemsRow)
            rowListItemsRow.ItemArray = New Object() {parentAnswersRowByAnswersListItems(0), CorrectChecked, ListItem, Nothing, ListItemPosition, StudentAnswer, StudentChecked, StudentPosition}
            Me.Rows.Add(rowListItemsRow)
            Return rowListItemsRow
        End Function

        Public Function FindByListItemID(ByVal ListItemID As Integer) As ListItemsRow
            Return CType(Me.Rows.Find(New Object() {ListItemID}), ListItemsRow)
        End Function

        Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        Public Overrides Function Clone() As System.Data.DataTable
            Dim cln As ListItemsDataTable = CType(MyBase.Clone, ListItemsDataTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As System.Data.DataTable
            Return New ListItemsDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnAnswerID = MyBase.Columns("AnswerID")
            Me.columnCorrectChecked = MyBase.Columns("CorrectChecked")
            Me.columnListItem = MyBase.Columns("ListItem")
            Me.columnListItemID = MyBase.Columns("ListItemID")
            Me.columnListItemPosition = MyBase.Columns("ListItemPosition")
            Me.columnStudentAnswer = MyBase.Columns("StudentAnswer")
            Me.columnStudentChecked = MyBase.Columns("StudentChecked")
            Me.columnStudentPosition = MyBase.Columns("StudentPosition")
        End Sub

        Private Sub InitClass()
            Me.columnAnswerID = New System.Data.DataColumn("AnswerID", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAnswerID)
            Me.columnCorrectChecked = New System.Data.DataColumn("CorrectChecked", GetType(System.Boolean), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCorrectChecked)
            Me.columnListItem = New System.Data.DataColumn("ListItem", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnListItem)
            Me.columnListItemID = New System.Data.DataColumn("ListItemID", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnListItemID)
            Me.columnListItemPosition = New System.Data.DataColumn("ListItemPosition", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnListItemPosition)
            Me.columnStudentAnswer = New System.Data.DataColumn("StudentAnswer", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStudentAnswer)
            Me.columnStudentChecked = New System.Data.DataColumn("StudentChecked", GetType(System.Boolean), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStudentChecked)
            Me.columnStudentPosition = New System.Data.DataColumn("StudentPosition", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStudentPosition)
            Me.Constraints.Add(New System.Data.UniqueConstraint("Constraint1", New System.Data.DataColumn() {Me.columnListItemID}, True))
            Me.columnListItemID.AutoIncrement = True
            Me.columnListItemID.AllowDBNull = False
            Me.columnListItemID.Unique = True
        End Sub

        Public Function NewListItemsRow() As ListItemsRow
            Return CType(Me.NewRow, ListItemsRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As System.Data.DataRowBuilder) As System.Data.DataRow
            Return New ListItemsRow(builder)
        End Function

        Protected Overrides Function GetRowType() As System.Type
            Return GetType(ListItemsRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent ListItemsRowChanged(Me, New ListItemsRowChangeEvent(CType(e.Row, ListItemsRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent ListItemsRowChanging(Me, New ListItemsRowChangeEvent(CType(e.Row, ListItemsRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent ListItemsRowDeleted(Me, New ListItemsRowChangeEvent(CType(e.Row, ListItemsRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent ListItemsRowDeleting(Me, New ListItemsRowChangeEvent(CType(e.Row, ListItemsRow), e.Action))
        End Sub

        Public Sub RemoveListItemsRow(ByVal row As ListItemsRow)
            Me.Rows.Remove(row)
        End Sub
    End Class

    <System.Diagnostics.DebuggerStepThrough()> Public Class ListItemsRow
        Inherits System.Data.DataRow

        Private tableListItems As ListItemsDataTable

        Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableListItems = CType(Me.Table, ListItemsDataTable)
        End Sub

        Public Property AnswerID() As Integer
            Get
                Try
                    Return CType(Me(Me.tableListItems.AnswerIDColumn), Integer)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableListItems.AnswerIDColumn) = value
            End Set
        End Property

        Public Property CorrectChecked() As Boolean
            Get
                Try
                    Return CType(Me(Me.tableListItems.CorrectCheckedColumn), Boolean)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableListItems.CorrectCheckedColumn) = value
            End Set
        End Property

        Public Property ListItem() As String
            Get
                Try
                    Return CType(Me(Me.tableListItems.ListItemColumn), String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableListItems.ListItemColumn) = value
            End Set
        End Property

        Public Property ListItemID() As Integer
            Get
                Return CType(Me(Me.tableListItems.ListItemIDColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableListItems.ListItemIDColumn) = value
            End Set
        End Property

        Public Property ListItemPosition() As Integer
            Get
                Try
                    Return CType(Me(Me.tableListItems.ListItemPositionColumn), Integer)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableListItems.ListItemPositionColumn) = value
            End Set
        End Property

        Public Property StudentAnswer() As String
            Get
                Try
                    Return CType(Me(Me.tableListItems.StudentAnswerColumn), String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableListItems.StudentAnswerColumn) = value
            End Set
        End Property

        Public Property StudentChecked() As Boolean
            Get
                Try
                    Return CType(Me(Me.tableListItems.StudentCheckedColumn), Boolean)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableListItems.StudentCheckedColumn) = value
            End Set
        End Property

        Public Property StudentPosition() As Integer
            Get
                Try
                    Return CType(Me(Me.tableListItems.StudentPositionColumn), Integer)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableListItems.StudentPositionColumn) = value
            End Set
        End Property

        Public Property AnswersRow() As AnswersRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("AnswersListItems")), AnswersRow)
            End Get
            Set(ByVal value As AnswersRow)
                Me.SetParentRow(value, Me.Table.ParentRelations("AnswersListItems"))
            End Set
        End Property

        Public Function IsAnswerIDNull() As Boolean
            Return Me.IsNull(Me.tableListItems.AnswerIDColumn)
        End Function

        Public Sub SetAnswerIDNull()
            Me(Me.tableListItems.AnswerIDColumn) = System.Convert.DBNull
        End Sub

        Public Function IsCorrectCheckedNull() As Boolean
            Return Me.IsNull(Me.tableListItems.CorrectCheckedColumn)
        End Function

        Public Sub SetCorrectCheckedNull()
            Me(Me.tableListItems.CorrectCheckedColumn) = System.Convert.DBNull
        End Sub

        Public Function IsListItemNull() As Boolean
            Return Me.IsNull(Me.tableListItems.ListItemColumn)
        End Function

        Public Sub SetListItemNull()
            Me(Me.tableListItems.ListItemColumn) = System.Convert.DBNull
        End Sub

        Public Function IsListItemPositionNull() As Boolean
            Return Me.IsNull(Me.tableListItems.ListItemPositionColumn)
        End Function

        Public Sub SetListItemPositionNull()
            Me(Me.tableListItems.ListItemPositionColumn) = System.Convert.DBNull
        End Sub

        Public Function IsStudentAnswerNull() As Boolean
            Return Me.IsNull(Me.tableListItems.StudentAnswerColumn)
        End Function

        Public Sub SetStudentAnswerNull()
            Me(Me.tableListItems.StudentAnswerColumn) = System.Convert.DBNull
        End Sub

        Public Function IsStudentCheckedNull() As Boolean
            Return Me.IsNull(Me.tableListItems.StudentCheckedColumn)
        End Function

        Public Sub SetStudentCheckedNull()
            Me(Me.tableListItems.StudentCheckedColumn) = System.Convert.DBNull
        End Sub

        Public Function IsStudentPositionNull() As Boolean
            Return Me.IsNull(Me.tableListItems.StudentPositionColumn)
        End Function

        Public Sub SetStudentPositionNull()
            Me(Me.tableListItems.StudentPositionColumn) = System.Convert.DBNull
        End Sub
    End Class

    <System.Diagnostics.DebuggerStepThrough()> Public Class ListItemsRowChangeEvent
        Inherits System.EventArgs

        Private eventRow As ListItemsRow
        Private eventAction As System.Data.DataRowAction

        Public Sub New(ByVal row As ListItemsRow, ByVal action As System.Data.DataRowAction)
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As ListItemsRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    <System.Diagnostics.DebuggerStepThrough()> Public Class StudentsDataTable
        Inherits System.Data.DataTable
        Implements System.Collections.IEnumerable

        Private columnAnswerTextColor As System.Data.DataColumn
        Private columnBackColor As System.Data.DataColumn
        Private columnFirstName As System.Data.DataColumn
        Private columnForeColor As System.Data.DataColumn
        Private columnLastName As System.Data.DataColumn
        Private columnSelectedColor As System.Data.DataColumn
        Private columnStudentID As System.Data.DataColumn
        Private columnStudentPassword As System.Data.DataColumn

        Friend Sub New()
            MyBase.New("Students")
            Me.InitClass()
        End Sub

        Friend Sub New(ByVal table As System.Data.DataTable)
            MyBase.New(table.TableName)
            If (Not table.CaseSensitive = table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (Not table.Locale.ToString = table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (Not table.Namespace = table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
            Me.DisplayExpression = table.DisplayExpression
        End Sub

        <System.ComponentModel.Browsable(False)> Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Friend ReadOnly Property AnswerTextColorColumn() As System.Data.DataColumn
            Get
                Return Me.columnAnswerTextColor
            End Get
        End Property

        Friend ReadOnly Property BackColorColumn() As System.Data.DataColumn
            Get
                Return Me.columnBackColor
            End Get
        End Property

        Friend ReadOnly Property FirstNameColumn() As System.Data.DataColumn
            Get
                Return Me.columnFirstName
            End Get
        End Property

        Friend ReadOnly Property ForeColorColumn() As System.Data.DataColumn
            Get
                Return Me.columnForeColor
            End Get
        End Property

        Friend ReadOnly Property LastNameColumn() As System.Data.DataColumn
            Get
                Return Me.columnLastName
            End Get
        End Property

        Friend ReadOnly Property SelectedColorColumn() As System.Data.DataColumn
            Get
                Return Me.columnSelectedColor
            End Get
        End Property

        Friend ReadOnly Property StudentIDColumn() As System.Data.DataColumn
            Get
                Return Me.columnStudentID
            End Get
        End Property

        Friend ReadOnly Property StudentPasswordColumn() As System.Data.DataColumn
            Get
                Return Me.columnStudentPassword
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As StudentsRow
            Get
                Return CType(Me.Rows(index), StudentsRow)
            End Get
        End Property

        Public Event StudentsRowDeleting As StudentsRowChangeEventHandler

        Public Event StudentsRowDeleted As StudentsRowChangeEventHandler

        Public Event StudentsRowChanging As StudentsRowChangeEventHandler

        Public Event StudentsRowChanged As StudentsRowChangeEventHandler

        Public Overloads Sub AddStudentsRow(ByVal row As StudentsRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddStudentsRow(ByVal AnswerTextColor As String, ByVal BackColor As String, ByVal FirstName As String, ByVal ForeColor As String, ByVal LastName As String, ByVal SelectedColor As String, ByVal StudentPassword As String) As StudentsRow
            Dim rowStudentsRow As StudentsRow = CType(Me.NewRow, StudentsRow)
            rowStudentsRow.ItemArray = New Object() {AnswerTextColor, BackColor, FirstName, ForeColor, LastName, SelectedColor, Nothing, StudentPassword}
            Me.Rows.Add(rowStudentsRow)
            Return rowStudentsRow
        End Function

        Public Function FindByStudentID(ByVal StudentID As Integer) As StudentsRow
            Return CType(Me.Rows.Find(New Object() {StudentID}), StudentsRow)
        End Function

        Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        Public Overrides Function Clone() As System.Data.DataTable
            Dim cln As StudentsDataTable = CType(MyBase.Clone, StudentsDataTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As System.Data.DataTable
            Return New StudentsDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnAnswerTextColor = MyBase.Columns("AnswerTextColor")
            Me.columnBackColor = MyBase.Columns("BackColor")
            Me.columnFirstName = MyBase.Columns("FirstName")
            Me.columnForeColor = MyBase.Columns("ForeColor")
            Me.columnLastName = MyBase.Columns("LastName")
            Me.columnSelectedColor = MyBase.Columns("SelectedColor")
            Me.columnStudentID = MyBase.Columns("StudentID")
            Me.columnStudentPassword = MyBase.Columns("StudentPassword")
        End Sub

        Private Sub InitClass()
            Me.columnAnswerTextColor = New System.Data.DataColumn("AnswerTextColor", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAnswerTextColor)
            Me.columnBackColor = New System.Data.DataColumn("BackColor", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBackColor)
            Me.columnFirstName = New System.Data.DataColumn("FirstName", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFirstName)
            Me.columnForeColor = New System.Data.DataColumn("ForeColor", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnForeColor)
            Me.columnLastName = New System.Data.DataColumn("LastName", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastName)
            Me.columnSelectedColor = New System.Data.DataColumn("SelectedColor", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSelectedColor)
            Me.columnStudentID = New System.Data.DataColumn("StudentID", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStudentID)
            Me.columnStudentPassword = New System.Data.DataColumn("StudentPassword", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStudentPassword)
            Me.Constraints.Add(New System.Data.UniqueConstraint("Constraint1", New System.Data.DataColumn() {Me.columnStudentID}, True))
            Me.columnStudentID.AutoIncrement = True
            Me.columnStudentID.AllowDBNull = False
            Me.columnStudentID.Unique = True
        End Sub

        Public Function NewStudentsRow() As StudentsRow
            Return CType(Me.NewRow, StudentsRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As System.Data.DataRowBuilder) As System.Data.DataRow
            Return New StudentsRow(builder)
        End Function

        Protected Overrides Function GetRowType() As System.Type
            Return GetType(StudentsRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent StudentsRowChanged(Me, New StudentsRowChangeEvent(CType(e.Row, StudentsRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent StudentsRowChanging(Me, New StudentsRowChangeEvent(CType(e.Row, StudentsRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent StudentsRowDeleted(Me, New StudentsRowChangeEvent(CType(e.Row, StudentsRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent StudentsRowDeleting(Me, New StudentsRowChangeEvent(CType(e.Row, StudentsRow), e.Action))
        End Sub

        Public Sub RemoveStudentsRow(ByVal row As StudentsRow)
            Me.Rows.Remove(row)
        End Sub
    End Class

    <System.Diagnostics.DebuggerStepThrough()> Public Class StudentsRow
        Inherits System.Data.DataRow

        Private tableStudents As StudentsDataTable

        Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableStudents = CType(Me.Table, StudentsDataTable)
        End Sub

        Public Property AnswerTextColor() As String
            Get
                Try
                    Return CType(Me(Me.tableStudents.AnswerTextColorColumn), String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableStudents.AnswerTextColorColumn) = value
            End Set
        End Property

        Public Property BackColor() As String
            Get
                Try
                    Return CType(Me(Me.tableStudents.BackColorColumn), String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableStudents.BackColorColumn) = value
            End Set
        End Property

        Public Property FirstName() As String
            Get
                Try
                    Return CType(Me(Me.tableStudents.FirstNameColumn), String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableStudents.FirstNameColumn) = value
            End Set
        End Property

        Public Property ForeColor() As String
            Get
                Try
                    Return CType(Me(Me.tableStudents.ForeColorColumn), String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableStudents.ForeColorColumn) = value
            End Set
        End Property

        Public Property LastName() As String
            Get
                Try
                    Return CType(Me(Me.tableStudents.LastNameColumn), String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableStudents.LastNameColumn) = value
            End Set
        End Property

        Public Property SelectedColor() As String
            Get
                Try
                    Return CType(Me(Me.tableStudents.SelectedColorColumn), String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableStudents.SelectedColorColumn) = value
            End Set
        End Property

        Public Property StudentID() As Integer
            Get
                Return CType(Me(Me.tableStudents.StudentIDColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableStudents.StudentIDColumn) = value
            End Set
        End Property

        Public Property StudentPassword() As String
            Get
                Try
                    Return CType(Me(Me.tableStudents.StudentPasswordColumn), String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableStudents.StudentPasswordColumn) = value
            End Set
        End Property

        Public Function IsAnswerTextColorNull() As Boolean
            Return Me.IsNull(Me.tableStudents.AnswerTextColorColumn)
        End Function

        Public Sub SetAnswerTextColorNull()
            Me(Me.tableStudents.AnswerTextColorColumn) = System.Convert.DBNull
        End Sub

        Public Function IsBackColorNull() As Boolean
            Return Me.IsNull(Me.tableStudents.BackColorColumn)
        End Function

        Public Sub SetBackColorNull()
            Me(Me.tableStudents.BackColorColumn) = System.Convert.DBNull
        End Sub

        Public Function IsFirstNameNull() As Boolean
            Return Me.IsNull(Me.tableStudents.FirstNameColumn)
        End Function

        Public Sub SetFirstNameNull()
            Me(Me.tableStudents.FirstNameColumn) = System.Convert.DBNull
        End Sub

        Public Function IsForeColorNull() As Boolean
            Return Me.IsNull(Me.tableStudents.ForeColorColumn)
        End Function

        Public Sub SetForeColorNull()
            Me(Me.tableStudents.ForeColorColumn) = System.Convert.DBNull
        End Sub

        Public Function IsLastNameNull() As Boolean
            Return Me.IsNull(Me.tableStudents.LastNameColumn)
        End Function

        Public Sub SetLastNameNull()
            Me(Me.tableStudents.LastNameColumn) = System.Convert.DBNull
        End Sub

        Public Function IsSelectedColorNull() As Boolean
            Return Me.IsNull(Me.tableStudents.SelectedColorColumn)
        End Function

        Public Sub SetSelectedColorNull()
            Me(Me.tableStudents.SelectedColorColumn) = System.Convert.DBNull
        End Sub

        Public Function IsStudentPasswordNull() As Boolean
            Return Me.IsNull(Me.tableStudents.StudentPasswordColumn)
        End Function

        Public Sub SetStudentPasswordNull()
            Me(Me.tableStudents.StudentPasswordColumn) = System.Convert.DBNull
        End Sub

        Public Function GetCompletedTestsRows() As CompletedTestsRow()
            Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("StudentsCompletedTests")), CompletedTestsRow())
        End Function
    End Class

    <System.Diagnostics.DebuggerStepThrough()> Public Class StudentsRowChangeEvent
        Inherits System.EventArgs

        Private eventRow As StudentsRow
        Private eventAction As System.Data.DataRowAction

        Public Sub New(ByVal row As StudentsRow, ByVal action As System.Data.DataRowAction)
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As StudentsRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    <System.Diagnostics.DebuggerStepThrough()> Public Class SettingsDataTable
        Inherits System.Data.DataTable
        Implements System.Collections.IEnumerable

        Private columnAdminPassword As System.Data.DataColumn
        Private columnAutoHideTests As System.Data.DataColumn
        Private columnDefaultPointValue As System.Data.DataColumn
        Private columnDefaultQuestionType As System.Data.DataColumn
        Private columnNumAutoHideDays As System.Data.DataColumn
        Private columnProtectBeginTest As System.Data.DataColumn
        Private columnProtectQuitTest As System.Data.DataColumn
        Private columnSettingsID As System.Data.DataColumn

        Friend Sub New()
            MyBase.New("Settings")
            Me.InitClass()
        End Sub

        Friend Sub New(ByVal table As System.Data.DataTable)
            MyBase.New(table.TableName)
            If (Not table.CaseSensitive = table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (Not table.Locale.ToString = table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (Not table.Namespace = table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
            Me.DisplayExpression = table.DisplayExpression
        End Sub

        <System.ComponentModel.Browsable(False)> Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Friend ReadOnly Property AdminPasswordColumn() As System.Data.DataColumn
            Get
                Return Me.columnAdminPassword
            End Get
        End Property

        Friend ReadOnly Property AutoHideTestsColumn() As System.Data.DataColumn
            Get
                Return Me.columnAutoHideTests
            End Get
        End Property

        Friend ReadOnly Property DefaultPointValueColumn() As System.Data.DataColumn
            Get
                Return Me.columnDefaultPointValue
            End Get
        End Property

        Friend ReadOnly Property DefaultQuestionTypeColumn() As System.Data.DataColumn
            Get
                Return Me.columnDefaultQuestionType
            End Get
        End Property

        Friend ReadOnly Property NumAutoHideDaysColumn() As System.Data.DataColumn
            Get
                Return Me.columnNumAutoHideDays
            End Get
        End Property

        Friend ReadOnly Property ProtectBeginTestColumn() As System.Data.DataColumn
            Get
                Return Me.columnProtectBeginTest
            End Get
        End Property

        Friend ReadOnly Property ProtectQuitTestColumn() As System.Data.DataColumn
            Get
                Return Me.columnProtectQuitTest
            End Get
        End Property

        Friend ReadOnly Property SettingsIDColumn() As System.Data.DataColumn
            Get
                Return Me.columnSettingsID
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As SettingsRow
            Get
                Return CType(Me.Rows(index), SettingsRow)
            End Get
        End Property

        Public Event SettingsRowChanged As SettingsRowChangeEventHandler

        Public Event SettingsRowDeleted As SettingsRowChangeEventHandler

        Public Event SettingsRowChanging As SettingsRowChangeEventHandler

        Public Event SettingsRowDeleting As SettingsRowChangeEventHandler

        Public Overloads Sub AddSettingsRow(ByVal row As SettingsRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddSettingsRow(ByVal AdminPassword As String, ByVal AutoHideTests As Boolean, ByVal DefaultPointValue As Double, ByVal DefaultQuestionType As Integer, ByVal NumAutoHideDays As Integer, ByVal ProtectBeginTest As Boolean, ByVal ProtectQuitTest As Boolean) As SettingsRow
            Dim rowSettingsRow As SettingsRow = CType(Me.NewRow, SettingsRow)
            rowSettingsRow.ItemArray = New Object() {AdminPassword, AutoHideTests, DefaultPointValue, DefaultQuestionType, NumAutoHideDays, ProtectBeginTest, ProtectQuitTest, Nothing}
            Me.Rows.Add(rowSettingsRow)
            Return rowSettingsRow
        End Function

        Public Function FindBySettingsID(ByVal SettingsID As Integer) As SettingsRow
            Return CType(Me.Rows.Find(New Object() {SettingsID}), SettingsRow)
        End Function

        Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        Public Overrides Function Clone() As System.Data.DataTable
            Dim cln As SettingsDataTable = CType(MyBase.Clone, SettingsDataTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As System.Data.DataTable
            Return New SettingsDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnAdminPassword = MyBase.Columns("AdminPassword")
            Me.columnAutoHideTests = MyBase.Columns("AutoHideTests")
            Me.columnDefaultPointValue = MyBase.Columns("DefaultPointValue")
            Me.columnDefaultQuestionType = MyBase.Columns("DefaultQuestionType")
            Me.columnNumAutoHideDays = MyBase.Columns("NumAutoHideDays")
            Me.columnProtectBeginTest = MyBase.Columns("ProtectBeginTest")
            Me.columnProtectQuitTest = MyBase.Columns("ProtectQuitTest")
            Me.columnSettingsID = MyBase.Columns("SettingsID")
        End Sub

        Private Sub InitClass()
            Me.columnAdminPassword = New System.Data.DataColumn("AdminPassword", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAdminPassword)
            Me.columnAutoHideTests = New System.Data.DataColumn("AutoHideTests", GetType(System.Boolean), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAutoHideTests)
            Me.columnDefaultPointValue = New System.Data.DataColumn("DefaultPointValue", GetType(System.Double), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDefaultPointValue)
            Me.columnDefaultQuestionType = New System.Data.DataColumn("DefaultQuestionType", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDefaultQuestionType)
            Me.columnNumAutoHideDays = New System.Data.DataColumn("NumAutoHideDays", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumAutoHideDays)
            Me.columnProtectBeginTest = New System.Data.DataColumn("ProtectBeginTest", GetType(System.Boolean), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProtectBeginTest)
            Me.columnProtectQuitTest = New System.Data.DataColumn("ProtectQuitTest", GetType(System.Boolean), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProtectQuitTest)
            Me.columnSettingsID = New System.Data.DataColumn("SettingsID", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSettingsID)
            Me.Constraints.Add(New System.Data.UniqueConstraint("Constraint1", New System.Data.DataColumn() {Me.columnSettingsID}, True))
            Me.columnSettingsID.AutoIncrement = True
            Me.columnSettingsID.AllowDBNull = False
            Me.columnSettingsID.Unique = True
        End Sub

        Public Function NewSettingsRow() As SettingsRow
            Return CType(Me.NewRow, SettingsRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As System.Data.DataRowBuilder) As System.Data.DataRow
            Return New SettingsRow(builder)
        End Function

        Protected Overrides Function GetRowType() As System.Type
            Return GetType(SettingsRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent SettingsRowChanged(Me, New SettingsRowChangeEvent(CType(e.Row, SettingsRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent SettingsRowChanging(Me, New SettingsRowChangeEvent(CType(e.Row, SettingsRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent SettingsRowDeleted(Me, New SettingsRowChangeEvent(CType(e.Row, SettingsRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent SettingsRowDeleting(Me, New SettingsRowChangeEvent(CType(e.Row, SettingsRow), e.Action))
        End Sub

        Public Sub RemoveSettingsRow(ByVal row As SettingsRow)
            Me.Rows.Remove(row)
        End Sub
    End Class

    <System.Diagnostics.DebuggerStepThrough()> Public Class SettingsRow
        Inherits System.Data.DataRow

        Private tableSettings As SettingsDataTable

        Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableSettings = CType(Me.Table, SettingsDataTable)
        End Sub

        Public Property AdminPassword() As String
            Get
                Try
                    Return CType(Me(Me.tableSettings.AdminPasswordColumn), String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableSettings.AdminPasswordColumn) = value
            End Set
        End Property

        Public Property AutoHideTests() As Boolean
            Get
                Try
                    Return CType(Me(Me.tableSettings.AutoHideTestsColumn), Boolean)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableSettings.AutoHideTestsColumn) = value
            End Set
        End Property

        Public Property DefaultPointValue() As Double
            Get
                Try
                    Return CType(Me(Me.tableSettings.DefaultPointValueColumn), Double)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Double)
                Me(Me.tableSettings.DefaultPointValueColumn) = value
            End Set
        End Property

        Public Property DefaultQuestionType() As Integer
            Get
                Try
                    Return CType(Me(Me.tableSettings.DefaultQuestionTypeColumn), Integer)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableSettings.DefaultQuestionTypeColumn) = value
            End Set
        End Property

        Public Property NumAutoHideDays() As Integer
            Get
                Try
                    Return CType(Me(Me.tableSettings.NumAutoHideDaysColumn), Integer)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableSettings.NumAutoHideDaysColumn) = value
            End Set
        End Property

        Public Property ProtectBeginTest() As Boolean
            Get
                Try
                    Return CType(Me(Me.tableSettings.ProtectBeginTestColumn), Boolean)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableSettings.ProtectBeginTestColumn) = value
            End Set
        End Property

        Public Property ProtectQuitTest() As Boolean
            Get
                Try
                    Return CType(Me(Me.tableSettings.ProtectQuitTestColumn), Boolean)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableSettings.ProtectQuitTestColumn) = value
            End Set
        End Property

        Public Property SettingsID() As Integer
            Get
                Return CType(Me(Me.tableSettings.SettingsIDColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableSettings.SettingsIDColumn) = value
            End Set
        End Property

        Public Function IsAdminPasswordNull() As Boolean
            Return Me.IsNull(Me.tableSettings.AdminPasswordColumn)
        End Function

        Public Sub SetAdminPasswordNull()
            Me(Me.tableSettings.AdminPasswordColumn) = System.Convert.DBNull
        End Sub

        Public Function IsAutoHideTestsNull() As Boolean
            Return Me.IsNull(Me.tableSettings.AutoHideTestsColumn)
        End Function

        Public Sub SetAutoHideTestsNull()
            Me(Me.tableSettings.AutoHideTestsColumn) = System.Convert.DBNull
        End Sub

        Public Function IsDefaultPointValueNull() As Boolean
            Return Me.IsNull(Me.tableSettings.DefaultPointValueColumn)
        End Function

        Public Sub SetDefaultPointValueNull()
            Me(Me.tableSettings.DefaultPointValueColumn) = System.Convert.DBNull
        End Sub

        Public Function IsDefaultQuestionTypeNull() As Boolean
            Return Me.IsNull(Me.tableSettings.DefaultQuestionTypeColumn)
        End Function

        Public Sub SetDefaultQuestionTypeNull()
            Me(Me.tableSettings.DefaultQuestionTypeColumn) = System.Convert.DBNull
        End Sub

        Public Function IsNumAutoHideDaysNull() As Boolean
            Return Me.IsNull(Me.tableSettings.NumAutoHideDaysColumn)
        End Function

        Public Sub SetNumAutoHideDaysNull()
            Me(Me.tableSettings.NumAutoHideDaysColumn) = System.Convert.DBNull
        End Sub

        Public Function IsProtectBeginTestNull() As Boolean
            Return Me.IsNull(Me.tableSettings.ProtectBeginTestColumn)
        End Function

        Public Sub SetProtectBeginTestNull()
            Me(Me.tableSettings.ProtectBeginTestColumn) = System.Convert.DBNull
        End Sub

        Public Function IsProtectQuitTestNull() As Boolean
            Return Me.IsNull(Me.tableSettings.ProtectQuitTestColumn)
        End Function

        Public Sub SetProtectQuitTestNull()
            Me(Me.tableSettings.ProtectQuitTestColumn) = System.Convert.DBNull
        End Sub
    End Class

    <System.Diagnostics.DebuggerStepThrough()> Public Class SettingsRowChangeEvent
        Inherits System.EventArgs

        Private eventRow As SettingsRow
        Private eventAction As System.Data.DataRowAction

        Public Sub New(ByVal row As SettingsRow, ByVal action As System.Data.DataRowAction)
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As SettingsRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
End Class
