Imports System.Data.OleDb
Imports OpenNETCF.Desktop.Communication
Imports Microsoft.Win32

Partial Public Class frmAutoSetup
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
#End Region
End Class
