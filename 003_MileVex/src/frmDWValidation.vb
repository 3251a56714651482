' Loads dislocated-worker validation results into three tabbed grids: two summary grids of
' performance groups and one grid of participant detail. On load it reads the user's saved
' settings file to choose the application's database (WIA or LX). It fills the subset grid, then
' the performance-group grid, labels the tabs with the application abbreviation, and lists the
' filters in use. Each summary fill selects its first row and loads that group's participants, so
' the detail grid ends up showing whichever summary grid filled last. Later row changes and tab
' switches reload participants through one shared routine, which picks its stored procedure from a
' "Group A" or "Group B" tag.
Imports Microsoft.Practices.EnterpriseLibrary.Data
Imports Microsoft.Practices.EnterpriseLibrary.Common
Imports System.Data.SqlClient
Imports System.Configuration

Public Class frmDWValidation
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The settings path is built as strFileDir &amp; strFileName with no separator added, so the
    ''' directory setting must carry its own trailing separator.
    ''' </summary>
    Dim strFileDir As String = System.Configuration.ConfigurationSettings.AppSettings("UserSettingsFileDir")
    Dim strFileName As String = System.Configuration.ConfigurationSettings.AppSettings("UserSettingsFileName")
    ''' <summary>
    ''' If the key is missing, CType(Nothing, Integer) yields 0, which ADO.NET treats as no command
    ''' timeout; every query in the form uses this value.
    ''' </summary>
    Dim intCommandTimeout As Integer = CType(ConfigurationSettings.AppSettings("CommandTimeout"), Integer)

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

