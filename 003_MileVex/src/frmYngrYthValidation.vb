' This form shows performance outcome groups for younger youth in two grids, one for diploma rate
' and one for retention rate, plus a third grid listing the participants of whichever group is
' current. Each query rereads the serialized user settings file and picks the database connection
' from the user's application abbreviation. Each query also passes the user ID to a stored
' procedure. Loading a group grid selects its first row and loads that group's participants.
' Later, moving within a grid or switching tabs reloads the participants for that grid's current
' row. A list box shows the non-empty filter values returned by clsFilter.
Imports Microsoft.Practices.EnterpriseLibrary.Data.Sql
Imports Microsoft.Practices.EnterpriseLibrary.Data
Imports MileVex.clsEvent

Partial Public Class frmYngrYthValidation

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' Both settings are joined by plain concatenation wherever the file is read, so the directory
    ''' value must end with its own path separator.
    ''' </summary>
    Private strFileDir As String = System.Configuration.ConfigurationSettings.AppSettings("UserSettingsFileDir")
    Private strFileName As String = System.Configuration.ConfigurationSettings.AppSettings("UserSettingsFileName")

    ''' <summary>
    ''' The order matters: retention groups load first and diploma groups second, and each load
    ''' refreshes the participant grid, so after load it shows the first diploma group's
    ''' participants.
    ''' </summary>
    Private Sub frmYngrYthValidation_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        getYngrYthRetRatesData()
        getYthDplmaData()
        setTabLabels()
        getFiltersUsed()

    End Sub

    ''' <summary>
    ''' Runs spCreateYthRefTables with no parameters against the "WIATempDB Instance" connection,
    ''' then closes the connection if one is attached; any failure is reported through
    ''' clsExceptionHandler and not rethrown.
    ''' </summary>
    Public Sub createTempValidationTables()
        Try
            Dim db As Database
            db = DatabaseFactory.CreateDatabase("WIATempDB Instance")

            Dim dbCommand As DBCommandWrapper

            dbCommand = db.GetStoredProcCommandWrapper("spCreateYthRefTables")
            db.ExecuteNonQuery(dbCommand)
            dbCommand.Dispose()
            If Not dbCommand.Command.Connection Is Nothing Then
                dbCommand.Command.Connection.Close()
            End If
        Catch exp As Exception
            clsExceptionHandler.HandleError(exp, EventImportance.Critical, EventID.GENERAL_ERROR, "Error loading validation data set.")
        End Try

    End Sub

    Public Sub getYthDplmaData()
        Try
            Dim db As Database
            Dim dbCommand As DBCommandWrapper
            Dim ds As DataSet

            Dim objUser As MileVex.UserVariables = MileVex.clsSerialize.deSerializeUserVariables(strFileDir + strFileName)

            ' Only "WIA" and "LX" map to a database; any other abbreviation leaves db unset, so
            ' the next call throws and the outer Catch reports it.
            If objUser.ApplicationAbbrv = "WIA" Then
                db = DatabaseFactory.CreateDatabase("WIADB Instance")
            ElseIf objUser.ApplicationAbbrv = "LX" Then
                db = DatabaseFactory.CreateDatabase("LXDB Instance")
            End If

            dbCommand = db.GetStoredProcCommandWrapper("spGetYngYthDplmaRateValidation")

            dbCommand.AddInParameter("@AppAbbrv", DbType.String, objUser.ApplicationAbbrv)
            dbCommand.AddInParameter("@UserID", DbType.String, objUser.UserID)

            ' The inner Try reports a query failure with the data-set message and leaves ds
            ' Nothing, so binding is skipped but the connection cleanup below still runs.
            Try
                ds = db.ExecuteDataSet(dbCommand)
                dbCommand.Dispose()

            Catch exp As Exception
                clsExceptionHandler.HandleError(exp, EventImportance.Critical, EventID.GENERAL_ERROR, "Error loading validation data set.")
            End Try

            If Not ds Is Nothing Then
                If Not ds.Tables(0) Is Nothing Then
                    If ds.Tables(0).Rows.Count > 0 Then
                        ' Column 0 of the selected row holds the group ID that is passed to
                        ' getGroupParticipantsData; an empty result leaves the grid and
                        ' participants untouched.
                        dgYthDplma.SetDataBinding(ds, ds.Tables(0).TableName)
                        dgYthDplma.Show()
                        dgYthDplma.Select(0)
                        Dim strPerfGroup As String = dgYthDplma.Item(dgYthDplma.CurrentRowIndex, 0)
                        getGroupParticipantsData(strPerfGroup)
                    End If
                End If
            End If

            If Not dbCommand.Command.Connection Is Nothing Then
                dbCommand.Command.Connection.Close()
            End If
        Catch exp As Exception
            clsExceptionHandler.HandleError(exp, EventImportance.Critical, EventID.GENERAL_ERROR, "Error loading validation screen.")
        End Try

    End Sub

    ''' <summary>
    ''' Mirrors getYthDplmaData but calls the retention-rate procedure and fills dgYngrYthRet, with
    ''' the same database choice, error handling and first-row participant load.
    ''' </summary>
    Public Sub getYngrYthRetRatesData()
        Try
            Dim db As Database
            Dim dbCommand As DBCommandWrapper
            Dim ds As DataSet

            Dim objUser As MileVex.UserVariables = MileVex.clsSerialize.deSerializeUserVariables(strFileDir + strFileName)

            If objUser.ApplicationAbbrv = "WIA" Then
                db = DatabaseFactory.CreateDatabase("WIADB Instance")
            ElseIf objUser.ApplicationAbbrv = "LX" Then
                db = DatabaseFactory.CreateDatabase("LXDB Instance")
            End If

            dbCommand = db.GetStoredProcCommandWrapper("spGetYngYthRetRateValidation")

            dbCommand.AddInParameter("@AppAbbrv", DbType.String, objUser.ApplicationAbbrv)
            dbCommand.AddInParameter("@UserID", DbType.String, objUser.UserID)

            Try
                ds = db.ExecuteDataSet(dbCommand)
                dbCommand.Dispose()

            Catch exp As Exception
                clsExceptionHandler.HandleError(exp, EventImportance.Critical, EventID.GENERAL_ERROR, "Error loading validation data set.")
            End Try

            If Not ds Is Nothing Then
                If Not ds.Tables(0) Is Nothing Then
                    If ds.Tables(0).Rows.Count > 0 Then
                        dgYngrYthRet.SetDataBinding(ds, ds.Tables(0).TableName)
                        dgYngrYthRet.Show()
                        dgYngrYthRet.Select(0)
                        Dim strPerfGroup As String = dgYngrYthRet.Item(dgYngrYthRet.CurrentRowIndex, 0)
                        getGroupParticipantsData(strPerfGroup)
                    End If
                End If
            End If

            If Not dbCommand.Command.Connection Is Nothing Then
                dbCommand.Command.Connection.Close()
            End If
        Catch exp As Exception
            clsExceptionHandler.HandleError(exp, EventImportance.Critical, EventID.GENERAL_ERROR, "Error loading validation screen.")
        End Try

    End Sub

    ''' <summary>
    ''' Unlike the two group queries, this one sends no application abbreviation, only the group ID
    ''' and user ID, though the connection is still chosen from the abbreviation.
    ''' </summary>
    Public Sub getGroupParticipantsData(ByVal strPerfGroup As String)

        Try
            Dim db As Database
            Dim dbCommand As DBCommandWrapper
            Dim ds As DataSet

            Dim objUser As MileVex.UserVariables = MileVex.clsSerialize.deSerializeUserVariables(strFileDir + strFileName)

            If objUser.ApplicationAbbrv = "WIA" Then
                db = DatabaseFactory.CreateDatabase("WIADB Instance")
            ElseIf objUser.ApplicationAbbrv = "LX" Then
                db = DatabaseFactory.CreateDatabase("LXDB Instance")
            End If
            dbCommand = db.GetStoredProcCommandWrapper("spGetGroupParticipants")

            dbCommand.AddInParameter("@GroupID", DbType.String, strPerfGroup)

            dbCommand.AddInParameter("@UserID", DbType.String, objUser.UserID)

            Try
                ds = db.ExecuteDataSet(dbCommand)
                dbCommand.Dispose()

            Catch exp As Exception
                clsExceptionHandler.HandleError(exp, EventImportance.Critical, EventID.GENERAL_ERROR, "Error loading validation data set.")

            End Try

            ' An empty participant result clears dgPartData.
            If Not ds Is Nothing Then
                ' A non-empty table rebinds dgPartData to the new data set, replacing whatever
                ' group was shown before.
                If Not ds.Tables(0) Is Nothing Then
                    If ds.Tables(0).Rows.Count > 0 Then
                        dgPartData.SetDataBinding(ds, ds.Tables(0).TableName)
                        dgPartData.Show()
                    Else
                        dgPartData.SetDataBinding(Nothing, "")
                    End If
                End If
            End If

            If Not dbCommand.Command.Connection Is Nothing Then
                dbCommand.Command.Connection.Close()
            End If
        Catch exp As Exception
            clsExceptionHandler.HandleError(exp, EventImportance.Critical, EventID.GENERAL_ERROR, "Error loading validation screen.")
        End Try

    End Sub

    ''' <summary>
    ''' Tab indexes 0, 1 and 2 must match the designer's tab order; for abbreviation "LX" the third
    ''' tab reads "LX Participant Detail".
    ''' </summary>
    Public Sub setTabLabels()
        Dim objUser As MileVex.UserVariables = MileVex.clsSerialize.deSerializeUserVariables(strFileDir + strFileName)
        tbYngYthData.TabPages(0).Text = objUser.ApplicationAbbrv & " Younger Youth Diploma Rate and Performance Outcome Groups"
        tbYngYthData.TabPages(1).Text = objUser.ApplicationAbbrv & " Younger Youth Retention Rate Performance Outcome Groups "
        tbYngYthData.TabPages(2).Text = objUser.ApplicationAbbrv & " Participant Detail"

    End Sub

    ''' <summary>
    ''' This fires on any current-cell move, including a column change within the same row, and each
    ''' time it re-queries participants for column 0 of the current row.
    ''' </summary>
    Private Sub dgYthDplma_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgYthDplma.CurrentCellChanged
        Dim strPerfGroup As String = dgYthDplma.Item(dgYthDplma.CurrentRowIndex, 0)
        getGroupParticipantsData(strPerfGroup)

    End Sub

    ''' <summary>
    ''' Same as the diploma handler, but reads the group ID from the retention grid.
    ''' </summary>
    Private Sub dgYngrYthRet_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgYngrYthRet.CurrentCellChanged
        Dim strPerfGroup As String = dgYngrYthRet.Item(dgYngrYthRet.CurrentRowIndex, 0)
        getGroupParticipantsData(strPerfGroup)

    End Sub

    ''' <summary>
    ''' Tabs are matched by their designer Name, so renaming a tab page silently stops this refresh;
    ''' any other tab, such as participant detail, triggers no query.
    ''' </summary>
    Private Sub tbYngYthData_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbYngYthData.SelectedIndexChanged

        If tbYngYthData.SelectedTab.Name = "tpYngYthDplma" Then
            ' CurrentRowIndex is below zero when the grid has no current row, for example when its
            ' query returned nothing, so the lookup is skipped.
            If dgYthDplma.CurrentRowIndex >= 0 Then
                Dim strPerfGroup As String = dgYthDplma.Item(dgYthDplma.CurrentRowIndex, 0)
                getGroupParticipantsData(strPerfGroup)
            End If
        ElseIf tbYngYthData.SelectedTab.Name = "tpYngrYthRet" Then
            If dgYngrYthRet.CurrentRowIndex >= 0 Then
                Dim strPerfGroup As String = dgYngrYthRet.Item(dgYngrYthRet.CurrentRowIndex, 0)
                getGroupParticipantsData(strPerfGroup)
            End If
        End If

    End Sub

    ''' <summary>
    ''' clsFilter reads the same settings file path and exposes its results as a SqlDataReader; each
    ''' filter with a value becomes one list entry "colName: colValue".
    ''' </summary>
    Public Sub getFiltersUsed()
        Dim DR As SqlClient.SqlDataReader
        Try
            Dim objFilter As New clsFilter()
            objFilter.path = strFileDir + strFileName
            objFilter.getFilters()

            DR = objFilter.DataReader

            If DR.HasRows Then
                Dim c As Short = 0
                While DR.Read
                    ' Rows with an empty colValue are skipped, and c advances only on insert so
                    ' entries stay in reader order; rows (A,"x"), (B,""), (C,"y") give "A: x" at 0
                    ' and "C: y" at 1.
                    If DR.Item("colValue") <> "" Then
                        lstBxFilters.Items.Insert(c, DR.Item("colName") + ": " + DR.Item("colValue"))
                        c += 1
                    End If
                End While
            End If

        Catch exp As Exception
            clsExceptionHandler.HandleError(exp, EventImportance.Critical, EventID.STOREDPROCEDURE_EXECUTION_ERROR, "Error fetching the details about the filters used.")
        Finally
            ' The Finally closes the reader even after an error was reported; DR stays Nothing if
            ' getFilters failed before the reader was assigned.
            If Not DR Is Nothing Then
                DR.Close()
            End If
        End Try
    End Sub


End Class
