Imports System.Data.SqlClient
Imports Microsoft.Practices.EnterpriseLibrary.Configuration
Imports Microsoft.Practices.EnterpriseLibrary.Data
Imports Microsoft.Practices.EnterpriseLibrary.Data.Sql
Imports System.Configuration

Public Class frmAllYthValidation

    Private strFileDir As String = System.Configuration.ConfigurationSettings.AppSettings("UserSettingsFileDir")
    Private strFileName As String = System.Configuration.ConfigurationSettings.AppSettings("UserSettingsFileName")
    ''' <summary>
    ''' If the setting is missing, CInt gives 0, and a command timeout of 0 waits without limit. A
    ''' non-numeric value throws while the form is being constructed.
    ''' </summary>
    Private intCommandTimeout As Integer = CInt(System.Configuration.ConfigurationSettings.AppSettings("CommandTimeout"))

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

#Region " Get Data "

    ''' <summary>
    ''' The placement grid loads second, so the participant grid ends up showing the first placement
    ''' group rather than the first literacy group. Tab labels and filters do not depend on the
    ''' grids.
    ''' </summary>
    Private Sub frmYngrYthValidation_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        getYthLitTableData()
        getYthPlcmtTableData()
        setTabLabels()
        getFiltersUsed()
    End Sub

    ''' <summary>
    ''' Runs spCreateYthRefTables on the temp database whatever application the user's settings
    ''' name. No result is read.
    ''' </summary>
    Public Sub createTempValidationTables()

        Try
            Dim instance As Database
            instance = DatabaseFactory.CreateDatabase("WIATempDB Instance")
            Dim cmdInsert As DBCommandWrapper = instance.GetStoredProcCommandWrapper("spCreateYthRefTables")
            cmdInsert.CommandTimeout = intCommandTimeout
            instance.ExecuteNonQuery(cmdInsert)
        Catch ex As Exception
            ClsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Critical, clsEvent.EventID.GENERAL_ERROR, "Error loading validation data set.")
        End Try

    End Sub


    Public Sub getYthLitTableData()
        Try
            Dim instance As Database
            ' Get User setting values
            Dim userVars As UserVariables = clsSerialize.deSerializeUserVariables(strFileDir & strFileName)
            'If appAbbrv is "WIA" the active instance is the WIA; if it is "LX" the active instance is the LX
            If userVars.ApplicationAbbrv = "WIA" Then
                instance = DatabaseFactory.CreateDatabase("WIADB Instance")
            ElseIf userVars.ApplicationAbbrv = "LX" Then
                instance = DatabaseFactory.CreateDatabase("LXDB Instance")
            End If
            Dim cmdInsert As DBCommandWrapper = instance.GetStoredProcCommandWrapper("spGetYthLitNumValidation")
            cmdInsert.AddInParameter("@AppAbbrv", DbType.String, userVars.ApplicationAbbrv)
            cmdInsert.AddInParameter("@UserID", DbType.String, userVars.UserID)
            cmdInsert.CommandTimeout = intCommandTimeout
            Dim dsYthLit As DataSet
            ' A failure here is logged and leaves the dataset as Nothing, so the binding below is
            ' skipped and the grid keeps its earlier data.
            Try
                dsYthLit = instance.ExecuteDataSet(cmdInsert)
                cmdInsert.Dispose()
            Catch ex As Exception
                ClsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Critical, clsEvent.EventID.GENERAL_ERROR, "Error loading validation data set.")
            End Try
            'Make sure the dataset is not null and the table has rows
            If Not dsYthLit Is Nothing AndAlso Not dsYthLit.Tables(0) Is Nothing AndAlso dsYthLit.Tables(0).Rows.Count > 0 Then
                'Bind the table to the datagrid
                dgYthLit.SetDataBinding(dsYthLit, dsYthLit.Tables(0).TableName)
                dgYthLit.Show()
                dgYthLit.Select(0)
                ' Column 0 of both rate grids must hold the performance group ID, because it is
                ' passed as @GroupID.
                Dim perfGroup As String = CStr(dgYthLit.Item(dgYthLit.CurrentRowIndex, 0))
                getGroupParticipantsData(perfGroup)
            End If

            ' This runs whether or not rows came back.
            If Not cmdInsert.Command.Connection Is Nothing Then
                cmdInsert.Command.Connection.Close()
            End If
        Catch ex As Exception
            ClsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Critical, clsEvent.EventID.GENERAL_ERROR, "Error loading validation screen.")
        End Try

    End Sub

    Public Sub getYthPlcmtTableData()
        Try
            Dim instance As Database
            ' Get User setting values
            Dim userVars As UserVariables = clsSerialize.deSerializeUserVariables(strFileDir & strFileName)
            'If appAbbrv is "WIA" the active instance is the WIA; if it is "LX" the active instance is the LX
            If userVars.ApplicationAbbrv = "WIA" Then
                instance = DatabaseFactory.CreateDatabase("WIADB Instance")
            ElseIf userVars.ApplicationAbbrv = "LX" Then
                instance = DatabaseFactory.CreateDatabase("LXDB Instance")
            End If
            Dim cmdInsert As DBCommandWrapper = instance.GetStoredProcCommandWrapper("spGetYthPlcmtAttnmtValidation")
            cmdInsert.AddInParameter("@AppAbbrv", DbType.String, userVars.ApplicationAbbrv)
            cmdInsert.AddInParameter("@UserID", DbType.String, userVars.UserID)
            cmdInsert.CommandTimeout = intCommandTimeout
            Dim dsYthPlcmtAttnmt As DataSet
            Try
                dsYthPlcmtAttnmt = instance.ExecuteDataSet(cmdInsert)
                cmdInsert.Dispose()
            Catch ex As Exception
                ClsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Critical, clsEvent.EventID.GENERAL_ERROR, "Error loading validation data set.")
            End Try
            'Make sure the dataset is not null and the table has rows
            If Not dsYthPlcmtAttnmt Is Nothing AndAlso Not dsYthPlcmtAttnmt.Tables(0) Is Nothing AndAlso dsYthPlcmtAttnmt.Tables(0).Rows.Count > 0 Then
                'Bind the table to the datagrid
                dgPlcmnt.SetDataBinding(dsYthPlcmtAttnmt, dsYthPlcmtAttnmt.Tables(0).TableName)
                dgPlcmnt.Show()
                dgPlcmnt.Select(0)
                Dim perfGroup As String = CStr(dgPlcmnt.Item(dgPlcmnt.CurrentRowIndex, 0))
                getGroupParticipantsData(perfGroup)
            End If

            If Not cmdInsert.Command.Connection Is Nothing Then
                cmdInsert.Command.Connection.Close()
            End If
        Catch ex As Exception
            ClsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Critical, clsEvent.EventID.GENERAL_ERROR, "Error loading validation screen.")
        End Try

    End Sub

    ''' <summary>
    ''' Loads the participants of one performance group into the detail grid. If the query fails or
    ''' returns no rows, the grid is cleared.
    ''' </summary>
    Public Sub getGroupParticipantsData(ByVal strPerfGroup As String)
        Try
            Dim instance As Database
            ' Get User setting values
            Dim userVars As UserVariables = clsSerialize.deSerializeUserVariables(strFileDir & strFileName)
            'If appAbbrv is "WIA" the active instance is the WIA; if it is "LX" the active instance is the LX
            If userVars.ApplicationAbbrv = "WIA" Then
                instance = DatabaseFactory.CreateDatabase("WIADB Instance")
            ElseIf userVars.ApplicationAbbrv = "LX" Then
                instance = DatabaseFactory.CreateDatabase("LXDB Instance")
            End If
            Dim cmdInsert As DBCommandWrapper = instance.GetStoredProcCommandWrapper("spGetGroupParticipants")
            cmdInsert.AddInParameter("@GroupID", DbType.String, strPerfGroup)
            cmdInsert.AddInParameter("@UserID", DbType.String, userVars.UserID)
            cmdInsert.CommandTimeout = intCommandTimeout
            Dim dsPartData As DataSet
            Try
                dsPartData = instance.ExecuteDataSet(cmdInsert)
                cmdInsert.Dispose()
            Catch ex As Exception
                ClsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Critical, clsEvent.EventID.GENERAL_ERROR, "Error loading validation data set.")
            End Try
            'Make sure the dataset is not null and the table has rows
            If Not dsPartData Is Nothing AndAlso Not dsPartData.Tables(0) Is Nothing AndAlso dsPartData.Tables(0).Rows.Count > 0 Then
                'Bind the table to the datagrid
                dgPartData.SetDataBinding(dsPartData, dsPartData.Tables(0).TableName)
                dgPartData.Show()
            Else
                dgPartData.SetDataBinding(Nothing, "")
            End If

            If Not cmdInsert.Command.Connection Is Nothing Then
                cmdInsert.Command.Connection.Close()
            End If
        Catch ex As Exception
            ClsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Critical, clsEvent.EventID.GENERAL_ERROR, "Error loading validation screen.")
        End Try

    End Sub

#End Region

#Region " Helper Methods "

#Region " Set Tab Labels "

    ''' <summary>
    ''' Index 0 is tpPlcmnt, 1 is YthLit and 2 is tpParticipantData, following the order the
    ''' designer adds them. For example, with "LX" the second caption reads "LX Youth
    ''' Literacy/Numeracy Rate".
    ''' </summary>
    Public Sub setTabLabels()
        ' The settings file is read again on every call, so an edit to it shows up on the next
        ' refresh.
        Dim userVars As UserVariables = clsSerialize.deSerializeUserVariables(strFileDir & strFileName)

        'Change tab labels to include the application abbreviation
        tbAllYthVal.TabPages.Item(0).Text = userVars.ApplicationAbbrv & " New Youth Placement and Attainment Rates"
        tbAllYthVal.TabPages.Item(1).Text = userVars.ApplicationAbbrv & " Youth Literacy/Numeracy Rate"
        tbAllYthVal.TabPages.Item(2).Text = userVars.ApplicationAbbrv & " Participant Detail"

    End Sub

