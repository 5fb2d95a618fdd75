#Region " Imports "
Imports System
Imports Microsoft.Win32.Registry
Imports System.Xml.XPath
Imports TorleDor.Sorting
Imports ADODB
Imports JRO
#End Region

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region " Data Connections "

#End Region

End Class
