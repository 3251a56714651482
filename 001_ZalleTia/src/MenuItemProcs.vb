' Menu item handlers that turn a menu click into work: each public do... method shows a dialog or
' confirmation and then does one of four things: rewrites the per-user settings file, runs stored
' procedures through the data block's Database objects, writes export text files, or opens a help
' document. Most handlers begin by deserializing UserVariables from strFileDir & strFileName, so
' that file is the state they share. For example, displayMenuItemForm saves the chosen menu item
' as MIName, and doWIADEVBasicSample later sends it to its procedure. Forms and reports are built
' by name through getNewForm, which loads a control or report assembly by reflection and, for
' reports, calls loadReport before styling the form. Catch blocks pass errors to
' clsExceptionHandler.HandleError without rethrowing, so after a logged error the Boolean handlers
' return their default False and the form builders return Nothing.
Imports TalleTia
Imports System.Reflection
Imports System.Configuration
Imports MileVex
Imports Microsoft.Practices.EnterpriseLibrary.Data
Imports Microsoft.Practices.EnterpriseLibrary.Common
Imports System.Data.SqlClient
Imports System.Text
Imports Microsoft.Win32
Imports System.IO

Public Class MenuItemProcs
    Implements IDisposable


    ''' <summary>
    ''' The settings folder and file name are read once, when the instance is created, and every
    ''' settings access joins them with no separator, so UserSettingsFileDir must end with a
    ''' backslash. The folder is also the base for the "User Data" start folder of the database
    ''' dialogs.
    ''' </summary>
    Private strFileDir As String = System.Configuration.ConfigurationSettings.AppSettings("UserSettingsFileDir")
    Private strFileName As String = System.Configuration.ConfigurationSettings.AppSettings("UserSettingsFileName")
    ''' <summary>
    ''' Timeout applied to most commands built here. loadReport is Shared, cannot see this instance
    ''' field, and sets its own timeout instead.
    ''' </summary>
    Private intCommandTimeout As Integer = CInt(System.Configuration.ConfigurationSettings.AppSettings("CommandTimeout"))

#Region "IDisposable Support"
    ''' <summary>
    ''' No resources are held, so Dispose has nothing to release; implementing IDisposable lets
    ''' callers wrap an instance in Using.
    ''' </summary>
    Public Overridable Overloads Sub Dispose() Implements IDisposable.Dispose
    End Sub
