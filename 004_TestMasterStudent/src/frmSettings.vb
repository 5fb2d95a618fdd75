' Lets the user choose colors by clicking sample controls on an example panel; each click loads
' that sample's current color into the shared color dialog, shows it, and writes the dialog's
' color back. A button resets the samples to fixed defaults, and closing is refused while the two
' password boxes differ.
Option Explicit On 

Public Class frmSettings

    Private Sub lblExQuestion_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblExQuestion.Click
        Me.dlgColors.Color = Me.lblExQuestion.ForeColor
        Me.dlgColors.ShowDialog()
        Me.lblExQuestion.ForeColor = Me.dlgColors.Color
    End Sub

    Private Sub rdoExAnswer_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoExAnswer.Click
        Me.dlgColors.Color = Me.rdoExAnswer.ForeColor
        Me.dlgColors.ShowDialog()
        Me.rdoExAnswer.ForeColor = Me.dlgColors.Color
        ' The check mark takes the same color as the answer text, so the two always change
        ' together.
        Me.rdoExAnswer.CheckColor = Me.dlgColors.Color
    End Sub

    Private Sub pnlExample_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles pnlExample.Click
        Me.dlgColors.Color = Me.pnlExample.BackColor
        Me.dlgColors.ShowDialog()
        Me.pnlExample.BackColor = Me.dlgColors.Color
    End Sub

    Private Sub txtExAnswer_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtExAnswer.MouseDown
        Me.pnlExample.Focus()
        Me.dlgColors.Color = Me.txtExAnswer.ForeColor
        Me.dlgColors.ShowDialog()
        Me.txtExAnswer.ForeColor = Me.dlgColors.Color
    End Sub

    Private Sub btnRestoreDefaults_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRestoreDefaults.Click
        Me.lblExQuestion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rdoExAnswer.ForeColor = System.Drawing.Color.Blue
        ' Matches the answer text color, as picking a color does.
        Me.rdoExAnswer.CheckColor = System.Drawing.Color.Blue
        Me.pnlExample.BackColor = System.Drawing.SystemColors.Control
        Me.txtExAnswer.ForeColor = System.Drawing.SystemColors.ControlText
    End Sub

    Private Sub frmSettings_Closing(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' Two empty boxes match, so closing without typing a password goes ahead.
        If Me.txtPassword1.Text <> Me.txtPassword2.Text Then
            MessageBox.Show("The passwords you entered do not match.", "Password Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' Cancelling keeps the form open so the password can be corrected.
            e.Cancel = True
            Me.txtPassword1.Focus()
        End If
    End Sub

End Class
