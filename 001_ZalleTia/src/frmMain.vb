' Runs an MDI shell whose navigation tree, menus and child forms are all driven by metadata stored
' procedures, after a logon dialog has identified the application, user and role. On load the form
' logs in, stores the logon results in a serialized user-settings file, then builds the tree and
' the root-level menu from two multi-table result sets. Selecting a tree node looks up a form name
' and type for that node, opens it as the only MDI child and appends that node's menus to the root
' menus. Clicking a submenu item looks up procedure names and invokes them by reflection on a
' MenuItemProcs instance; a returned Form becomes the new child, and a returned True forces a
' fresh logon and full rebuild. Closing the form after confirmation deletes the settings file.
Option Explicit On 
Imports MileVex
Imports TalleTia
Imports proj = MileVex
Imports System.Data.SqlClient
Imports System.Configuration
Imports Microsoft.Practices.EnterpriseLibrary.Data
Imports Microsoft.Practices.EnterpriseLibrary.Common

''' <summary>
''' The window is both the entry point and the MDI parent; every child form opened from the tree or
''' menus is attached to it through setFormParent.
''' </summary>
Public Class frmMain

    ''' <summary>
    ''' Tree metadata from spGetTreeNodes: table 0 supplies the root row (ParentID null) and table 1
    ''' the descendant rows that loadTree filters by ParentID.
    ''' </summary>
    Dim ds As DataSet
    ''' <summary>
    ''' Menu metadata from the latest spGetMenuItems call: table 0 holds top-level items
    ''' (ParentMenuID null) and table 1 their sub-items; it is overwritten on every BuildMenus call.
    ''' </summary>
    Dim ds1 As DataSet
    Public intApplicationID As Integer
    Public intRoleID As Integer
    Public intUserID As Integer
    ''' <summary>
    ''' NodeID returned by getRootNode; used both to build the root menus and to reopen the root
    ''' form for the NEW/OPEN/SAVE DB menu items.
    ''' </summary>
    Dim rootNodeID As Integer
    Public isAuthenticated As Boolean
    Public strApplicationAbbrv As String
    Public strApplicationName As String
    Public strRoleName As String
    ''' <summary>
    ''' Directory and file name are joined by plain concatenation everywhere, so the configured
    ''' directory must already end with a path separator.
    ''' </summary>
    Dim strFileDir As String = ConfigurationSettings.AppSettings("UserSettingsFileDir")
    Dim strFileName As String = ConfigurationSettings.AppSettings("UserSettingsFileName")
    ''' <summary>
    ''' Tag of the node last handled by AfterSelect; tvMain_Click compares against it to reopen the
    ''' form when the current node is clicked again.
    ''' </summary>
    Dim prevSelectedNodeID As Integer
    ''' <summary>
    ''' Applied to every stored-procedure command in this form, read once from configuration when
    ''' the form is constructed.
    ''' </summary>
    Dim intCommandTimeout As Integer = CInt(ConfigurationSettings.AppSettings("CommandTimeout"))

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Process entry point on a single-threaded apartment, as Windows Forms requires; any exception
    ''' escaping the message loop is only shown in a message box before the process ends.
    ''' </summary>
    <STAThread()> Public Shared Sub Main()
        Try
            Application.Run(New frmMain)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

