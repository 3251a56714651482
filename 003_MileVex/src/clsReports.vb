' Looks up a report's stored procedure name and parameter list in a metadata database, then runs
' that procedure against a database chosen by the user's application and returns the resulting
' DataSet. A caller creates the class with a report name and must call fetchStoredProc before
' fetchReportDS, because fetchReportDS reads pvtStoredProcName and pvtArgs, which only
' fetchStoredProc fills. Parameter values come from the user settings file, which is deserialized
' again on each call, and from getUserType and a serialized report parameter file. Errors are
' passed to clsExceptionHandler.HandleError rather than handled locally.
Option Strict On
Imports Microsoft.Practices.EnterpriseLibrary.Data
Imports Microsoft.Practices.EnterpriseLibrary.Common
Imports System.Data.SqlClient
Imports MileVex.clsExceptionHandler
Imports MileVex.clsEvent
Public Class clsReports

    Private pvtRptName, pvtStoredProcName As String
    ''' <summary>
    ''' Read from the CommandTimeout app setting when the instance is created, and applied to each
    ''' command this class runs.
    ''' </summary>
    Private intCommandTimeout As Integer = CInt(System.Configuration.ConfigurationSettings.AppSettings("CommandTimeout"))
    ''' <summary>
    ''' Starts as an empty array with upper bound -1, so fetchReportDS adds no parameters when
    ''' fetchStoredProc found none.
    ''' </summary>
    Private pvtArgs(-1) As structParams

    Sub New(ByVal rptName As String)
        pvtRptName = rptName
    End Sub


    ''' <summary>
    ''' Calls spGetSPnParams with the application ID and report name. Result table 0 supplies the
    ''' procedure name and table 1 supplies one row per parameter.
    ''' </summary>
    Public Sub fetchStoredProc()
        Dim userVar As UserVariables
        Dim UserSettingsFileDir As String = System.Configuration.ConfigurationSettings.AppSettings("UserSettingsFileDir")
        Dim UserSettingsFileName As String = System.Configuration.ConfigurationSettings.AppSettings("UserSettingsFileName")
        Try
            ' The settings path is plain concatenation, so the directory setting must already end
            ' with a path separator.
            userVar = clsSerialize.deSerializeUserVariables(UserSettingsFileDir & UserSettingsFileName)
            Dim rptDB As Database = DatabaseFactory.CreateDatabase("MetaData Instance")
            Dim strSQL As String = "spGetSPnParams"
            Dim cmdReportParams As DBCommandWrapper = rptDB.GetStoredProcCommandWrapper(strSQL)
            cmdReportParams.AddInParameter("@pnApplicationID", DbType.String, userVar.ApplicationID)
            cmdReportParams.AddInParameter("@pcRptName", DbType.String, pvtRptName)
            cmdReportParams.CommandTimeout = intCommandTimeout
            Dim reportData As DataSet
            Try
                ' If execution throws and HandleError returns, reportData stays Nothing and the
                ' parsing below is skipped.
                reportData = rptDB.ExecuteDataSet(cmdReportParams)
                cmdReportParams.Dispose()
            Catch ex As Exception
                clsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Critical, _
                                    clsEvent.EventID.STOREDPROCEDURE_EXECUTION_ERROR, _
                                    "Error executing the stored procedure. Stored Procedure Name = " & strSQL)
            End Try
            If Not reportData Is Nothing Then
                ' The procedure must return at least two result sets, because Tables(1) is read as
                ' well as Tables(0).
                If Not reportData.Tables(0) Is Nothing AndAlso Not reportData.Tables(0).Rows.Count = 0 Then
                    pvtStoredProcName = CStr(reportData.Tables(0).Rows(0)("StoredProcName"))
                End If
                If Not reportData.Tables(1) Is Nothing AndAlso Not reportData.Tables(1).Rows.Count = 0 Then
                    Dim intParams As Integer = reportData.Tables(1).Rows.Count
                    ' Replaces any earlier list. For example, 3 parameter rows give ReDim
                    ' pvtArgs(2), which is three elements filled in row order.
                    ReDim pvtArgs(intParams - 1)
                    For i As Integer = 0 To intParams - 1
                        pvtArgs(i).strParamName = CStr(reportData.Tables(1).Rows(i)("ParameterName"))
                        pvtArgs(i).strParamDataType = CStr(reportData.Tables(1).Rows(i)("ParamDataType"))
                    Next
                End If
            End If
            ' Runs whether or not execution succeeded, so the connection is closed after a failed
            ' call too.
            If Not cmdReportParams.Command.Connection Is Nothing Then
                cmdReportParams.Command.Connection.Close()
            End If
        Catch ex As Exception
            clsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Critical, _
                                            clsEvent.EventID.GENERAL_ERROR, _
                                           "Error in fetching the stored procedure for the report")
        End Try
    End Sub

    ''' <summary>
    ''' Returns the report's DataSet, or Nothing when execution failed or an outer exception was
    ''' handled, because the function result is never assigned on that path.
    ''' </summary>
    Public Function fetchReportDS() As DataSet
        Dim rptDB As Database
        Dim tempDS As DataSet
        Dim userVar As UserVariables
        Dim UserSettingsFileDir As String = System.Configuration.ConfigurationSettings.AppSettings("UserSettingsFileDir")
        Dim UserSettingsFileName As String = System.Configuration.ConfigurationSettings.AppSettings("UserSettingsFileName")
        Try
            userVar = clsSerialize.deSerializeUserVariables(UserSettingsFileDir & UserSettingsFileName)
            ' "WIA" selects WIADB Instance and "LX" selects LXDB Instance. Any other abbreviation
            ' leaves rptDB Nothing, so the next call throws and goes to the outer catch.
            If userVar.ApplicationAbbrv = "WIA" Then
                rptDB = DatabaseFactory.CreateDatabase("WIADB Instance")
            ElseIf userVar.ApplicationAbbrv = "LX" Then
                rptDB = DatabaseFactory.CreateDatabase("LXDB Instance")
            End If
            Dim strSQL As String = pvtStoredProcName
            Dim cmdReport As DBCommandWrapper = rptDB.GetStoredProcCommandWrapper(strSQL)
            ' Adds the parameters in the order fetchStoredProc stored them. Each parameter's type
            ' comes from getDataType and its value from getParamValue, which may reopen settings
            ' files or query the database.
            For i As Integer = 0 To (pvtArgs.Length - 1)
                cmdReport.AddInParameter(pvtArgs(i).strParamName, getDataType(pvtArgs(i).strParamDataType), getParamValue(pvtArgs(i).strParamName))
                cmdReport.CommandTimeout = CInt(System.Configuration.ConfigurationSettings.AppSettings("CommandTimeout"))
            Next
            ' This assignment takes effect whatever the loop set, including when the loop ran zero
            ' times.
            cmdReport.CommandTimeout = intCommandTimeout
            Try
                tempDS = rptDB.ExecuteDataSet(cmdReport)
                cmdReport.Dispose()
            Catch ex As Exception
                clsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Critical, _
                                    clsEvent.EventID.STOREDPROCEDURE_EXECUTION_ERROR, _
                                    "Error executing the stored procedure. Stored Procedure Name = " & strSQL)
            End Try
            If Not cmdReport.Command.Connection Is Nothing Then
                cmdReport.Command.Connection.Close()
            End If
            If Not tempDS Is Nothing Then
                fetchReportDS = tempDS
            Else
                fetchReportDS = Nothing
            End If
        Catch ex As Exception
            clsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Critical, _
                                            clsEvent.EventID.GENERAL_ERROR, _
                                           "Error in fetching the dataset for the report")
        End Try
    End Function
    Public Function getUserType() As Integer
        Dim rptDB As Database
        Dim tempDS As DataSet
        Dim intUserType As Integer
        Dim userVar As UserVariables
        Dim UserSettingsFileDir As String = System.Configuration.ConfigurationSettings.AppSettings("UserSettingsFileDir")
        Dim UserSettingsFileName As String = System.Configuration.ConfigurationSettings.AppSettings("UserSettingsFileName")
        Try
            userVar = clsSerialize.deSerializeUserVariables(UserSettingsFileDir & UserSettingsFileName)
            rptDB = DatabaseFactory.CreateDatabase("MetaData Instance")
            Dim strSQL As String = "spGetUserType"
            Dim cmdUserType As DBCommandWrapper = rptDB.GetStoredProcCommandWrapper(strSQL)
            cmdUserType.AddInParameter("@UserID", DbType.String, userVar.UserID)
            cmdUserType.CommandTimeout = intCommandTimeout
            Try
                tempDS = rptDB.ExecuteDataSet(cmdUserType)
                ' Checks the table and row counts first, so an empty result leaves intUserType at
                ' 0 instead of throwing on Rows(0).
                If Not tempDS Is Nothing AndAlso tempDS.Tables.Count > 0 AndAlso tempDS.Tables(0).Rows.Count > 0 Then
                    intUserType = CInt(tempDS.Tables(0).Rows(0)(0))
                End If
                cmdUserType.Dispose()
            Catch ex As Exception
                clsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Critical, _
                                    clsEvent.EventID.STOREDPROCEDURE_EXECUTION_ERROR, _
                                    "Error executing the stored procedure. Stored Procedure Name = " & strSQL)
            End Try
            If Not cmdUserType.Command.Connection Is Nothing Then
                cmdUserType.Command.Connection.Close()
            End If
        Catch ex As Exception
            clsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Critical, _
                                            clsEvent.EventID.GENERAL_ERROR, _
                                           "Error in retrieving UserType")
        End Try
        Return intUserType
    End Function
    ''' <summary>
    ''' Upper-cases the type name before matching, so "int", "Int" and "INTEGER" all map to Int32.
    ''' Any other name, including unknown ones, maps to String.
    ''' </summary>
    Private Function getDataType(ByVal strParamType As String) As DbType
        Try
            Select Case strParamType.ToUpper
                Case "STRING"
                    Return System.Data.DbType.String
                Case "INT"
                    Return System.Data.DbType.Int32
                Case "INTEGER"
                    Return System.Data.DbType.Int32
                Case Else
                    Return System.Data.DbType.String
            End Select
        Catch ex As Exception
            clsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Critical, _
                                            clsEvent.EventID.GENERAL_ERROR, _
                                            "Error in setting and returning the data type.")
        End Try
    End Function
    ''' <summary>
    ''' Resolves a stored-procedure parameter name to its runtime value. It uses the deserialized
    ''' user settings, a funding stream derived from the program name, or a report parameter file.
    ''' </summary>
    Private Function getParamValue(ByVal strParamName As String) As Object
        Dim userVar As UserVariables
        Dim UserSettingsFileDir As String = System.Configuration.ConfigurationSettings.AppSettings("UserSettingsFileDir")
        Dim UserSettingsFileName As String = System.Configuration.ConfigurationSettings.AppSettings("UserSettingsFileName")
        ' Unlike the user settings path, this file lives in the application's base directory.
        Dim serReportParamFile As String = System.AppDomain.CurrentDomain.BaseDirectory.ToString() + System.Configuration.ConfigurationSettings.AppSettings("serReportParam")
        userVar = clsSerialize.deSerializeUserVariables(UserSettingsFileDir & UserSettingsFileName)
        Dim strProgramName As String = userVar.MIName
        Dim strFundingStreamAbbrv As String
        ' The tests run in order and the first match wins. For example, "Adult Dislocated Worker"
        ' yields "Adult" because ADULT is tested before DISLOCATED. A name matching none of them
        ' leaves the value Nothing.
        If strProgramName.ToUpper.IndexOf("ADULT") <> -1 Then
            strFundingStreamAbbrv = "Adult"
        ElseIf (strProgramName.ToUpper.IndexOf("DW") <> -1) Or (strProgramName.ToUpper.IndexOf("DISLOCATED") <> -1) Then
            strFundingStreamAbbrv = "DW"
        ElseIf strProgramName.ToUpper.IndexOf("NEG") <> -1 Then
            strFundingStreamAbbrv = "NEG"
        ElseIf strProgramName.ToUpper.IndexOf("OLDER") <> -1 Then
            strFundingStreamAbbrv = "OY"
        ElseIf strProgramName.ToUpper.IndexOf("YOUNGER") <> -1 Then
            strFundingStreamAbbrv = "YY"
        End If
        Try
            ' Names match exactly and case-sensitively. A name not listed here returns Nothing, so
            ' the parameter is added with no value.
            Select Case strParamName
                Case "@pcApplicationAbbrv"
                    Return userVar.ApplicationAbbrv
                Case "@pnApplicationID"
                    Return userVar.ApplicationID
                Case "@pnUserID"
                    Return userVar.UserID
                Case "@pnRoleID"
                    Return userVar.RoleID
                Case "@UserID"
                    Return userVar.UserID
                Case "@UserType"
                    Return getUserType()
                Case "@ReportName"
                    Return pvtRptName
                Case "@pnParticipantID"
                    ' Reports run through this class always pass participant 0.
                    Return 0
                Case "@pcMenuItem"
                    ' Deserializes the report parameter file on every request for this parameter.
                    Return clsSerialize.deSerializeReportParams(serReportParamFile).MenuItem
                Case "@psFundingStreamAbbrv"
                    Return strFundingStreamAbbrv
            End Select
        Catch ex As Exception
            clsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Critical, _
                                            clsEvent.EventID.GENERAL_ERROR, _
                                           "Error in getting the parameter value.")
        End Try
    End Function

    ''' <summary>
    ''' Holds one parameter row from spGetSPnParams. The type is kept as text and turned into a
    ''' DbType only when the command is built.
    ''' </summary>
    Private Structure structParams
        Dim strParamName As String
        Dim strParamDataType As String
    End Structure
End Class
