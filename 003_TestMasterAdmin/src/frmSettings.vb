' Edits the administrator settings kept in shared variables, and lets the user switch the working
' directory to another folder that holds both .tmd files. Load copies the shared values into the
' controls and records the starting directory. Change may move the process's current directory and
' store it under rkRegKey. OK validates the password, writes the controls back, and compares the
' directory with the recorded one to choose the dialog result.
Imports System.IO

Public Class frmSettings
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

#End Region

    ''' <summary>
    ''' Captured on Load so btnOK_Click can tell whether Change moved the current directory while
    ''' the dialog was open.
    ''' </summary>
    Private OrigDirectoryLocation As String

    Private Sub frmSettings_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        OrigDirectoryLocation = Directory.GetCurrentDirectory

        chkBeginTest.Checked = ProtectBeginTest
        chkQuitTest.Checked = ProtectQuitTest
        chkAutoHide.Checked = AutoHideTests
        numAutoHide.Value = NumAutoHideDays
        ' Both boxes start with the stored password, so OK passes the match check unless the user
        ' edits one of them.
        txtPassword1.Text = AdminPassword
        txtPassword2.Text = AdminPassword

        ' Sets the initial enabled state here, because CheckedChanged does not fire when the
        ' loaded value equals the checkbox's current value.
        numAutoHide.Enabled = chkAutoHide.Checked

        lblCurrentDirectory.Text = OrigDirectoryLocation
    End Sub

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' An empty or mismatched password only shows the error provider; nothing is saved and
        ' DialogResult is not set here.
        If txtPassword1.Text = "" OrElse txtPassword1.Text <> txtPassword2.Text Then
            errPassword.SetError(txtPassword1, "Enter the same password in both blanks.")
        Else
            ProtectBeginTest = chkBeginTest.Checked
            ProtectQuitTest = chkQuitTest.Checked
            AutoHideTests = chkAutoHide.Checked
            NumAutoHideDays = numAutoHide.Value
            AdminPassword = txtPassword1.Text

            ' Any value other than None closes the dialog, so the caller sees Yes only when Change
            ' switched the current directory.
            If Directory.GetCurrentDirectory = OrigDirectoryLocation Then
                Me.DialogResult = DialogResult.No '(don't reinitialize database)
            Else
                Me.DialogResult = DialogResult.Yes
            End If
        End If
    End Sub

    Private Sub btnChange_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnChange.Click
        Dim frmStartup As New frmStartupFolder
        frmStartup.lblInstructions.Text = "Enter a new directory where a TestMaster database exists:"
        frmStartup.txtDirectory.Text = lblCurrentDirectory.Text

        If frmStartup.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' The folder must contain both Database.tmd and TMLocal.tmd; a folder that does not
            ' exist fails these same checks.
            If Not File.Exists(frmStartup.txtDirectory.Text & "\Database.tmd") Or Not File.Exists(frmStartup.txtDirectory.Text & "\TMLocal.tmd") Then
                If MessageBox.Show("This directory either does not exist or does not contain one or both of the the TestMaster databases.", "Error", MessageBoxButtons.RetryCancel, MessageBoxIcon.Error) = Windows.Forms.DialogResult.Retry Then
                    ' Retry re-raises this handler to reopen the picker, which again starts from
                    ' the unchanged lblCurrentDirectory text.
                    btnChange.PerformClick()
                Else
                    Exit Sub
                End If
            Else
                ' The registry value, process directory and label are updated together, and only
                ' after both files are found.
                rkRegKey.SetValue("CurrentDirectory", frmStartup.txtDirectory.Text)
                Directory.SetCurrentDirectory(frmStartup.txtDirectory.Text)
                lblCurrentDirectory.Text = frmStartup.txtDirectory.Text
            End If
        End If
    End Sub

    Private Sub chkAutoHide_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAutoHide.CheckedChanged
        numAutoHide.Enabled = chkAutoHide.Checked
    End Sub
End Class
