Partial Class frmQuestionSetup
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents btnRenameSubcategory As System.Windows.Forms.Button
    Friend WithEvents btnNewSubcategory As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lstSubcategories As System.Windows.Forms.ListBox
    Friend WithEvents btnDeleteSubcategory As System.Windows.Forms.Button
    Friend WithEvents lblSubcategories As System.Windows.Forms.Label
    Friend WithEvents mnuSendToSubcategory As System.Windows.Forms.MenuItem
    Friend WithEvents btnEditQuestions As System.Windows.Forms.Button
    Friend WithEvents mnuSubcategories As System.Windows.Forms.ContextMenu
    Friend WithEvents mnuSendToUnit As System.Windows.Forms.MenuItem
    Friend WithEvents btnNextCategory As TorleDor.NavigationButton
    Friend WithEvents btnPreviousCategory As TorleDor.NavigationButton
    Friend WithEvents mnuTests As System.Windows.Forms.ContextMenu
    Friend WithEvents mnuUnits As System.Windows.Forms.ContextMenu
    Friend WithEvents btnDeleteCategory As System.Windows.Forms.Button
    Friend WithEvents btnRenameCategory As System.Windows.Forms.Button
    Friend WithEvents btnNewCategory As System.Windows.Forms.Button
    Friend WithEvents lblCategories As System.Windows.Forms.Label
    Friend WithEvents cboCategories As System.Windows.Forms.ComboBox
    Friend WithEvents btnTestDown As PinkieControls.ButtonXP
    Friend WithEvents btnTestUp As PinkieControls.ButtonXP
    Friend WithEvents btnNewTest As System.Windows.Forms.Button
    Friend WithEvents mnuSendToCategory As System.Windows.Forms.MenuItem
    Friend WithEvents btnRenameTest As System.Windows.Forms.Button
    Friend WithEvents btnDeleteTest As System.Windows.Forms.Button
    Friend WithEvents btnDeleteUnit As System.Windows.Forms.Button
    Friend WithEvents lblUnits As System.Windows.Forms.Label
    Friend WithEvents btnRenameUnit As System.Windows.Forms.Button
    Friend WithEvents btnNewUnit As System.Windows.Forms.Button
    Friend WithEvents lstTests As System.Windows.Forms.ListBox
    Friend WithEvents lblTests As System.Windows.Forms.Label
    Friend WithEvents lstUnits As System.Windows.Forms.ListBox
End Class
