''' <summary>
''' An about box whose close link closes the form, with InitializeComponent building its controls.
''' </summary>
Public Class frmAbout

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub lblClose_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblClose.LinkClicked
        Me.Close()
    End Sub

End Class