#End Region

#Region "Get Validation Data "

    ''' <summary>
    ''' This fires on any cell move, including moving between columns of the same row, so the
    ''' participant query runs again even when the group is unchanged.
    ''' </summary>
    Private Sub dgYthLit_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgYthLit.CurrentCellChanged
        Dim perfGroup As String = CStr(dgYthLit.Item(dgYthLit.CurrentRowIndex, 0))
        getGroupParticipantsData(perfGroup)

    End Sub

    Private Sub dgPlcmnt_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgPlcmnt.CurrentCellChanged
        Dim perfGroup As String = CStr(dgPlcmnt.Item(dgPlcmnt.CurrentRowIndex, 0))
        getGroupParticipantsData(perfGroup)

    End Sub

    Private Sub tbAllYthVal_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbAllYthVal.SelectedIndexChanged
        ' These are the designer Name values of the tab pages, not their captions, so renaming a
        ' page stops the refresh. Selecting the participant tab runs no query, so it keeps the
        ' group last chosen.
        If tbAllYthVal.SelectedTab.Name = "YthLit" AndAlso dgYthLit.CurrentRowIndex >= 0 Then
            Dim perfGroup As String = CStr(dgYthLit.Item(dgYthLit.CurrentRowIndex, 0))
            getGroupParticipantsData(perfGroup)
        ElseIf tbAllYthVal.SelectedTab.Name = "tpPlcmnt" AndAlso dgPlcmnt.CurrentRowIndex >= 0 Then
            Dim perfGroup As String = CStr(dgPlcmnt.Item(dgPlcmnt.CurrentRowIndex, 0))
            getGroupParticipantsData(perfGroup)
        End If

    End Sub
