Imports System.Reflection
Imports MileVex
Imports ZalleTia

''' <summary>
''' Answers the modal dialogs (message boxes, frmLogon, frmMessageDlg ...) that the program's code
''' opens while a test runs. A WinForms timer ticks inside the dialog's own modal loop; each open
''' modal form is handed once to the test's answer, and its text is kept once in Seen, of every
''' Dialogs in use (an outer one also keeps the boxes that an inner one answered). A form the
''' answer leaves open is closed with the given default result.
''' </summary>
Public Class Dialogs
    Implements IDisposable

    Public ReadOnly Seen As New List(Of String)
    Private ReadOnly answer As Func(Of Form, Boolean)
    Private ReadOnly handled As New List(Of Form)
    Private ReadOnly kept As New List(Of Form)
    Private WithEvents tmr As New System.Windows.Forms.Timer
    Private Shared ReadOnly inUse As New List(Of Dialogs)

    Public Sub New(Optional ByVal answer As Func(Of Form, Boolean) = Nothing)
        Me.answer = answer
        tmr.Interval = 150
        tmr.Start()
        inUse.Add(Me)
    End Sub

    ''' <summary>The caption and message of a box, or the caption and labels of a form.</summary>
    Public Shared Function TextOf(ByVal f As Form) As String
        Dim field As FieldInfo = f.GetType.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
        If field IsNot Nothing Then Return f.Text & ": " & CStr(field.GetValue(f))
        Dim s As String = f.Text
        For Each c As Control In f.Controls
            If TypeOf c Is Label Then s &= ": " & c.Text
        Next
        Return s
    End Function

    Private Sub tmr_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles tmr.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If f.Modal AndAlso f.Visible AndAlso Not handled.Contains(f) Then
                handled.Add(f)
                For Each d As Dialogs In inUse.Where(Function(x) Not x.kept.Contains(f))
                    d.kept.Add(f)
                    d.Seen.Add(TextOf(f))
                Next
                If answer Is Nothing OrElse Not answer(f) Then
                    f.DialogResult = DialogResult.OK
                End If
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        tmr.Stop()
        tmr.Dispose()
        inUse.Remove(Me)
    End Sub

End Class

