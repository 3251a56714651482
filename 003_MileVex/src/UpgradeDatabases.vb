Imports Microsoft.Practices.EnterpriseLibrary.Common.Configuration
Imports Microsoft.Practices.EnterpriseLibrary.Data
Imports Microsoft.Practices.EnterpriseLibrary.Data.Configuration
Imports Microsoft.Win32
Imports System.Configuration

Imports System.Data.SqlClient
Imports System
Imports System.IO
Imports System.Text.RegularExpressions
Imports Microsoft.VisualBasic

Public Class UpgradeDatabases
    Implements IDisposable
#Region "Variables"
    ''' <summary>
    ''' Field initializers run in declaration order when the object is created, so these settings
    ''' are read and objUserVar is deserialized before strDBName is looked up below.
    ''' </summary>
    Public strFileDir As String = ConfigurationSettings.AppSettings("UserSettingsFileDir")
    Public strFileName As String = ConfigurationSettings.AppSettings("UserSettingsFileName")
    ''' <summary>
    ''' The directory and file name are joined directly, so the UserSettingsFileDir setting must end
    ''' with a path separator.
    ''' </summary>
    Public objUserVar As UserVariables = clsSerialize.deSerializeUserVariables(strFileDir & strFileName)
    Private strAppVersion As String = GetAppVersion()
    ''' <summary>
    ''' Set only by TestForUpdates; the data and user versions are read there, but only the system
    ''' version is compared.
    ''' </summary>
    Private strSystemDBVersion As String
    Private strDataDBVersion As String
    Private strUserDBVersion As String
    ''' <summary>
    ''' Looked up at construction through GetUserDatabaseName, which reads objUserVar; moving this
    ''' field above objUserVar would leave that reference Nothing and the name unset.
    ''' </summary>
    Private strDBName As String = GetUserDatabaseName()
#End Region

