' Declares the revision owner application codes, a seven-member enumeration.
Imports System.Data.SqlClient
Imports Microsoft.Practices.EnterpriseLibrary.Data
Imports Microsoft.Practices.EnterpriseLibrary.Data.Sql

Public Enum RevOwnerAppCode
    WIA
    LXCON
    LXAUA
    LXSI
    LXPP
    LXWIP
    LXSS
End Enum