#End Region

    ''' <summary>
    ''' Lets the user pick a database in frmOpenDlg and stores the choice as DBName in the settings
    ''' file. Returns True only when the dialog closes with OK and the write completes; any other
    ''' result gives False, and a logged exception falls through to the default False.
    ''' </summary>
    Public Function doOpenDB(ByVal menuItemText As Object) As Boolean
        Dim dlgOpenDB As New frmOpenDlg
        Try
            Dim objVar As UserVariables

            'Show the open database dialog
            If dlgOpenDB.ShowDialog = DialogResult.OK Then
                'Read in form variables
                Dim strDB As String = CStr(dlgOpenDB.strDBName)

                'Store the value in the user's settings
                objVar = clsSerialize.deSerializeUserVariables(strFileDir & strFileName)
                ' This is a read-modify-write: deserializing the whole object first keeps every
                ' other stored value, so only DBName changes when it is serialized back to the
                ' same path.
                objVar.DBName = strDB

                'Save user entries in the file
                clsSerialize.serializeUserVariables(objVar, strFileDir & strFileName)
                Return True
            Else
                Return False
            End If

        Catch exh As Exception
            clsExceptionHandler.HandleError(exh, clsEvent.EventImportance.Critical, clsEvent.EventID.TestMessages, "Error logging into the application.")
        End Try

    End Function

    ''' <summary>
    ''' No work is done here beyond showing frmLinkToServer: True when it closes with OK, False for
    ''' any other result.
    ''' </summary>
    Public Function doLinkToServer(ByVal menuItemText As Object) As Boolean
        Dim frmLink As New frmLinkToServer
        Try
            'Show the link form
            If frmLink.ShowDialog = DialogResult.OK Then
                Return True
            Else
                Return False
            End If

        Catch exh As Exception
            clsExceptionHandler.HandleError(exh, clsEvent.EventImportance.Critical, clsEvent.EventID.TestMessages, "Error logging into the application.")
        End Try

    End Function

    ''' <summary>
    ''' Asks for a target name and turns it into a folder name. It creates
    ''' &lt;folder&gt;\&lt;name&gt;\ with Data and Log subfolders, then has addNewDB run
    ''' spADDnSaveAsDB with command SAVEAS. A Cancel or a rejected name exits with the default False
    ''' before any folder is created.
    ''' </summary>
    Public Function doSaveDB(ByVal menuItemText As Object) As Boolean

        Try

            Dim dlgSaveDB As System.Windows.Forms.SaveFileDialog = New SaveFileDialog
            dlgSaveDB.OverwritePrompt = True

            dlgSaveDB.OverwritePrompt = True
            dlgSaveDB.ValidateNames = True
            dlgSaveDB.InitialDirectory = strFileDir
            dlgSaveDB.CheckFileExists = False
            dlgSaveDB.CheckPathExists = True
            ' The pattern *. matches names without an extension, so the dialog lists extensionless
            ' entries.
            dlgSaveDB.Filter = "DRVS | *."
            ' This second InitialDirectory assignment replaces the first one, so the dialog opens
            ' in the "User Data" folder below strFileDir.
            dlgSaveDB.InitialDirectory = strFileDir & "User Data"

            dlgSaveDB.Title = "Enter a Database name to save as."

            If dlgSaveDB.ShowDialog() = DialogResult.Cancel Then
                Exit Function
            End If

            Dim newDBName As String = dlgSaveDB.FileName
            Dim fi As New FileInfo(newDBName)
            Dim strDBName As String = fi.Name

            ' Dots are removed rather than rejected, so a chosen name such as "Sales.v2" becomes
            ' "Salesv2" and then goes through the checks below.
            strDBName = Replace(strDBName, ".", "")

            ' Any of these characters rejects the name. Letters, digits and characters not in the
            ' list, such as "-" or "_", pass.
            Dim splChars() As Char = {"~", "!", "@", "#", "$", "%", "^", "&", "*", "(", ")", "[", "]", "{", "}", "'", """", "+", "=", "|", "\", "<", ">", "?", "/", ";", ":", ","}

            ' Space(1) is a single space, so a name such as "New Data" is refused with a message
            ' and the function returns False.
            If strDBName.IndexOfAny(Space(1).ToCharArray) > -1 Then
                MsgBox("Spaces are not allowed in the Database name.")
                Exit Function
            End If
            If strDBName.IndexOfAny(splChars) > -1 Then
                MsgBox("Special characters are not allowed in a database name. Database name must consist of combination of alpha-numeric characters.")
                Exit Function
            End If

            'create new database directory and define new database paths
            Dim strOldDBPath As String = fi.DirectoryName & "\"
            ' For a chosen file C:\Work\Sales.v2, this gives C:\Work\Salesv2\. The Data and Log
            ' subfolders are created below it, and this path is sent to the procedure as
            ' @cFilePath.
            Dim strNewDBPath As String = fi.DirectoryName & "\" & strDBName & "\"

            ' Dir returns an empty string when nothing matches the path, and that is taken here to
            ' mean the folder does not exist yet, so MkDir creates it.
            If Len(Dir(strNewDBPath)) = 0 Then
                MkDir(strNewDBPath)
            End If
            If Len(Dir(strNewDBPath & "Data")) = 0 Then
                MkDir(strNewDBPath & "Data")
            End If
            If Len(Dir(strNewDBPath & "Log")) = 0 Then
                MkDir(strNewDBPath & "Log")
            End If
            ' DoEvents lets pending window messages run after the dialog closes and before the
            ' stored procedure call blocks the UI thread.
            Application.DoEvents()
            Dim ans As Boolean = addNewDB(strDBName, strNewDBPath, "SAVEAS")

            Return ans

        Catch exh As Exception
            clsExceptionHandler.HandleError(exh, clsEvent.EventImportance.Critical, clsEvent.EventID.SysAdminErrors, "Error saving the database.")
        End Try

    End Function

    ''' <summary>
    ''' Same flow as doSaveDB, but it uses an open dialog that also accepts a path that does not
    ''' exist yet (CheckPathExists False) and sends NEW instead of SAVEAS as the procedure command.
    ''' </summary>
    Public Function doNewDB(ByVal menuItemText As Object) As Boolean
        Dim ans As Boolean = False
        Try

            Dim dlgNewDB As System.Windows.Forms.OpenFileDialog = New OpenFileDialog

            dlgNewDB.ValidateNames = True
            dlgNewDB.CheckFileExists = False
            dlgNewDB.CheckPathExists = False
            dlgNewDB.Filter = "DRVS | *."
            dlgNewDB.InitialDirectory = strFileDir & "User Data"


            dlgNewDB.Title = "Enter a new Database name."


            If dlgNewDB.ShowDialog() = DialogResult.Cancel Then
                Exit Function
            End If
            Dim newDBName As String = dlgNewDB.FileName
            Dim fi As New FileInfo(newDBName)
            Dim strDBName As String = fi.Name

            ' Here the last character is dropped instead of removing dots, so "Payroll." becomes
            ' "Payroll". An empty name gives Left a negative length, which throws, and the Catch
            ' below logs it.
            strDBName = Left(strDBName, (Len(strDBName) - 1))
            Dim splChars() As Char = {"~", "!", "@", "#", "$", "%", "^", "&", "*", "(", ")", "[", "]", "{", "}", "'", """", "+", "=", "|", "\", "<", ">", "?", "/", ";", ":", ","}
            If strDBName.IndexOfAny(Space(1).ToCharArray) > -1 Then
                MsgBox("Spaces are not allowed in the Database name.")
                Exit Function
            End If
            If strDBName.IndexOfAny(splChars) > -1 Then
                MsgBox("Special characters are not allowed in a database name. Database name must consist of combination of alpha-numeric characters.")
                Exit Function
            End If

            'create new database directory and define new database paths
            Dim strNewDBPath As String = fi.DirectoryName & "\" & strDBName & "\"
            If Len(Dir(strNewDBPath)) = 0 Then
                MkDir(strNewDBPath)
            End If
            If Len(Dir(strNewDBPath & "Data")) = 0 Then
                MkDir(strNewDBPath & "Data")
            End If
            If Len(Dir(strNewDBPath & "Log")) = 0 Then
                MkDir(strNewDBPath & "Log")
            End If
            Application.DoEvents()

            ' ans is also the return value, so a False from addNewDB, whether from a failed
            ' procedure or a logged error, reaches the caller.
            ans = addNewDB(strDBName, strNewDBPath, "NEW")

            Return ans

        Catch exh As Exception
            clsExceptionHandler.HandleError(exh, clsEvent.EventImportance.Critical, clsEvent.EventID.SysAdminErrors, "Error creating new database.")
        End Try

    End Function

    ''' <summary>
    ''' Resolves a menu item to a form. It stores the item as MIName in the settings file, asks
    ''' spGetSelMenuForm for the FormName and FormType linked to it under the current ApplicationID,
    ''' and builds the form with getNewForm. The connection is closed only after getNewForm returns.
    ''' On any error the full exception detail is logged and Nothing is returned.
    ''' </summary>
    Public Function displayMenuItemForm(ByVal fName As Object) As Form
        Dim strFormName As String
        Dim strFormType As String

        Try

            ' Create Database object for 'Metadata Instance' connection.
            Dim db As Database = DatabaseFactory.CreateDatabase("Metadata Instance")

            ' MIName is saved before the query runs, so it is stored even if the lookup fails.
            ' doWIADEVBasicSample later reads it from the same file.
            Dim objVar As UserVariables = clsSerialize.deSerializeUserVariables(strFileDir & strFileName)
            objVar.MIName = CStr(fName)
            clsSerialize.serializeUserVariables(objVar, strFileDir & strFileName)

            Dim strSQL As String = "spGetSelMenuForm"
            ' Create sqlCommand object for stored proc.
            Dim dbCommandWrapper As DBCommandWrapper = db.GetStoredProcCommandWrapper(strSQL)
            ' Add an InParameter to sqlCommand object.
            dbCommandWrapper.AddInParameter("@pnSelectedMenuItem", DbType.String, CStr(fName))
            dbCommandWrapper.AddInParameter("@pnApplicationID", DbType.String, objVar.ApplicationID)
            dbCommandWrapper.CommandTimeout = intCommandTimeout

            Dim rdr As SqlDataReader
            Try
                ' If execution fails, the error is logged and rdr stays Nothing. The HasRows test
                ' below then throws, and the outer Catch returns Nothing.
                rdr = CType(db.ExecuteReader(dbCommandWrapper), SqlDataReader)
                dbCommandWrapper.Dispose()
            Catch exh As Exception
                clsExceptionHandler.HandleError(exh, clsEvent.EventImportance.Critical, clsEvent.EventID.DBErrors, "Error executing the stored procedure. Stored Procedure Name = " & strSQL)
            End Try

            ' Each row overwrites both names, so with several rows the last one decides the form.
            ' With no rows both stay Nothing, getNewForm's ToUpper call throws inside its own
            ' Catch, and Nothing comes back.
            If rdr.HasRows Then
                Do While rdr.Read
                    strFormName = CStr(IIf(rdr.IsDBNull(0), "", rdr.Item("FormName")))
                    ' The DBNull test checks column 0 for both fields, so a null in that column
                    ' blanks FormType as well as FormName.
                    strFormType = CStr(IIf(rdr.IsDBNull(0), "", rdr.Item("FormType")))
                Loop
            End If
            'Call the Factory method.
            Dim getform As Form = getNewForm(strFormName, strFormType, CStr(fName))

            ' Closes the connection the reader used, and only after the form, including any report
            ' setup, has been built.
            If Not dbCommandWrapper.Command.Connection Is Nothing Then
                dbCommandWrapper.Command.Connection.Close()
            End If

            Return getform

        Catch exh As Exception
            Dim sb As New StringBuilder
            ' The exception details are built into the message text and passed to HandleError
            ' along with the exception itself.
            sb.Append("Base Exception = " & exh.GetBaseException.ToString & vbCrLf)
            If Not exh.InnerException Is Nothing Then
                sb.Append("Inner Exception = " & exh.InnerException.ToString & vbCrLf)
            End If
            sb.Append("Exception Message = " & exh.Message & vbCrLf)
            sb.Append("Exception Source = " & exh.Source & vbCrLf)
            sb.Append("Stack Trace = " & exh.StackTrace & vbCrLf)
            sb.Append(" Target Site Current Method = " & MethodBase.GetCurrentMethod.Name & vbCrLf)
            sb.Append("Target Site = " & exh.TargetSite.Name & vbCrLf)
            sb.Append(vbCrLf)
            clsExceptionHandler.HandleError(exh, clsEvent.EventImportance.Critical, clsEvent.EventID.SysAdminErrors, "Error opening the form." & sb.ToString)
            Exit Function
        End Try

    End Function

    ''' <summary>
    ''' Creates a form by type name through reflection. frmType picks the assembly, frmName is
    ''' matched against its type names, and the match is created with its public parameterless
    ''' constructor and cast to Form. Report types then have loadReport called with the menu item.
    ''' The resulting form is placed and sized from PointX, PointY, mainWindowResizeWidth and
    ''' mainWindowResizeHeight, and made borderless, white and without window buttons. Any error
    ''' that reaches the outer Catch returns Nothing.
    ''' </summary>
    Public Shared Function getNewForm(ByVal frmName As String, ByVal frmType As String, Optional ByVal MenuItem As String = "") As Form

        Dim asm As Assembly
        Try

            ' Placeholder that is styled and returned when no type matches frmName, so callers get
            ' a blank form rather than Nothing in that case.
            Dim newForm As New Form

            ' CInt turns a non-numeric setting into an exception here, before any assembly is
            ' loaded, so the function logs it and returns Nothing.
            Dim pt As New Drawing.Point(CInt(ConfigurationSettings.AppSettings("PointX")), CInt(ConfigurationSettings.AppSettings("PointY")))
            Dim sz As New Drawing.Size(CInt(ConfigurationSettings.AppSettings("mainWindowResizeWidth")), CInt(ConfigurationSettings.AppSettings("mainWindowResizeHeight")))

            ' Try to get the assembly and catch any errors.
            Try
                ' "FORM" loads MileVex and "REPORT" loads TalleTia, compared
                ' case-insensitively. Any other type leaves asm unset.
                If frmType.ToUpper = "FORM" Then
                    Try
                        asm = [Assembly].Load("MileVex")

                    Catch exh As Exception
                        clsExceptionHandler.HandleError(exh, clsEvent.EventImportance.Critical, clsEvent.EventID.SysAdminApp, "Error loading the Control Assembly.")
                        ' Exit Try leaves only this inner block. asm stays Nothing and execution
                        ' continues to the GetTypes call.
                        Exit Try
                    End Try

                ElseIf frmType.ToUpper = "REPORT" Then
                    Try
                        asm = [Assembly].Load("TalleTia")

                    Catch exh As Exception
                        clsExceptionHandler.HandleError(exh, clsEvent.EventImportance.Critical, clsEvent.EventID.SysAdminApp, "Error loading the Report Assembly.")
                        Exit Try
                    End Try
                End If

            Catch exh As Exception
                clsExceptionHandler.HandleError(exh, clsEvent.EventImportance.Critical, clsEvent.EventID.SysAdminAppInit, "Error loading Assemblies.")
                Exit Try
            End Try

            ' Attempt to get an array of the exported types in the assembly.
            Dim types() As Type
            Try
                ' When asm is Nothing, this call throws. The error is logged,
                ' appendAssemblyDetails adds nothing, and types stays Nothing, so the For Each
                ' below throws into the outer Catch.
                types = asm.GetTypes()
            Catch exh As Exception
                Dim sb As New StringBuilder
                sb.Append("Error getting the types in the loaded Assembly. " & vbCrLf)
                appendAssemblyDetails(sb, asm)
                clsExceptionHandler.HandleError(exh, clsEvent.EventImportance.Critical, clsEvent.EventID.SysAdminAppInit, sb.ToString)
            End Try

            ' Loop through each type.
            Dim typ As Type
            For Each typ In types
                ' When you find one that matches the typeName, exit the loop.
                If typ.Name.Trim.ToUpper = frmName.Trim.ToUpper Then
                    Try
                        ' A failed construction or cast is logged, the placeholder stays in
                        ' newForm, and that placeholder is styled and returned.
                        newForm = CType(System.Activator.CreateInstance(typ), Form)

                    Catch exh As Exception
                        clsExceptionHandler.HandleError(exh, clsEvent.EventImportance.Critical, clsEvent.EventID.SysAdminAppInst, "Error creating instance of Form.")
                        Exit Try
                    End Try

                    Exit For
                End If
            Next typ

            ' Report parameters are written after the form instance exists and before it is
            ' positioned and shown by the caller.
            If frmType.ToUpper = "REPORT" Then
                loadReport(newForm, MenuItem)
            End If

            newForm.Location = pt
            newForm.Size = sz
            newForm.MaximizeBox = False
            newForm.MinimizeBox = False
            newForm.ControlBox = False
            newForm.BackColor = Color.White
            newForm.FormBorderStyle = FormBorderStyle.None

            newForm.Focus()

            Return newForm

        Catch exh As Exception
            Dim sb As New StringBuilder
            sb.Append("Base Exception = " & exh.GetBaseException.ToString & vbCrLf)
            If Not exh.InnerException Is Nothing Then
                sb.Append("Inner Exception = " & exh.InnerException.ToString & vbCrLf)
            End If
            sb.Append("Exception Message = " & exh.Message & vbCrLf)
            sb.Append("Exception Source = " & exh.Source & vbCrLf)
            sb.Append("Stack Trace = " & exh.StackTrace & vbCrLf)
            sb.Append(" Target Site Current Method = " & MethodBase.GetCurrentMethod.Name & vbCrLf)
            sb.Append("Target Site = " & exh.TargetSite.Name & vbCrLf)
            sb.Append(vbCrLf)
            ' When an assembly was loaded, its identity is added to the logged text; when asm is
            ' Nothing, the helper returns without adding anything.
            appendAssemblyDetails(sb, asm)
            clsExceptionHandler.HandleError(exh, clsEvent.EventImportance.Critical, clsEvent.EventID.SysAdminAppInit, "Error opening the form/report." & vbCrLf & sb.ToString)
            Exit Function
        End Try

    End Function

    ''' <summary>Appends the loaded assembly's name, location and code base to an error text; nothing when no assembly was loaded.</summary>
    Private Shared Sub appendAssemblyDetails(ByVal sb As StringBuilder, ByVal asm As Assembly)
        If asm Is Nothing Then Exit Sub
        sb.Append("Assembly loaded = " & asm.FullName & vbCrLf)
        sb.Append("Assembly Location = " & asm.Location & vbCrLf)
        sb.Append("Assembly Codebase = " & asm.CodeBase & vbCrLf)
        sb.Append(asm.ToString & vbCrLf)
    End Sub

    ''' <summary>
    ''' Looks up the report linked to a menu item with spGetSelMenuReport. It then serializes a
    ''' clsReportSer holding that ReportName and the menu item to the file named by serReportParam
    ''' in the application base directory. Because it is Shared, it reads the settings file location
    ''' from AppSettings itself. Errors before serialization are logged and no file is written.
    ''' </summary>
    Public Shared Sub loadReport(ByVal objForm As Form, ByVal menuitem As String)
        Dim dr As SqlDataReader
        Try


            ' Create Database object for 'Metadata Instance' connection.
            Dim db As Database = DatabaseFactory.CreateDatabase("Metadata Instance")

            'Retrieve the application ID from the serialized user entries.
            Dim strUserSettingsFileDir As String = ConfigurationSettings.AppSettings("UserSettingsFileDir")
            Dim strUserSettingsFileName As String = ConfigurationSettings.AppSettings("UserSettingsFileName")
            Dim objVar As UserVariables

            objVar = clsSerialize.deSerializeUserVariables(strUserSettingsFileDir & strUserSettingsFileName)

            Dim strSQL As String = "spGetSelMenuReport"

            ' Create sqlCommand object for stored proc.
            Dim dbCommandWrapper As DBCommandWrapper = db.GetStoredProcCommandWrapper(strSQL)

            ' Add an InParameter to sqlCommand object.
            dbCommandWrapper.AddInParameter("@pcSelectedMenuItem", DbType.String, menuitem)
            dbCommandWrapper.AddInParameter("@pnApplicationID", DbType.Int32, objVar.ApplicationID)

            ' A command timeout of 0 removes the time limit for this query, unlike the
            ' CommandTimeout setting used by the other commands.
            dbCommandWrapper.CommandTimeout = 0

            Dim viewerName As String
            Dim reportName As String
            Try
                dr = CType(db.ExecuteReader(dbCommandWrapper), SqlDataReader)
                dbCommandWrapper.Dispose()
            Catch exh As Exception
                clsExceptionHandler.HandleError(exh, clsEvent.EventImportance.Critical, clsEvent.EventID.DBErrors, "Error executing the stored procedure. Stored Procedure name = " & strSQL)
            End Try

            ' As in displayMenuItemForm, the last row decides and the null test looks at column 0.
            ' With no rows, reportName stays Nothing and is serialized that way.
            If dr.HasRows Then
                Do While dr.Read
                    ' The ReportName column is the value serialized. The ViewerName column is
                    ' read into viewerName.
                    reportName = CStr(IIf(dr.IsDBNull(0), "", dr.Item("ReportName")))
                    viewerName = CStr(IIf(dr.IsDBNull(0), "", dr.Item("ViewerName")))
                Loop
            End If

            Dim rptObj As New clsReportSer
            rptObj.ReportName = reportName
            rptObj.MenuItem = menuitem
            ' The path is the base directory joined to the setting, so serReportParam must be a
            ' file name or a relative path; every report opened uses this same path.
            Dim FileName As String = System.AppDomain.CurrentDomain.BaseDirectory.ToString & System.Configuration.ConfigurationSettings.AppSettings("serReportParam")

            Try
                ' A serialization failure is logged, and Exit Try moves on to closing the
                ' connection.
                clsSerialize.serializeReportParams(rptObj, FileName)

            Catch exh As Exception
                clsExceptionHandler.HandleError(exh, clsEvent.EventImportance.Critical, clsEvent.EventID.SerializationErrors, "Error serializing the report name to file.")
                Exit Try
            End Try

            If Not dbCommandWrapper.Command.Connection Is Nothing Then
                dbCommandWrapper.Command.Connection.Close()
            End If

        Catch exh As Exception
            clsExceptionHandler.HandleError(exh, clsEvent.EventImportance.Critical, clsEvent.EventID.SysAdminAppInit, "Error fetching the report details and serializing the report name to file.")
            Exit Sub
        End Try
    End Sub

    Private Function addNewDB(ByVal strFName As String, ByVal strFPath As String, ByVal strCommand As String) As Boolean
        Try
            Dim blnSuccess As Boolean
            Dim objVar As UserVariables = clsSerialize.deSerializeUserVariables(strFileDir & strFileName)

            ' Create Database object for 'SystemData Instance' connection.
            Dim db As Database = DatabaseFactory.CreateDatabase("SystemData Instance")
            Dim strSQL As String = "spADDnSaveAsDB"

            ' Create sqlCommand object for stored proc.
            Dim dbCommandWrapper As DBCommandWrapper = db.GetStoredProcCommandWrapper(strSQL)
            dbCommandWrapper.CommandTimeout = CInt(ConfigurationSettings.AppSettings("CommandTimeout"))
            dbCommandWrapper.AddInParameter("@cApplicationAbbrv", DbType.String, objVar.ApplicationAbbrv)
            dbCommandWrapper.AddInParameter("@cFileName", DbType.String, strFName)
            dbCommandWrapper.AddInParameter("@cFilePath", DbType.String, strFPath)
            dbCommandWrapper.AddInParameter("@nUserID", DbType.Int32, objVar.UserID)
            ' The procedure's backup folder is DBBackups under the application base directory,
            ' sent with a trailing backslash.
            dbCommandWrapper.AddInParameter("@cBAkFilePath", DbType.String, System.AppDomain.CurrentDomain.BaseDirectory & "DBBackups\")
            dbCommandWrapper.AddInParameter("@cCommand", DbType.String, strCommand)
            ' The output sizes cap the text the procedure can return: 1000 characters for the
            ' message and 100 for each database name.
            dbCommandWrapper.AddOutParameter("@blnSuccess", DbType.Boolean, 1)
            dbCommandWrapper.AddOutParameter("@cErrorMsg", DbType.String, 1000)
            dbCommandWrapper.AddOutParameter("@cDBName", DbType.String, 100)
            dbCommandWrapper.AddOutParameter("@cTempDBName", DbType.String, 100)
            ' Timeout is assigned twice. This later value from intCommandTimeout is the one the
            ' command uses, and both values come from the CommandTimeout setting.
            dbCommandWrapper.CommandTimeout = intCommandTimeout

            Dim strDBName As String
            Dim strErrMsg As String
            Dim strTempDBName As String
            Try
                ' ExecuteScalar only runs the procedure here. Its return value is ignored, and the
                ' outcome is read from the output parameters below.
                db.ExecuteScalar(dbCommandWrapper)
                dbCommandWrapper.Dispose()
            Catch exh As Exception
                clsExceptionHandler.HandleError(exh, clsEvent.EventImportance.Critical, clsEvent.EventID.DBErrors, "Error executing the stored procedure. Stored Procedure Name = " & strSQL)
            End Try

            blnSuccess = CBool(dbCommandWrapper.GetParameterValue("@blnSuccess"))
            strErrMsg = CStr(dbCommandWrapper.GetParameterValue("@cErrorMsg"))
            ' Throwing moves control to this function's own Catch before any configuration change
            ' is made, so the connection strings keep their old databases.
            If Not blnSuccess Then
                Throw New Exception(strErrMsg)
            End If
            strDBName = CStr(dbCommandWrapper.GetParameterValue("@cDBName"))
            strTempDBName = CStr(dbCommandWrapper.GetParameterValue("@cTempDBName"))

            ' Point the connection strings at the new database.
            Dim dbSettings As New Microsoft.Practices.EnterpriseLibrary.Data.Configuration.DatabaseSettings
            dbSettings = CType(Microsoft.Practices.EnterpriseLibrary.Configuration.ConfigurationManager.GetConfiguration("dataConfiguration"), Microsoft.Practices.EnterpriseLibrary.Data.Configuration.DatabaseSettings)
            ' Entries are found by the ApplicationAbbrv prefix: "WIA" selects "WIADB Sql
            ' Connection String" and "WIATempDB Sql Connection String". Only their Database
            ' parameter changes, and all other parameters stay as configured.
            dbSettings.ConnectionStrings(objVar.ApplicationAbbrv & "DB Sql Connection String").Parameters("Database").Value = strDBName
            dbSettings.ConnectionStrings(objVar.ApplicationAbbrv & "TempDB Sql Connection String").Parameters("Database").Value = strTempDBName
            ' Writing the dataConfiguration section back stores the new database names in the
            ' configuration.
            Microsoft.Practices.EnterpriseLibrary.Configuration.ConfigurationManager.WriteConfiguration("dataConfiguration", dbSettings)

            ' On success the procedure's @cErrorMsg text is still shown to the user.
            MsgBox(strErrMsg)

            If Not dbCommandWrapper.Command.Connection Is Nothing Then
                dbCommandWrapper.Command.Connection.Close()
            End If

            Return blnSuccess

        Catch exh As Exception
            clsExceptionHandler.HandleError(exh, clsEvent.EventImportance.Critical, clsEvent.EventID.SysAdminAppInit, "Error creating the new database.")
        End Try
    End Function

    ' Exporting performance group definitions and participants
    Public Function doExportPerformanceGroups(ByVal menuItemText As Object) As Boolean
        Dim SRFile As System.IO.StreamWriter
        Dim strLine As String
        Dim ctr As Integer
        Dim countQuery As String
        Dim PGQuery As String
        Dim dbCommandWrapper As DBCommandWrapper
        Dim res As Boolean = False
        ' Only Yes continues; No and Cancel skip everything. The export chooses the WIA or LX
        ' procedures by ApplicationAbbrv and writes one Count_<name>.txt per non-empty result set
        ' of the count procedure. It then writes one <group>.txt per performance group, all into a
        ' new timestamped folder. Every abort jumps to ExportProcedureReturn and skips the
        ' completion message.
        If MsgBox("Do you wish to export performance groups ?", CType((MsgBoxStyle.YesNoCancel + MsgBoxStyle.Question), MsgBoxStyle), "Export Performance Groups") = MsgBoxResult.Yes Then
            Application.DoEvents()
            Dim outputDir As String = System.Windows.Forms.Application.UserAppDataPath

            'Retrieve the application ID from the serialized user entries.
            Dim objVar As UserVariables
            objVar = clsSerialize.deSerializeUserVariables(strFileDir & strFileName)

            Dim TableNames() As String
            Dim regKey As RegistryKey
            Dim db As Database

            ' OpenSubKey returns Nothing when the key is absent, which keeps UserAppDataPath as
            ' the output root.
            regKey = Registry.LocalMachine.OpenSubKey("SOFTWARE\\DRVS", False)

            If Not regKey Is Nothing Then
                ' When the "Program Directory" value is missing, GetValue returns the default 0,
                ' so CStr gives "0" and the export folder becomes relative to the current
                ' directory.
                outputDir = CStr(regKey.GetValue("Program Directory", 0))
                regKey.Close()
            Else
                MsgBox("Could not locate DRVS registry key, defaulting to Application User Data Path", MsgBoxStyle.Information, "DRVS Registry Key Not Found")
                Application.DoEvents()
            End If

            Try
                ' The abbreviation is compared upper-cased. Each branch sets the connection, the
                ' two procedures, and the file names given to the count result sets in order.
                If objVar.ApplicationAbbrv.ToUpper = "WIA" Then
                    ' Create Database object for 'WIADB Instance' connection.
                    db = DatabaseFactory.CreateDatabase("WIADB Instance")
                    PGQuery = "spGetWIAPerformanceGroups"
                    countQuery = "spGetWIAParticipantExiter"
                    TableNames = Split("Adult_Participant,DW_Participant,NEG_Participant,Y_Participant,Adult_Exiter,DW_Exiter,NEG_Exiter,Y_Exiter", ",")
                ElseIf objVar.ApplicationAbbrv.ToUpper = "LX" Then
                    ' Create Database object for 'LXDB Instance' connection.
                    db = DatabaseFactory.CreateDatabase("LXDB Instance")
                    PGQuery = "spGetLXPerformanceGroups"
                    countQuery = "spGetLXParticipantExiter"
                    TableNames = Split("Participant,Exiter", ",")
                Else
                    MsgBox("Unknown database: " & objVar.ApplicationAbbrv.ToUpper & ", aborting export.", MsgBoxStyle.Exclamation, "Unknown Database")
                    GoTo ExportProcedureReturn
                End If

                outputDir = outputDir.Trim
                ' Adding a backslash only when it is missing means "C:\Prog" and "C:\Prog\" both
                ' give "C:\Prog\Performance Groups Export".
                If Not Right(outputDir, 1) = "\" Then
                    outputDir &= "\"
                End If
                outputDir &= "Performance Groups Export"
                ' Check existence of export directory, create it if not.
                If Dir(outputDir, FileAttribute.Directory) = "" Then
                    MkDir(outputDir)
                End If

                ' The MM_dd_yyyy_HH_mm_ss stamp gives each run its own folder, so the File.Exists
                ' checks below only trip on names that collide within one run.
                outputDir &= "\" & Format(Now, "MM_dd_yyyy_HH_mm_ss")
                MkDir(outputDir)
                dbCommandWrapper = db.GetStoredProcCommandWrapper(countQuery)
                dbCommandWrapper.CommandTimeout = intCommandTimeout

                Dim countSet As DataSet

                Try
                    ' ExecuteDataSet returns every result set of the count procedure as a table,
                    ' in the order the procedure produces them.
                    countSet = CType(db.ExecuteDataSet(dbCommandWrapper), DataSet)

                    dbCommandWrapper.Dispose()
                Catch exh As Exception
                    clsExceptionHandler.HandleError(exh, clsEvent.EventImportance.Critical, clsEvent.EventID.DBErrors, "Error executing the stored procedure. Stored Procedure name = " & PGQuery)
                    GoTo ExportProcedureReturn
                End Try

                Dim columnCounter As Integer
                ctr = 0

                Dim tabl As DataTable
                Dim colm As DataColumn
                ' Cycle through each retrieved result set.
                For Each tabl In countSet.Tables
                    ' Empty result sets produce no file but still advance ctr below, so each file
                    ' name stays tied to its result set position.
                    If tabl.Rows.Count > 0 Then
                        Dim newTable As String
                        ' Assign file names from the predefined list if possible, otherwise use 
                        ' table name.
                        If ctr - 1 < UBound(TableNames) Then
                            newTable = TableNames(ctr)
                        Else
                            newTable = tabl.TableName
                        End If

                        ' An existing file with the same name aborts the whole export, and files
                        ' already written stay in place.
                        If Not File.Exists(outputDir & "\" & "Count_" & newTable & ".txt") Then
                            SRFile = New System.IO.StreamWriter(outputDir & "\" & "Count_" & newTable & ".txt")
                        Else
                            MsgBox("File State Error: Invalid file state, aborting export.", MsgBoxStyle.Exclamation, "File State Error")
                            GoTo ExportProcedureReturn
                        End If
                        Dim countRow As DataRow
                        For Each countRow In tabl.Rows
                            ' Column by column, begin export.
                            For Each colm In tabl.Columns
                                ' Only columns before the last three are written. With 8 columns,
                                ' ordinals 0 to 4 are exported, and Exit For stops at ordinal 5.
                                If colm.Ordinal < tabl.Columns.Count - 3 Then
                                    ' Every value is preceded by a comma and a null adds nothing
                                    ' after it, so the values A, null, C build ",A,,C".
                                    strLine &= ","

                                    If Not countRow.IsNull(colm) Then
                                        strLine = strLine & countRow.Item(colm)
                                    End If
                                Else
                                    Exit For
                                End If
                            Next

                            ' Replace with count 1 removes only the first comma, so ",A,,C"
                            ' becomes "A,,C".
                            SRFile.Write(Replace(strLine, ",", "", , 1) & vbCrLf)

                            strLine = ""
                        Next

                        SRFile.Close()
                    End If
                    ctr += 1
                    tabl.Dispose()
                Next

                ' Retrieve field names for peformance groups report.
                dbCommandWrapper = db.GetStoredProcCommandWrapper(PGQuery)
                dbCommandWrapper.CommandTimeout = intCommandTimeout

                Dim dr As SqlDataReader
                Try
                    dr = CType(db.ExecuteReader(dbCommandWrapper), SqlDataReader)

                    dbCommandWrapper.Dispose()
                Catch exh As Exception
                    clsExceptionHandler.HandleError(exh, clsEvent.EventImportance.Critical, clsEvent.EventID.DBErrors, "Error executing the stored procedure. Stored Procedure name = " & PGQuery)
                    GoTo ExportProcedureReturn
                End Try

                If dr.HasRows Then
                    ' The last column holds the group name. Rows are written with every column, so
                    ' the name also ends each exported line.
                    Dim PGNameIndex As Integer = dr.FieldCount - 1
                    Dim doRead As Boolean = dr.Read
                    ' doRead carries the reader's position between the two loops. The inner loop
                    ' advances it, and when a group ends on a row with a different name, the outer
                    ' loop starts the next group on that already-read row.
                    While doRead
                        ' Make sure PGName is not null.
                        If Not dr.IsDBNull(PGNameIndex) Then
                            Dim PGName As String

                            PGName = dr.GetString(PGNameIndex).Trim
                            Dim newName As String
                            ' Create name for text file.
                            newName = PGName.Replace(" ", "_").Replace("\", "_").Replace("/", "_")
                            If Not File.Exists(outputDir & "\" & newName & ".txt") Then
                                SRFile = New System.IO.StreamWriter(outputDir & "\" & newName & ".txt")
                            Else
                                MsgBox("File State Error: Invalid file state, aborting export.", MsgBoxStyle.Exclamation, "File State Error")
                                dr.Close()
                                GoTo ExportProcedureReturn
                            End If
                            ' Process all rows part of same PG.
                            While PGName = dr.GetString(PGNameIndex).Trim
                                ' PGNameIndex is the last ordinal, so this inclusive loop covers
                                ' every column. Each non-null value goes through
                                ' frmExportWorksheet.csvField before being appended.
                                For columnCounter = 0 To PGNameIndex
                                    strLine &= ","

                                    If Not dr.IsDBNull(columnCounter) Then
                                        strLine = strLine & frmExportWorksheet.csvField(CStr(dr.GetValue(columnCounter)))
                                    End If
                                Next
                                SRFile.Write(Replace(strLine, ",", "", , 1) & vbCrLf)

                                strLine = ""

                                doRead = dr.Read
                                If Not doRead Then
                                    Exit While
                                End If
                            End While
                            SRFile.Close()
                        Else
                            doRead = dr.Read
                        End If
                    End While

                Else
                    MsgBox("No Data available for export, operation cancelled.", MsgBoxStyle.Information, "No Data To Export")
                    GoTo ExportProcedureReturn
                End If
            Catch exh As Exception
                clsExceptionHandler.HandleError(exh, clsEvent.EventImportance.Critical, clsEvent.EventID.SysAdminAppInit, "Error fetching the report details and serializing the report name to file.")
                Exit Function
            End Try
            System.Windows.Forms.Application.DoEvents()
            MsgBox("Export completed." & vbCrLf & vbCrLf & "The exported files are in: " & outputDir, MsgBoxStyle.Information, "Export Completed")
            Application.DoEvents()
            If Not dbCommandWrapper.Command.Connection Is Nothing Then
                dbCommandWrapper.Command.Connection.Close()
            End If
        End If
' Abort paths jump here, past the completion message and the connection close.
ExportProcedureReturn:
    End Function

    ''' <summary>
    ''' Exports LX ETA 9002 and VETS 200 report data to one text file per report, in a new
    ''' timestamped folder under "Labor Exchange Export". Each report runs its own stored procedure
    ''' with the report name, user and role. The first row supplies the state and period end, and
    ''' these are stamped on every line. Each line holds the row number, state, period end, report
    ''' type and the selected values. A failing procedure skips all remaining reports via
    ''' ReportReturn.
    ''' </summary>
    Public Function doLXExport(ByVal menuItemText As Object) As Boolean
        Dim ETA9002File As System.IO.StreamWriter = Nothing
        Dim dbCommandWrapper As DBCommandWrapper
        Dim strLine As String
        Dim ctr As Integer
        Dim ctr1 As Integer
        Dim ctr2 As Integer
        Dim res As Boolean = False
        Dim objVar As UserVariables
        'Retrieve the application ID from the serialized user entries.
        objVar = clsSerialize.deSerializeUserVariables(strFileDir & strFileName)
        Dim reports As String()
        Dim firstValueCol As Integer

        If MsgBox("Do you wish to export ETA 9002 reports ?", CType((MsgBoxStyle.YesNoCancel + MsgBoxStyle.Question), MsgBoxStyle), "Export ETA 9002") = MsgBoxResult.Yes Then
            Application.DoEvents()
            ' A flat list read in steps of 3: the report name sent as ReportName, the type code
            ' used for file names and line layout, and the stored procedure to run. For example,
            ' ctr 3 runs spExec9002BReport for rptETA9002b with type 9002B.
            Dim lxReports() As String = New String() {"rptETA9002a", "9002A", "spExecReport", _
                                         "rptETA9002b", "9002B", "spExec9002BReport", _
                                         "rptETA9002c", "9002C", "spExec9002CReport", _
                                         "rptETA9002d", "9002D", "spExec9002DReport", _
                                         "rptVet200ALver", "200A", "spExecVetsAReport", _
                                         "rptVet200BLver", "200B", "spExecVetsBReport", _
                                         "rptVet200CLver", "200C", "spExecVetsCReport" _
                                    }
            Dim lxSubReports() As String = New String() {"rptETA9002e", "9002E", "spExec9002EReport"}

            ' An ImportFileType of "9002 E", in any case because of ToUpper, exports only the
            ' 9002E report; any other value exports the seven reports above. Both lists start
            ' reading values at column 2.
            If objVar.ImportFileType.ToUpper.Equals("9002 E") Then
                reports = lxSubReports
                firstValueCol = 2
            Else
                reports = lxReports
                firstValueCol = 2
            End If

            Dim outputDir As String = System.Windows.Forms.Application.UserAppDataPath
            Dim regKey As RegistryKey


            ' As in doExportPerformanceGroups, a missing key falls back to UserAppDataPath, a
            ' missing value yields "0", and each run writes into its own timestamped folder.
            regKey = Registry.LocalMachine.OpenSubKey("SOFTWARE\\DRVS", False)

            If Not regKey Is Nothing Then
                outputDir = CStr(regKey.GetValue("Program Directory", 0))
                regKey.Close()
            Else
                MsgBox("Could not locate DRVS registry key, defaulting to Application User Data Path.", MsgBoxStyle.Information, "DRVS Registry Key Not Found")
                Application.DoEvents()
            End If

            outputDir = outputDir.Trim
            If Not Right(outputDir, 1) = "\" Then
                outputDir &= "\"
            End If
            outputDir &= "Labor Exchange Export"

            ' Create export directory if it does not exist.
            If Dir(outputDir, FileAttribute.Directory) = "" Then
                MkDir(outputDir)
            End If

            outputDir &= "\" & Format(Now, "MM_dd_yyyy_HH_mm_ss")
            MkDir(outputDir)
            Dim db As Database

            Try
                ' Create Database object for 'LXDB Instance' connection.
                db = DatabaseFactory.CreateDatabase("LXDB Instance")
                Dim periodEnd As String
                Dim exportName As String
                Dim rptType As String
                Dim repState As String
                ' Iterate through all LX reports.
                For ctr = 0 To reports.GetLength(0) - 1 Step 3
                    dbCommandWrapper = db.GetStoredProcCommandWrapper(reports(ctr + 2))
                    dbCommandWrapper.AddInParameter("ReportName", DbType.StringFixedLength, reports(ctr))
                    dbCommandWrapper.AddInParameter("UserID", DbType.Int32, objVar.UserID)
                    ' The user's RoleID is sent as the UserType parameter.
                    dbCommandWrapper.AddInParameter("UserType", DbType.Int32, objVar.RoleID)
                    dbCommandWrapper.CommandTimeout = intCommandTimeout

                    Dim dr As SqlDataReader
                    Try
                        dr = CType(db.ExecuteReader(dbCommandWrapper), SqlDataReader)
                    Catch exh As Exception
                        clsExceptionHandler.HandleError(exh, clsEvent.EventImportance.Critical, clsEvent.EventID.DBErrors, "Error executing the stored procedure. Stored Procedure name = " & reports(ctr + 2))
                        GoTo ReportReturn
                    End Try

                    If dr.HasRows Then
                        dr.Read()
                        ' A null state is written as the text DB_NULL and a period end that IsDate
                        ' rejects as INVALID_DATE, so every line keeps its four leading fields.
                        If dr.Item("RepState") Is DBNull.Value Then
                            repState = "DB_NULL"
                        Else
                            repState = CStr(dr.Item("RepState"))
                        End If

                        If IsDate(dr.Item("RepPrdEnd")) Then
                            ' The period end is formatted as yyyyMMdd and used both in the file
                            ' name and at the start of every line.
                            periodEnd = Format(CDate(dr.Item("RepPrdEnd")), "yyyyMMdd")
                        Else
                            periodEnd = "INVALID_DATE"
                        End If

                        rptType = reports(ctr + 1)
                        ' VETS reports get a prefix: type 200A gives VETS200A_<period end>_<today
                        ' as MMddyyyy>.txt, while 9002B gives 9002B_<period end>_<today>.txt.
                        If reports(ctr + 1) = "200A" Or reports(ctr + 1) = "200B" Or reports(ctr + 1) = "200C" Then
                            exportName = "VETS" & reports(ctr + 1).Replace(" ", "_")
                        Else
                            exportName = reports(ctr + 1).Replace(" ", "_")
                        End If
                        exportName = exportName & "_" & periodEnd

                        ' Add date reports were exported.
                        exportName = exportName & "_" & Format(Now, "MMddyyyy")

                        If Not File.Exists(outputDir & "\" & exportName & ".txt") Then
                            ETA9002File = New System.IO.StreamWriter(outputDir & "\" & exportName & ".txt")
                        End If

                        ' Define column to stop export. All columns after and including this one
                        ' should be ignored.
                        Dim breakCol As Integer = dr.FieldCount - 11

                        ' Output data from all rows
                        ctr1 = 1
                        Do
                            strLine = ""

                            ' Columns come in value/flag pairs from firstValueCol up to breakCol,
                            ' which is FieldCount - 11. With 20 fields breakCol is 9, so the pairs
                            ' (2,3), (4,5), (6,7) and (8,9) give four values per line.
                            For ctr2 = firstValueCol To breakCol Step 2
                                strLine = strLine & ","

                                If Not dr.IsDBNull(ctr2) Then
                                    If Not (dr.IsDBNull(ctr2 + 1)) Then
                                        ' A value is written only when its flag column equals "0".
                                        ' If the flag differs or either column is null, the
                                        ' position stays empty. String values lose their commas so
                                        ' they cannot split the field; other types are appended in
                                        ' their default string form.
                                        If dr.Item(ctr2 + 1) = "0" Then
                                            If dr.Item(ctr2).GetType().ToString().ToUpper().Equals("SYSTEM.STRING") Then
                                                strLine = strLine & dr.GetString(ctr2).Replace(",", "")
                                            Else
                                                strLine = strLine & dr.Item(ctr2)
                                            End If

                                        Else
                                            strLine = strLine & ""
                                        End If
                                    Else
                                        strLine = strLine & ""
                                    End If
                                End If
                            Next

                            ' Some row numbers get an extra trailing comma depending on report
                            ' type: rows 8 to 14 for 9002C, 22 to 24 for 9002E, 2, 3, 16 and 29
                            ' for 200A and 200B, and 16 and 29 for 200C. All other rows end after
                            ' their last value.
                            Select Case rptType
                                Case "9002C"
                                    Select Case ctr1
                                        Case 8, 9, 10, 11, 12, 13, 14
                                            ' Row 9 with state S, period end P and values A and B
                                            ' is written as "9,S,P,9002C,A,B," including the
                                            ' trailing comma.
                                            ETA9002File.Write(ctr1.ToString & "," & repState & "," & periodEnd & "," & rptType & "," & Replace(strLine, ",", "", , 1) & "," & vbCrLf)
                                        Case Else
                                            ETA9002File.Write(ctr1.ToString & "," & repState & "," & periodEnd & "," & rptType & "," & Replace(strLine, ",", "", , 1) & vbCrLf)
                                    End Select

                                Case "9002E"
                                    Select Case ctr1
                                        Case 22, 23, 24
                                            ETA9002File.Write(ctr1.ToString & "," & repState & "," & periodEnd & "," & rptType & "," & Replace(strLine, ",", "", , 1) & "," & vbCrLf)
                                        Case Else
                                            ETA9002File.Write(ctr1.ToString & "," & repState & "," & periodEnd & "," & rptType & "," & Replace(strLine, ",", "", , 1) & vbCrLf)
                                    End Select


                                Case "200A"
                                    Select Case ctr1
                                        Case 2 To 3
                                            ETA9002File.Write(ctr1.ToString & "," & repState & "," & periodEnd & "," & rptType & "," & Replace(strLine, ",", "", , 1) & "," & vbCrLf)
                                        Case 16
                                            ETA9002File.Write(ctr1.ToString & "," & repState & "," & periodEnd & "," & rptType & "," & Replace(strLine, ",", "", , 1) & "," & vbCrLf)
                                        Case 29
                                            ETA9002File.Write(ctr1.ToString & "," & repState & "," & periodEnd & "," & rptType & "," & Replace(strLine, ",", "", , 1) & "," & vbCrLf)
                                        Case Else
                                            ETA9002File.Write(ctr1.ToString & "," & repState & "," & periodEnd & "," & rptType & "," & Replace(strLine, ",", "", , 1) & vbCrLf)
                                    End Select

                                Case "200B"
                                    Select Case ctr1
                                        Case 2 To 3
                                            ETA9002File.Write(ctr1.ToString & "," & repState & "," & periodEnd & "," & rptType & "," & Replace(strLine, ",", "", , 1) & "," & vbCrLf)
                                        Case 16
                                            ETA9002File.Write(ctr1.ToString & "," & repState & "," & periodEnd & "," & rptType & "," & Replace(strLine, ",", "", , 1) & "," & vbCrLf)
                                        Case 29
                                            ETA9002File.Write(ctr1.ToString & "," & repState & "," & periodEnd & "," & rptType & "," & Replace(strLine, ",", "", , 1) & "," & vbCrLf)
                                        Case Else
                                            ETA9002File.Write(ctr1.ToString & "," & repState & "," & periodEnd & "," & rptType & "," & Replace(strLine, ",", "", , 1) & vbCrLf)
                                    End Select

                                Case "200C"
                                    Select Case ctr1
                                        Case 16
                                            ETA9002File.Write(ctr1.ToString & "," & repState & "," & periodEnd & "," & rptType & "," & Replace(strLine, ",", "", , 1) & "," & vbCrLf)
                                        Case 29
                                            ETA9002File.Write(ctr1.ToString & "," & repState & "," & periodEnd & "," & rptType & "," & Replace(strLine, ",", "", , 1) & "," & vbCrLf)
                                        Case Else
                                            ETA9002File.Write(ctr1.ToString & "," & repState & "," & periodEnd & "," & rptType & "," & Replace(strLine, ",", "", , 1) & vbCrLf)
                                    End Select

                                Case Else
                                    ETA9002File.Write(ctr1.ToString & "," & repState & "," & periodEnd & "," & rptType & "," & Replace(strLine, ",", "", , 1) & vbCrLf)
                            End Select

                            ' ctr1 numbers rows from 1 in reader order. The Do ... Loop While form
                            ' writes the row already read above before calling Read again.
                            ctr1 += 1
                        Loop While dr.Read()
                        ETA9002File.Close()
                        dr.Close()
                    Else
                        ' A report with no rows only shows a message, and the loop continues with
                        ' the next report.
                        MsgBox("No data for report: " & reports(ctr + 1), MsgBoxStyle.Exclamation, "No Data")
                        dr.Close()
                    End If

                Next

                ' After the loop this wrapper belongs to the last report processed, so its
                ' connection is the one closed here.
                If Not dbCommandWrapper.Command.Connection Is Nothing Then
                    dbCommandWrapper.Command.Connection.Close()
                End If

            Catch exh As Exception
                clsExceptionHandler.HandleError(exh, clsEvent.EventImportance.Critical, clsEvent.EventID.SysAdminAppInit, "Error fetching the report details and serializing the report name to file.")
                GoTo ReportReturn
            End Try

            System.Windows.Forms.Application.DoEvents()
            MsgBox("Export completed." & vbCrLf & vbCrLf & _
                            "The exported files are in: " & outputDir, _
                            MsgBoxStyle.Information, "Export Completed")

            Application.DoEvents()
        End If
ReportReturn:
    End Function

    ''' <summary>
    ''' Opens the PDF users guide that matches the menu text, from the Help Documents folder of the
    ''' DRVS program directory. The text is compared upper-cased, so "wia users guide" also matches.
    ''' Any other item is logged as an invalid help menu item and nothing opens.
    ''' </summary>
    Public Function doDRVSDocument(ByVal menuItemText As Object) As Boolean
        Dim strFileToOpen As String
        Dim regKey As RegistryKey
        Try
            regKey = Registry.LocalMachine.OpenSubKey("SOFTWARE\\DRVS", False)
        Catch exh As Exception
            clsExceptionHandler.HandleError(exh, clsEvent.EventImportance.Critical, clsEvent.EventID.SysAdminAppInit, "Error retrieving DRVS registry key")
            GoTo HelpProcReturn
        End Try

        Dim strAppPath As String
        If Not regKey Is Nothing Then
            ' A missing key leaves strAppPath Nothing, so the path below starts at "\Help
            ' Documents\". The Dir check then decides whether the file counts as found.
            strAppPath = CStr(regKey.GetValue("Program Directory", 0))
            regKey.Close()
        Else
            MsgBox("Could not locate DRVS registry key, aborting.", MsgBoxStyle.Information, "DRVS Registry Key Not Found")
            Application.DoEvents()
        End If

        Dim helpItem As String = CStr(menuItemText)
        Select Case helpItem.ToUpper
            Case "WIA USERS GUIDE"
                strFileToOpen = "DRVS WIA Users Guide.pdf"
            Case "LX USERS GUIDE"
                strFileToOpen = "DRVS LX Users Guide.pdf"
            Case Else
                Dim appException As New Exception("Help Menu Error")

                clsExceptionHandler.HandleError(appException, clsEvent.EventImportance.Critical, clsEvent.EventID.SysAdminAppInit, "Error invalid help menu item.")
                GoTo HelpProcReturn
        End Select

        ' open the specified file if it could be found
        If Dir(strAppPath & "\Help Documents\" & strFileToOpen) = "" Then
            MsgBox("Could not find specified file: " & vbCrLf & _
                            strAppPath & "\Help Documents\" & strFileToOpen & _
                            vbCrLf & vbCrLf & ", aborting", MsgBoxStyle.Information, "Could Not Find File")
        Else
            Try
                ' The file opens in whatever application Windows associates with .pdf. Mono no
                ' longer hands a document to the desktop's opener itself, so there xdg-open is asked.
                If Environment.OSVersion.Platform = PlatformID.Unix Then
                    ' Backslashes become forward slashes, and the path is quoted so that names
                    ' with spaces, such as "Help Documents", stay a single argument.
                    Process.Start("xdg-open", """" & (strAppPath & "\Help Documents\" & strFileToOpen).Replace("\"c, "/"c) & """")
                Else
                    Process.Start(strAppPath & "\Help Documents\" & strFileToOpen)
                End If
            Catch exc As Exception
                clsExceptionHandler.HandleError(exc, clsEvent.EventImportance.Critical, clsEvent.EventID.SysAdminAppInit, "Error launching help documentation application (word, excel, pdf, etc.)")
                GoTo HelpProcReturn
            Finally
                System.Windows.Forms.Application.DoEvents()
            End Try
        End If
        System.Windows.Forms.Application.DoEvents()
        ' Every path returns False, including those that jump to HelpProcReturn, because the
        ' function's default value is False.
        Return False
HelpProcReturn:

    End Function

    ''' <summary>
    ''' Draws the LX DEV sample. When getDEVCount finds existing rows, the confirmation warns that
    ''' the previous sample will be overwritten. After OK in frmMessageDlg it runs
    ''' spLXAddDEVParticipants with the user ID and abbreviation. Every path returns False, and the
    ''' outcome is reported only through message boxes.
    ''' </summary>
    Public Function doDEVSample(ByVal menuItemText As Object) As Boolean
        Dim frmMessage As New frmMessageDlg
        Dim strCmd As String
        Dim objVar As UserVariables
        objVar = clsSerialize.deSerializeUserVariables(strFileDir & strFileName)

        ' Create Database object for "<Abbr>DB Instance" connection.
        Dim db As Database = DatabaseFactory.CreateDatabase(objVar.ApplicationAbbrv & "DB Instance")

        ' Only LX sets the message and the procedure name; for any other abbreviation strCmd stays
        ' Nothing when the command wrapper is built below.
        If objVar.ApplicationAbbrv = "LX" Then
            If getDEVCount() > 0 Then
                frmMessage.strMessage = "DEV Sampling. Previous sample will be overwritten. Are you sure?"
            Else
                frmMessage.strMessage = "Sampling DEV. Press OK to continue?"
            End If
            strCmd = "spLXAddDEVParticipants"
        End If

        Dim dbCommandWrapper As DBCommandWrapper = db.GetStoredProcCommandWrapper(strCmd)
        dbCommandWrapper.AddInParameter("@pnUserID", DbType.Int32, objVar.UserID)
        dbCommandWrapper.AddInParameter("@pcApplicationAbbrv", DbType.String, objVar.ApplicationAbbrv)
        'add the command timeout
        dbCommandWrapper.CommandTimeout = intCommandTimeout

        Try
            If frmMessage.ShowDialog() = DialogResult.OK Then
                Try
                    db.ExecuteNonQuery(dbCommandWrapper)
                    dbCommandWrapper.Dispose()
                    MsgBox("DEV Sample has been drawn.")
                Catch exh As Exception
                    clsExceptionHandler.HandleError(exh, clsEvent.EventImportance.Critical, clsEvent.EventID.DBErrors, "Error executing the stored procedure or the stored procedure returned an error. Stored Procedure Name: " & strCmd)
                    MsgBox("Sampling failed.")
                End Try

                doDEVSample = False

            Else
                doDEVSample = False
            End If
        Catch exh As Exception
            clsExceptionHandler.HandleError(exh, clsEvent.EventImportance.Critical, clsEvent.EventID.SysAdminAppInit, "Error in procedure to draw sample.")
        End Try
        ' Runs after the dialog whether or not the procedure was executed.
        If Not dbCommandWrapper.Command.Connection Is Nothing Then
            dbCommandWrapper.Command.Connection.Close()
        End If

    End Function

    ''' <summary>
    ''' Returns the RecCount of the last row from sp&lt;Abbr&gt;GetDEVRowCount (spWIAGetDEVRowCount
    ''' for WIA), or 0 when no rows come back. With no declared return type it returns Object. After
    ''' a logged error it returns Nothing, which the callers' &gt; 0 test treats as zero, so no
    ''' overwrite warning is shown.
    ''' </summary>
    Private Function getDEVCount()

        Try
            Dim objVar As UserVariables
            objVar = clsSerialize.deSerializeUserVariables(strFileDir & strFileName)

            Dim strSQL As String = "sp" & objVar.ApplicationAbbrv & "GetDEVRowCount"
            Dim recordCount As Integer = 0

            ' Create Database object for "<Abbr>DB Instance" connection.
            Dim db As Database = DatabaseFactory.CreateDatabase(objVar.ApplicationAbbrv & "DB Instance")

            Dim dbCommandWrapper As DBCommandWrapper = db.GetStoredProcCommandWrapper(strSQL)
            dbCommandWrapper.CommandTimeout = intCommandTimeout

            Dim rdr As SqlDataReader
            Try
                rdr = CType(db.ExecuteReader(dbCommandWrapper), SqlDataReader)

                dbCommandWrapper.Dispose()
            Catch exh As Exception
                clsExceptionHandler.HandleError(exh, clsEvent.EventImportance.Critical, clsEvent.EventID.DBErrors, "Error in executing the stored procedure.")
            End Try

            If rdr.HasRows Then
                Do While rdr.Read
                    recordCount = CInt(rdr.Item("RecCount"))
                Loop
            End If

            rdr.Close()

            Return recordCount

        Catch exh As Exception
            clsExceptionHandler.HandleError(exh, clsEvent.EventImportance.Critical, clsEvent.EventID.SysAdminAppInit, "Error in procedure to get DEV counts.")
        End Try
    End Function

    ''' <summary>
    ''' Asks for confirmation, runs sp&lt;Abbr&gt;SRDExport with the user ID, and passes the
    ''' returned DataSet to createSRDExportFile. A success message appears only when that call
    ''' returns True, and every path returns False.
    ''' </summary>
    Public Function doWIASRDExport(ByVal menuItemText As Object) As Boolean
        Dim frmMessage As New frmMessageDlg
        Dim strCmd As String
        Dim objVar As UserVariables
        objVar = clsSerialize.deSerializeUserVariables(strFileDir & strFileName)

        ' Create Database object for "<Abbr>DB Instance" connection.
        Dim db As Database = DatabaseFactory.CreateDatabase(objVar.ApplicationAbbrv & "DB Instance")

        frmMessage.strMessage = "WIASRD Export. Press OK to continue?"

        ' With abbreviation WIA this builds the name spWIASRDExport.
        strCmd = "sp" & objVar.ApplicationAbbrv & "SRDExport"

        Dim dbCommandWrapper As DBCommandWrapper = db.GetStoredProcCommandWrapper(strCmd)
        dbCommandWrapper.AddInParameter("@pnUserID", DbType.Int32, objVar.UserID)
        'add the command timeout
        dbCommandWrapper.CommandTimeout = intCommandTimeout

        Try
            Dim retVal As Boolean

            If frmMessage.ShowDialog() = DialogResult.OK Then
                Dim ds As DataSet

                Try
                    ds = CType(db.ExecuteDataSet(dbCommandWrapper), DataSet)
                    dbCommandWrapper.Dispose()
                Catch exh As Exception
                    clsExceptionHandler.HandleError(exh, clsEvent.EventImportance.Critical, clsEvent.EventID.DBErrors, "Error executing the stored procedure or the stored procedure returned an error. Stored Procedure Name: " & strCmd)
                End Try
                retVal = createSRDExportFile(ds)

                If retVal = True Then
                    MsgBox("WIASRD file exported successfully.")
                End If

                doWIASRDExport = False

            Else
                doWIASRDExport = False
            End If
        Catch exh As Exception
            clsExceptionHandler.HandleError(exh, clsEvent.EventImportance.Critical, clsEvent.EventID.SysAdminAppInit, "Error in procedure to draw sample.")
        End Try
        If Not dbCommandWrapper.Command.Connection Is Nothing Then
            dbCommandWrapper.Command.Connection.Close()
        End If

    End Function

    ''' <summary>
    ''' Writes the record table of the SRD export DataSet to
    ''' &lt;SRDFilePath&gt;WIASRD_Export\&lt;StCode&gt;_&lt;ProgYr&gt;_WIASRD_&lt;date&gt;.txt.
    ''' Table 0 must supply StCode and ProgYr in its first row, and table 1 holds the records. When
    ''' either table is empty, it returns False without writing. Each record becomes one
    ''' comma-separated line of all its columns in ordinal order.
    ''' </summary>
    Private Function createSRDExportFile(ByVal ds As DataSet) As Boolean
        Dim retVal As Boolean

        Dim strProgYr As String
        Dim strStCode As String
        Dim today As String
        Dim rowCtr As Integer
        Dim fieldCtr As Short
        Dim maxFldCtr As Integer


        Dim objUserConfig As New clsUserConfig


        retVal = True

        Dim exportPath As String = objUserConfig.SRDFilePath.Trim
        Dim dtSRDHead As DataTable
        Dim dtSRDRecord As DataTable
        Dim sbData As StringBuilder
        Dim drSRD As DataRow
        Dim fileStreamSRD As FileStream
        Dim fileWriterSRD As StreamWriter
        Dim exportFile As String

        ' Slashes are removed from the current culture's short date, so the date part of the file
        ' name follows the machine's date format.
        today = DateTime.Now.ToShortDateString.Replace("/", "")

        ' A dataset that is Nothing or has fewer than two tables skips all writing while retVal
        ' stays True.
        If Not ds Is Nothing AndAlso ds.Tables.Count > 1 Then
            If Not ds.Tables(0) Is Nothing AndAlso ds.Tables(0).Rows.Count > 0 Then
                dtSRDHead = ds.Tables(0)
            Else
                retVal = False
            End If
            If Not ds.Tables(1) Is Nothing AndAlso ds.Tables(1).Rows.Count > 0 Then
                dtSRDRecord = ds.Tables(1)
            Else
                retVal = False
            End If

            If retVal Then
                sbData = New StringBuilder
                rowCtr = 0

                strStCode = CStr(dtSRDHead.Rows(0).Item("StCode"))
                strProgYr = CStr(dtSRDHead.Rows(0).Item("ProgYr"))

                ' SRDFilePath is joined with no separator, so it needs a trailing backslash for
                ' WIASRD_Export to become a subfolder.
                exportPath = exportPath & "WIASRD_Export" & "\"
                If Not Directory.Exists(exportPath) Then
                    Directory.CreateDirectory(exportPath)
                End If

                exportFile = strStCode & "_" & strProgYr & "_WIASRD_" & today & ".txt"
                ' An earlier export for the same state, program year and date is deleted and
                ' written again from scratch.
                If File.Exists(exportPath & exportFile) Then
                    File.Delete(exportPath & exportFile)
                End If

                fileStreamSRD = New FileStream(exportPath & exportFile, FileMode.Create)
                fileWriterSRD = New StreamWriter(fileStreamSRD)

                For Each drSRD In dtSRDRecord.Rows
                    sbData.Length = 0
                    maxFldCtr = drSRD.ItemArray.Length
                    For fieldCtr = 0 To maxFldCtr - 1
                        sbData.Append(frmExportWorksheet.csvField(drSRD.Item(fieldCtr).ToString))
                        ' Inside this loop fieldCtr is always below maxFldCtr, so every field,
                        ' including the last, is followed by a comma: values A, B and C produce
                        ' "A,B,C,".
                        If fieldCtr < maxFldCtr Then
                            sbData.Append(",")
                        End If
                    Next

                    fileWriterSRD.WriteLine(sbData.ToString)
                    rowCtr = rowCtr + 1

                    ' Flushing after rows 1000, 2000 and so on pushes buffered text to disk during
                    ' long exports. The Flush and Close after the loop write whatever remains.
                    If rowCtr Mod 1000 = 0 Then
                        fileWriterSRD.Flush()
                    End If

                Next

                fileWriterSRD.Flush()
                fileWriterSRD.Close()

            End If
        End If

        Return retVal

    End Function

    Public Function doWIADEVBasicSample(ByVal menuItemText As Object) As Boolean
        Dim frmMessage As New frmMessageDlg
        Dim strCmd As String
        Dim objVar As UserVariables
        objVar = clsSerialize.deSerializeUserVariables(strFileDir & strFileName)

        ' Create Database object for "<Abbr>DB Instance" connection.
        Dim db As Database = DatabaseFactory.CreateDatabase(objVar.ApplicationAbbrv & "DB Instance")

        ' Only WIA sets the message and the procedure, in the same way that doDEVSample handles
        ' LX.
        If objVar.ApplicationAbbrv = "WIA" Then
            If getDEVCount() > 0 Then
                frmMessage.strMessage = "WIA DEV Basic (" & objVar.MIName & ") Sampling. Previous DEV sample will be overwritten. Are you sure?"
            Else
                frmMessage.strMessage = "WIA DEV Basic (" & objVar.MIName & ") Sampling DEV. Press OK to continue?"
            End If
            strCmd = "spWIAAddDEVParticipants"
        End If

        Dim dbCommandWrapper As DBCommandWrapper = db.GetStoredProcCommandWrapper(strCmd)
        dbCommandWrapper.AddInParameter("@pnUserID", DbType.Int32, objVar.UserID)
        dbCommandWrapper.AddInParameter("@pcApplicationAbbrv", DbType.String, objVar.ApplicationAbbrv)
        ' @psPSUType is passed with direction InputOutput, and its starting value comes from the
        ' MIName property of the settings object.
        dbCommandWrapper.AddParameter("@psPSUType", DbType.String, ParameterDirection.InputOutput, "", DataRowVersion.Default, objVar.MIName)
        dbCommandWrapper.AddOutParameter("@psUserMessage", DbType.String, 1500)
        dbCommandWrapper.AddInParameter("@psBreakPoint", DbType.String, Nothing)
        'add the command timeout
        dbCommandWrapper.CommandTimeout = intCommandTimeout

        Try
            If frmMessage.ShowDialog() = DialogResult.OK Then
                Try
                    db.ExecuteNonQuery(dbCommandWrapper)

                Catch exh As Exception
                    clsExceptionHandler.HandleError(exh, clsEvent.EventImportance.Critical, clsEvent.EventID.DBErrors, "Error executing the stored procedure or the stored procedure returned an error. Stored Procedure Name: " & strCmd)
                    MsgBox("Sampling failed.")
                    ' A GoTo out of the Catch still runs the Finally block below, so the
                    ' connection is closed before reaching ExportProcedureReturn.
                    GoTo ExportProcedureReturn
                End Try
                dbCommandWrapper.Dispose()

                Dim objMsg As Object = dbCommandWrapper.GetParameterValue("@psUserMessage")

                ' A DBNull or empty @psUserMessage falls back to the fixed "Sample Drawn." text;
                ' otherwise the procedure's own message is shown.
                If Not IsDBNull(objMsg) AndAlso CStr(objMsg) <> "" Then
                    MsgBox(objMsg, MsgBoxStyle.Information, "Sample Drawn")
                Else
                    MsgBox("Sample Drawn.", MsgBoxStyle.Information, "Basic Sample.")
                End If

                doWIADEVBasicSample = False

            Else
                doWIADEVBasicSample = False
                dbCommandWrapper.Dispose()
            End If
        Catch exh As Exception
            clsExceptionHandler.HandleError(exh, clsEvent.EventImportance.Critical, clsEvent.EventID.SysAdminAppInit, "Error in procedure to draw sample.")

        Finally
            If Not dbCommandWrapper.Command.Connection Is Nothing Then
                dbCommandWrapper.Command.Connection.Close()
            End If
        End Try
ExportProcedureReturn:

    End Function
End Class
