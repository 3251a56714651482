Imports System.Data.SqlClient
Imports Microsoft.Practices.EnterpriseLibrary.Data
''' <summary>
''' Loads the filter rows for one user: path must be set first, then getFilters fills DataReader.
''' </summary>
Public Class clsFilter

    ' this private variable holds the path of the UserVariables file
    Private pvtPath As String
    ' this private variable holds the result set containing the filter details
    Private pvtDR As SqlDataReader
    ' WRITE-ONLY
    Public WriteOnly Property path() As String
        Set(ByVal Value As String)
            pvtPath = Value
        End Set
    End Property

    ' READ-ONLY EXPOSING THE DATAREADER AS A PROPERTY
    Public ReadOnly Property DataReader() As Object
        Get
            ' Returned as Object, so callers cast it back to a reader; it holds whatever the last
            ' successful getFilters left, and Nothing before that.
            Return pvtDR
        End Get
    End Property

    Public Sub getFilters()
        Dim objUser As UserVariables
        Dim objCmd As DBCommandWrapper
        Dim strSP As String

        Try
            ' get the dbase object handler
            Dim objDB As Database

            ' The application and user IDs come from the serialized UserVariables file at pvtPath.
            objUser = clsSerialize.deSerializeUserVariables(pvtPath)
            ' Only the abbreviations WIA and LX map to a named database configuration.
            If objUser.ApplicationAbbrv = "WIA" Then
                objDB = DatabaseFactory.CreateDatabase("WIADB Instance")
            Else
                If objUser.ApplicationAbbrv = "LX" Then
                    objDB = DatabaseFactory.CreateDatabase("LXDB Instance")
                End If
            End If

            strSP = "spGetFilters"
            objCmd = objDB.GetStoredProcCommandWrapper(strSP)

            objCmd.AddInParameter("@nApplicationID", DbType.String, objUser.ApplicationID)
            objCmd.AddInParameter("@nUserID", DbType.String, objUser.UserID)
            Try
                ' The reader is kept open in pvtDR for the caller to consume; only the command
                ' wrapper is disposed here.
                pvtDR = CType(objDB.ExecuteReader(objCmd), SqlDataReader)
                objCmd.Dispose()
            Catch ex As Exception
                ' Failures at this step are reported with the procedure name, and pvtDR keeps its
                ' previous value.
                clsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Critical, clsEvent.EventID.STOREDPROCEDURE_EXECUTION_ERROR, "Error executing the stored procedure. Stored Procedure Name = " & strSP)
            End Try

        Catch ex As Exception
            clsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Critical, clsEvent.EventID.STOREDPROCEDURE_EXECUTION_ERROR, "Error fetching the details about the filters used.")
        End Try

    End Sub

End Class
