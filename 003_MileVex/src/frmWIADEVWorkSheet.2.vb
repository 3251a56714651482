Imports System.Data.SqlClient

Partial Public Class frmWIADEVWorkSheet
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub
End Class
