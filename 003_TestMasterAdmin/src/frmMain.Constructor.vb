Imports System.IO.File
Imports System.IO
Imports TestMasterGeneral

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Component Designer generated code"

    'Required by the Windows Form Designer

#End Region

#Region "Constructors"

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Other objects are released only on an explicit Dispose, never from the finalizer.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' Runs in both cases so the base form always cleans up.
        MyBase.Dispose(disposing)
    End Sub

#End Region

#Region "Member Functions"
    ''' <summary>
    ''' The folder is read once, when the form is built, so a later change of working directory does
    ''' not move backups.
    ''' </summary>
    Private TestMasterBackup As New BackupCreator.Backup("TestMaster", "Database.tmd", "tmb", Directory.GetCurrentDirectory)

#End Region

End Class
