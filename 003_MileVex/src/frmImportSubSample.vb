' Lets the user pick an XML file, reads its whole text and passes it as one string parameter to a
' stored procedure, then reports the outcome in message boxes. The file button fills the file-name
' box and enables the import button. The import handler then calls getXMLStr to read the file and
' loadSubSampletoDB to send the text. The database comes from a user-settings file whose location
' is built from two application settings, and the command timeout comes from a third. An empty
' string back from loadSubSampletoDB means success, and any other string is shown to the user as
' the error.
Imports System.Text
Imports System.IO
Imports Microsoft.Practices.EnterpriseLibrary.Data

Public Class frmImportSubSample

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    'Declare the user config section variables
    Private strFileDir As String = System.Configuration.ConfigurationSettings.AppSettings("UserSettingsFileDir")
    ''' <summary>
    ''' Joined directly to strFileDir with no separator, so the directory setting must end with its
    ''' path separator.
    ''' </summary>
    Private strFileName As String = System.Configuration.ConfigurationSettings.AppSettings("UserSettingsFileName")
    'Get the values for the stored procedure call time out value
    Private intCommandTimeout As Integer = CInt(System.Configuration.ConfigurationSettings.AppSettings("CommandTimeout"))

    ' Form Load
    Private Sub frmImportSubSample_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    ' Import Button Click
    Private Sub btnImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImport.Click
        Try
            Dim sb As New StringBuilder
            ' A blank or whitespace-only name stops here, and Exit Try skips the rest of the
            ' handler without touching the disk.
            If Me.txtFileName.Text.Trim = "" Then
                MsgBox("Please select a file to import.", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "Error")
                Exit Try
            Else
                sb = getXMLStr()
            End If
            ' Text under 10 characters counts as empty, so a 6-character file shows this message
            ' and never reaches the database.
            If sb.Length < 10 Then
                MsgBox("No records to import as the file seem to be empty.", MsgBoxStyle.OkOnly, )
            Else
                Dim strErrMsg As String = loadSubSampletoDB(sb)
                ' loadSubSampletoDB returns an empty string only when the procedure left its error
                ' output null.
                If strErrMsg = "" Then
                    MsgBox("Import Completed.", MsgBoxStyle.OkOnly, "Sub-Sample XML.")
                Else
                    MsgBox(strErrMsg, MsgBoxStyle.OkOnly, "Sub-Sample XML.")
                End If
            End If
        Catch ex As Exception
            'Handle the error in the business layer.
            clsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Critical, clsEvent.EventID.GENERAL_ERROR, "Error importing the sub sample. ")
        End Try
    End Sub

    ' Functions and Sub Routines -------------------------------------------------
    Private Function getXMLStr() As StringBuilder

        ' Reads the file named in the text box into memory in one pass, and StreamReader detects
        ' the encoding from any byte-order mark.
        Dim fs As FileStream
        Dim sb As StringBuilder
        Dim sr As StreamReader
        Try
            sb = New StringBuilder
            sb.Length = 0
            ' Open the file for binary reading.
            fs = New FileStream(Me.txtFileName.Text, FileMode.Open, FileAccess.Read)
            sr = New StreamReader(fs)
            sb.Append(sr.ReadToEnd)
            sr.Close()
            sr = Nothing
            fs.Close()
            fs = Nothing
            Return sb
        Catch ex As FileNotFoundException
            'Handle the error in the business layer.
            clsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Critical, clsEvent.EventID.FILE_ACCESS_ERROR, "Error accessing the file. ")
        Catch ex As Exception
            'Handle the error in the business layer.
            clsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Critical, clsEvent.EventID.GENERAL_ERROR, "Error getting the XML String from File. ")
        End Try
    End Function

    ''' <summary>
    ''' Returns the procedure's error output, an empty string when that output is null, or a fixed
    ''' failure message when setup or execution throws.
    ''' </summary>
    Private Function loadSubSampletoDB(ByVal sb As StringBuilder) As String

        Try
            Dim strErrMsg As String
            ' Get Database connection
            Dim userConfig As New clsUserConfig
            ' Retreive user variables
            Dim UserVar As UserVariables
            ' The path is the two configured values concatenated, for example a directory ending
            ' in a separator followed by the file name.
            UserVar = clsSerialize.deSerializeUserVariables(strFileDir & strFileName)
            Dim db As Database
            ' The instance name is the user's abbreviation plus "DB Instance", so an abbreviation
            ' of WIA selects "WIADB Instance", which must be defined in the data configuration.
            db = DatabaseFactory.CreateDatabase(UserVar.ApplicationAbbrv & "DB Instance")
            ' Call stored procedure
            Dim strStoredProcName As String = "spWIAImportVaildateSubSampleXML"
            Dim dbCommandWrapper As DBCommandWrapper = db.GetStoredProcCommandWrapper(strStoredProcName)
            dbCommandWrapper.AddInParameter("@ptxtXML", DbType.String, sb.ToString)
            ' The procedure can return at most 100 characters of error text here.
            dbCommandWrapper.AddOutParameter("@psErrorMessage", DbType.String, 100)
            dbCommandWrapper.CommandTimeout = intCommandTimeout
            ' Execute the stored procedure
            Try
                ' The scalar result is discarded, and only the output parameter, read after the
                ' call, decides the outcome.
                db.ExecuteScalar(dbCommandWrapper)
            Catch ex As Exception
                'Handle the error in the business layer.
                clsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Critical, clsEvent.EventID.STOREDPROCEDURE_EXECUTION_ERROR, "Error executing the stored procedure. " + strStoredProcName)
                ' This message differs from the outer one, so the user can tell an execution
                ' failure apart from a setup failure.
                strErrMsg = "Import Failed. Error executing the Stored Procedure."
                Return strErrMsg
            End Try
            ' A null output becomes an empty string, which the caller treats as a completed
            ' import.
            strErrMsg = CStr(IIf(dbCommandWrapper.GetParameterValue("@psErrorMessage") Is DBNull.Value, "", dbCommandWrapper.GetParameterValue("@psErrorMessage")))
            Return strErrMsg
        Catch ex As Exception
            'Handle the error in the business layer.
            clsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Critical, clsEvent.EventID.GENERAL_ERROR, "Error loading sub sample to Database ")
            Return "Import Failed. Error loading sub sample to Database."
        End Try
    End Function

    Private Sub btnFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFile.Click
        Dim diaFile As FileDialog
        Dim myUserConfig As New clsUserConfig
        Try
            diaFile = New OpenFileDialog
            diaFile.Filter = "(*.xml) XML Files|*.xml"
            diaFile.InitialDirectory = myUserConfig.DefaultSourceDir.Trim
            diaFile.Title = "Enter a File Name to export."
            ' Because existence isn't checked, a typed name for a missing file is accepted here
            ' and reaches the FileNotFoundException handler in getXMLStr.
            diaFile.CheckFileExists = False
            diaFile.CheckPathExists = True
            If diaFile.ShowDialog = DialogResult.OK Then
                Me.txtFileName.Text = diaFile.FileName
                Me.btnImport.Enabled = True
            Else
                ' Cancelling disables import even if a file had been chosen before.
                Me.btnImport.Enabled = False
            End If
        Catch ex As Exception
            'Handle the error in the business layer.
            clsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Critical, clsEvent.EventID.GENERAL_ERROR, "Error opening the dialog box for file: ")
        End Try
    End Sub

End Class