#Region "Dispose()"
    ''' <summary>
    ''' Releases resources used by the class
    ''' </summary>
    Public Overridable Sub Dispose() Implements System.IDisposable.Dispose

    End Sub
#End Region

#Region "TestForUpdates()"
    ''' <summary>
    ''' Tests for updated versions
    ''' </summary>
    ''' <remarks>
    ''' If an updated version of the database exists 
    ''' the user will be presented with the option to 
    ''' upgrade the database to the current version.
    ''' </remarks>
    Public Sub TestForUpdates()
        ' Looks in SystemData's sysobjects catalog for a table named SystemInfo; ExecuteScalar
        ' yields Nothing when no row matches, which is taken to mean the databases have never been
        ' versioned.
        Dim sysDB As Database = DatabaseFactory.CreateDatabase("SystemData Instance")
        Dim strSQL As String = "select id from sysobjects where name ='SystemInfo'"

        Dim obj As Object = sysDB.ExecuteScalar(CommandType.Text, strSQL)

        ' With no SystemInfo table every script is run: the system database first, then the data
        ' database, then the user's database.
        If obj Is Nothing Then
            'There is no record of the database GetDatabaseVersion number in the system.  
            Call ExecuteSystemUpgrades("WIALXSystem")
            Call ExecuteSystemUpgrades("ZalleTiaData")
            Call ExecuteUserDBUpgrades()
        Else
            'Get application and database versions
            strSystemDBVersion = GetDatabaseVersion("WIALXSystem")
            strDataDBVersion = GetDatabaseVersion("ZalleTiaData")
            strUserDBVersion = GetDatabaseVersion(strDBName)

            ' GetDatabaseVersion returns Nothing after any failure, for example an empty result
            ' set, and startup then goes on without upgrading.
            If strSystemDBVersion Is Nothing Then
                'The database version could not be read; continue loading the application
            ElseIf CompareVersionText(strSystemDBVersion, strAppVersion) < 0 Then
                'Execute upgrade scripts to get all databases to current version
                Call ExecuteSystemUpgrades("WIALXSystem")
                ' Only the system database version decides whether to upgrade, and the same three
                ' scripts as a first install are run again.
                Call ExecuteSystemUpgrades("ZalleTiaData")
                Call ExecuteUserDBUpgrades()
            ElseIf CompareVersionText(strSystemDBVersion, strAppVersion) > 0 Then
                MessageBox.Show("The system has detected that you have not installed the latest version of the application. " & _
                            "You will not be able to run the application until you have updated your system. " & _
                            "Please update your system now, or contact your System Administrator for more information.", _
                            "Application Update Required", _
                            MessageBoxButtons.OK, _
                            MessageBoxIcon.Exclamation)
                ' Application.Exit returns to its caller instead of ending the process at once, so
                ' code after TestForUpdates still runs.
                Application.Exit()
            Else
                'Continue loading the application
            End If
        End If


    End Sub
#End Region

#Region "ExecuteSystemUpgrades()"
    ''' <summary>
    ''' Selects the proper database for the current application context and executes the system specific upgrade script.
    ''' </summary>
    ''' <remarks>Does not return any data</remarks>
    Public Sub ExecuteSystemUpgrades(ByVal strDatabaseName As String)
        Dim strFile As String
        Dim strSQL As String
        Dim regKey As Microsoft.Win32.RegistryKey
        regKey = Registry.LocalMachine.OpenSubKey("SOFTWARE\\DRVS", False)
        ' When the key is missing, strFile stays Nothing, so the script path below becomes
        ' relative and is resolved against the process's current directory.
        If Not regKey Is Nothing Then
            ' This value is put directly in front of the script path, so it must end with a
            ' backslash: D:\Prog\ gives D:\Prog\ZalleTia\User Data\Upgrades\UPGRADESystem51.txt.
            strFile = regKey.GetValue("Program Directory", 0)
            regKey.Close()
        Else
            MsgBox("Could not locate DRVS registry key, defaulting to Application User Data Path", MsgBoxStyle.Information, "DRVS Registry Key Not Found")
        End If

        ' Any other database name leaves strFile as the bare directory, so File.OpenRead throws
        ' and the outer handler reports it before any database is opened.
        If strDatabaseName = "WIALXSystem" Then
            strFile = strFile & "ZalleTia\User Data\Upgrades\UPGRADESystem51.txt"
        ElseIf strDatabaseName = "ZalleTiaData" Then
            strFile = strFile & "ZalleTia\User Data\Upgrades\UPGRADEWIAnLXData51.txt"
        End If

        Try

            Dim objStream As FileStream = File.OpenRead(strFile)
            Dim objTextReader As StreamReader = New StreamReader(objStream)
            Dim s As Integer

            strSQL = objTextReader.ReadToEnd
            objTextReader.Close()

            ' Multiline lets ^ match after every line break, so each line starting with GO splits
            ' the script and the GO itself is dropped: text A, a GO line, then text B give two
            ' batches.
            Dim objRegex As Regex = New Regex("^GO", RegexOptions.Multiline)
            Dim strArray() As String = objRegex.Split(strSQL)
            Dim db As Database
            ' Only the system database uses SystemData Instance; every other name, including
            ' ZalleTiaData, runs against MetaData Instance.
            If strDatabaseName = "WIALXSystem" Then
                db = DatabaseFactory.CreateDatabase("SystemData Instance")
            Else
                db = DatabaseFactory.CreateDatabase("MetaData Instance")
            End If

            Dim dbCommand As DBCommandWrapper
            Dim oItem As Object
            ' Walks from index 0 to length minus one, so every piece is sent, including a blank
            ' piece left after a trailing GO.
            For s = strArray.GetLowerBound(0) To strArray.GetLength(0) - 1
                oItem = strArray(s)
                dbCommand = db.GetSqlStringCommandWrapper(oItem)
                ' Each batch has its own handler, so a failing batch is reported and the rest
                ' still run; batches that already ran are not rolled back.
                Try
                    db.ExecuteNonQuery(dbCommand)
                Catch ex As Exception
                    clsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Critical, clsEvent.EventID.GENERAL_ERROR, "Error Executing WIALXSystem Transaction Update")
                End Try
            Next

        Catch ex As Exception
            ' Catches failures outside the batch loop, such as a missing script file or a database
            ' instance that cannot be created.
            clsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Critical, clsEvent.EventID.GENERAL_ERROR, "Error in ExecuteSystemUpgrades Procedure")
        End Try
    End Sub
#End Region

#Region "ExecuteUserDBUpgrades()"
    ''' <summary>
    ''' Executes the upgrade script for the user's application database
    ''' </summary>
    Public Sub ExecuteUserDBUpgrades()
        Dim db As Database
        ' Held as Object, so the comparisons with WIA and LX below are late-bound; this
        ' abbreviation picks both the script and the target database.
        Dim strApplication As Object = objUserVar.ApplicationAbbrv
        Dim strFile As String
        Dim strSQL As String
        Dim regKey As Microsoft.Win32.RegistryKey
        regKey = Registry.LocalMachine.OpenSubKey("SOFTWARE\\DRVS", False)
        If Not regKey Is Nothing Then
            strFile = regKey.GetValue("Program Directory", 0)
            regKey.Close()
        Else
            MsgBox("Could not locate DRVS registry key, defaulting to Application User Data Path", MsgBoxStyle.Information, "DRVS Registry Key Not Found")
        End If
        If strApplication = "WIA" Then
            ' User scripts sit under User Data directly below the program directory, without the
            ' ZalleTia folder that the system scripts use.
            strFile = strFile & "User Data\Upgrades\UPGRADEWIA51.txt"
        ElseIf strApplication = "LX" Then
            strFile = strFile & "User Data\Upgrades\UPGRADELX51.txt"
        End If

        Try
            Dim objStream As FileStream = File.OpenRead(strFile)
            Dim objTextReader As StreamReader = New StreamReader(objStream)

            strSQL = objTextReader.ReadToEnd
            objTextReader.Close()

            Dim objRegex As Regex = New Regex("^GO", RegexOptions.Multiline)
            Dim strArray() As String = objRegex.Split(strSQL)
            Dim s As Integer

            ' Any abbreviation other than WIA uses LXDB Instance, but one that is neither WIA nor
            ' LX has already failed at File.OpenRead.
            If strApplication = "WIA" Then
                db = DatabaseFactory.CreateDatabase("WIADB Instance")
            Else
                db = DatabaseFactory.CreateDatabase("LXDB Instance")
            End If

            Dim dbCommand As DBCommandWrapper
            Dim oItem As Object
            For s = strArray.GetLowerBound(0) To strArray.GetLength(0) - 1
                oItem = strArray(s)
                dbCommand = db.GetSqlStringCommandWrapper(oItem)
                Try
                    db.ExecuteNonQuery(dbCommand)
                Catch ex As Exception
                    clsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Critical, clsEvent.EventID.GENERAL_ERROR, "Error Executing WIALXSystem Transaction Update")
                End Try
            Next
        Catch ex As Exception
            clsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Critical, clsEvent.EventID.GENERAL_ERROR, "Error in ExecuteSystemUpgrades Procedure")
        End Try
    End Sub
