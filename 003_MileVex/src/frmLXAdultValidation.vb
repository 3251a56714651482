Option Strict On
Option Explicit On

Imports System.Data.SqlClient
Imports System.Configuration
Imports Microsoft.Practices.EnterpriseLibrary.Data
Imports Microsoft.Practices.EnterpriseLibrary.Common

''' <summary>
''' Form with two tabs: the first grid lists the performance outcome groups, the second lists the
''' participants of the group in the grid's current row.
''' </summary>
Public Class frmLXAdultValidation

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' These settings are read once, when the form is constructed. The directory and file name are
    ''' joined with no separator, so the directory setting must end with its own path separator.
    ''' </summary>
    Dim strFileDir As String = System.Configuration.ConfigurationSettings.AppSettings("UserSettingsFileDir")
    Dim strFileName As String = ConfigurationSettings.AppSettings("UserSettingsFileName")
    ''' <summary>
    ''' A non-numeric CommandTimeout setting throws here, while the form is being constructed.
    ''' </summary>
    Dim intCommandTimeout As Integer = CInt(ConfigurationSettings.AppSettings("CommandTimeout"))

    ''' <summary>
    ''' The reference tables are built first, then the group grid is filled, which also fills the
    ''' participant grid; tab labels are set last.
    ''' </summary>
    Private Sub frmValidation_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Create the validation tables.
        createTempValidationTables()

        'load validation data.
        getValidationTableData()

        'set tab page header text.
        setTabLabels()
    End Sub

    ''' <summary>
    ''' Always runs against the LX temp database, whatever the user's application is. Errors are
    ''' logged and not rethrown, so the form load goes on to fetch the data.
    ''' </summary>
    Public Sub createTempValidationTables()
        Try
            Dim objDatabase As Database                     'holds DB connection string
            Dim objDBCommandWrapper As DBCommandWrapper     'holds command object.

            'get a reference to the database
            objDatabase = DatabaseFactory.CreateDatabase("LXTempDB Instance")
            Dim strStoredProcedure As String = "spCreateAdultValRefTables"

            objDBCommandWrapper = objDatabase.GetStoredProcCommandWrapper(strStoredProcedure)
            objDBCommandWrapper.CommandTimeout = intCommandTimeout
            objDatabase.ExecuteNonQuery(objDBCommandWrapper)
            objDBCommandWrapper.Dispose()

            'close database connection
            If Not objDBCommandWrapper.Command.Connection Is Nothing Then
                objDBCommandWrapper.Command.Connection.Close()
            End If

        Catch ex As Exception
            'handle exception
            clsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Critical, clsEvent.EventID.GENERAL_ERROR, "Error loading validation data set.")
        End Try
    End Sub

    'Gets the group validation results.
    Public Sub getValidationTableData()
        Try
            Dim objDatabase As Database                     'holds DB connection string
            Dim objDBCommandWrapper As DBCommandWrapper     'holds command object.
            Dim objDataSet As DataSet                       'holds the return dataset

            'get the user variables.
            Dim objUserVariables As UserVariables
            ' The user settings file is read again on every call, so a change to it is picked up
            ' by the next query.
            objUserVariables = clsSerialize.deSerializeUserVariables(strFileDir & strFileName)

            'get a reference to the database
            If objUserVariables.ApplicationAbbrv = "WIA" Then
                ' Only "WIA" and "LX" choose a database. Any other abbreviation leaves objDatabase
                ' as Nothing, and the next call fails into the outer Catch.
                objDatabase = DatabaseFactory.CreateDatabase("WIADB Instance")
            ElseIf objUserVariables.ApplicationAbbrv = "LX" Then
                objDatabase = DatabaseFactory.CreateDatabase("LXDB Instance")
            End If

            Dim strStoredProcedure As String = "spGetLXAdultValidation"
            objDBCommandWrapper = objDatabase.GetStoredProcCommandWrapper(strStoredProcedure)

            'add stored procedure parameters.
            objDBCommandWrapper.AddInParameter("@AppAbbrv", DbType.String, objUserVariables.ApplicationAbbrv)
            objDBCommandWrapper.AddInParameter("@UserID", DbType.String, objUserVariables.UserID)

            'set the timeout
            objDBCommandWrapper.CommandTimeout = intCommandTimeout
            'execute the stored procedure
            Try
                ' If this fails, the error is logged and objDataSet stays Nothing. The binding
                ' below then fails too, so a second error is logged by the outer Catch.
                objDataSet = objDatabase.ExecuteDataSet(objDBCommandWrapper)

            Catch ex As Exception
                'handle exception
                clsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Critical, clsEvent.EventID.GENERAL_ERROR, "Error loading validation data set.")
            Finally
                objDBCommandWrapper.Dispose()
            End Try

            'bind the results to the datagrid
            dgLXAdultVal.SetDataBinding(objDataSet, objDataSet.Tables(0).TableName)
            dgLXAdultVal.Show()
            ' With no groups (nothing imported) the grid stays empty and no row is selected.
            If objDataSet.Tables(0).Rows.Count > 0 Then
                dgLXAdultVal.Select(0)

                'get the group participant data.
                Dim sPerfGroup As String
                ' Column 0 of the current row is taken as the group ID and passed as @GroupID.
                sPerfGroup = CStr(dgLXAdultVal.Item(dgLXAdultVal.CurrentRowIndex, 0))
                getGroupParticipantsData(sPerfGroup)
            End If

            'close database connection
            If Not objDBCommandWrapper.Command.Connection Is Nothing Then
                objDBCommandWrapper.Command.Connection.Close()
            End If

        Catch ex As Exception
            'handle exception
            clsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Critical, clsEvent.EventID.GENERAL_ERROR, "Error loading validation screen.")
        End Try
    End Sub

    'get the data for all students in group.
    Public Sub getGroupParticipantsData(ByVal strPerfGroup As String)
        Try
            Dim objDatabase As Database                     'holds DB connection string
            Dim objDBCommandWrapper As DBCommandWrapper     'holds command object.
            Dim objDataSet As DataSet                       'holds the return dataset

            'get the user variables.
            Dim objUserVariables As UserVariables
            objUserVariables = clsSerialize.deSerializeUserVariables(strFileDir & strFileName)

            'get a reference to the database
            If objUserVariables.ApplicationAbbrv = "WIA" Then
                objDatabase = DatabaseFactory.CreateDatabase("WIADB Instance")
            ElseIf objUserVariables.ApplicationAbbrv = "LX" Then
                objDatabase = DatabaseFactory.CreateDatabase("LXDB Instance")
            End If

            Dim strStoredProcedure As String = "spGetGroupParticipants"
            ' The group ID is sent as a string, whatever type the grid column holds.
            objDBCommandWrapper = objDatabase.GetStoredProcCommandWrapper(strStoredProcedure)

            'add stored procedure parameters.
            objDBCommandWrapper.AddInParameter("@GroupID", DbType.String, strPerfGroup)
            objDBCommandWrapper.AddInParameter("@UserID", DbType.String, objUserVariables.UserID)

            'set the timeout
            objDBCommandWrapper.CommandTimeout = intCommandTimeout
            'execute the stored procedure
            Try
                objDataSet = objDatabase.ExecuteDataSet(objDBCommandWrapper)

            Catch ex As Exception
                'handle exception
                clsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Critical, clsEvent.EventID.GENERAL_ERROR, "Error loading validation data set.")
            Finally
                objDBCommandWrapper.Dispose()
            End Try

            'bind the results to the datagrid
            dgLXPartData.SetDataBinding(objDataSet, objDataSet.Tables(0).TableName)
            dgLXPartData.Show()


            'close database connection
            If Not objDBCommandWrapper.Command.Connection Is Nothing Then
                objDBCommandWrapper.Command.Connection.Close()
            End If

        Catch ex As Exception
            'handle exception
            clsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Critical, clsEvent.EventID.GENERAL_ERROR, "Error loading validation screen.")
        End Try
    End Sub

    Public Sub setTabLabels()
        'get the user variables.
        Dim objUserVariables As UserVariables
        objUserVariables = clsSerialize.deSerializeUserVariables(strFileDir & strFileName)

        ' Tab order is fixed by the designer: index 0 is the group grid and index 1 is the
        ' participant grid.
        tcLXAdultVal.TabPages(0).Text = CStr(objUserVariables.ApplicationAbbrv & " Performance Outcome Group Validation")
        tcLXAdultVal.TabPages(1).Text = CStr(objUserVariables.ApplicationAbbrv & " Participant Data")
    End Sub

    ''' <summary>
    ''' This fires on every cell move, including a move to another column in the same row. Each time
    ''' it reruns the participant query and rebinds the second grid.
    ''' </summary>
    Private Sub dgLXAdultVal_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgLXAdultVal.CurrentCellChanged
        Dim sPerfGroup As String
        sPerfGroup = CStr(dgLXAdultVal.Item(dgLXAdultVal.CurrentRowIndex, 0))
        getGroupParticipantsData(sPerfGroup)
    End Sub

End Class