''' <summary>
''' Logs on through frmMain as a user would: frmMain_Load shows frmLogon, which is filled in and
''' its Login button clicked; then the tree, the menus and the status bar are built.
''' </summary>
Public Module Session

    ''' <summary>Messages that frmLogon showed for a refused logon, oldest first.</summary>
    Public ReadOnly LogonMessages As New List(Of String)

    Public Function LogOn(ByVal user As String, ByVal password As String) As frmMain
        Dim main As New frmMain
        Using New Dialogs(Function(f) AnswerLogon(f, user, password))
            Try
                main.Show()
                Application.DoEvents()
            Catch ex As Exception When main.IsDisposed
                ' A refused logon closes the main window while it is being shown.
            End Try
        End Using
        Return main
    End Function

    Private Function AnswerLogon(ByVal f As Form, ByVal user As String, ByVal password As String) As Boolean
        Dim logon As frmLogon = TryCast(f, frmLogon)
        If logon Is Nothing Then Return False
        logon.txtUserID.Text = user
        logon.txtPassword.Text = password
        logon.btnLogin.PerformClick()
        ' A refused logon stays open with its message; the test then dismisses it.
        If logon.DialogResult = DialogResult.None Then
            LogonMessages.Add(logon.lblErrMsg.Text)
            logon.DialogResult = DialogResult.Cancel
        End If
        Return True
    End Function

    ''' <summary>
    ''' Selects a tree node by its text (anywhere in the tree) as a user would, then clicks the
    ''' menu items of menuPath, and gives the form that opened. A node that is already selected
    ''' is left first, so that selecting it again opens its form again.
    ''' </summary>
    Public Function Open(ByVal main As frmMain, ByVal node As String, Optional ByVal menuPath() As String = Nothing) As Form
        Using New Dialogs()
            Dim target As TreeNode = AllNodes(main.tvMain.Nodes).First(Function(n) n.Text = node)
            If main.tvMain.SelectedNode Is target Then main.tvMain.SelectedNode = main.tvMain.Nodes(0)
            main.tvMain.SelectedNode = target
            Application.DoEvents()
            If menuPath IsNot Nothing Then FindMenu(main, menuPath).PerformClick()
            Application.DoEvents()
        End Using
        Return main.ActiveMdiChild
    End Function

    Private Function AllNodes(ByVal nodes As TreeNodeCollection) As IEnumerable(Of TreeNode)
        Return nodes.Cast(Of TreeNode).SelectMany(Function(n) {n}.Concat(AllNodes(n.Nodes)))
    End Function

    Public Function FindMenu(ByVal main As frmMain, ByVal path() As String) As MenuItem
        Dim items As Menu.MenuItemCollection = main.mnuMain.MenuItems
        Dim item As MenuItem = Nothing
        For Each text As String In path
            item = items.Cast(Of MenuItem).First(Function(m) m.Text = text)
            items = item.MenuItems
        Next
        Return item
    End Function

    ''' <summary>Seeds a user of the application (password "x") on its default database.</summary>
    Public Sub AddUser(ByVal user As Integer, ByVal name As String, ByVal abbrv As String)
        Db.Execute("Metadata Instance", "INSERT INTO Users (UserID, UserName, Password, ApplicationID, RoleID) SELECT @p0, @p1, @p2, ApplicationID, @p3 FROM Applications WHERE ApplicationAbbrv = @p4 ON DUPLICATE KEY UPDATE RoleID = @p3", user, name, Security.Encrypt("x"), 1, abbrv)
        Db.Execute("SystemData Instance", "INSERT IGNORE INTO UserDBs SELECT @p0, DBNamesID, @p1 FROM DBNames WHERE DBName = @p2", user, 1, abbrv & "Data")
    End Sub

    ''' <summary>The settings file that the program's code reads after logon.</summary>
    Public Function Settings() As UserVariables
        Return clsSerialize.deSerializeUserVariables(Configuration.ConfigurationSettings.AppSettings("UserSettingsFileDir") & Configuration.ConfigurationSettings.AppSettings("UserSettingsFileName"))
    End Function

End Module

''' <summary>
''' SQL that the tests run to set up and read back data, on one of the program's data instances,
''' with its values as parameters @p0, @p1, ...
''' </summary>
Public Module Db

    Private Function Command(ByVal db As Microsoft.Practices.EnterpriseLibrary.Data.Database, ByVal text As String, ByVal values() As Object) As Microsoft.Practices.EnterpriseLibrary.Data.DBCommandWrapper
        Dim cmd As Microsoft.Practices.EnterpriseLibrary.Data.DBCommandWrapper = db.GetSqlStringCommandWrapper(text)
        For i As Integer = 0 To values.Length - 1
            cmd.AddInParameter("@p" & i, If(TypeOf values(i) Is Integer, DbType.Int32, If(TypeOf values(i) Is Date, DbType.DateTime, DbType.String)), values(i))
        Next
        Return cmd
    End Function

    ''' <summary>Runs the text and gives the first column of its first row, or Nothing.</summary>
    Public Function Execute(ByVal instance As String, ByVal text As String, ByVal ParamArray values() As Object) As Object
        Dim db As Microsoft.Practices.EnterpriseLibrary.Data.Database = Microsoft.Practices.EnterpriseLibrary.Data.DatabaseFactory.CreateDatabase(instance)
        Using cmd As Microsoft.Practices.EnterpriseLibrary.Data.DBCommandWrapper = Command(db, text, values)
            Return db.ExecuteScalar(cmd)
        End Using
    End Function

    ''' <summary>Runs the text and gives its first result table.</summary>
    Public Function Table(ByVal instance As String, ByVal text As String, ByVal ParamArray values() As Object) As DataTable
        Dim db As Microsoft.Practices.EnterpriseLibrary.Data.Database = Microsoft.Practices.EnterpriseLibrary.Data.DatabaseFactory.CreateDatabase(instance)
        Using cmd As Microsoft.Practices.EnterpriseLibrary.Data.DBCommandWrapper = Command(db, text, values)
            Return db.ExecuteDataSet(cmd).Tables(0)
        End Using
    End Function

End Module