#Region " Form Events "

    ''' <summary>
    ''' Also called directly with Nothing arguments from menuItemHandler after isAuthenticated has
    ''' been cleared, which repeats the logon and rebuilds everything for the new session.
    ''' </summary>
    Public Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' If the logon dialog is cancelled, doLogin has already closed the form, so loading
            ' stops before any metadata is queried.
            If Not isAuthenticated Then
                doLogin()
                If Not isAuthenticated Then Exit Sub
            End If

            lblAppTitle.Text = strApplicationName

            ' Both controls are emptied before rebuilding because BuildTree and BuildMenus only
            ' append; without this a re-login would duplicate every node and menu.
            clearMainMenu()
            clearTreeView()
            ' The root node ID must be known before BuildMenus, which takes it as the node whose
            ' menus form the main menu bar.
            rootNodeID = getRootNode()

            'build tree and menu
            BuildTree()
            BuildMenus(rootNodeID)

            ' Runs after doLogin because it reads UserID and ApplicationAbbrv back from the
            ' settings file that doLogin writes.
            populateDBName()


            tvMain.ExpandAll()
            tvMain.Refresh()
            Me.Refresh()
            Application.DoEvents()

        Catch ex As Exception
            clsExceptionHandler.HandleError(ex, proj.clsEvent.EventImportance.Critical, proj.clsEvent.EventID.General, "Error in Main Form load.")
        End Try

    End Sub

    ''' <summary>
    ''' Every selection change replaces the current child: the previous MDI child is closed before
    ''' the node's own form is opened, so at most one tree-driven child is shown at a time.
    ''' </summary>
    Private Sub tvMain_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tvMain.AfterSelect

        Try
            Dim intNode As Integer

            ' Toggle expands a collapsed node or collapses an expanded one, so selecting a parent
            ' also opens or shuts its branch.
            e.Node.Toggle()
            ' Node tags hold the NodeID values copied from the tree result set in BuildTree and
            ' loadTree.
            intNode = CInt(e.Node.Tag)
            prevSelectedNodeID = intNode
            closeActiveForm()
            OpenSelectedForm(intNode)

            ' For a non-root node the menu is rebuilt as root menus followed by the node's menus,
            ' because BuildMenus appends; e.g. root items File and Help plus node items Edit give
            ' File, Help, Edit. Selecting the root node leaves the current menu bar as it is.
            If Not tvMain.SelectedNode.Parent Is Nothing Then
                clearMainMenu()
                BuildMenus(rootNodeID)
                BuildMenus(intNode)
            End If
        Catch ex As Exception
            clsExceptionHandler.HandleError(ex, proj.clsEvent.EventImportance.Critical, proj.clsEvent.EventID.BusinessRule, "Error selecting the tree node.")
        End Try

    End Sub

#End Region

