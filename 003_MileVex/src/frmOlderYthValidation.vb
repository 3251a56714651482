' Loads two grids of older-youth performance outcome groups from stored procedures, one for
' credential rates and one for EER, retention and earnings, and shows the participants of a chosen
' group in a third grid. Each query reads the user settings file, picks a database instance from
' the application abbreviation, and binds the first returned table. Load runs the credential
' query, then the EER query, then labels the tabs and lists the non-empty filters. Each grid load
' also fetches participants for its first row, so when both grids have rows the participant grid
' ends up showing the EER grid's first group. Moving the current cell in either group grid, or
' switching tabs, reloads the participant grid for that grid's current row.
Imports System.Data.SqlClient
Imports Microsoft.Practices.EnterpriseLibrary.Data
Imports Microsoft.Practices.EnterpriseLibrary.Common

Public Class frmOlderYthValidation

    ''' <summary>
    ''' The settings file path is this value joined directly to strFileName with no separator added,
    ''' so the directory setting must end with one for the combined path to name the file.
    ''' </summary>
    Dim strFileDir As String = System.Configuration.ConfigurationSettings.AppSettings("UserSettingsFileDir")
    Dim strFileName As String = System.Configuration.ConfigurationSettings.AppSettings("UserSettingsFileName")

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' The order matters: the credential query runs first, so the EER query's participant fetch
    ''' overwrites it and decides what the participant grid first shows.
    ''' </summary>
    Private Sub frmOlderYthValidation_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        getOldrYthCredRates()
        getOldrYthRates()

        setTabLabels()
        getFiltersUsed()
    End Sub

    ''' <summary>
    ''' Any abbreviation other than WIA or LX leaves db as Nothing, so building the command fails
    ''' and the outer handler reports the screen error instead of the data set error.
    ''' </summary>
    Public Sub getOldrYthRates()

        Try
            Dim db As Database
            Dim cmdWrapper As DBCommandWrapper
            Dim rsOldrYth As DataSet

            Dim vars As UserVariables = clsSerialize.deSerializeUserVariables(Me.strFileDir & Me.strFileName)
            If vars.ApplicationAbbrv = "WIA" Then
                db = DatabaseFactory.CreateDatabase("WIADB Instance")
            ElseIf vars.ApplicationAbbrv = "LX" Then
                db = DatabaseFactory.CreateDatabase("LXDB Instance")
            End If

            Dim strSql As String = "spGetYthValidation"
            'declaring the command wrapper object and assigning the stored procedure name to it
            cmdWrapper = db.GetStoredProcCommandWrapper(strSql)
            cmdWrapper.AddInParameter("@AppAbbrv", DbType.String, vars.ApplicationAbbrv)
            cmdWrapper.AddInParameter("@UserID", DbType.String, vars.UserID)

            ' A failed execution is reported here but not rethrown, leaving rsOldrYth as Nothing
            ' so binding is skipped while the code still goes on to close the connection.
            Try
                rsOldrYth = db.ExecuteDataSet(cmdWrapper)
                cmdWrapper.Dispose()
            Catch ex As Exception
                clsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Critical, clsEvent.EventID.GENERAL_ERROR, "Error loading validation data set.")
            End Try

            If rsOldrYth IsNot Nothing Then
                If rsOldrYth.Tables(0) IsNot Nothing AndAlso rsOldrYth.Tables(0).Rows.Count > 0 Then
                    dgOldrEER.SetDataBinding(rsOldrYth, rsOldrYth.Tables(0).TableName)
                    dgOldrEER.Show()
                    ' Selecting row 0 makes it the current row, and column 0 of that row is the
                    ' value passed to the participant query as the group ID.
                    dgOldrEER.Select(0)

                    Dim perfGroup As String = Me.dgOldrEER(Me.dgOldrEER.CurrentRowIndex, 0)
                    getGroupParticipantsData(perfGroup)
                End If
            End If

            'closing the database connection
            If cmdWrapper.Command.Connection IsNot Nothing Then
                ' The connection is closed only when the command still holds one, after the
                ' wrapper has already been disposed on the success path.
                cmdWrapper.Command.Connection.Close()
            End If
        Catch ex As Exception
            clsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Critical, clsEvent.EventID.GENERAL_ERROR, "Error loading validation screen.")
        End Try
    End Sub
    ''' <summary>
    ''' Follows the same steps as getOldrYthRates, but calls the credential rate procedure and fills
    ''' dgOldrCred.
    ''' </summary>
    Public Sub getOldrYthCredRates()

        Try
            Dim db As Database
            Dim cmdWrapper As DBCommandWrapper
            Dim rsOldrCred As DataSet

            Dim vars As UserVariables = clsSerialize.deSerializeUserVariables(Me.strFileDir & Me.strFileName)
            If vars.ApplicationAbbrv = "WIA" Then
                db = DatabaseFactory.CreateDatabase("WIADB Instance")
            ElseIf vars.ApplicationAbbrv = "LX" Then
                db = DatabaseFactory.CreateDatabase("LXDB Instance")
            End If

            Dim strSql As String = "spGetOldYthCredRateValidation"
            'declaring the command wrapper object and assigning the stored procedure name to it
            cmdWrapper = db.GetStoredProcCommandWrapper(strSql)
            cmdWrapper.AddInParameter("@AppAbbrv", DbType.String, vars.ApplicationAbbrv)
            cmdWrapper.AddInParameter("@UserID", DbType.String, vars.UserID)

            Try
                rsOldrCred = db.ExecuteDataSet(cmdWrapper)
                cmdWrapper.Dispose()
            Catch ex As Exception
                clsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Critical, clsEvent.EventID.GENERAL_ERROR, "Error loading validation data set.")
            End Try

            If rsOldrCred IsNot Nothing Then
                If rsOldrCred.Tables(0) IsNot Nothing AndAlso rsOldrCred.Tables(0).Rows.Count > 0 Then
                    dgOldrCred.SetDataBinding(rsOldrCred, rsOldrCred.Tables(0).TableName)
                    dgOldrCred.Show()
                    dgOldrCred.Select(0)

                    Dim perfGroup As String = Me.dgOldrCred(Me.dgOldrCred.CurrentRowIndex, 0)
                    getGroupParticipantsData(perfGroup)
                End If
            End If

            'closing the database connection
            If cmdWrapper.Command.Connection IsNot Nothing Then
                cmdWrapper.Command.Connection.Close()
            End If
        Catch ex As Exception
            clsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Critical, clsEvent.EventID.GENERAL_ERROR, "Error loading validation screen.")
        End Try
    End Sub
    ''' <summary>
    ''' The application abbreviation still chooses the database, but only the group ID and user ID
    ''' are sent to the procedure. Every group grid event and both grid loads route through here, so
    ''' each call replaces the participant grid's contents.
    ''' </summary>
    Public Sub getGroupParticipantsData(ByVal strPerfGroup As String)
        Try
            Dim db As Database
            Dim cmdWrapper As DBCommandWrapper
            Dim rsPartData As DataSet

            Dim vars As UserVariables = clsSerialize.deSerializeUserVariables(Me.strFileDir & Me.strFileName)
            If vars.ApplicationAbbrv = "WIA" Then
                db = DatabaseFactory.CreateDatabase("WIADB Instance")
            ElseIf vars.ApplicationAbbrv = "LX" Then
                db = DatabaseFactory.CreateDatabase("LXDB Instance")
            End If

            Dim strSql As String = "spGetGroupParticipants"
            cmdWrapper = db.GetStoredProcCommandWrapper(strSql)
            cmdWrapper.AddInParameter("@GroupID", DbType.String, strPerfGroup)
            cmdWrapper.AddInParameter("@UserID", DbType.String, vars.UserID)

            Try
                rsPartData = db.ExecuteDataSet(cmdWrapper)
                cmdWrapper.Dispose()
            Catch ex As Exception
                clsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Critical, clsEvent.EventID.GENERAL_ERROR, "Error loading validation data set.")
            End Try

            ' The participant grid is rebound when rows come back and cleared when none do; a
            ' failed result leaves its current binding in place.
            If rsPartData IsNot Nothing Then
                If rsPartData.Tables(0) IsNot Nothing AndAlso rsPartData.Tables(0).Rows.Count > 0 Then

                    Me.dgPartData.SetDataBinding(rsPartData, rsPartData.Tables(0).TableName)
                    Me.dgPartData.Show()
                Else
                    Me.dgPartData.SetDataBinding(Nothing, "")
                End If
            End If

            'closing the database connection
            If cmdWrapper.Command.Connection IsNot Nothing Then
                cmdWrapper.Command.Connection.Close()
            End If
        Catch ex As Exception
            clsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Critical, clsEvent.EventID.GENERAL_ERROR, "Error loading validation screen.")
        End Try
    End Sub

    ''' <summary>
    ''' Assumes the tab control has at least three pages in this order. There is no handler here, so
    ''' an error reading the settings propagates to the Load event.
    ''' </summary>
    Public Sub setTabLabels()
            Dim vars As UserVariables = clsSerialize.deSerializeUserVariables(Me.strFileDir & Me.strFileName)

            Me.tbYthData.TabPages(0).Text = vars.ApplicationAbbrv & " Older Youth EER, Retention, and Earnings Performance Outcome Groups"
            Me.tbYthData.TabPages(1).Text = vars.ApplicationAbbrv & " Older Youth Credential Rate Performance Outcome Groups"
            Me.tbYthData.TabPages(2).Text = vars.ApplicationAbbrv & " Participant Detail"
    End Sub

    ''' <summary>
    ''' The DataGrid raises this event for column moves within the same row too, so the same group
    ''' can be queried again with no change in selection.
    ''' </summary>
    Private Sub dgOldrEER_CurrentCellChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dgOldrEER.CurrentCellChanged
        Dim perfGroup As String = Me.dgOldrEER(Me.dgOldrEER.CurrentRowIndex, 0)
        getGroupParticipantsData(perfGroup)
    End Sub

    Private Sub dgOldrCred_CurrentCellChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dgOldrCred.CurrentCellChanged
        Dim perfGroup As String = Me.dgOldrCred(Me.dgOldrCred.CurrentRowIndex, 0)
        getGroupParticipantsData(perfGroup)
    End Sub

    ''' <summary>
    ''' The names must match the designer's tab page names. CurrentRowIndex is -1 when a grid has no
    ''' current row, and the check keeps the grid from being indexed then. Selecting any other tab
    ''' runs no query, so the participant grid keeps the last group loaded.
    ''' </summary>
    Private Sub tbYthData_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbYthData.SelectedIndexChanged
        If Me.tbYthData.SelectedTab.Name = "tpOldrYthEmp" AndAlso Me.dgOldrEER.CurrentRowIndex >= 0 Then
            Dim perfGroup As String = Me.dgOldrEER(Me.dgOldrEER.CurrentRowIndex, 0)
            getGroupParticipantsData(perfGroup)
        ElseIf Me.tbYthData.SelectedTab.Name = "tpOldrYthCredRate" AndAlso Me.dgOldrCred.CurrentRowIndex >= 0 Then
            Dim perfGroup As String = Me.dgOldrCred(Me.dgOldrCred.CurrentRowIndex, 0)
            getGroupParticipantsData(perfGroup)
        End If
    End Sub

    ''' <summary>
    ''' drFilters is declared outside the Try so the Finally block can close the reader after either
    ''' success or an error.
    ''' </summary>
    Public Sub getFiltersUsed()
        Dim drFilters As SqlDataReader
        Try
            Dim fltr As New clsFilter
            fltr.path = Me.strFileDir & Me.strFileName
            fltr.getFilters()
            drFilters = fltr.DataReader
            If drFilters.HasRows Then

                ' The counter advances only when a row is inserted. Items therefore keep the
                ' reader's order and go in ahead of anything already in the list.
                Dim i As Short = 0
                While drFilters.Read()
                    ' Filters with an empty value are skipped, so the list shows only the filters
                    ' that were actually set.
                    If drFilters("colValue") <> "" Then
                        Me.lstBxFilters.Items.Insert(i, drFilters("colName") + ": " + drFilters("colValue"))
                        i += 1
                    End If
                End While
            End If
        Catch ex As Exception
            clsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Critical, clsEvent.EventID.STOREDPROCEDURE_EXECUTION_ERROR, "Error fetching the details about the filters used.")
        Finally
            ' Closing in Finally releases the reader even when reading or inserting fails partway
            ' through.
            If Not drFilters Is Nothing Then drFilters.Close()
        End Try
    End Sub
End Class
