Imports TestMasterAdmin

Public Class AdminTests

    <Fact>
    Public Sub StartAsksAdminPasswordAndRefusesWrongOne()
        NewDataFolder()
        Answer("frmEnterPassword", "txtPassword", "wrong", "btnOK")
        Answer("MessageBoxForm", DialogResult.OK)
        Answer("frmEnterPassword", "txtPassword", "password", "btnOK")
        Dim main As New frmMain
        main.Show()
        Assert.True(Answered())
        Assert.True(main.Visible)
        Answer("frmExitMenu", DialogResult.No)
        main.Close()
        Assert.True(Answered())
    End Sub

End Class