#End Region

    ''' <summary>
    ''' The order matters. getSubsetData runs first and loads Group B participants, then
    ''' getValidationTableData overwrites them with Group A participants, so the detail grid starts
    ''' on the first performance group.
    ''' </summary>
    Private Sub frmDWValidation_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        getSubsetData()
        getValidationTableData()
        setTabLabels()
        getFiltersUsed()

    End Sub

    ''' <summary>
    ''' Runs spCreateAdultValRefTables against the WIATempDB instance with no parameters and no
    ''' result set.
    ''' </summary>
    Public Sub createTempValidationTables()

        Try
            Dim WIATempDB As Database = DatabaseFactory.CreateDatabase("WIATempDB Instance")
            Dim sstrSQLCommand As String = "spCreateAdultValRefTables"
            Dim WIAADMDBCommand As DBCommandWrapper = WIATempDB.GetStoredProcCommandWrapper(sstrSQLCommand)

            WIAADMDBCommand.CommandTimeout = intCommandTimeout
            ' The inner handler reports a stored-procedure failure with its own event ID. Control
            ' then falls through, so the connection close below still runs.
            Try
                WIATempDB.ExecuteNonQuery(WIAADMDBCommand)
                WIAADMDBCommand.Dispose()
            Catch ex As Exception
                clsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Critical, clsEvent.EventID.STOREDPROCEDURE_EXECUTION_ERROR, "Error executing the stored procedure." & sstrSQLCommand)
            End Try

            ' Closes the connection only if the command still references one; this runs whether
            ' the execute succeeded or not.
            If (WIAADMDBCommand.Command.Connection IsNot Nothing) Then
                WIAADMDBCommand.Command.Connection.Close()
            End If

        Catch exp As Exception

            clsExceptionHandler.HandleError(exp, clsEvent.EventImportance.Critical, clsEvent.EventID.GENERAL_ERROR, "Error loading validation data set.")

        End Try
    End Sub
    ''' <summary>
    ''' Fills dgDWPerfGroup from spGetDislocatedWorkerValidation, passing the application
    ''' abbreviation and user ID, then loads participants for the first row with the Group A
    ''' procedure.
    ''' </summary>
    Public Sub getValidationTableData()

        Try

            'Create database instance
            Dim dbValidationData As Database

            'Get user info saved in file
            'To determine the application the userid and user abbreviation value should be considered 
            Dim varUserVariables As UserVariables = clsSerialize.deSerializeUserVariables(strFileDir & strFileName)
            ' The user file is read on every call, so a change to the saved settings affects the
            ' next query without reopening the form.
            Dim strSQLCommand As String
            ' Only the exact abbreviations "WIA" and "LX" map to a configured database instance
            ' ("WIADB Instance" and "LXDB Instance").
            If varUserVariables.ApplicationAbbrv = "WIA" Then
                dbValidationData = DatabaseFactory.CreateDatabase("WIADB Instance")
            ElseIf varUserVariables.ApplicationAbbrv = "LX" Then

                dbValidationData = DatabaseFactory.CreateDatabase("LXDB Instance")
            End If
            strSQLCommand = "spGetDislocatedWorkerValidation"


            Dim DMLReportsDBCommand As DBCommandWrapper = dbValidationData.GetStoredProcCommandWrapper(strSQLCommand)
            DMLReportsDBCommand.AddInParameter("@AppAbbrv", DbType.String, varUserVariables.ApplicationAbbrv)
            DMLReportsDBCommand.AddInParameter("@UserID", DbType.String, varUserVariables.UserID)

            Dim dstResults As DataSet

            DMLReportsDBCommand.CommandTimeout = intCommandTimeout
            ' If the query throws, the error is logged and dstResults stays Nothing, so the
            ' binding block below is skipped and the grid keeps its previous contents.
            Try
                dstResults = dbValidationData.ExecuteDataSet(DMLReportsDBCommand)
                DMLReportsDBCommand.Dispose()
            Catch ex As Exception

                clsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Critical, clsEvent.EventID.GENERAL_ERROR, "Error loading validation data set.")

            End Try

            ' A result is bound only when the first table has at least one row; an empty result
            ' leaves this grid unchanged.
            If Not (dstResults Is Nothing) Then
                If Not (dstResults.Tables(0)) Is Nothing Then
                    If dstResults.Tables(0).Rows.Count > 0 Then

                        dgDWPerfGroup.SetDataBinding(dstResults, dstResults.Tables(0).TableName)

                        'First make sure that hidden columns are shown
                        dgDWPerfGroup.Show()
                        ' Selecting row 0 makes it the current row, so column 0 of that row
                        ' supplies the group ID. For example, if the first row's column 0 holds
                        ' "12", the Group A participants for group "12" are loaded.
                        dgDWPerfGroup.Select(0)
                        Dim PerfGrID As String = CType(dgDWPerfGroup.Item(dgDWPerfGroup.CurrentRowIndex, 0), String)
                        getGroupParticipantsData(PerfGrID, "Group A")
                    End If
                End If
            End If

            If (DMLReportsDBCommand.Command.Connection IsNot Nothing) Then
                DMLReportsDBCommand.Command.Connection.Close()
            End If

        Catch exp As Exception

            clsExceptionHandler.HandleError(exp, clsEvent.EventImportance.Critical, clsEvent.EventID.GENERAL_ERROR, "Error loading validation screen.")

        End Try
    End Sub
    ''' <summary>
    ''' Fills dgDwSubsetData from spGetAdultCredRateVal with the same parameters and flow as
    ''' getValidationTableData. The first row's group is then passed with the "Group B" tag.
    ''' </summary>
    Public Sub getSubsetData()

        Try

            'Create database instance
            Dim dbValidationData As Database

            'Get user info saved in file
            'To determine the application the userid and user abbreviation value should be considered 
            Dim varUserVariables As UserVariables = clsSerialize.deSerializeUserVariables(strFileDir & strFileName)
            Dim strSQLCommand As String
            If varUserVariables.ApplicationAbbrv = "WIA" Then
                dbValidationData = DatabaseFactory.CreateDatabase("WIADB Instance")
            ElseIf varUserVariables.ApplicationAbbrv = "LX" Then

                dbValidationData = DatabaseFactory.CreateDatabase("LXDB Instance")
            End If
            strSQLCommand = "spGetAdultCredRateVal"

            Dim DMLReportsDBCommand As DBCommandWrapper = dbValidationData.GetStoredProcCommandWrapper(strSQLCommand)
            DMLReportsDBCommand.AddInParameter("@AppAbbrv", DbType.String, varUserVariables.ApplicationAbbrv)
            DMLReportsDBCommand.AddInParameter("@UserID", DbType.String, varUserVariables.UserID)

            Dim dstResults As DataSet

            DMLReportsDBCommand.CommandTimeout = intCommandTimeout
            Try
                dstResults = dbValidationData.ExecuteDataSet(DMLReportsDBCommand)
                DMLReportsDBCommand.Dispose()
            Catch ex As Exception

                clsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Critical, clsEvent.EventID.GENERAL_ERROR, "Error loading validation data set.")

            End Try

            If Not (dstResults Is Nothing) Then
                If Not (dstResults.Tables(0)) Is Nothing Then
                    If dstResults.Tables(0).Rows.Count > 0 Then
                        dgDwSubsetData.SetDataBinding(dstResults, dstResults.Tables(0).TableName)
                        dgDwSubsetData.Show()
                        dgDwSubsetData.Select(0)
                        Dim PerfGrID As String = CType(dgDwSubsetData.Item(dgDwSubsetData.CurrentRowIndex, 0), String)
                        getGroupParticipantsData(PerfGrID, "Group B")
                    End If
                End If
            End If

            ' Closes the connection whether or not the result was bound.
            If (DMLReportsDBCommand.Command.Connection IsNot Nothing) Then
                DMLReportsDBCommand.Command.Connection.Close()

            End If



        Catch exp As Exception

            clsExceptionHandler.HandleError(exp, clsEvent.EventImportance.Critical, clsEvent.EventID.GENERAL_ERROR, "Error loading validation screen.")

        End Try
    End Sub
    ''' <summary>
    ''' Loads dgPartData for one group. strGroup chooses the procedure, and the call passes the
    ''' group ID and user ID but not the application abbreviation.
    ''' </summary>
    Public Sub getGroupParticipantsData(ByVal strPerfGroup As String, ByVal strGroup As String)
        Try
            'Get user info saved in file
            Dim varUserVariables As UserVariables = clsSerialize.deSerializeUserVariables(strFileDir & strFileName)
            Dim dbPartData As Database

            Dim strSPName As String

            If varUserVariables.ApplicationAbbrv = "WIA" Then
                dbPartData = DatabaseFactory.CreateDatabase("WIADB Instance")
            ElseIf varUserVariables.ApplicationAbbrv = "LX" Then

                dbPartData = DatabaseFactory.CreateDatabase("LXDB Instance")
            End If

            ' The tag must match exactly. "Group A" selects spGetGroupParticipants and "Group B"
            ' selects spGetGroupBParticipants.
            If strGroup = "Group A" Then
                strSPName = "spGetGroupParticipants"
            ElseIf strGroup = "Group B" Then
                strSPName = "spGetGroupBParticipants"
            End If

            Dim DMLReportsDBCommand As DBCommandWrapper = dbPartData.GetStoredProcCommandWrapper(strSPName)

            DMLReportsDBCommand.AddInParameter("@GroupID", DbType.String, strPerfGroup)
            DMLReportsDBCommand.AddInParameter("@UserID", DbType.String, varUserVariables.UserID)

            Dim dstResults As DataSet

            DMLReportsDBCommand.CommandTimeout = intCommandTimeout
            Try
                dstResults = dbPartData.ExecuteDataSet(DMLReportsDBCommand)
                DMLReportsDBCommand.Dispose()
            Catch ex As Exception

                clsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Critical, clsEvent.EventID.GENERAL_ERROR, "Error loading validation data set.")

            End Try

            ' An empty result clears the participant grid.
            If Not (dstResults Is Nothing) Then
                ' Unlike the summary grids, a zero-row result here unbinds the grid, so stale
                ' participants from a previous group are not left on screen.
                If Not (dstResults.Tables(0)) Is Nothing Then
                    If dstResults.Tables(0).Rows.Count > 0 Then
                        dgPartData.SetDataBinding(dstResults, dstResults.Tables(0).TableName)
                        dgPartData.Show()

                    Else
                        dgPartData.SetDataBinding(Nothing, "")
                    End If
                End If
            End If

            If (DMLReportsDBCommand.Command.Connection IsNot Nothing) Then
                DMLReportsDBCommand.Command.Connection.Close()

            End If

        Catch exp As Exception
            clsExceptionHandler.HandleError(exp, clsEvent.EventImportance.Critical, clsEvent.EventID.GENERAL_ERROR, "Error loading validation screen.")

        End Try

    End Sub
    ''' <summary>
    ''' Tab indexes are fixed: 0 is the performance-group page, 1 is the credential-rate page and 2
    ''' is participant detail. With abbreviation "LX", page 2 reads "LX Participant Detail". The
    ''' control needs at least three pages.
    ''' </summary>
    Public Sub setTabLabels()
        Dim userinfo As UserVariables = clsSerialize.deSerializeUserVariables(strFileDir & strFileName)
        tbDWData.TabPages.Item(0).Text = userinfo.ApplicationAbbrv & " Dislocated Workers Performance Group Validation"
        tbDWData.TabPages.Item(1).Text = userinfo.ApplicationAbbrv & " Credential Rate for Performance Outcome Groups"
        tbDWData.TabPages.Item(2).Text = userinfo.ApplicationAbbrv & " Participant Detail"


    End Sub

    ''' <summary>
    ''' CurrentCellChanged also fires when the user moves between columns of the same row, which
    ''' re-queries the same group. Column 0 is assumed to hold the group ID.
    ''' </summary>
    Private Sub dgDWPerfGroup_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgDWPerfGroup.CurrentCellChanged
        Dim strPerfGroup As String = dgDWPerfGroup.Item(dgDWPerfGroup.CurrentRowIndex, 0)
        getGroupParticipantsData(strPerfGroup, "Group A")
    End Sub

    ''' <summary>
    ''' Same handling for the subset grid, which routes to the Group B procedure.
    ''' </summary>
    Private Sub dgDwSubsetData_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgDwSubsetData.CurrentCellChanged
        Dim strPerfGroup As String = dgDwSubsetData.Item(dgDwSubsetData.CurrentRowIndex, 0)
        getGroupParticipantsData(strPerfGroup, "Group B")
    End Sub

    Private Sub tbDWData_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbDWData.SelectedIndexChanged
        ' These strings must match the designer Name properties; renaming a tab page silently
        ' stops the refresh. Selecting the participant tab, or a tab whose grid is empty, runs no query.
        If tbDWData.SelectedTab.Name = "tpDwSubsetGroup" AndAlso dgDwSubsetData.CurrentRowIndex >= 0 Then
            ' The CurrentRowIndex >= 0 guard above ensures a row exists before column 0 is read.
            Dim PerfGrID As String = CType(dgDwSubsetData.Item(dgDwSubsetData.CurrentRowIndex, 0), String)
            getGroupParticipantsData(PerfGrID, "Group B")
        ElseIf tbDWData.SelectedTab.Name = "tbDwPerfGroup" AndAlso dgDWPerfGroup.CurrentRowIndex >= 0 Then

            Dim PerfGrID As String = CType(dgDWPerfGroup.Item(dgDWPerfGroup.CurrentRowIndex, 0), String)
            getGroupParticipantsData(PerfGrID, "Group A")

        End If
    End Sub

    ''' <summary>
    ''' Lists each filter saved for the user as "name: value" in lstBxFilters. clsFilter is given
    ''' the settings path, runs getFilters, and exposes the results as a SqlDataReader.
    ''' </summary>
    Public Sub getFiltersUsed()
        Dim fltrData As SqlDataReader
        Try
            Dim fltr As New clsFilter
            fltr.path = strFileDir & strFileName
            fltr.getFilters()

            fltrData = fltr.DataReader

            If fltrData.HasRows Then
                ' The insert position advances only for rows that are shown, so entries keep the
                ' reader's order at the top of the list.
                Dim ctlPosition As Short = 0
                While fltrData.Read()
                    ' Rows with an empty colValue are skipped. For example, colName "Region" with
                    ' colValue "North" appears as "Region: North", while "Region" with "" is
                    ' omitted.
                    If fltrData("colValue") <> "" Then
                        Me.lstBxFilters.Items.Insert(ctlPosition, fltrData("colName") + ": " + fltrData("colValue"))
                        ctlPosition += 1

                    End If
                End While
            End If

        Catch exp As Exception
            clsExceptionHandler.HandleError(exp, clsEvent.EventImportance.Critical, clsEvent.EventID.STOREDPROCEDURE_EXECUTION_ERROR, "Error fetching the details about the filters used.")
        Finally
            ' Runs on success and on error, so the reader, and the connection it holds, is
            ' released even if reading fails partway.
            If Not fltrData Is Nothing Then fltrData.Close()
        End Try

    End Sub

End Class
