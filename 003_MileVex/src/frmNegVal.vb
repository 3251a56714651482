' Shows and edits Table O values, one local area at a time, for the user whose ID is read from the
' serialized user settings file. On load the form reads its settings path and command timeout from
' the application settings. It then fills dsO and cbETA through loadTableO and displays row 0 with
' showTableO. The four navigation buttons go through moveToRow, which clamps intCurrRow and
' redraws, so intCurrRow, intTotalRows, dsO and cbETA must stay in step: a cbETA item's index is
' its row's index. Saving sends the enabled boxes to spUpdateTableO and, when the procedure
' returns 1, reloads and redraws so the screen shows the stored values.
Imports Microsoft.Practices.EnterpriseLibrary.Data
Imports System.Configuration

Partial Public Class frmNegVal
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label117 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label118 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label114 As System.Windows.Forms.Label
    Friend WithEvents Label119 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label108 As System.Windows.Forms.Label
    Friend WithEvents Label120 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label128 As System.Windows.Forms.Label
    Friend WithEvents Label85 As System.Windows.Forms.Label
    Friend WithEvents Label92 As System.Windows.Forms.Label
    Friend WithEvents Label105 As System.Windows.Forms.Label
    Friend WithEvents Label97 As System.Windows.Forms.Label
    ''' <summary>
    ''' Holds one "name - number" entry per row of dsO, added in row order, so showTableO can select
    ''' the current area by using intCurrRow as the item index.
    ''' </summary>
    Friend WithEvents cbETA As System.Windows.Forms.ComboBox
    Friend WithEvents Label106 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents btnReset1 As System.Windows.Forms.Button
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents DataGrid1 As System.Windows.Forms.DataGrid
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents tcTableAtoO As System.Windows.Forms.TabControl
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label96 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label95 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label94 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents TextBox16 As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label93 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label91 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label90 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label89 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label88 As System.Windows.Forms.Label
    Friend WithEvents Label86 As System.Windows.Forms.Label
    Friend WithEvents Label87 As System.Windows.Forms.Label
    Friend WithEvents TextBox98 As System.Windows.Forms.TextBox
    Friend WithEvents Label83 As System.Windows.Forms.Label
    Friend WithEvents Label101 As System.Windows.Forms.Label
    Friend WithEvents Label84 As System.Windows.Forms.Label
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents Label171 As System.Windows.Forms.Label
    Friend WithEvents Label116 As System.Windows.Forms.Label
    Friend WithEvents Label115 As System.Windows.Forms.Label
    Friend WithEvents Label113 As System.Windows.Forms.Label
    Friend WithEvents Label111 As System.Windows.Forms.Label
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Label127 As System.Windows.Forms.Label
    Friend WithEvents Label126 As System.Windows.Forms.Label
    Friend WithEvents Label125 As System.Windows.Forms.Label
    Friend WithEvents Label124 As System.Windows.Forms.Label
    Friend WithEvents Label123 As System.Windows.Forms.Label
    Friend WithEvents Label122 As System.Windows.Forms.Label
    Friend WithEvents Label121 As System.Windows.Forms.Label
    Friend WithEvents Label135 As System.Windows.Forms.Label
    Friend WithEvents Label134 As System.Windows.Forms.Label
    Friend WithEvents Label132 As System.Windows.Forms.Label
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Label150 As System.Windows.Forms.Label
    Friend WithEvents Label149 As System.Windows.Forms.Label
    Friend WithEvents Label148 As System.Windows.Forms.Label
    Friend WithEvents Label147 As System.Windows.Forms.Label
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents Label146 As System.Windows.Forms.Label
    Friend WithEvents Label145 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label144 As System.Windows.Forms.Label
    Friend WithEvents Label140 As System.Windows.Forms.Label
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents Label168 As System.Windows.Forms.Label
    Friend WithEvents Label167 As System.Windows.Forms.Label
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents Label159 As System.Windows.Forms.Label
    Friend WithEvents Label158 As System.Windows.Forms.Label
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents Label157 As System.Windows.Forms.Label
    Friend WithEvents TextBox71 As System.Windows.Forms.TextBox
    Friend WithEvents Label156 As System.Windows.Forms.Label
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents Label196 As System.Windows.Forms.Label
    Friend WithEvents TextBox70 As System.Windows.Forms.TextBox
    Friend WithEvents Label195 As System.Windows.Forms.Label
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents Label194 As System.Windows.Forms.Label
    Friend WithEvents Label191 As System.Windows.Forms.Label
    Friend WithEvents Label188 As System.Windows.Forms.Label
    Friend WithEvents Label182 As System.Windows.Forms.Label
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents Label181 As System.Windows.Forms.Label
    ''' <summary>
    ''' Parent of txtO1 to txtO57, which showTableO and btnSaveTableO_Click look up by name in its
    ''' Controls collection; renaming a box or moving it to another container breaks both.
    ''' </summary>
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents Label155 As System.Windows.Forms.Label
    Friend WithEvents Label154 As System.Windows.Forms.Label
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents Label153 As System.Windows.Forms.Label
    Friend WithEvents Label152 As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Label151 As System.Windows.Forms.Label
    Friend WithEvents Label104 As System.Windows.Forms.Label
    Friend WithEvents Label103 As System.Windows.Forms.Label
    Friend WithEvents Label102 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label100 As System.Windows.Forms.Label
    Friend WithEvents TextBox62 As System.Windows.Forms.TextBox
    Friend WithEvents Label99 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label98 As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label81 As System.Windows.Forms.Label
    Friend WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label79 As System.Windows.Forms.Label
    Friend WithEvents Label78 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents tpTableH1 As System.Windows.Forms.TabPage
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents tpTableA As System.Windows.Forms.TabPage
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
#End Region

