Imports System.Data.SqlClient

Partial Public Class frmWIADEVWorkSheet
    Inherits System.Windows.Forms.Form

End Class
