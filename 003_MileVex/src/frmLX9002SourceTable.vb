Option Strict On
Option Explicit On

Imports System.Data.SqlClient
Imports System.Configuration
Imports Microsoft.Practices.EnterpriseLibrary.Data
Imports Microsoft.Practices.EnterpriseLibrary.Common

''' <summary>
''' Form showing the LX 9002E source table for the current user in a single grid.
''' </summary>
Public Class frmLX9002SourceTable

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Dim strFileDir As String = System.Configuration.ConfigurationSettings.AppSettings("UserSettingsFileDir")
    Dim strFileName As String = ConfigurationSettings.AppSettings("UserSettingsFileName")
    ''' <summary>
    ''' As on the validation form, these are read once at construction, and the directory must end
    ''' with a path separator.
    ''' </summary>
    Dim intCommandTimeout As Integer = CInt(ConfigurationSettings.AppSettings("CommandTimeout"))

    Private Sub frmLX9002SourceTable_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'call local screen function to get the data.
        getLX9002ESourceTableData()

    End Sub

    Public Sub getLX9002ESourceTableData()
        Try
            'Declare and initialize
            Dim objDatabase As Database                     'holds DB connection string
            Dim objDBCommandWrapper As DBCommandWrapper     'holds command object.
            Dim objDataSet As DataSet                       'holds the return dataset

            'Get the current user variables
            Dim objUserVariables As UserVariables
            ' The settings file is read on every load, so the application and user reflect the
            ' file's current contents.
            objUserVariables = clsSerialize.deSerializeUserVariables(strFileDir & strFileName)

            'get a reference to the database
            If objUserVariables.ApplicationAbbrv = "WIA" Then
                ' Unlike the validation screen, this reads from the temp databases. An
                ' abbreviation other than "WIA" or "LX" leaves objDatabase as Nothing and ends in
                ' the outer Catch.
                objDatabase = DatabaseFactory.CreateDatabase("WIATempDB Instance")
            ElseIf objUserVariables.ApplicationAbbrv = "LX" Then
                objDatabase = DatabaseFactory.CreateDatabase("LXTempDB Instance")
            End If

            Dim strStoredProcedure As String = "spLX9002EGetSourceTableData"
            objDBCommandWrapper = objDatabase.GetStoredProcCommandWrapper(strStoredProcedure)

            'add stored procedure parameters.
            objDBCommandWrapper.AddInParameter("@cApplicationAbbrv", DbType.String, objUserVariables.ApplicationAbbrv)
            ' The user ID is sent as DbType.String.
            objDBCommandWrapper.AddInParameter("@nUserID", DbType.String, objUserVariables.UserID)

            'set the timeout
            objDBCommandWrapper.CommandTimeout = intCommandTimeout
            Try
                'execute the stored procedure
                objDataSet = objDatabase.ExecuteDataSet(objDBCommandWrapper)
                objDBCommandWrapper.Dispose()

            Catch ex As Exception
                'handle exception
                ' After this is logged there is no dataset, so the binding below is skipped.
                clsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Critical, _
                    clsEvent.EventID.STOREDPROCEDURE_EXECUTION_ERROR, _
                    "Error executing the stored procedure: " & strStoredProcedure)
                Exit Sub
            End Try

            'bind the results to the datagrid
            dgLX9002ESourceTable.SetDataBinding(objDataSet, objDataSet.Tables(0).TableName)
            dgLX9002ESourceTable.Show()

            'close database connection
            If Not objDBCommandWrapper.Command.Connection Is Nothing Then
                objDBCommandWrapper.Command.Connection.Close()
            End If

        Catch ex As Exception
            'handle exception
            clsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Critical, _
                clsEvent.EventID.GENERAL_ERROR, _
                "Error fetching the source table data for LX 9002E ")
        End Try
    End Sub

End Class
