''' <summary>
''' Lets the user browse and edit a four-level hierarchy of categories, subcategories, units and
''' tests, held in shared tables on Declarations, through one combo box and three list boxes. Each
''' level has a sorted DataView, and its control is filled in that view's order, so a control's
''' SelectedIndex is also the view index that CurCategoryRow and its three sibling functions turn
''' back into a DataRow. Selecting at one level fires that control's SelectedIndexChanged handler,
''' which reloads the next level: its loader filters the child view by the parent row's ID and
''' selects an item, so choosing a category cascades down to the tests. Edits change the DataRows
''' directly and then reload the affected level, passing an ID to reselect. Tests carry a
''' TestPosition within their unit, which the add, delete, move and send actions keep numbered from
''' 0.
''' </summary>
Public Class frmQuestionSetup
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Each view backs one level of the hierarchy, and the combo or list for that level is filled
    ''' in view order, so an index read from the control is used directly as an index into the view.
    ''' </summary>
    Private dvwCategories As DataView
    Private dvwSubcategories As DataView
    Private dvwUnits As DataView
    Private dvwTests As DataView

    ''' <summary>
    ''' Builds all four views before anything is loaded, since every loader and every Cur...Row
    ''' function reads them; LoadCategories(0) then selects the first category, which cascades down
    ''' through the selection handlers.
    ''' </summary>
    Private Sub frmQuestionSetup_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        dvwCategories = New DataView(Declarations.tblCategories)
        ' CurrentRows leaves out deleted rows, so a row removed with Delete drops out of the view
        ' and out of its list at the next reload; the same filter is used on every view.
        dvwCategories.RowStateFilter = DataViewRowState.CurrentRows Or DataViewRowState.ModifiedCurrent
        dvwCategories.Sort = "CategoryName"

        dvwSubcategories = New DataView(Declarations.tblSubcategories)
        dvwSubcategories.RowStateFilter = DataViewRowState.CurrentRows Or DataViewRowState.ModifiedCurrent
        dvwSubcategories.Sort = "SubcategoryName"

        dvwUnits = New DataView(Declarations.tblUnits)
        dvwUnits.RowStateFilter = DataViewRowState.CurrentRows Or DataViewRowState.ModifiedCurrent
        dvwUnits.Sort = "UnitName"

        dvwTests = New DataView(Declarations.tblTests)
        dvwTests.RowStateFilter = DataViewRowState.CurrentRows Or DataViewRowState.ModifiedCurrent
        ' Tests are ordered by TestPosition rather than by name, so a test's list index equals its
        ' position within the unit as long as positions run 0..n-1.
        dvwTests.Sort = "TestPosition"

        LoadCategories(0)
    End Sub

    ''' <summary>
    ''' Refills the combo box and selects the row whose ID equals CurCategoryID, where 0 means
    ''' select the first. If no row matches, intSelectedItem stays 0 and the first is selected as
    ''' well. Example: with IDs 5, 3 and 9 in name order and CurCategoryID 9, index 2 is selected.
    ''' </summary>
    Private Sub LoadCategories(ByVal CurCategoryID As Integer)
        Dim intItem As Integer
        Dim intSelectedItem As Integer
        Dim drvCategory As DataRowView

        cboCategories.Items.Clear()
        For Each drvCategory In dvwCategories
            cboCategories.Items.Add(drvCategory("CategoryName").ToString)
            If CType(drvCategory("CategoryID"), Integer) = CurCategoryID Then intSelectedItem = intItem
            intItem += 1
        Next

        If cboCategories.Items.Count > 0 Then
            If CurCategoryID = 0 Then
                cboCategories.SelectedIndex = 0
            Else
                cboCategories.SelectedIndex = intSelectedItem
            End If
        End If
    End Sub

    ''' <summary>
    ''' Shows the current category's subcategories and reselects one by ID in the same way as
    ''' LoadCategories. Units and tests are cleared first because, when the category has no
    ''' subcategories, no selection change happens to clear them further down.
    ''' </summary>
    Private Sub LoadSubcategories(ByVal CurSubcategoryID As Integer)
        Dim drvSubcategory As DataRowView
        Dim intItem As Integer
        Dim intSelectedItem As Integer

        lstSubcategories.Items.Clear()
        lstUnits.Items.Clear()
        lstTests.Items.Clear()
        If Not CurCategoryRow Is Nothing Then
            ' Narrowing the view here also changes what dvwSubcategories.Item(i) returns, which
            ' keeps CurSubcategoryRow, the delete handler and the send-to menu in step with the
            ' list.
            dvwSubcategories.RowFilter = "CategoryID = '" & CurCategoryRow("CategoryID").ToString & "'"
            For Each drvSubcategory In dvwSubcategories
                lstSubcategories.Items.Add(drvSubcategory("SubcategoryName").ToString)
                If CType(drvSubcategory("SubcategoryID"), Integer) = CurSubcategoryID Then intSelectedItem = intItem
                intItem += 1
            Next

            If lstSubcategories.Items.Count > 0 Then
                If CurSubcategoryID = 0 Then
                    lstSubcategories.SelectedIndex = 0
                Else
                    lstSubcategories.SelectedIndex = intSelectedItem
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same pattern one level down: clears units and tests, filters units by the selected
    ''' subcategory and reselects by UnitID.
    ''' </summary>
    Private Sub LoadUnits(ByVal CurUnitID As Integer)
        Dim drvUnit As DataRowView
        Dim intItem As Integer
        Dim intSelectedItem As Integer

        lstUnits.Items.Clear()
        lstTests.Items.Clear()
        If Not CurSubcategoryRow Is Nothing Then
            dvwUnits.RowFilter = "SubcategoryID = '" & CurSubcategoryRow("SubcategoryID").ToString & "'"
            For Each drvUnit In dvwUnits
                lstUnits.Items.Add(drvUnit("UnitName").ToString)
                If CType(drvUnit("UnitID"), Integer) = CurUnitID Then intSelectedItem = intItem
                intItem += 1
            Next

            If lstUnits.Items.Count > 0 Then
                If CurUnitID = 0 Then
                    lstUnits.SelectedIndex = 0
                Else
                    lstUnits.SelectedIndex = intSelectedItem
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Filters tests by the selected unit; because dvwTests is sorted by TestPosition, the list
    ''' shows the unit's tests in their stored order.
    ''' </summary>
    Private Sub LoadTests(ByVal CurTestID As Integer)
        Dim drvTest As DataRowView
        Dim intItem As Integer
        Dim intSelectedItem As Integer

        lstTests.Items.Clear()
        If Not CurUnitRow Is Nothing Then
            dvwTests.RowFilter = "UnitID = '" & CurUnitRow("UnitID").ToString & "'"
            For Each drvTest In dvwTests
                lstTests.Items.Add(drvTest("TestName").ToString)
                If CType(drvTest("TestID"), Integer) = CurTestID Then intSelectedItem = intItem
                intItem += 1
            Next

            If lstTests.Items.Count > 0 Then
                If CurTestID = 0 Then
                    lstTests.SelectedIndex = 0
                Else
                    lstTests.SelectedIndex = intSelectedItem
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Passing 0 selects the first subcategory, and that selection in turn fires
    ''' lstSubcategories_SelectedIndexChanged and so on down to the tests.
    ''' </summary>
    Private Sub cboCategories_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboCategories.SelectedIndexChanged
        LoadSubcategories(0)
    End Sub

    Private Sub lstSubcategories_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstSubcategories.SelectedIndexChanged
        LoadUnits(0)
    End Sub

    Private Sub lstUnits_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstUnits.SelectedIndexChanged
        LoadTests(0)
    End Sub

    ''' <summary>
    ''' Adds a category named in the frmTestName dialog; the new row's CategoryID is read after
    ''' Rows.Add and passed to LoadCategories so that the new category becomes the selected one.
    ''' </summary>
    Private Sub btnNewCategory_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNewCategory.Click
        Dim frmCategory As New frmTestName("Enter new category name:")
        Dim drwNewCategory As DataRow

        If frmCategory.ShowDialog = DialogResult.OK Then
            drwNewCategory = Declarations.tblCategories.NewRow
            drwNewCategory("CategoryName") = frmCategory.txtName.Text
            Declarations.tblCategories.Rows.Add(drwNewCategory)
            LoadCategories(CType(drwNewCategory("CategoryID"), Integer))
        End If
    End Sub

    Private Sub btnRenameCategory_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRenameCategory.Click
        If cboCategories.SelectedIndex > -1 Then
            Dim frmCategory As New frmTestName("Enter new name for selected category:", CurCategoryRow("CategoryName").ToString)
            If frmCategory.ShowDialog = DialogResult.OK Then
                ' The ID is read before the rename, which re-sorts the view under the selected index.
                Dim intCategory As Integer = CType(CurCategoryRow("CategoryID"), Integer)
                CurCategoryRow("CategoryName") = frmCategory.txtName.Text
                LoadCategories(intCategory)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Picks the category to select after the delete before deleting: the next one, the previous
    ''' one when the last is selected, or 0 when it is the only one. This has to come first because
    ''' the deleted row leaves the view and shifts its indices. Example: with 4 items and index 3
    ''' selected, item 2's ID is kept; with index 1 selected, item 2's ID is kept too.
    ''' </summary>
    Private Sub btnDeleteCategory_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteCategory.Click
        If cboCategories.SelectedIndex > -1 Then
            If MessageBox.Show("Are you sure you want to delete the category " & cboCategories.SelectedItem.ToString & _
             " and all its subcategories, units, tests, and questions?", "Delete Category", _
             MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then

                Dim intCategory As Integer

                If cboCategories.Items.Count = 1 Then
                    intCategory = 0
                Else
                    If cboCategories.SelectedIndex = cboCategories.Items.Count - 1 Then
                        intCategory = CType(dvwCategories.Item(cboCategories.Items.Count - 2).Row("CategoryID"), Integer)
                    Else
                        intCategory = CType(dvwCategories.Item(cboCategories.SelectedIndex + 1).Row("CategoryID"), Integer)
                    End If
                End If

                CurCategoryRow.Delete()
                LoadCategories(intCategory)
            End If
        End If
    End Sub

    ''' <summary>
    ''' SetParentRow fills in the new subcategory's CategoryID through the table relation, which
    ''' lets it pass the CategoryID filter in LoadSubcategories and be selected there.
    ''' </summary>
    Private Sub btnNewSubcategory_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNewSubcategory.Click
        Dim drwNewSubcategory As DataRow

        If Not CurCategoryRow Is Nothing Then
            Dim frmSubcategory As New frmTestName("Enter new subcategory name:")
            If frmSubcategory.ShowDialog = DialogResult.OK Then
                drwNewSubcategory = Declarations.tblSubcategories.NewRow
                drwNewSubcategory.SetParentRow(CurCategoryRow)
                drwNewSubcategory("SubcategoryName") = frmSubcategory.txtName.Text
                Declarations.tblSubcategories.Rows.Add(drwNewSubcategory)
                LoadSubcategories(CType(drwNewSubcategory("SubcategoryID"), Integer))
            End If
        End If
    End Sub

    ''' <summary>
    ''' The ID is saved before renaming for the same reason as in the category rename: the name is
    ''' the sort key, so the renamed row can move to another index.
    ''' </summary>
    Private Sub btnRenameSubcategory_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRenameSubcategory.Click
        If lstSubcategories.SelectedIndex > -1 Then
            Dim frmSubcategory As New frmTestName("Enter new name for selected subcategory:", CurSubcategoryRow("SubcategoryName").ToString)
            If frmSubcategory.ShowDialog = DialogResult.OK Then
                Dim intSubcategory As Integer = CType(CurSubcategoryRow("SubcategoryID"), Integer)
                CurSubcategoryRow("SubcategoryName") = frmSubcategory.txtName.Text
                LoadSubcategories(intSubcategory)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same neighbour choice as the category delete; dvwSubcategories is filtered to the current
    ''' category, so the neighbour comes from that category.
    ''' </summary>
    Private Sub btnDeleteSubcategory_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteSubcategory.Click
        If lstSubcategories.SelectedIndex > -1 Then
            If MessageBox.Show("Are you sure you want to delete the subcategory " & lstSubcategories.SelectedItem.ToString & _
             " and all its units, tests, and questions?", "Delete Subcategory", _
             MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then

                Dim intSubcategory As Integer

                If lstSubcategories.Items.Count = 1 Then
                    intSubcategory = 0
                Else
                    If lstSubcategories.SelectedIndex = lstSubcategories.Items.Count - 1 Then
                        intSubcategory = CType(dvwSubcategories.Item(lstSubcategories.Items.Count - 2).Row("SubcategoryID"), Integer)
                    Else
                        intSubcategory = CType(dvwSubcategories.Item(lstSubcategories.SelectedIndex + 1).Row("SubcategoryID"), Integer)
                    End If
                End If

                CurSubcategoryRow.Delete()
                LoadSubcategories(intSubcategory)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same steps as a new subcategory, with the unit linked to the selected subcategory.
    ''' </summary>
    Private Sub btnNewUnit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNewUnit.Click
        Dim drwNewUnit As DataRow

        If Not CurSubcategoryRow Is Nothing Then
            Dim frmUnit As New frmTestName("Enter new unit:")
            If frmUnit.ShowDialog = DialogResult.OK Then
                drwNewUnit = Declarations.tblUnits.NewRow
                drwNewUnit.SetParentRow(CurSubcategoryRow)
                drwNewUnit("UnitName") = frmUnit.txtName.Text
                Declarations.tblUnits.Rows.Add(drwNewUnit)
                LoadUnits(CType(drwNewUnit("UnitID"), Integer))
            End If
        End If
    End Sub

    Private Sub btnRenameUnit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRenameUnit.Click
        If lstUnits.SelectedIndex > -1 Then
            Dim frmUnit As New frmTestName("Rename unit:", CurUnitRow("UnitName").ToString)
            If frmUnit.ShowDialog = DialogResult.OK Then
                Dim intUnit As Integer = CType(CurUnitRow("UnitID"), Integer)
                CurUnitRow("UnitName") = frmUnit.txtName.Text
                LoadUnits(intUnit)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same neighbour choice and delete order as the subcategory delete, using the units filtered
    ''' to the current subcategory.
    ''' </summary>
    Private Sub btnDeleteUnit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteUnit.Click
        If lstUnits.SelectedIndex > -1 Then
            If MessageBox.Show("Are you sure you want to delete the unit " & lstUnits.SelectedItem.ToString & _
             " and all its tests and questions?", "Delete Unit", _
             MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then

                Dim intUnit As Integer

                If lstUnits.Items.Count = 1 Then
                    intUnit = 0
                Else
                    If lstUnits.SelectedIndex = lstUnits.Items.Count - 1 Then
                        intUnit = CType(dvwUnits.Item(lstUnits.Items.Count - 2).Row("UnitID"), Integer)
                    Else
                        intUnit = CType(dvwUnits.Item(lstUnits.SelectedIndex + 1).Row("UnitID"), Integer)
                    End If
                End If

                CurUnitRow.Delete()
                LoadUnits(intUnit)
            End If
        End If
    End Sub

    Private Sub btnNewTest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNewTest.Click
        Dim drwNewTest As DataRow

        If Not CurUnitRow Is Nothing Then
            Dim frmTest As New frmTestName("Enter new test:")
            If frmTest.ShowDialog = DialogResult.OK Then
                drwNewTest = Declarations.tblTests.NewRow
                drwNewTest.SetParentRow(CurUnitRow)
                drwNewTest("TestName") = frmTest.txtName.Text
                ' dvwTests holds only the current unit's tests at this point, so its Count puts
                ' the new test last: with tests at positions 0, 1 and 2 the new one gets 3.
                drwNewTest("TestPosition") = dvwTests.Count
                Declarations.tblTests.Rows.Add(drwNewTest)
                LoadTests(CType(drwNewTest("TestID"), Integer))
            End If
        End If
    End Sub

    ''' <summary>
    ''' No ID is saved first here: tests are sorted by TestPosition, not by name, so renaming leaves
    ''' CurTestRow pointing at the same row.
    ''' </summary>
    Private Sub btnRenameTest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRenameTest.Click
        If lstTests.SelectedIndex > -1 Then
            Dim frmTest As New frmTestName("Rename test:", CurTestRow("TestName").ToString)
            If frmTest.ShowDialog = DialogResult.OK Then
                CurTestRow("TestName") = frmTest.txtName.Text
                LoadTests(CType(CurTestRow("TestID"), Integer))
            End If
        End If
    End Sub

    Private Sub btnDeleteTest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteTest.Click
        If lstTests.SelectedIndex > -1 Then
            ' The prompt shows the unit name followed by the test name.
            If MessageBox.Show("Are you sure you want to delete " & lstUnits.SelectedItem.ToString & " " & _
             lstTests.SelectedItem.ToString & " and all its questions?", "Delete Test", _
             MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then

                Dim intTest As Integer

                If lstTests.Items.Count = 1 Then
                    intTest = 0
                Else
                    If lstTests.SelectedIndex = lstTests.Items.Count - 1 Then
                        intTest = CType(dvwTests.Item(lstTests.Items.Count - 2).Row("TestID"), Integer)
                    Else
                        intTest = CType(dvwTests.Item(lstTests.SelectedIndex + 1).Row("TestID"), Integer)
                    End If
                End If

                ' The old position is read before Delete because the fields of a deleted row can
                ' no longer be read; CurUnitRow is still the same unit since the units list is not
                ' reloaded. Example: positions 0, 1, 2, 3 with 1 deleted leave 2 and 3 to become 1
                ' and 2.
                Dim intOldPosition As Integer = CType(CurTestRow("TestPosition"), Integer)
                CurTestRow.Delete()
                ' The tests below the deleted one move up, so positions stay 0..n-1.
                For Each childRow As DataRow In CurUnitRow.GetChildRows("UnitsTests")
                    If CType(childRow("TestPosition"), Integer) > intOldPosition Then childRow("TestPosition") = CType(childRow("TestPosition"), Integer) - 1
                Next
                LoadTests(intTest)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Swaps TestPosition with the test above, relying on list index and position being equal.
    ''' Example: the test at index 2 gets 1 and the one at index 1 gets 2. Reloading with the moved
    ''' test's ID keeps it selected at its new index; nothing happens for the first test or with no
    ''' selection.
    ''' </summary>
    Private Sub btnTestUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTestUp.Click
        With lstTests
            Dim intPosition As Integer = .SelectedIndex
            Dim drwTest As DataRow = CurTestRow()

            If intPosition > 0 Then
                ' The neighbour row is taken before either position changes, because each change
                ' re-sorts dvwTests and shifts its indices.
                Dim drwPrevTest As DataRow = dvwTests.Item(lstTests.SelectedIndex - 1).Row

                drwTest("TestPosition") = intPosition - 1
                drwPrevTest("TestPosition") = intPosition
                LoadTests(CType(drwTest("TestID"), Integer))
            End If
        End With
    End Sub

    Private Sub btnTestDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTestDown.Click
        With lstTests
            Dim intPosition As Integer = .SelectedIndex
            Dim drwTest As DataRow = CurTestRow()

            ' The last test in the unit cannot move further down, and -1 means nothing is selected
            ' (dvwTests may still hold an earlier unit's tests); in both cases nothing happens.
            If intPosition > -1 And intPosition < dvwTests.Count - 1 Then
                ' Fetched before the positions change for the same reason as in btnTestUp_Click;
                ' the reload keeps the moved test selected one row lower.
                Dim drwNextTest As DataRow = dvwTests.Item(lstTests.SelectedIndex + 1).Row

                drwTest("TestPosition") = intPosition + 1
                drwNextTest("TestPosition") = intPosition
                LoadTests(CType(drwTest("TestID"), Integer))
            End If
        End With
    End Sub

    ''' <summary>
    ''' Also runs on a double-click in the test list. This form is hidden while the question editor
    ''' is shown modally and shown again once that dialog closes.
    ''' </summary>
    Private Sub btnEditQuestions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditQuestions.Click, lstTests.DoubleClick
        If lstTests.SelectedIndex > -1 Then
            Dim frmQuestions As New frmCreateQuestions(CurTestRow, "Create Questions: " & _
              " " & CurUnitRow("UnitName").ToString & " " & CurTestRow("TestName").ToString)

            Me.Hide()
            frmQuestions.ShowDialog()
            Me.Show()
        End If
    End Sub

    ''' <summary>
    ''' Maps the combo selection to a row by indexing dvwCategories, which matches only while the
    ''' combo was filled from the view in its current order; returns Nothing with no selection,
    ''' which the loaders and New handlers test for.
    ''' </summary>
    Private Function CurCategoryRow() As DataRow
        If cboCategories.SelectedIndex > -1 Then
            Return dvwCategories.Item(cboCategories.SelectedIndex).Row
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' Same mapping for subcategories; dvwSubcategories is filtered to the current category, so the
    ''' index refers to that filtered list.
    ''' </summary>
    Private Function CurSubcategoryRow() As DataRow
        If lstSubcategories.SelectedIndex > -1 Then
            Return dvwSubcategories.Item(lstSubcategories.SelectedIndex).Row
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' Same mapping for units within the current subcategory.
    ''' </summary>
    Private Function CurUnitRow() As DataRow
        If lstUnits.SelectedIndex > -1 Then
            Return dvwUnits.Item(lstUnits.SelectedIndex).Row
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' Same mapping for tests; here the index also equals the test's TestPosition.
    ''' </summary>
    Private Function CurTestRow() As DataRow
        If lstTests.SelectedIndex > -1 Then
            Return dvwTests.Item(lstTests.SelectedIndex).Row
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' Click handler for the items built in mnuSubcategories_Popup: an item's Index is its position
    ''' in dvwCategories because the menu is built in view order. Changing CategoryID moves the
    ''' subcategory out of the current filter, so the reload finds no matching ID and selects the
    ''' first remaining subcategory.
    ''' </summary>
    Private Sub SendToCategory(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim mnuCategory As MenuItem = CType(sender, MenuItem)
        Dim drwCategory As DataRow = dvwCategories.Item(mnuCategory.Index).Row
        Dim drwSubcategory As DataRow = CurSubcategoryRow()
        ' An empty list has no subcategory to send.
        If drwSubcategory Is Nothing Then Exit Sub

        drwSubcategory("CategoryID") = CType(drwCategory("CategoryID"), Integer)
        LoadSubcategories(CType(drwSubcategory("SubcategoryID"), Integer))
    End Sub

    ''' <summary>
    ''' Moves the selected unit to another subcategory; the choices come from dvwSubcategories,
    ''' which is filtered to the current category, so a unit stays within that category. As in
    ''' SendToCategory, the moved unit leaves the list and the first remaining unit is selected.
    ''' </summary>
    Private Sub SendToSubcategory(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim mnuSubcategory As MenuItem = CType(sender, MenuItem)
        Dim drwSubcategory As DataRow = dvwSubcategories.Item(mnuSubcategory.Index).Row
        Dim drwUnit As DataRow = CurUnitRow()
        If drwUnit Is Nothing Then Exit Sub

        drwUnit("SubcategoryID") = CType(drwSubcategory("SubcategoryID"), Integer)
        LoadUnits(CType(drwUnit("UnitID"), Integer))
    End Sub

    ''' <summary>
    ''' Moves the selected test to another unit; the choices come from dvwUnits, so only units of
    ''' the current subcategory are offered.
    ''' </summary>
    Private Sub SendToUnit(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim mnuUnit As MenuItem = CType(sender, MenuItem)
        Dim drwUnit As DataRow = dvwUnits.Item(mnuUnit.Index).Row
        Dim drwTest As DataRow = CurTestRow()
        If drwTest Is Nothing Then Exit Sub
        Dim intOldPosition As Integer = CType(drwTest("TestPosition"), Integer)
        Dim childRow As DataRow

        ' The test goes last in the unit it is sent to.
        drwTest("TestPosition") = drwUnit.GetChildRows("UnitsTests").Length
        drwTest("UnitID") = CType(drwUnit("UnitID"), Integer)
        ' After this reload the moved test is gone from the list, since its UnitID no longer
        ' matches, and the first remaining test is selected.
        LoadTests(CType(drwTest("TestID"), Integer))
        ' CurUnitRow is still the source unit and the moved test is no longer among its children,
        ' so only the tests left behind close the gap; shifting them all down by one keeps their
        ' order, so the list just loaded still matches dvwTests.
        For Each childRow In CurUnitRow.GetChildRows("UnitsTests")
            If CType(childRow("TestPosition"), Integer) > intOldPosition Then
                childRow("TestPosition") = CType(childRow("TestPosition"), Integer) - 1
            End If
        Next
    End Sub

    ''' <summary>
    ''' A right-click selects the item under the pointer, so a following context-menu action works
    ''' on the clicked item; selecting it also reloads the tests. IndexFromPoint gives -1 off the
    ''' items, and the selection is then left alone.
    ''' </summary>
    Private Sub lstUnits_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstUnits.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            Dim intIndex As Integer = lstUnits.IndexFromPoint(New Point(e.X, e.Y))
            If intIndex > -1 Then lstUnits.SetSelected(intIndex, True)
        End If
    End Sub

    ''' <summary>
    ''' Same right-click selection for subcategories; the new selection reloads units and tests.
    ''' </summary>
    Private Sub lstSubcategories_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstSubcategories.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            Dim intIndex As Integer = lstSubcategories.IndexFromPoint(New Point(e.X, e.Y))
            If intIndex > -1 Then lstSubcategories.SetSelected(intIndex, True)
        End If
    End Sub

    ''' <summary>
    ''' Same right-click selection for tests.
    ''' </summary>
    Private Sub lstTests_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstTests.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            Dim intIndex As Integer = lstTests.IndexFromPoint(New Point(e.X, e.Y))
            If intIndex > -1 Then lstTests.SetSelected(intIndex, True)
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the send-to items at each opening from dvwSubcategories in view order, so
    ''' SendToSubcategory can map an item's Index back to a row; the current subcategory is disabled
    ''' so a unit is not sent to the subcategory it is already in.
    ''' </summary>
    Private Sub mnuUnits_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuUnits.Popup
        Dim i As Integer
        Dim drwSubcategory As DataRow
        Dim menuSubcategory As MenuItem

        mnuSendToSubcategory.MenuItems.Clear()
        For i = 0 To dvwSubcategories.Count - 1
            drwSubcategory = dvwSubcategories.Item(i).Row
            menuSubcategory = New MenuItem
            menuSubcategory.Text = drwSubcategory("SubcategoryName").ToString
            AddHandler menuSubcategory.Click, AddressOf SendToSubcategory
            If lstSubcategories.SelectedIndex = i Then menuSubcategory.Enabled = False
            mnuSendToSubcategory.MenuItems.Add(menuSubcategory)
        Next
    End Sub

    ''' <summary>
    ''' Same rebuild for categories, feeding SendToCategory; the selected category is disabled.
    ''' </summary>
    Private Sub mnuSubcategories_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuSubcategories.Popup
        Dim i As Integer
        Dim drwCategory As DataRow
        Dim menuCategory As MenuItem

        mnuSendToCategory.MenuItems.Clear()
        For i = 0 To dvwCategories.Count - 1
            drwCategory = dvwCategories.Item(i).Row
            menuCategory = New MenuItem
            menuCategory.Text = drwCategory("CategoryName").ToString
            AddHandler menuCategory.Click, AddressOf SendToCategory
            If cboCategories.SelectedIndex = i Then menuCategory.Enabled = False
            mnuSendToCategory.MenuItems.Add(menuCategory)
        Next
    End Sub

    ''' <summary>
    ''' Same rebuild for units of the current subcategory, feeding SendToUnit; the selected unit is
    ''' disabled.
    ''' </summary>
    Private Sub mnuTests_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuTests.Popup
        Dim i As Integer
        Dim drwUnit As DataRow
        Dim menuUnit As MenuItem

        mnuSendToUnit.MenuItems.Clear()
        For i = 0 To dvwUnits.Count - 1
            drwUnit = dvwUnits.Item(i).Row
            menuUnit = New MenuItem
            menuUnit.Text = drwUnit("UnitName").ToString
            AddHandler menuUnit.Click, AddressOf SendToUnit
            If lstUnits.SelectedIndex = i Then menuUnit.Enabled = False
            mnuSendToUnit.MenuItems.Add(menuUnit)
        Next
    End Sub
End Class
