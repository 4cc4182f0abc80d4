Option Strict Off
Option Explicit On

Partial Public Class frmAutoSetup
	Inherits System.Windows.Forms.Form

End Class
