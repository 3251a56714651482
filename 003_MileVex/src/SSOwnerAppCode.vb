' Declares the sub-sample owner application codes as a seven-member enumeration.
Imports System.Data.SqlClient
Imports Microsoft.Practices.EnterpriseLibrary.Data.Sql
Imports Microsoft.Practices.EnterpriseLibrary.Data
Imports MileVex.clsUtility

Public Enum SSOwnerAppCode
    WIA
    LXCON
    LXAUA
    LXSI
    LXPP
    LXWIP
    LXSS
End Enum