#Region "Private variables"
    ''' <summary>
    ''' Joined with the file name using &amp; and no separator, so the directory setting must end
    ''' with a path separator.
    ''' </summary>
    Private strFileDir As String
    Private strFileName As String
    ''' <summary>
    ''' Applied to both stored procedure commands; read once, when the form loads.
    ''' </summary>
    Private intCommandTimeout As Integer
    ''' <summary>
    ''' Zero-based index of the area on screen, used both as the row of dsO.Tables(0) and as the
    ''' cbETA item index; moveToRow keeps it between 0 and intTotalRows - 1.
    ''' </summary>
    Private intCurrRow As Integer
    ''' <summary>
    ''' Row count from the last successful spGetTableO call; while it is 0, showTableO and the save
    ''' do nothing.
    ''' </summary>
    Private intTotalRows As Integer
    Private dsAll As DataSet
    ''' <summary>
    ''' Only its first table is read: one row per local area, with LocalAreaID, LocalAreaName,
    ''' ETAAssignedNumber and O1 to O57.
    ''' </summary>
    Private dsO As DataSet
#End Region

#Region "Table O"
    Private Sub frmNegVal_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        strFileDir = ConfigurationSettings.AppSettings("UserSettingsFileDir")
        strFileName = ConfigurationSettings.AppSettings("UserSettingsFileName")
        intCommandTimeout = CInt(ConfigurationSettings.AppSettings("CommandTimeout"))
        ' Must run before showTableO, which reads the dsO and intTotalRows it sets.
        loadTableO()
        showTableO()
    End Sub

    ''' <summary>
    ''' The user's local areas with their Table O values (spGetTableO) into dsO, one row per area,
    ''' and their names and ETA numbers into cbETA, in the same order.
    ''' </summary>
    Private Sub loadTableO()
        ' The settings file is read again on every load, so the user ID is whatever the file holds
        ' at that moment.
        Dim uv As UserVariables = clsSerialize.deSerializeUserVariables(strFileDir & strFileName)
        Dim db As Database = DatabaseFactory.CreateDatabase("WIADB Instance")
        Dim comm As DBCommandWrapper = db.GetStoredProcCommandWrapper("spGetTableO")
        comm.AddInParameter("@pnUserID", DbType.Int32, uv.UserID)
        comm.CommandTimeout = intCommandTimeout
        Try
            dsO = db.ExecuteDataSet(comm)
        Catch ex As Exception
            ' On failure dsO, intTotalRows and cbETA keep their previous contents; on the first
            ' load intTotalRows is still 0, so showTableO shows nothing.
            clsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Critical, clsEvent.EventID.STOREDPROCEDURE_EXECUTION_ERROR, "Error executing the stored procedure: spGetTableO")
            Exit Sub
        End Try
        intTotalRows = dsO.Tables(0).Rows.Count
        ' Cleared so that a reload after saving does not append duplicates.
        cbETA.Items.Clear()
        For Each row As DataRow In dsO.Tables(0).Rows
            ' An area named North with ETA number 3 appears as "North - 3".
            cbETA.Items.Add(row("LocalAreaName").ToString() & " - " & row("ETAAssignedNumber").ToString())
        Next
    End Sub

    ''' <summary>Shows area intCurrRow of dsO in txtO1..txtO57, cbETA and txtRowNum.</summary>
    Private Sub showTableO()
        ' Guards the row lookup below, which would fail on an empty table.
        If intTotalRows = 0 Then Exit Sub
        Dim row As DataRow = dsO.Tables(0).Rows(intCurrRow)
        For i As Integer = 1 To 57
            ' Box i gets column Oi, so txtO12 shows column O12; a DBNull value becomes an empty
            ' box through ToString.
            Panel8.Controls("txtO" & i).Text = row("O" & i).ToString()
        Next
        cbETA.SelectedIndex = intCurrRow
        ' With intCurrRow 0 and 12 rows this reads "1 of 12".
        txtRowNum.Text = (intCurrRow + 1) & " of " & intTotalRows
    End Sub

    ''' <summary>Moves to area nRow, kept between the first and the last.</summary>
    Private Sub moveToRow(ByVal nRow As Integer)
        ' With 5 rows, nRow 7 gives Min(7, 4) = 4 and nRow -1 gives Max(0, -1) = 0; with no rows
        ' the result is 0, and showTableO returns at once.
        intCurrRow = Math.Max(0, Math.Min(nRow, intTotalRows - 1))
        showTableO()
    End Sub

    Private Sub btnFirst_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFirst.Click
        moveToRow(0)
    End Sub

    Private Sub btnPrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrev.Click
        ' On the first row this asks for -1, which moveToRow clamps back to 0.
        moveToRow(intCurrRow - 1)
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        ' On the last row this asks for intTotalRows, which is clamped back to the last index.
        moveToRow(intCurrRow + 1)
    End Sub

    Private Sub btnLast_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLast.Click
        ' With no rows this passes -1, which moveToRow turns into 0.
        moveToRow(intTotalRows - 1)
    End Sub

    ''' <summary>
    ''' Save O is shown while the Table O tab is, in front of the tab control, which the form's
    ''' anchoring moves over the buttons when the main window sizes the form.
    ''' </summary>
    Private Sub tcTableAtoO_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tcTableAtoO.SelectedIndexChanged
        ' The comparison is by reference, against the tpTableO page itself.
        btnSaveTableO.Visible = tcTableAtoO.SelectedTab Is tpTableO
        btnSaveTableO.BringToFront()
    End Sub

    ''' <summary>
    ''' Stores the values typed for the current area (spUpdateTableO): the enabled boxes, the
    ''' disabled ones being calculated. All are numbers but txtO56 and txtO57, the names of the
    ''' other state indicators.
    ''' </summary>
    Private Sub btnSaveTableO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveTableO.Click
        ' Nothing to save when no areas were loaded; this also keeps the row lookup below in
        ' range.
        If intTotalRows = 0 Then Exit Sub
        Dim uv As UserVariables = clsSerialize.deSerializeUserVariables(strFileDir & strFileName)
        Dim db As Database = DatabaseFactory.CreateDatabase("WIADB Instance")
        Dim comm As DBCommandWrapper = db.GetStoredProcCommandWrapper("spUpdateTableO")
        comm.AddInParameter("@pnUserID", DbType.Int32, uv.UserID)
        ' The area key comes from the row on screen, so the values apply to the area the user is
        ' looking at.
        comm.AddInParameter("@pnLocalAreaID", DbType.Int32, dsO.Tables(0).Rows(intCurrRow)("LocalAreaID"))
        For i As Integer = 1 To 57
            Dim txt As Control = Panel8.Controls("txtO" & i)
            ' A disabled box adds no parameter at all, so which boxes are enabled decides the
            ' parameter list the procedure receives.
            If txt.Enabled Then
                ' Only boxes 1 to 55 are checked, and blank ones pass and are sent as empty
                ' strings; for example "12.5" passes while "12a" stops the save.
                If i < 56 AndAlso txt.Text.Trim() <> "" AndAlso Not IsNumeric(txt.Text) Then
                    MsgBox("Table O values must be numbers. '" & txt.Text & "' is not a number.", MsgBoxStyle.Exclamation, "Table O")
                    txt.Focus()
                    ' Leaving here drops the partly built command before anything reaches the
                    ' database, so a single bad box means nothing is saved.
                    Exit Sub
                End If
                ' Every value is sent as trimmed text, as @pcO1 for txtO1 and so on.
                comm.AddInParameter("@pcO" & i, DbType.String, txt.Text.Trim())
            End If
        Next
        ' The procedure reports success through this output value; only 1 counts as saved.
        comm.AddOutParameter("@pnRetValue", DbType.Int32, 4)
        comm.CommandTimeout = intCommandTimeout
        Try
            db.ExecuteNonQuery(comm)
        Catch ex As Exception
            clsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Critical, clsEvent.EventID.STOREDPROCEDURE_EXECUTION_ERROR, "Error executing the stored procedure: spUpdateTableO")
            ' Nothing is reloaded after an error, so the boxes keep what the user typed.
            Exit Sub
        End Try
        If CInt(comm.GetParameterValue("@pnRetValue")) = 1 Then
            ' Read back, so that the area shows what was stored.
            loadTableO()
            ' Redraws the same intCurrRow from the fresh data.
            showTableO()
            MsgBox("Table O values saved successfully.")
        Else
            ' Any return value other than 1 leaves the typed values on screen as they are.
            MsgBox("Unable to save the Table O values.")
        End If
    End Sub
#End Region

End Class