#End Region

#Region "GetDatabaseVersion()"
    ''' <summary>
    ''' Runs spGetDatabaseVersion on SystemData with the database name and a tag, which is Sys,
    ''' Meta, or else the user's abbreviation; the first column of the first row is the version.
    ''' </summary>
    Public Function GetDatabaseVersion(ByVal strDatabaseName As String) As String
        Dim dbVersion
        Dim ds As DataSet

        Try
            Dim sysDB As Database = DatabaseFactory.CreateDatabase("SystemData Instance")

            Dim strSQL As String = "spGetDatabaseVersion"
            Dim cmd As DBCommandWrapper = sysDB.GetStoredProcCommandWrapper(strSQL)
            cmd.AddInParameter("@dbName", DbType.String, strDatabaseName)

            If strDatabaseName = "WIALXSystem" Then
                cmd.AddInParameter("@AppAbbrv", DbType.String, "Sys")
            ElseIf strDatabaseName = "ZalleTiaData" Then
                cmd.AddInParameter("@AppAbbrv", DbType.String, "Meta")
            Else
                cmd.AddInParameter("@AppAbbrv", DbType.String, objUserVar.ApplicationAbbrv)
            End If

            ds = sysDB.ExecuteDataSet(cmd)
            ' An empty result set throws here and is caught, so the function returns Nothing.
            dbVersion = ds.Tables(0).Rows.Item(0).Item(0)
        Catch ex As Exception
            clsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Critical, clsEvent.EventID.GENERAL_ERROR, "Error Getting Database Version")
        End Try

        Return dbVersion
    End Function
#End Region

#Region "GetAppVersion()"
    Public Function GetAppVersion() As String
        Return Application.ProductVersion()

    End Function

    Private Function CompareVersionText(ByVal strLeft As String, ByVal strRight As String) As Integer
        Try
            Return New Version(strLeft).CompareTo(New Version(strRight))
        Catch ex As Exception
            ' Text that Version cannot parse, such as Nothing, an empty string or non-numeric
            ' parts, falls back to a culture-aware string comparison.
            Return String.Compare(strLeft, strRight)
        End Try
    End Function
#End Region

#Region "GetUserDatabaseName()"
    ''' <summary>
    ''' Retrieves name of the users database from SystemData
    ''' </summary>
    Public Function GetUserDatabaseName() As String
        ' Gets the name from spGetUserDBSettings using the user's ID and application abbreviation,
        ' taking the first column of the first row.
        Dim strDatabaseName As String
        Dim ds As DataSet
        Try

            Dim sysDB As Database = DatabaseFactory.CreateDatabase("SystemData Instance")
            Dim strSQL As String = "spGetUserDBSettings"
            Dim cmd As DBCommandWrapper = sysDB.GetStoredProcCommandWrapper(strSQL)
            ' This runs during field initialization; if objUserVar is Nothing here, this line
            ' throws and the function returns Nothing.
            cmd.AddInParameter("@nUserID", DbType.String, objUserVar.UserID)
            cmd.AddInParameter("@cApplicationAbbrv", DbType.String, objUserVar.ApplicationAbbrv)
            ds = sysDB.ExecuteDataSet(cmd)

            strDatabaseName = ds.Tables(0).Rows(0).Item(0)
        Catch ex As Exception
            clsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Critical, clsEvent.EventID.STOREDPROCEDURE_EXECUTION_ERROR, "Error Getting Database Version")
        End Try

        Return strDatabaseName
    End Function
#End Region

#Region "CompareVersions()"
    ''' <summary>
    ''' Compares database version to Application version
    ''' </summary>
    Public Function CompareVersions(ByVal strDatabase As String) As Integer
        Dim iReturn As Integer
        ' String.Compare compares text, not numbers: application 5.10 against database 5.9
        ' compares 1 with 9 first, so 5.10 counts as the older version.
        If String.Compare(strAppVersion, strDatabase) = 0 Then
            'Versions are the same
            iReturn = 0
        ElseIf String.Compare(strAppVersion, strDatabase) < 0 Then
            'Application version is less than database version
            iReturn = 1
        Else
            'Application Version is greater than database version
            iReturn = 2
        End If

        Return iReturn
    End Function
#End Region
End Class