#Region " Methods "

    'close active form
    Public Sub closeActiveForm()

        Try
            ' Only the active MDI child is closed, so other child windows stay open.
            If Not Me.ActiveMdiChild Is Nothing Then
                Me.ActiveMdiChild.Close()
            End If
        Catch ex As Exception
            clsExceptionHandler.HandleError(ex, proj.clsEvent.EventImportance.Critical, proj.clsEvent.EventID.Logic, "Error closing the active form. Form Name = " & ActiveMdiChild.Name)
        End Try

    End Sub

    ''' <summary>
    ''' Looks up the form bound to a tree node and shows it as an MDI child; when the procedure
    ''' returns several rows, the FormName and FormType of the last row are used.
    ''' </summary>
    Public Sub OpenSelectedForm(ByVal selectedNode As Integer)

        Dim sp As String
        Dim cmdObj As DBCommandWrapper
        Dim sqlDR As SqlDataReader
        Dim frmName As String
        Dim frmType As String

        Try
            With DatabaseFactory.CreateDatabase("Metadata Instance")
                sp = "spGetSelectedForm"
                cmdObj = .GetStoredProcCommandWrapper(sp)
                cmdObj.AddInParameter("@pnSelectedNode", DbType.Int32, selectedNode)
                cmdObj.CommandTimeout = intCommandTimeout
                Try
                    sqlDR = CType(.ExecuteReader(cmdObj), SqlDataReader)
                    cmdObj.Dispose()
                Catch ex As Exception
                    clsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Critical, clsEvent.EventID.DataAccess, "Error executing the stored procedure. Stored Procedure Name = " & sp)
                    Exit Sub
                End Try

                'loop thru the datareader
                If sqlDR.HasRows Then
                    Do While sqlDR.Read
                        ' Column 0 is tested for null but the value is read by name, so the
                        ' query's first column is expected to be FormName.
                        frmName = CStr(IIf(sqlDR.IsDBNull(0) = True, "", sqlDR("FormName")))
                        frmType = CStr(IIf(sqlDR("FormType") Is DBNull.Value, "", sqlDR("FormType")))
                    Loop
                Else
                    ' No rows means the node has no form; the connection is closed and nothing is
                    ' opened, leaving the area empty after closeActiveForm.
                    If Not cmdObj.Command.Connection Is Nothing Then
                        cmdObj.Command.Connection.Close()
                    End If
                    Exit Sub
                End If
                'close the database connection
                If Not cmdObj.Command.Connection Is Nothing Then
                    cmdObj.Command.Connection.Close()
                End If

                Dim mpn As MenuItemProcs
                mpn = New MenuItemProcs
                Dim frm As Form
                ' The form instance is created by the shared getNewForm from the name and type
                ' strings; the MenuItemProcs instance around it plays no part in that call and is
                ' disposed right away.
                frm = MenuItemProcs.getNewForm(frmName, frmType, "")
                mpn.Dispose()
                mpn = Nothing

                setFormParent(frm)

            End With
        Catch ex As Exception
            clsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Critical, clsEvent.EventID.Logic, String.Format("Error opening the selected form for Node ID = {0} ; Form Name = {1} ; Form type = {2}", CStr(selectedNode), frmName, frmType))
        End Try

    End Sub

    'Get the tree sub nodes starting with the root node. 
    Public Sub BuildTree()

        Dim db As Database
        Dim sp As String
        Dim cmdObj As DBCommandWrapper
        Dim rootNode As TreeNode

        ' Builds the whole tree in one pass: the first row of table 0 becomes the single top node
        ' and loadTree hangs every descendant from table 1 below it.
        Try
            db = DatabaseFactory.CreateDatabase("Metadata Instance")
            sp = "spGetTreeNodes"
            cmdObj = db.GetStoredProcCommandWrapper(sp)
            cmdObj.AddInParameter("@pnApplicationID", DbType.Int32, intApplicationID)
            cmdObj.AddInParameter("@RoleID", DbType.Int32, intRoleID)
            cmdObj.CommandTimeout = intCommandTimeout
            Try
                ds = db.ExecuteDataSet(cmdObj)
                cmdObj.Dispose()
            Catch ex As Exception
                clsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Critical, clsEvent.EventID.DataAccess, "Error executing the stored procedure. Stored Procedure Name = " & sp)
            End Try

            'close the database connection
            If Not cmdObj.Command.Connection Is Nothing Then
                cmdObj.Command.Connection.Close()
            End If

            ' A root is created only when the first row has a null ParentID; otherwise rootNode
            ' stays Nothing and adding it raises an error that the outer handler reports.
            If ds.Tables(0).Rows(0)("ParentID") Is DBNull.Value Then

                rootNode = New TreeNode
                rootNode.Text = CStr(ds.Tables(0).Rows(0)("NodeName"))
                rootNode.Tag = ds.Tables(0).Rows(0)("NodeID")
                rootNode = loadTree(CInt(ds.Tables(0).Rows(0)("NodeID")), rootNode)
            End If
            tvMain.Nodes.Add(rootNode)

        Catch ex As Exception
            clsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Critical, clsEvent.EventID.BusinessRule, "Error constructing the tree.")
        End Try

    End Sub

    'get sub-nodes for each parent node
    Public Function loadTree(ByVal NodeID As Integer, ByVal pNode As TreeNode) As TreeNode

        Dim rowsSub() As DataRow
        Dim tNode As TreeNode
        Dim row As DataRow
        Try
            ' The filter is built from the integer ID, e.g. NodeID 7 gives "ParentID = 7",
            ' selecting only the direct children of that node.
            rowsSub = ds.Tables(1).Select("ParentID = " & CStr(NodeID))
            If rowsSub.Length > 0 Then
                For Each row In rowsSub
                    tNode = New TreeNode
                    tNode.Text = CStr(row("NodeName"))
                    tNode.Tag = row("NodeID")
                    pNode.Nodes.Add(tNode)
                    ' Recursion depth follows the tree depth: rows (2, parent 1) and (3, parent 2)
                    ' under root 1 produce 1 > 2 > 3. The return value is ignored because children
                    ' are added to tNode in place.
                    loadTree(CInt(row("NodeID")), tNode)
                Next
            End If
            ' Returns the same node it was given, now populated, so BuildTree can assign the
            ' result back to rootNode.
            Return pNode
        Catch ex As Exception
            clsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Critical, clsEvent.EventID.BusinessRule, "Error loading the tree.")
        End Try
    End Function

    ''' <summary>
    ''' Setting MdiParent before Show makes the form open inside this window rather than as a
    ''' separate top-level window.
    ''' </summary>
    Public Sub setFormParent(ByVal frm As Form)
        Try
            frm.MdiParent = Me
            frm.Show()
        Catch ex As Exception
            clsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Critical, clsEvent.EventID.Logic, "Error attaching the form to the main form.")
        End Try
    End Sub

    'build main menu
    Public Sub BuildMenus(Optional ByVal selectedNodeID As Integer = 1)

        Dim db As Database
        Dim sp As String
        Dim cmdObj As DBCommandWrapper
        Dim row As DataRow
        Dim rowsMain() As DataRow
        Dim mItem As MenuItem

        Try
            db = DatabaseFactory.CreateDatabase("Metadata Instance")
            sp = "spGetMenuItems"
            cmdObj = db.GetStoredProcCommandWrapper(sp)
            ' The selected node and the user's role are both passed, so the menu set is filtered
            ' per node and per role by the procedure.
            cmdObj.AddInParameter("@pnselectedNodeID", DbType.Int32, selectedNodeID)
            cmdObj.AddInParameter("@RoleID", DbType.Int32, intRoleID)
            cmdObj.CommandTimeout = intCommandTimeout
            Try
                ds1 = db.ExecuteDataSet(cmdObj)
                cmdObj.Dispose()
            Catch ex As Exception
                clsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Critical, clsEvent.EventID.DataAccess, "Error executing the stored procedure. Stored Procedure Name = " & sp)
            End Try

            'get all parent menu items and put them in the main menu
            rowsMain = ds1.Tables(0).Select("ParentMenuID Is null")
            ' Only top-level items are built here; an item whose Active column is 0 is still added
            ' but shown disabled.
            For Each row In rowsMain
                mItem = New MenuItem
                mItem.Text = CStr(row("MenuItem"))
                'check if menu item is active
                If row("Active") = 0 Then
                    mItem.Enabled = False
                Else
                    mItem.Enabled = True
                End If

                ' Sub-items are attached before the top-level item is added to the menu bar;
                ' top-level items get no Click handler, only their descendants do.
                mItem = loadMenu(CInt(row("MenuID")), mItem)
                If Not mItem Is Nothing Then
                    mnuMain.MenuItems.Add(mItem)
                End If

            Next

            'close the database connection
            If Not cmdObj.Command.Connection Is Nothing Then
                cmdObj.Command.Connection.Close()
            End If

        Catch ex As Exception
            clsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Critical, clsEvent.EventID.Menu, "Error building the menu.")
        End Try

    End Sub

    'load menu items
    Public Function loadMenu(ByVal MenuID As Integer, ByVal parentMenuItem As MenuItem) As MenuItem

        Dim mItem As MenuItem
        Dim row As DataRow
        Dim rowsSub() As DataRow

        Try
            ' Children come from table 1 of the same result set, matched by ParentMenuID, e.g.
            ' MenuID 4 gives "ParentMenuID = 4".
            rowsSub = ds1.Tables(1).Select("ParentMenuID = " & CStr(MenuID))
            If rowsSub.Length > 0 Then

                For Each row In rowsSub
                    mItem = New MenuItem
                    mItem.Text = CStr(row("MenuItem"))
                    mItem.BarBreak = False
                    'check if menu item is active
                    If row("Active") = 0 Then
                        mItem.Enabled = False
                    Else
                        mItem.Enabled = True
                    End If
                    ' Every sub-item at any depth shares one handler, which identifies the clicked
                    ' item by its upper-cased text.
                    AddHandler mItem.Click, AddressOf menuItemHandler
                    parentMenuItem.MenuItems.Add(mItem)
                    ' Recurses to attach grandchildren under the item just added; as in loadTree,
                    ' the returned value is not needed because items are added in place.
                    loadMenu(CInt(row("MenuID")), mItem)
                Next

            End If
            Return parentMenuItem

        Catch ex As Exception
            clsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Critical, clsEvent.EventID.Menu, "Error loading a menu item.")
        End Try

    End Function

    'menu item handler
    Public Sub menuItemHandler(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim newForm As Form
        Dim sqlDR As SqlDataReader
        ' The wait cursor is reset on the exit path and once more at the end, after both success
        ' and handled errors.
        Me.Cursor = Cursors.WaitCursor

        Try
            Dim db As Database
            Dim cmdObj As DBCommandWrapper
            Dim sp As String
            Dim procName As String
            ' Menu text is upper-cased including any mnemonic ampersand, so comparisons and the
            ' lookup use forms such as "E&XIT" and "&NEW DB".
            Dim MIName As String = CStr(CType(sender, MenuItem).Text.ToUpper)

            ' The clicked item's name is saved into the settings file before anything else, so
            ' code invoked below can read which item started it.
            Dim uv As proj.UserVariables = proj.clsSerialize.deSerializeUserVariables(strFileDir & strFileName)
            uv.MIName = MIName
            proj.clsSerialize.serializeUserVariables(uv, strFileDir & strFileName)

            'exit if the user clicked exit menu item
            If MIName = "E&XIT" Then
                Me.Cursor = Cursors.Default
                Me.Close()
                Exit Sub
            End If

            'close form and reopen the form at root level
            If MIName = "&NEW DB" OrElse MIName = "&OPEN DB" OrElse MIName = "&SAVE DB" Then
                ' These three items first put the root node's form back in place of the current
                ' child before their own procedure runs.
                closeActiveForm()
                OpenSelectedForm(rootNodeID)
            End If

            db = DatabaseFactory.CreateDatabase("Metadata Instance")

            sp = "spGetSelMenuProc"
            cmdObj = db.GetStoredProcCommandWrapper(sp)
            ' The stored procedure maps the item text, together with the application ID, to one or
            ' more method names on MenuItemProcs.
            cmdObj.AddInParameter("@pnSelectedMenuItem", DbType.String, CType(sender, MenuItem).Text.ToUpper)
            cmdObj.AddInParameter("@pnApplicationID", DbType.String, intApplicationID)
            cmdObj.CommandTimeout = intCommandTimeout
            Try
                sqlDR = CType(db.ExecuteReader(cmdObj), SqlDataReader)
            Catch ex As Exception
                clsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Critical, clsEvent.EventID.DataAccess, "Error executing the stored procedure. Stored Procedure Name = " & sp)
            End Try

            Dim mpn As MenuItemProcs
            Dim val As Object
            mpn = New MenuItemProcs

            ' With no rows nothing is invoked, and only the connection is closed.
            If sqlDR.HasRows Then
                Do While sqlDR.Read
                    procName = CStr(IIf(sqlDR.IsDBNull(0) = True, "", sqlDR("ProcName")))
                    ' Each row names a public method on MenuItemProcs that is called with the
                    ' upper-cased item text as its single argument; when several rows come back,
                    ' only the last method's return value is kept in val.
                    val = mpn.GetType.InvokeMember(procName, Reflection.BindingFlags.InvokeMethod, Nothing, mpn, New Object() {CType(sender, MenuItem).Text.ToUpper})
                Loop


                ' The check compares the direct base type only, so a form returned by the
                ' procedure must derive straight from Form to be shown.
                If Not val Is Nothing AndAlso val.GetType.BaseType.ToString = "System.Windows.Forms.Form" Then
                    Try
                        newForm = CType(val, Form)
                    Catch ex As Exception
                        clsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Critical, clsEvent.EventID.Incast, "Error casting the object to form. Object Type = " & val.GetType.ToString)
                    End Try

                End If


                'check for object type
                If Not val Is Nothing AndAlso val.GetType.ToString = "System.Boolean" Then
                    ' A Boolean result signals whether the session must restart; True clears
                    ' authentication and reruns the load sequence, which shows the logon dialog
                    ' again.
                    Dim refreshRequired As Boolean
                    Try
                        refreshRequired = CBool(val)
                    Catch ex As Exception
                        clsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Critical, clsEvent.EventID.Incast, "Error casting the object to boolean. Object Type = " & val.GetType.ToString)
                    End Try

                    If refreshRequired Then
                        isAuthenticated = False
                        frmMain_Load(Nothing, Nothing)
                    End If

                End If

                'set parent
                If Not newForm Is Nothing Then

                    ' After a new child is shown the menu is reset to root level, dropping any
                    ' node-specific menus appended by the tree.
                    setFormParent(newForm)
                    refreshMenu()

                End If
            End If

            'close the database connection
            If Not cmdObj.Command.Connection Is Nothing Then
                cmdObj.Command.Connection.Close()
            End If

        Catch ex As Exception
            ' The error text collects the base and inner exceptions, message, source, stack trace
            ' and target site into one message for the handler.
            If Not sqlDR Is Nothing Then sqlDR.Close()
            Dim strError As New System.Text.StringBuilder
            strError.Append("Base Exception = " & ex.GetBaseException.ToString & vbCrLf)
            If Not ex.InnerException Is Nothing Then
                strError.Append("Inner Exception = " & ex.InnerException.ToString & vbCrLf)
            End If
            strError.Append("Exception Message = " & ex.Message & vbCrLf)
            strError.Append("Exception Source = " & ex.Source & vbCrLf)
            strError.Append("Stack Trace = " & ex.StackTrace & vbCrLf)
            strError.Append(" Target Site Current Method = " & System.Reflection.MethodBase.GetCurrentMethod.Name & vbCrLf)
            strError.Append("Target Site = " & ex.TargetSite.Name & vbCrLf)
            strError.Append(vbCrLf)

            clsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Critical, clsEvent.EventID.Menu, "Error in menu item handler" & strError.ToString)

        End Try

        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Returns the first column of the last row from spGetRootNode; it stays 0 when no rows come
    ''' back or when an error is handled.
    ''' </summary>
    Public Function getRootNode() As Integer
        Dim rNode As Integer

        Try
            Dim db As Database
            Dim sp As String
            Dim cmdObj As DBCommandWrapper
            Dim sqlDR As SqlDataReader
            Dim result As Integer

            db = DatabaseFactory.CreateDatabase("Metadata Instance")

            sp = "spGetRootNode"
            cmdObj = db.GetStoredProcCommandWrapper(sp)
            cmdObj.AddInParameter("@pnApplicationID", DbType.String, intApplicationID)
            cmdObj.CommandTimeout = intCommandTimeout
            Try
                sqlDR = CType(db.ExecuteReader(cmdObj), SqlDataReader)
                cmdObj.Dispose()
            Catch ex As Exception
                clsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Critical, clsEvent.EventID.DataAccess, "Error executing the stored procedure. Stored Procedure Name = " & sp)
            End Try

            ' Each row overwrites result, so the value from the final row is the one returned.
            If sqlDR.HasRows Then
                Do While sqlDR.Read
                    result = CInt(sqlDR.GetValue(0))
                Loop
            End If

            'close the database connection
            If Not cmdObj.Command.Connection Is Nothing Then
                cmdObj.Command.Connection.Close()
            End If

            rNode = result
        Catch ex As Exception
            clsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Critical, clsEvent.EventID.General, "Error fetching the root node.")
        End Try

        Return rNode

    End Function

    'do login
    Public Sub doLogin()
        ' Shows the logon dialog modally and, on OK, copies its application, user and role details
        ' into this form's public fields.
        Dim logon As MileVex.frmLogon

        Try
            logon = New MileVex.frmLogon
            ' Any result other than OK is treated as a cancelled logon.
            If logon.ShowDialog = DialogResult.OK Then
                intApplicationID = logon.intApplicationID
                intUserID = logon.intUserID
                intRoleID = logon.intRoleID
                isAuthenticated = True
                strApplicationAbbrv = logon.strApplicationAbbrv
                strApplicationName = logon.strApplicationName
                strRoleName = logon.strRoleName

                'serialize data.
                Dim uv As New proj.UserVariables
                uv.ApplicationID = intApplicationID
                uv.UserID = intUserID
                uv.RoleID = intRoleID
                uv.Authenticated = isAuthenticated
                uv.ApplicationName = strApplicationName
                uv.ApplicationAbbrv = strApplicationAbbrv
                uv.RoleName = strRoleName

                Dim strDir As String
                Dim strFile As String

                strDir = ConfigurationSettings.AppSettings("UserSettingsFileDir")
                strFile = ConfigurationSettings.AppSettings("UserSettingsFileName")
                ' The same values are written to the settings file so that populateDBName and the
                ' invoked menu procedures can read the session back from disk.
                proj.clsSerialize.serializeUserVariables(uv, strDir & strFile)

            Else
                ' Closing here raises frmMain_Closing, so the exit confirmation is shown even when
                ' the logon was cancelled.
                isAuthenticated = False
                Me.Close()
                Me.Dispose()
            End If

        Catch ex As Exception
            clsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Critical, clsEvent.EventID.Security, "Error logging into the application.")
        End Try

    End Sub

    'clear the main menu
    Public Sub clearMainMenu()

        Dim i As Integer
        Dim mItem As MenuItem

        Try
            ' Count is read once at the start, and Dispose detaches the item from mnuMain, so
            ' index 0 is always the next remaining item; with 3 items the loop disposes three
            ' times at index 0.
            For i = 0 To mnuMain.MenuItems.Count - 1
                mItem = mnuMain.MenuItems.Item(0)
                mItem.Dispose()
            Next
        Catch ex As Exception
            clsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Critical, clsEvent.EventID.Menu, "Error clearing the menu.")
        End Try

    End Sub

    'clear tree view
    Public Sub clearTreeView()

        Dim i As Integer
        Dim node As TreeNode

        Try
            ' Same pattern as clearMainMenu: Remove shrinks the collection, so each pass takes the
            ' current first node until the starting count is used up.
            For i = 0 To tvMain.Nodes.Count - 1
                node = tvMain.Nodes.Item(0)
                node.Remove()
            Next
        Catch ex As Exception
            clsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Critical, clsEvent.EventID.BusinessRule, "Error clearing the tree.")
        End Try

    End Sub

    'form closing event
    Private Sub frmMain_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        Try

            ' Answering No cancels the close, so Me.Close calls from the Exit item or a cancelled
            ' logon only end the application after confirmation.
            If MsgBox("Exiting the application. Are you Sure?", MsgBoxStyle.YesNo, "Confirm") = MsgBoxResult.Yes Then

                Dim strDir As String
                Dim strFile As String

                strDir = ConfigurationSettings.AppSettings("UserSettingsFileDir")
                strFile = ConfigurationSettings.AppSettings("UserSettingsFileName")

                ' The settings file is deleted only on a confirmed exit, so nothing from the
                ' session remains on disk after a normal close.
                If System.IO.File.Exists(strDir & strFile) Then
                    System.IO.File.Delete(strDir & strFile)
                End If

                e.Cancel = False

            Else
                e.Cancel = True

            End If
        Catch ex As Exception
            clsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Critical, clsEvent.EventID.Logic, "Error closing the main form.")
        End Try

    End Sub

