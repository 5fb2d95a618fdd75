Option Strict Off
Option Explicit On 
Imports TorleDor.Utility
Partial Public Class frmMain
	Inherits System.Windows.Forms.Form

End Class
