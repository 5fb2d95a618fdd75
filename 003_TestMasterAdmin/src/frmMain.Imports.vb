Imports System.Data.OleDb
Imports ZentaDorReports
Imports QuizQuestion
Imports BackupCreator
Imports TorleDor

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "
#End Region

End Class
