'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Diagnostics.DebuggerStepThrough()>  _
Partial Public Class datTestMaster
    Inherits Global.System.Data.DataSet
    
    Private tableCategories As CategoriesDataTable
    
    Private tableChooseFromList As ChooseFromListDataTable
    
    Private tableChooseFromListIncorrect As ChooseFromListIncorrectDataTable
    
    Private tableFillInTheBlank As FillInTheBlankDataTable
    
    Private tableMultipleChoice As MultipleChoiceDataTable
    
    Private tableSubcategories As SubcategoriesDataTable
    
    Private tableTests As TestsDataTable
    
    Private tableUnits As UnitsDataTable
    
    Private tableListItems As ListItemsDataTable
    
    Private tableScriptures As ScripturesDataTable
    
    Private tableScriptureControls As ScriptureControlsDataTable
    
    Private tableLists As ListsDataTable
    
    Private tableChooseFromListQuestions As ChooseFromListQuestionsDataTable
    
    Private relationChooseFromListChooseFromListQuestions As Global.System.Data.DataRelation
    
    Private relationTestsLists As Global.System.Data.DataRelation
    
    Private relationScripturesScriptureControls As Global.System.Data.DataRelation
    
    Private relationListsListItems As Global.System.Data.DataRelation
    
    Private relationSubcategoriesUnits As Global.System.Data.DataRelation
    
    Private relationUnitsTests As Global.System.Data.DataRelation
    
    Private relationCategoriesSubcategories As Global.System.Data.DataRelation
    
    Private relationTestsMultipleChoice As Global.System.Data.DataRelation
    
    Private relationTestsFillInTheBlank As Global.System.Data.DataRelation
    
    Private relationChooseFromListChooseFromListIncorrect As Global.System.Data.DataRelation
    
    Private relationTestsChooseFromList As Global.System.Data.DataRelation
    
    Public Sub New()
        MyBase.New
        Me.InitClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler Me.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        If (Not (strSchema) Is Nothing) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("Categories")) Is Nothing) Then
                Me.Tables.Add(New CategoriesDataTable(ds.Tables("Categories")))
            End If
            If (Not (ds.Tables("ChooseFromList")) Is Nothing) Then
                Me.Tables.Add(New ChooseFromListDataTable(ds.Tables("ChooseFromList")))
            End If
            If (Not (ds.Tables("ChooseFromListIncorrect")) Is Nothing) Then
                Me.Tables.Add(New ChooseFromListIncorrectDataTable(ds.Tables("ChooseFromListIncorrect")))
            End If
            If (Not (ds.Tables("FillInTheBlank")) Is Nothing) Then
                Me.Tables.Add(New FillInTheBlankDataTable(ds.Tables("FillInTheBlank")))
            End If
            If (Not (ds.Tables("MultipleChoice")) Is Nothing) Then
                Me.Tables.Add(New MultipleChoiceDataTable(ds.Tables("MultipleChoice")))
            End If
            If (Not (ds.Tables("Subcategories")) Is Nothing) Then
                Me.Tables.Add(New SubcategoriesDataTable(ds.Tables("Subcategories")))
            End If
            If (Not (ds.Tables("Tests")) Is Nothing) Then
                Me.Tables.Add(New TestsDataTable(ds.Tables("Tests")))
            End If
            If (Not (ds.Tables("Units")) Is Nothing) Then
                Me.Tables.Add(New UnitsDataTable(ds.Tables("Units")))
            End If
            If (Not (ds.Tables("ListItems")) Is Nothing) Then
                Me.Tables.Add(New ListItemsDataTable(ds.Tables("ListItems")))
            End If
            If (Not (ds.Tables("Scriptures")) Is Nothing) Then
                Me.Tables.Add(New ScripturesDataTable(ds.Tables("Scriptures")))
            End If
            If (Not (ds.Tables("ScriptureControls")) Is Nothing) Then
                Me.Tables.Add(New ScriptureControlsDataTable(ds.Tables("ScriptureControls")))
            End If
            If (Not (ds.Tables("Lists")) Is Nothing) Then
                Me.Tables.Add(New ListsDataTable(ds.Tables("Lists")))
            End If
            If (Not (ds.Tables("ChooseFromListQuestions")) Is Nothing) Then
                Me.Tables.Add(New ChooseFromListQuestionsDataTable(ds.Tables("ChooseFromListQuestions")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.InitClass
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler Me.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Categories() As CategoriesDataTable
        Get
            Return Me.tableCategories
        End Get
    End Property
    
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ChooseFromList() As ChooseFromListDataTable
        Get
            Return Me.tableChooseFromList
        End Get
    End Property
    
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ChooseFromListIncorrect() As ChooseFromListIncorrectDataTable
        Get
            Return Me.tableChooseFromListIncorrect
        End Get
    End Property
    
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property FillInTheBlank() As FillInTheBlankDataTable
        Get
            Return Me.tableFillInTheBlank
        End Get
    End Property
    
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property MultipleChoice() As MultipleChoiceDataTable
        Get
            Return Me.tableMultipleChoice
        End Get
    End Property
    
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Subcategories() As SubcategoriesDataTable
        Get
            Return Me.tableSubcategories
        End Get
    End Property
    
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Tests() As TestsDataTable
        Get
            Return Me.tableTests
        End Get
    End Property
    
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Units() As UnitsDataTable
        Get
            Return Me.tableUnits
        End Get
    End Property
    
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ListItems() As ListItemsDataTable
        Get
            Return Me.tableListItems
        End Get
    End Property
    
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Scriptures() As ScripturesDataTable
        Get
            Return Me.tableScriptures
        End Get
    End Property
    
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ScriptureControls() As ScriptureControlsDataTable
        Get
            Return Me.tableScriptureControls
        End Get
    End Property
    
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Lists() As ListsDataTable
        Get
            Return Me.tableLists
        End Get
    End Property
    
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ChooseFromListQuestions() As ChooseFromListQuestionsDataTable
        Get
            Return Me.tableChooseFromListQuestions
        End Get
    End Property
    
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As datTestMaster = CType(MyBase.Clone,datTestMaster)
        cln.InitVars
        Return cln
    End Function
    
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        Me.Reset
        Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet
        ds.ReadXml(reader)
        If (Not (ds.Tables("Categories")) Is Nothing) Then
            Me.Tables.Add(New CategoriesDataTable(ds.Tables("Categories")))
        End If
        If (Not (ds.Tables("ChooseFromList")) Is Nothing) Then
            Me.Tables.Add(New ChooseFromListDataTable(ds.Tables("ChooseFromList")))
        End If
        If (Not (ds.Tables("ChooseFromListIncorrect")) Is Nothing) Then
            Me.Tables.Add(New ChooseFromListIncorrectDataTable(ds.Tables("ChooseFromListIncorrect")))
        End If
        If (Not (ds.Tables("FillInTheBlank")) Is Nothing) Then
            Me.Tables.Add(New FillInTheBlankDataTable(ds.Tables("FillInTheBlank")))
        End If
        If (Not (ds.Tables("MultipleChoice")) Is Nothing) Then
            Me.Tables.Add(New MultipleChoiceDataTable(ds.Tables("MultipleChoice")))
        End If
        If (Not (ds.Tables("Subcategories")) Is Nothing) Then
            Me.Tables.Add(New SubcategoriesDataTable(ds.Tables("Subcategories")))
        End If
        If (Not (ds.Tables("Tests")) Is Nothing) Then
            Me.Tables.Add(New TestsDataTable(ds.Tables("Tests")))
        End If
        If (Not (ds.Tables("Units")) Is Nothing) Then
            Me.Tables.Add(New UnitsDataTable(ds.Tables("Units")))
        End If
        If (Not (ds.Tables("ListItems")) Is Nothing) Then
            Me.Tables.Add(New ListItemsDataTable(ds.Tables("ListItems")))
        End If
        If (Not (ds.Tables("Scriptures")) Is Nothing) Then
            Me.Tables.Add(New ScripturesDataTable(ds.Tables("Scriptures")))
        End If
        If (Not (ds.Tables("ScriptureControls")) Is Nothing) Then
            Me.Tables.Add(New ScriptureControlsDataTable(ds.Tables("ScriptureControls")))
        End If
        If (Not (ds.Tables("Lists")) Is Nothing) Then
            Me.Tables.Add(New ListsDataTable(ds.Tables("Lists")))
        End If
        If (Not (ds.Tables("ChooseFromListQuestions")) Is Nothing) Then
            Me.Tables.Add(New ChooseFromListQuestionsDataTable(ds.Tables("ChooseFromListQuestions")))
        End If
        Me.DataSetName = ds.DataSetName
        Me.Prefix = ds.Prefix
        Me.Namespace = ds.Namespace
        Me.Locale = ds.Locale
        Me.CaseSensitive = ds.CaseSensitive
        Me.EnforceConstraints = ds.EnforceConstraints
        Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
        Me.InitVars
    End Sub
    
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    Friend Sub InitVars()
        Me.tableCategories = CType(Me.Tables("Categories"),CategoriesDataTable)
        If (Not (Me.tableCategories) Is Nothing) Then
            Me.tableCategories.InitVars
        End If
        Me.tableChooseFromList = CType(Me.Tables("ChooseFromList"),ChooseFromListDataTable)
        If (Not (Me.tableChooseFromList) Is Nothing) Then
            Me.tableChooseFromList.InitVars
        End If
        Me.tableChooseFromListIncorrect = CType(Me.Tables("ChooseFromListIncorrect"),ChooseFromListIncorrectDataTable)
        If (Not (Me.tableChooseFromListIncorrect) Is Nothing) Then
            Me.tableChooseFromListIncorrect.InitVars
        End If
        Me.tableFillInTheBlank = CType(Me.Tables("FillInTheBlank"),FillInTheBlankDataTable)
        If (Not (Me.tableFillInTheBlank) Is Nothing) Then
            Me.tableFillInTheBlank.InitVars
        End If
        Me.tableMultipleChoice = CType(Me.Tables("MultipleChoice"),MultipleChoiceDataTable)
        If (Not (Me.tableMultipleChoice) Is Nothing) Then
            Me.tableMultipleChoice.InitVars
        End If
        Me.tableSubcategories = CType(Me.Tables("Subcategories"),SubcategoriesDataTable)
        If (Not (Me.tableSubcategories) Is Nothing) Then
            Me.tableSubcategories.InitVars
        End If
        Me.tableTests = CType(Me.Tables("Tests"),TestsDataTable)
        If (Not (Me.tableTests) Is Nothing) Then
            Me.tableTests.InitVars
        End If
        Me.tableUnits = CType(Me.Tables("Units"),UnitsDataTable)
        If (Not (Me.tableUnits) Is Nothing) Then
            Me.tableUnits.InitVars
        End If
        Me.tableListItems = CType(Me.Tables("ListItems"),ListItemsDataTable)
        If (Not (Me.tableListItems) Is Nothing) Then
            Me.tableListItems.InitVars
        End If
        Me.tableScriptures = CType(Me.Tables("Scriptures"),ScripturesDataTable)
        If (Not (Me.tableScriptures) Is Nothing) Then
            Me.tableScriptures.InitVars
        End If
        Me.tableScriptureControls = CType(Me.Tables("ScriptureControls"),ScriptureControlsDataTable)
        If (Not (Me.tableScriptureControls) Is Nothing) Then
            Me.tableScriptureControls.InitVars
        End If
        Me.tableLists = CType(Me.Tables("Lists"),ListsDataTable)
        If (Not (Me.tableLists) Is Nothing) Then
            Me.tableLists.InitVars
        End If
        Me.tableChooseFromListQuestions = CType(Me.Tables("ChooseFromListQuestions"),ChooseFromListQuestionsDataTable)
        If (Not (Me.tableChooseFromListQuestions) Is Nothing) Then
            Me.tableChooseFromListQuestions.InitVars
        End If
        Me.relationChooseFromListChooseFromListQuestions = Me.Relations("ChooseFromListChooseFromListQuestions")
        Me.relationTestsLists = Me.Relations("TestsLists")
        Me.relationScripturesScriptureControls = Me.Relations("ScripturesScriptureControls")
        Me.relationListsListItems = Me.Relations("ListsListItems")
        Me.relationSubcategoriesUnits = Me.Relations("SubcategoriesUnits")
        Me.relationUnitsTests = Me.Relations("UnitsTests")
        Me.relationCategoriesSubcategories = Me.Relations("CategoriesSubcategories")
        Me.relationTestsMultipleChoice = Me.Relations("TestsMultipleChoice")
        Me.relationTestsFillInTheBlank = Me.Relations("TestsFillInTheBlank")
        Me.relationChooseFromListChooseFromListIncorrect = Me.Relations("ChooseFromListChooseFromListIncorrect")
        Me.relationTestsChooseFromList = Me.Relations("TestsChooseFromList")
    End Sub
    
    Private Sub InitClass()
        Me.DataSetName = "datTestMaster"
        Me.Prefix = ""
        Me.Namespace = "http://www.tempuri.org/datTestMaster.xsd"
        Me.Locale = New Global.System.Globalization.CultureInfo("en-US")
        Me.CaseSensitive = false
        Me.EnforceConstraints = true
        Me.tableCategories = New CategoriesDataTable
        Me.Tables.Add(Me.tableCategories)
        Me.tableChooseFromList = New ChooseFromListDataTable
        Me.Tables.Add(Me.tableChooseFromList)
        Me.tableChooseFromListIncorrect = New ChooseFromListIncorrectDataTable
        Me.Tables.Add(Me.tableChooseFromListIncorrect)
        Me.tableFillInTheBlank = New FillInTheBlankDataTable
        Me.Tables.Add(Me.tableFillInTheBlank)
        Me.tableMultipleChoice = New MultipleChoiceDataTable
        Me.Tables.Add(Me.tableMultipleChoice)
        Me.tableSubcategories = New SubcategoriesDataTable
        Me.Tables.Add(Me.tableSubcategories)
        Me.tableTests = New TestsDataTable
        Me.Tables.Add(Me.tableTests)
        Me.tableUnits = New UnitsDataTable
        Me.Tables.Add(Me.tableUnits)
        Me.tableListItems = New ListItemsDataTable
        Me.Tables.Add(Me.tableListItems)
        Me.tableScriptures = New ScripturesDataTable
        Me.Tables.Add(Me.tableScriptures)
        Me.tableScriptureControls = New ScriptureControlsDataTable
        Me.Tables.Add(Me.tableScriptureControls)
        Me.tableLists = New ListsDataTable
        Me.Tables.Add(Me.tableLists)
        Me.tableChooseFromListQuestions = New ChooseFromListQuestionsDataTable
        Me.Tables.Add(Me.tableChooseFromListQuestions)
        Dim fkc As Global.System.Data.ForeignKeyConstraint
        'BEGIN Setup Foreign Key Constraints
        fkc = New Global.System.Data.ForeignKeyConstraint("TestsChooseFromList", New Global.System.Data.DataColumn() {Me.tableTests.TestIDColumn}, New Global.System.Data.DataColumn() {Me.tableChooseFromList.TestIDColumn})
        Me.tableChooseFromList.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("ChooseFromListChooseFromListIncorrect", New Global.System.Data.DataColumn() {Me.tableChooseFromList.ChooseFromListIDColumn}, New Global.System.Data.DataColumn() {Me.tableChooseFromListIncorrect.ChooseFromListIDColumn})
        Me.tableChooseFromListIncorrect.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("TestsFillInTheBlank", New Global.System.Data.DataColumn() {Me.tableTests.TestIDColumn}, New Global.System.Data.DataColumn() {Me.tableFillInTheBlank.TestIDColumn})
        Me.tableFillInTheBlank.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("TestsMultipleChoice", New Global.System.Data.DataColumn() {Me.tableTests.TestIDColumn}, New Global.System.Data.DataColumn() {Me.tableMultipleChoice.TestIDColumn})
        Me.tableMultipleChoice.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("CategoriesSubcategories", New Global.System.Data.DataColumn() {Me.tableCategories.CategoryIDColumn}, New Global.System.Data.DataColumn() {Me.tableSubcategories.CategoryIDColumn})
        Me.tableSubcategories.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("UnitsTests", New Global.System.Data.DataColumn() {Me.tableUnits.UnitIDColumn}, New Global.System.Data.DataColumn() {Me.tableTests.UnitIDColumn})
        Me.tableTests.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("SubcategoriesUnits", New Global.System.Data.DataColumn() {Me.tableSubcategories.SubcategoryIDColumn}, New Global.System.Data.DataColumn() {Me.tableUnits.SubcategoryIDColumn})
        Me.tableUnits.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("ListsListItems", New Global.System.Data.DataColumn() {Me.tableLists.QuestionIDColumn}, New Global.System.Data.DataColumn() {Me.tableListItems.QuestionIDColumn})
        Me.tableListItems.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("ScripturesScriptureControls", New Global.System.Data.DataColumn() {Me.tableScriptures.ScriptureIDColumn}, New Global.System.Data.DataColumn() {Me.tableScriptureControls.ScriptureIDColumn})
        Me.tableScriptureControls.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("TestsLists", New Global.System.Data.DataColumn() {Me.tableTests.TestIDColumn}, New Global.System.Data.DataColumn() {Me.tableLists.TestIDColumn})
        Me.tableLists.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("ChooseFromListChooseFromListQuestions", New Global.System.Data.DataColumn() {Me.tableChooseFromList.ChooseFromListIDColumn}, New Global.System.Data.DataColumn() {Me.tableChooseFromListQuestions.ChooseFromListIDColumn})
        Me.tableChooseFromListQuestions.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        'END Setup Foreign Key Constraints
        'BEGIN Setup Relations
        Me.relationChooseFromListChooseFromListQuestions = New Global.System.Data.DataRelation("ChooseFromListChooseFromListQuestions", New Global.System.Data.DataColumn() {Me.tableChooseFromList.ChooseFromListIDColumn}, New Global.System.Data.DataColumn() {Me.tableChooseFromListQuestions.ChooseFromListIDColumn}, false)
        Me.Relations.Add(Me.relationChooseFromListChooseFromListQuestions)
        Me.relationTestsLists = New Global.System.Data.DataRelation("TestsLists", New Global.System.Data.DataColumn() {Me.tableTests.TestIDColumn}, New Global.System.Data.DataColumn() {Me.tableLists.TestIDColumn}, false)
        Me.Relations.Add(Me.relationTestsLists)
        Me.relationScripturesScriptureControls = New Global.System.Data.DataRelation("ScripturesScriptureControls", New Global.System.Data.DataColumn() {Me.tableScriptures.ScriptureIDColumn}, New Global.System.Data.DataColumn() {Me.tableScriptureControls.ScriptureIDColumn}, false)
        Me.Relations.Add(Me.relationScripturesScriptureControls)
        Me.relationListsListItems = New Global.System.Data.DataRelation("ListsListItems", New Global.System.Data.DataColumn() {Me.tableLists.QuestionIDColumn}, New Global.System.Data.DataColumn() {Me.tableListItems.QuestionIDColumn}, false)
        Me.Relations.Add(Me.relationListsListItems)
        Me.relationSubcategoriesUnits = New Global.System.Data.DataRelation("SubcategoriesUnits", New Global.System.Data.DataColumn() {Me.tableSubcategories.SubcategoryIDColumn}, New Global.System.Data.DataColumn() {Me.tableUnits.SubcategoryIDColumn}, false)
        Me.Relations.Add(Me.relationSubcategoriesUnits)
        Me.relationUnitsTests = New Global.System.Data.DataRelation("UnitsTests", New Global.System.Data.DataColumn() {Me.tableUnits.UnitIDColumn}, New Global.System.Data.DataColumn() {Me.tableTests.UnitIDColumn}, false)
        Me.Relations.Add(Me.relationUnitsTests)
        Me.relationCategoriesSubcategories = New Global.System.Data.DataRelation("CategoriesSubcategories", New Global.System.Data.DataColumn() {Me.tableCategories.CategoryIDColumn}, New Global.System.Data.DataColumn() {Me.tableSubcategories.CategoryIDColumn}, false)
        Me.Relations.Add(Me.relationCategoriesSubcategories)
        Me.relationTestsMultipleChoice = New Global.System.Data.DataRelation("TestsMultipleChoice", New Global.System.Data.DataColumn() {Me.tableTests.TestIDColumn}, New Global.System.Data.DataColumn() {Me.tableMultipleChoice.TestIDColumn}, false)
        Me.Relations.Add(Me.relationTestsMultipleChoice)
        Me.relationTestsFillInTheBlank = New Global.System.Data.DataRelation("TestsFillInTheBlank", New Global.System.Data.DataColumn() {Me.tableTests.TestIDColumn}, New Global.System.Data.DataColumn() {Me.tableFillInTheBlank.TestIDColumn}, false)
        Me.Relations.Add(Me.relationTestsFillInTheBlank)
        Me.relationChooseFromListChooseFromListIncorrect = New Global.System.Data.DataRelation("ChooseFromListChooseFromListIncorrect", New Global.System.Data.DataColumn() {Me.tableChooseFromList.ChooseFromListIDColumn}, New Global.System.Data.DataColumn() {Me.tableChooseFromListIncorrect.ChooseFromListIDColumn}, false)
        Me.Relations.Add(Me.relationChooseFromListChooseFromListIncorrect)
        Me.relationTestsChooseFromList = New Global.System.Data.DataRelation("TestsChooseFromList", New Global.System.Data.DataColumn() {Me.tableTests.TestIDColumn}, New Global.System.Data.DataColumn() {Me.tableChooseFromList.TestIDColumn}, false)
        Me.Relations.Add(Me.relationTestsChooseFromList)
        'END Setup Relations
    End Sub
    
    Private Function ShouldSerializeCategories() As Boolean
        Return false
    End Function
    
    Private Function ShouldSerializeChooseFromList() As Boolean
        Return false
    End Function
    
    Private Function ShouldSerializeChooseFromListIncorrect() As Boolean
        Return false
    End Function
    
    Private Function ShouldSerializeFillInTheBlank() As Boolean
        Return false
    End Function
    
    Private Function ShouldSerializeMultipleChoice() As Boolean
        Return false
    End Function
    
    Private Function ShouldSerializeSubcategories() As Boolean
        Return false
    End Function
    
    Private Function ShouldSerializeTests() As Boolean
        Return false
    End Function
    
    Private Function ShouldSerializeUnits() As Boolean
        Return false
    End Function
    
    Private Function ShouldSerializeListItems() As Boolean
        Return false
    End Function
    
    Private Function ShouldSerializeScriptures() As Boolean
        Return false
    End Function
    
    Private Function ShouldSerializeScriptureControls() As Boolean
        Return false
    End Function
    
    Private Function ShouldSerializeLists() As Boolean
        Return false
    End Function
    
    Private Function ShouldSerializeChooseFromListQuestions() As Boolean
        Return false
    End Function
    
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
End Class
