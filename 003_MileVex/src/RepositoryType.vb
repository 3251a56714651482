' Declares the two repository types, LX and WIA, as an enumeration.
Imports Microsoft.Practices.EnterpriseLibrary.Data
Imports System.Data.SqlClient
Imports MileVex.clsUtility


Public Enum RepositoryType
    LX
    WIA
End Enum