#End Region

#End Region

#Region " Get Filters Used "

    ''' <summary>
    ''' Lists each filter from the settings file as "colName: colValue".
    ''' </summary>
    Sub getFiltersUsed()
        Dim sdr As SqlDataReader
        Try
            'Code to get the filters used
            Dim filter As New clsFilter
            'Set the path for the settings file
            filter.path = strFileDir & strFileName
            'Get the values from the settings file
            filter.getFilters()
            sdr = filter.DataReader
            'If the datareader has rows, fetch all the
            'column values and display them in the listbox
            If sdr.HasRows Then
                ' j counts only the items inserted, so each Insert lands at the end and the list
                ' keeps the reader's order. Rows with an empty colValue are left out.
                Dim j As Int16 = 0
                While sdr.Read()
                    If sdr.Item("colValue") <> "" Then
                        lstBxFilters.Items.Insert(j, sdr.Item("colName") + ": " + sdr.Item("colValue"))
                        j = j + 1
                    End If
                End While
            End If
        Catch exp As Exception
            clsExceptionHandler.HandleError(exp, clsEvent.EventImportance.Critical, clsEvent.EventID.STOREDPROCEDURE_EXECUTION_ERROR, "Error fetching the details about the filters used.")
        Finally
            If Not sdr Is Nothing Then sdr.Close()
        End Try
    End Sub

#End Region

End Class
