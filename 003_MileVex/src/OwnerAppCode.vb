' Declares the fixed set of owner application codes as an enumeration.
Imports System.Data.SqlClient
Imports Microsoft.Practices.EnterpriseLibrary.Data.Sql
Imports Microsoft.Practices.EnterpriseLibrary.Data
Imports MileVex.clsUtility

Public Enum OwnerAppCode
    WIA
    LXCON
    LXAUA
    WIAPQ
End Enum
