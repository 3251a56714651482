' Lets the user pick a comment type and then view and save their comments for that type through
' stored procedures. Every database method first reads the user settings file for the user ID and
' application abbreviation, then builds the database instance name from that abbreviation. Loading
' the form fills the type list, with a blank first entry. Choosing a real type fetches its saved
' text into the box and enables it. Saving sends the selected type and the box text back.
Imports Microsoft.Practices.EnterpriseLibrary.Data
Imports System.Configuration
Imports System.Data.SqlClient


Public Class frmComments

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' Settings are read from the application configuration when the form is built; the directory
    ''' and file name are joined with no separator added, so the directory value must supply its own
    ''' trailing separator.
    ''' </summary>
    Private strFileDir As String = ConfigurationSettings.AppSettings("UserSettingsFileDir")
    Private strFileName As String = ConfigurationSettings.AppSettings("UserSettingsFileName")
    Private intCommandTimeout As Integer = CInt(ConfigurationSettings.AppSettings("CommandTimeout"))

    Private Sub frmComments_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        populateCommentType()
    End Sub

    Private Sub populateCommentType()
        Dim uv As UserVariables = clsSerialize.deSerializeUserVariables(strFileDir & strFileName)
        ' The instance name is the abbreviation plus a fixed suffix, so the abbreviation "LX"
        ' selects the "LXDB Instance" configuration entry.
        Dim data As Database = DatabaseFactory.CreateDatabase(uv.ApplicationAbbrv & "DB Instance")

        ' Will contain a SqlDataReader if successful, nothing otherwise.
        Dim read As SqlDataReader

        Dim strSPName As String
        ' The type-list procedure is chosen only for the "LX" and "WIA" abbreviations; the other
        ' methods build their procedure names from the abbreviation instead.
        If uv.ApplicationAbbrv = "LX" Then strSPName = "spGetCommentTypes"
        If uv.ApplicationAbbrv = "WIA" Then strSPName = "spGetWIACommentTypes"
        Dim comm As DBCommandWrapper = data.GetStoredProcCommandWrapper(strSPName)
        comm.AddInParameter("@pcApplAbbrv", DbType.String, uv.ApplicationAbbrv)

        comm.CommandTimeout = intCommandTimeout
        ' Execute the command. (Exception will be logged to 
        ' Windows event log if there is an error. )
        Try
            ' If execution throws, the error is handed to the shared handler and read stays
            ' Nothing, so the code below adds only the blank entry.
            read = CType(data.ExecuteReader(comm), SqlDataReader)
            comm.Dispose()
        Catch ex As Exception
            Call clsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Critical, clsEvent.EventID.STOREDPROCEDURE_EXECUTION_ERROR, "Error executing the stored procedure: " & strSPName)
        End Try

        Dim msg As clsMessage
        'Add blank option as the first option
        cbCommentType.Items.Add(New clsMessage(-1, ""))
        'If read contains rows, add them to the dropdownlist
        If Not (read Is Nothing) AndAlso read.HasRows Then
            Do While read.Read
                ' Each row supplies the numeric CodeID and the text CodeAbbrv; the abbreviation is
                ' sent back later as the code parameter.
                msg = New clsMessage(CType(read("CodeID"), Integer), CType(read("CodeAbbrv"), String))
                cbCommentType.Items.Add(msg)
            Loop
        End If
        If Not (read Is Nothing) Then read.Close()
        ' The connection is closed explicitly after the reader, since the reader is not opened
        ' with an option that closes it automatically.
        If Not (comm.Command.Connection Is Nothing) Then
            comm.Command.Connection.Close()
        End If
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' With nothing selected there is no type to save against, so no database call is made.
        If cbCommentType.SelectedItem Is Nothing Then Exit Sub
        Dim uv As UserVariables = clsSerialize.deSerializeUserVariables(strFileDir & strFileName)
        Dim data As Database = DatabaseFactory.CreateDatabase(uv.ApplicationAbbrv & "DB Instance")

        Dim intRetValue As Integer
        ' The procedure name is built from the abbreviation, so "WIA" calls "spWIAUpdateComments".
        Dim strSPName As String = "sp" & uv.ApplicationAbbrv & "UpdateComments"

        Dim comm As DBCommandWrapper = data.GetStoredProcCommandWrapper(strSPName)
        comm.AddInParameter("@pnUserID", DbType.String, uv.UserID)
        comm.AddInParameter("@pcApplAbbrv", DbType.String, uv.ApplicationAbbrv)
        comm.AddInParameter("@pcCodeAbbrv", DbType.String, CType(cbCommentType.SelectedItem, clsMessage).Message)
        ' Only the "WIA" procedures also receive the numeric code ID; for other applications the
        ' type is identified by its abbreviation alone.
        If uv.ApplicationAbbrv = "WIA" Then comm.AddInParameter("@pnCodeID", DbType.Int32, CType(cbCommentType.SelectedItem, clsMessage).ID)
        comm.AddInParameter("@txtComments", DbType.String, txtComments.Text)

        ' The procedure reports its outcome in this 4-byte integer output parameter.
        comm.AddOutParameter("@pnRetValue", DbType.Int32, 4)

        comm.CommandTimeout = intCommandTimeout

        ' Execute the command. (Exception will be logged to 
        ' Windows event log if there is an error.)
        Try
            data.ExecuteNonQuery(comm)
            intRetValue = CInt(comm.GetParameterValue("@pnRetValue"))
        Catch ex As Exception
            Call clsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Critical, clsEvent.EventID.STOREDPROCEDURE_EXECUTION_ERROR, "Error executing the stored procedure: " & strSPName)
        End Try

        ' Only a return value of 1 counts as success; if execution threw, intRetValue keeps its
        ' default of 0 and the failure message is shown.
        If (intRetValue = 1) Then
            MsgBox("Comments saved successfully.")
        Else
            MsgBox("Unable to save comments.")
        End If

        If Not (comm.Command.Connection Is Nothing) Then
            comm.Command.Connection.Close()
        End If
    End Sub


    Private Sub cbCommentType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbCommentType.SelectedIndexChanged
        Dim m As clsMessage = CType(cbCommentType.SelectedItem, clsMessage)
        ' Selecting the blank entry, whose ID is -1, disables the box without querying, so only
        ' real types load text.
        If Not (CObj(m) Is System.DBNull.Value) AndAlso (m.ID <> -1) Then
            txtComments.Text = getComments()
            txtComments.Enabled = True
        Else
            txtComments.Enabled = False
        End If
    End Sub

    Private Function getComments() As String
        Dim uv As UserVariables = clsSerialize.deSerializeUserVariables(strFileDir & strFileName)
        Dim data As Database = DatabaseFactory.CreateDatabase(uv.ApplicationAbbrv & "DB Instance")

        ' Will contain a SqlDataReader if successful, nothing otherwise.
        Dim read As SqlDataReader
        Dim strComments As String

        ' The name is built the same way as in the save method, so "LX" calls "spLXGetComments".
        Dim strSPName As String = "sp" & uv.ApplicationAbbrv & "GetComments"
        Dim comm As DBCommandWrapper = data.GetStoredProcCommandWrapper(strSPName)
        comm.AddInParameter("@pnUserID", DbType.String, uv.UserID)
        comm.AddInParameter("@pcApplAbbrv", DbType.String, uv.ApplicationAbbrv)
        comm.AddInParameter("@pcCodeAbbrv", DbType.String, CType(cbCommentType.SelectedItem, clsMessage).Message)
        If uv.ApplicationAbbrv = "WIA" Then comm.AddInParameter("@pnCodeID", DbType.Int32, CType(cbCommentType.SelectedItem, clsMessage).ID)

        comm.CommandTimeout = intCommandTimeout

        ' Execute the command. (Exception will be logged to 
        ' Windows event log if there is an error. )
        Try
            read = CType(data.ExecuteReader(comm), SqlDataReader)
            comm.Dispose()
        Catch ex As Exception
            Call clsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Critical, clsEvent.EventID.STOREDPROCEDURE_EXECUTION_ERROR, "Error executing the stored procedure: " & strSPName)
        End Try
        If Not (read Is Nothing) AndAlso read.HasRows Then
            Do While read.Read
                ' Each row overwrites strComments, so when several rows come back the last one's
                ' comment is returned; a database null becomes an empty string.
                strComments = CType(IIf(read("Comment") Is DBNull.Value, "", read("Comment")), String)
            Loop
        End If

        If Not (read Is Nothing) Then read.Close()
        If Not (comm.Command.Connection Is Nothing) Then
            comm.Command.Connection.Close()
        End If

        ' When no rows come back, strComments is never assigned and Nothing is returned, which
        ' leaves the comment box empty.
        Return strComments
    End Function

End Class
