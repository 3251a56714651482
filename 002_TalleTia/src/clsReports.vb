Imports MileVex
Imports MileVex.clsSerialize
Imports MileVex.clsExceptionHandler
Imports Microsoft.Practices.EnterpriseLibrary.Data
Imports System.Configuration
Imports System.Data.SqlClient
Imports System.Data
Imports System.IO

''' <summary>
'''     Class to generate reports for WIA and LX
''' </summary>
Public Class clsReports
    Private pvtRptName As String 'The name as shown in the Reports Menu in the UI 
    Private pvtStoredProcName As String 'Name of the stored procedure that will be executed to generate the report
    ''' <summary>
    ''' Read once when the instance is built. ADO.NET counts this value in seconds. A missing
    ''' key converts to 0, which ADO.NET treats as no time limit.
    ''' </summary>
    Private intCommandTimeout As Integer = CType(ConfigurationSettings.AppSettings("CommandTimeout"), Integer)

    ''' <summary>
    ''' Holds one parameter of the report procedure, with its name and its type name as stored
    ''' in the metadata.
    ''' </summary>
    Private Structure structParams
        Public strParamName As String
        Public strParamDataType As String
    End Structure

    ''' <summary>
    ''' Starts empty, so if fetchStoredProc finds no parameter rows, the report procedure runs
    ''' with no parameters.
    ''' </summary>
    Private pvtArgs() As structParams = {}

    ''' Initialize pvtRptName to the name of the report as shown in the Drop-Down menu
    Sub New(ByVal rptName As String)
        ' This name is matched by spGetSPnParams through @pcRptName, and is also the value
        ' sent for @ReportName.
        pvtRptName = rptName
    End Sub

    ''' <summary>
    '''     Fetches the name of the stored procedure and the parameters for that stored procedure corresponding to
    '''     the report name specified in the constructor
    ''' </summary>
    Public Sub fetchStoredProc()
        Dim objUserVariables As UserVariables 'Holds the User Specified Parameters which identify the data to be used in creating the report
        ' The directory and file name are joined without a separator, so UserSettingsFileDir
        ' must end with one.
        Dim strUserSettingsFileDir As String = ConfigurationSettings.AppSettings("UserSettingsFileDir") 'Directory holding the user settings file
        Dim strUserSettingsFileName As String = ConfigurationSettings.AppSettings("UserSettingsFileName") 'Name of the user settings file. This file holds the User Variables

        Try
            'Deserialize the user selected and application set parameters (User Variables) from the file on the disk into a class of type UserVariables
            'The filename to deserialize is passed in to the method
            objUserVariables = deSerializeUserVariables(strUserSettingsFileDir & strUserSettingsFileName)

            'Fire-up a reference to the MetaData database 
            Dim objDB As Database = DatabaseFactory.CreateDatabase("MetaData Instance")

            Dim strSPToExecute As String = "spGetSPnParams"

            Dim objDBCmd As DBCommandWrapper
            Dim objDS As DataSet
            Dim objException As Exception

            objDBCmd = objDB.GetStoredProcCommandWrapper(strSPToExecute)

            ' The application ID is sent as a string, whatever type UserVariables holds it in.
            objDBCmd.AddInParameter("@pnApplicationID", DbType.String, objUserVariables.ApplicationID)
            objDBCmd.AddInParameter("@pcRptName", DbType.String, pvtRptName)
            objDBCmd.CommandTimeout = intCommandTimeout
            Try
                objDS = objDB.ExecuteDataSet(objDBCmd)
                objDBCmd.Dispose()
            Catch objException
                clsExceptionHandler.HandleError(objException, clsEvent.EventImportance.High, clsEvent.EventID.DB, _
                                                "Error executing the stored procedure. Stored Procedure Name = " & _
                                                strSPToExecute)
            End Try

            If Not objDS Is Nothing Then
                ' The first table carries the procedure name in column StoredProcName; only
                ' the first row is read.
                If Not objDS.Tables(0) Is Nothing AndAlso objDS.Tables(0).Rows.Count > 0 Then 'Check for the first table to contain the SP Name
                    pvtStoredProcName = CType(objDS.Tables(0).Rows(0)("StoredProcName"), String)
                End If

                ' The second table lists one row per parameter, with columns ParameterName and
                ' ParamDataType.
                If Not objDS.Tables(1) Is Nothing AndAlso objDS.Tables(1).Rows.Count > 0 Then     'Check for the parms being returned
                    Dim intArgCount As Integer = objDS.Tables(1).Rows.Count
                    ' One slot per row of the second table, kept in row order, so parameters
                    ' are added to the report command in the order the metadata returns them.
                    ReDim pvtArgs(intArgCount - 1)

                    Dim i As Integer
                    For i = 0 To intArgCount - 1
                        pvtArgs(i).strParamName = CType(objDS.Tables(1).Rows(i)("ParameterName"), String)
                        pvtArgs(i).strParamDataType = _
                            CType(objDS.Tables(1).Rows(i)("ParamDataType"), String)
                    Next
                End If
            End If

            ' This runs after the inner Try, so the connection is closed even when the
            ' procedure call failed.
            If Not objDBCmd.Command.Connection Is Nothing Then
                objDBCmd.Command.Connection.Close()
            End If
        Catch objException As Exception
            clsExceptionHandler.HandleError(objException, clsEvent.EventImportance.High, clsEvent.EventID.Data, _
                                            "Error in fetching the stored procedure for the report")
        End Try
    End Sub

    ''' <summary>
    '''     Fetches the dataset holding the data for the Report 
    ''' </summary>
    Public Function fetchReportDS() As DataSet
        Dim objDS As DataSet
        Try
            'Deserialize the user selected and application set parameters (User Variables) from the file on the disk into a class of type UserVariables
            Dim objUserVariables As UserVariables 'Holds the User Specified Parameters which identify the data to be used in creating the report
            Dim strUserSettingsFileDir As String = ConfigurationSettings.AppSettings("UserSettingsFileDir") 'Directory holding the user settings file
            Dim strUserSettingsFileName As String = ConfigurationSettings.AppSettings("UserSettingsFileName") 'Name of the user settings file. This file holds the User Variables
            objUserVariables = deSerializeUserVariables(strUserSettingsFileDir & strUserSettingsFileName)

            'Fire-up a reference to the Database based on the Application
            Dim objDB As Database
            ' The comparison is exact and case-sensitive, so "WIA" picks WIADB Instance and
            ' "LX" picks LXDB Instance.
            If objUserVariables.ApplicationAbbrv = "WIA" Then
                objDB = DatabaseFactory.CreateDatabase("WIADB Instance")
            ElseIf objUserVariables.ApplicationAbbrv = "LX" Then
                objDB = DatabaseFactory.CreateDatabase("LXDB Instance")
            End If

            Dim objDBCmd As DBCommandWrapper
            Dim intIndex As Integer

            ' Set only by fetchStoredProc, so that method must run first on this instance.
            Dim strSPToExecute As String = pvtStoredProcName
            objDBCmd = objDB.GetStoredProcCommandWrapper(strSPToExecute)

            For intIndex = 0 To pvtArgs.Length - 1
                objDBCmd.AddInParameter(pvtArgs(intIndex).strParamName, getDataType(pvtArgs(intIndex).strParamDataType), getParamValue(pvtArgs(intIndex).strParamName))
                objDBCmd.CommandTimeout = CType(ConfigurationSettings.AppSettings("CommandTimeout"), Integer)
            Next

            objDBCmd.CommandTimeout = intCommandTimeout
            Try
                objDS = objDB.ExecuteDataSet(objDBCmd)
                objDBCmd.Dispose()
            Catch objException As Exception
                clsExceptionHandler.HandleError(objException, clsEvent.EventImportance.High, clsEvent.EventID.DB, _
                                                "Error executing the stored procedure. Stored Procedure Name = " & _
                                                strSPToExecute)
            End Try

            ' This runs whether or not the execution succeeded, as long as the command was
            ' built.
            If Not objDBCmd.Command.Connection Is Nothing Then
                objDBCmd.Command.Connection.Close()
            End If

            ' Errors from the procedure are handled inside this method, so the caller sees
            ' Nothing rather than an exception.
            If Not IsNothing(objDS) Then
                Return objDS
            Else
                Return Nothing
            End If
        Catch objException As Exception
            clsExceptionHandler.HandleError(objException, clsEvent.EventImportance.High, clsEvent.EventID.Data, _
                                            "Error in fetching the dataset for the report")
        End Try
    End Function

    Public Function getUserType() As Integer
        Dim objUserType As Integer
        Dim objUserVariables As UserVariables
        'Deserialize a class of type UserVariables from the file on the disk
        'The filename to deserialize is passed in to the method
        Dim strUserSettingsFileDir As String = ConfigurationSettings.AppSettings("UserSettingsFileDir") 'Directory holding the user settings file
        Dim strUserSettingsFileName As String = ConfigurationSettings.AppSettings("UserSettingsFileName") 'Name of the user settings file. This file holds the User Variables
        Try
            objUserVariables = deSerializeUserVariables(strUserSettingsFileDir & strUserSettingsFileName)

            'Fire-up a reference to the MetaData database 
            Dim objDB As Database = DatabaseFactory.CreateDatabase("MetaData Instance")

            'Execute a stored procedure that will return UserType
            Dim objDBCmd As DBCommandWrapper
            Dim objDS As DataSet
            Dim strSPToExecute As String = "spGetUserType"
            objDBCmd = objDB.GetStoredProcCommandWrapper(strSPToExecute)

            ' The user is looked up by the ID held in the saved user settings.
            objDBCmd.AddInParameter("@UserID", DbType.String, objUserVariables.UserID)
            objDBCmd.CommandTimeout = intCommandTimeout
            Try
                objDS = objDB.ExecuteDataSet(objDBCmd)
                objUserType = CType(objDS.Tables(0).Rows(0)("UserType"), Integer)
                objDBCmd.Dispose()
            Catch objException As Exception
                clsExceptionHandler.HandleError(objException, clsEvent.EventImportance.High, clsEvent.EventID.DB, _
                                                "Error executing the stored procedure. Stored Procedure Name = " & _
                                                strSPToExecute)
            End Try

            If Not objDBCmd.Command.Connection Is Nothing Then
                objDBCmd.Command.Connection.Close()
            End If
        Catch objException As Exception
            clsExceptionHandler.HandleError(objException, clsEvent.EventImportance.High, clsEvent.EventID.Data, _
                                            "Error in retrieving UserType")
        End Try
        Return objUserType
    End Function

    ''' <summary>
    '''     Setting the data-type of the parameters passed into the stored procedure. Will be DbType
    ''' </summary>
    ''' <param name="strParamType">Name of the parameter's data type</param>
    Private Function getDataType(ByVal strParamType As String) As DbType
        Try
            ' Matching ignores case. "INT" and "INTEGER" both give Int32; anything else, such
            ' as "date", is sent as String.
            Select Case strParamType.ToUpper()
                Case "STRING"
                    Return DbType.String
                Case "INT"
                    Return DbType.Int32
                Case "INTEGER"
                    Return DbType.Int32
                Case Else
                    Return DbType.String
            End Select
        Catch objException As Exception
            clsExceptionHandler.HandleError(objException, clsEvent.EventImportance.High, clsEvent.EventID.Data, _
                                            "Error in setting and returning the data type.")
        End Try
    End Function

    Private Function getParamValue(ByVal strParamName As String) As Object

        'Get User Variable (except UserType), Reaport Name and Menu Item Values  
        Dim objUserVariables As UserVariables
        Dim strUserSettingsFileDir As String = ConfigurationSettings.AppSettings("UserSettingsFileDir") 'Directory holding the user settings file
        Dim strUserSettingsFileName As String = ConfigurationSettings.AppSettings("UserSettingsFileName") 'Name of the user settings file. This file holds the User Variables

        ' The report parameter file is found relative to the application base directory, not
        ' UserSettingsFileDir.
        Dim strSerReportParam As String = System.AppDomain.CurrentDomain.BaseDirectory.ToString & ConfigurationSettings.AppSettings("serReportParam")

        ' This settings file is read again on every call, so it is read once per report
        ' parameter.
        objUserVariables = deSerializeUserVariables(strUserSettingsFileDir & strUserSettingsFileName)

        'Get Fundingsteam
        Dim strFundingStream As String
        Dim strMIName As String
        strMIName = objUserVariables.MIName

        ' ToUpper makes the match case-insensitive. The checks run in order and the first hit
        ' wins, so "Adult Dislocated Worker" gives "Adult", not "DW".
        If strMIName.ToUpper.IndexOf("ADULT") <> -1 Then
            strFundingStream = "Adult"
        ElseIf strMIName.ToUpper.IndexOf("DW") <> -1 Or strMIName.ToUpper.IndexOf("DISLOCATED") <> -1 Then
            strFundingStream = "DW"
        ElseIf strMIName.ToUpper.IndexOf("NEG") <> -1 Then
            strFundingStream = "NEG"
        ElseIf strMIName.ToUpper.IndexOf("OLDER") <> -1 Then
            strFundingStream = "OY"
        ElseIf strMIName.ToUpper.IndexOf("YOUNGER") <> -1 Then
            strFundingStream = "YY"
        End If

        Try
            ' Names must match exactly, including the @ prefix and case; any name not listed
            ' here returns Nothing.
            Select Case strParamName
                Case "@pcApplicationAbbrv"
                    Return objUserVariables.ApplicationAbbrv
                Case "@pnApplicationID"
                    Return objUserVariables.ApplicationID
                Case "@pnUserID"
                    Return objUserVariables.UserID
                Case "@pnRoleID"
                    Return objUserVariables.RoleID
                Case "@UserID"
                    Return objUserVariables.UserID
                Case "@UserType"
                    ' This runs spGetUserType against the MetaData database each time
                    ' @UserType is filled.
                    Return getUserType()
                Case "@ReportName"
                    Return pvtRptName
                Case "@pnParticipantID"
                    Return 0
                Case "@pcMenuItem"
                    Return deSerializeReportParams(strSerReportParam).MenuItem
                Case "@psFundingStreamAbbrv"
                    Return strFundingStream
            End Select
        Catch objException As Exception
            clsExceptionHandler.HandleError(objException, clsEvent.EventImportance.High, clsEvent.EventID.Data, _
                                            "Error in getting the parameter value.")
        End Try
    End Function
End Class