#End Region   'methods


    ''' <summary>
    ''' Asks the system-data database for the user's current database name, shows it in the status
    ''' bar and saves it into the settings file as DBName.
    ''' </summary>
    Private Sub populateDBName()

        Try
            Dim user As proj.UserVariables

            ' Depends on the settings file written by doLogin; the user and application are taken
            ' from the file rather than from this form's fields.
            user = proj.clsSerialize.deSerializeUserVariables(strFileDir & strFileName)

            Dim sp As String
            Dim cmdObj As DBCommandWrapper
            Dim sqlDR As SqlDataReader

            ' Uses a different named database instance than the metadata queries in the rest of
            ' the form.
            With DatabaseFactory.CreateDatabase("SystemData Instance")
                sp = "spGetCurrentDBName"
                cmdObj = .GetStoredProcCommandWrapper(sp)
                cmdObj.AddInParameter("@nUserID", DbType.Int32, user.UserID)
                cmdObj.AddInParameter("@cApplicationAbbrv", DbType.String, user.ApplicationAbbrv)
                cmdObj.CommandTimeout = intCommandTimeout
                Try
                    sqlDR = CType(.ExecuteReader(cmdObj), SqlDataReader)
                    cmdObj.Dispose()
                Catch ex As Exception
                    clsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Critical, clsEvent.EventID.DataAccess, "Error executing the store procedure. Stored Procedure Name = " & sp)
                End Try

                If Not sqlDR Is Nothing Then
                    If sqlDR.HasRows Then
                        Do While sqlDR.Read
                            ' The status bar stays hidden unless at least one row is read; each
                            ' row overwrites the text and rewrites the settings file, so the last
                            ' row's name is kept.
                            stbrMain.Visible = True
                            stbrMain.Text = ""
                            stbrMain.Update()
                            stbrMain.Text = "Database: " & sqlDR("DBUserName")
                            stbrMain.Update()
                            user.DBName = CStr(sqlDR("DBUserName"))
                            proj.clsSerialize.serializeUserVariables(user, strFileDir & strFileName)
                        Loop
                    End If
                End If

                'close the database connection
                If Not cmdObj.Command.Connection Is Nothing Then
                    cmdObj.Command.Connection.Close()
                End If
            End With

        Catch ex As Exception
            clsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Medium, clsEvent.EventID.General, "Unable to get the current database name")
        End Try

    End Sub

    ''' <summary>
    ''' Covers clicking the node that is already selected, which raises no AfterSelect because the
    ''' selection does not change.
    ''' </summary>
    Private Sub tvMain_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tvMain.Click

        Dim intNode As Integer
        ' With no selection the ID becomes 0, which only matches prevSelectedNodeID if no node has
        ' been selected yet and that ID is also 0.
        If Not tvMain.SelectedNode Is Nothing Then
            intNode = CInt(tvMain.SelectedNode.Tag)
        Else
            intNode = 0
        End If

        'user clicking on the same node
        If intNode = prevSelectedNodeID Then
            Try
                closeActiveForm()
                OpenSelectedForm(prevSelectedNodeID)

                ' Repeats the AfterSelect menu rule: root menus plus the node's own menus, applied
                ' only below the root.
                If Not tvMain.SelectedNode.Parent Is Nothing Then
                    clearMainMenu()
                    BuildMenus(rootNodeID)
                    BuildMenus(prevSelectedNodeID)
                End If
            Catch ex As Exception
                clsExceptionHandler.HandleError(ex, proj.clsEvent.EventImportance.Critical, proj.clsEvent.EventID.BusinessRule, "Error selecting the tree node.")
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Restores the root-level menu bar; the root ID is fetched again in case it changed, and the
    ''' tree itself is left unchanged.
    ''' </summary>
    Public Sub refreshMenu()
        Try
            rootNodeID = getRootNode()
            clearMainMenu()
            BuildMenus(rootNodeID)
        Catch ex As Exception
            clsExceptionHandler.HandleError(ex, proj.clsEvent.EventImportance.Critical, proj.clsEvent.EventID.General, "Error Refreshing the menu.")
        End Try
    End Sub

    ''' <summary>
    ''' Lets the user drop node-specific menus and return to the root-level menu bar without
    ''' reselecting a node.
    ''' </summary>
    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        Try
            refreshMenu()
        Catch ex As Exception
            clsExceptionHandler.HandleError(ex, proj.clsEvent.EventImportance.Critical, proj.clsEvent.EventID.General, "Error Refreshing the menu.")
        End Try
    End Sub
End Class
