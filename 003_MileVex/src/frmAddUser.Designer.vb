<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAddUser
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents lblLoginId As System.Windows.Forms.Label
    Friend WithEvents txtLoginID As System.Windows.Forms.TextBox
    Friend WithEvents lblPassword As System.Windows.Forms.Label
    Friend WithEvents txtPassword As System.Windows.Forms.TextBox
    Friend WithEvents txtPasswordConfirm As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents lblEmail As System.Windows.Forms.Label
    Friend WithEvents txtEmail As System.Windows.Forms.TextBox
    Friend WithEvents grpbxLogin As System.Windows.Forms.GroupBox
    Friend WithEvents grpbxUser As System.Windows.Forms.GroupBox
    Friend WithEvents lblAccess As System.Windows.Forms.Label
    Friend WithEvents cbAccessLevel As System.Windows.Forms.ComboBox
    Friend WithEvents grpbxAccess As System.Windows.Forms.GroupBox
    Friend WithEvents btnCreate As System.Windows.Forms.Button
    Friend WithEvents btnClear As System.Windows.Forms.Button
    Friend WithEvents lbErrMsg As System.Windows.Forms.ListBox
    Friend WithEvents gpUserType As System.Windows.Forms.GroupBox
    Friend WithEvents rbWageUser As System.Windows.Forms.RadioButton
    Friend WithEvents rbNonWageUser As System.Windows.Forms.RadioButton
    Friend WithEvents lblAppName As System.Windows.Forms.Label
    Friend WithEvents lblApplicationName As System.Windows.Forms.Label
    Friend WithEvents gbDatabase As System.Windows.Forms.GroupBox
    Friend WithEvents lbDatabases As System.Windows.Forms.ListBox
    Friend WithEvents lblDatabases As System.Windows.Forms.Label
    Friend WithEvents lblActiveDB As System.Windows.Forms.Label
    Friend WithEvents cbActiveDB As System.Windows.Forms.ComboBox

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblLoginId = New System.Windows.Forms.Label()
        Me.txtLoginID = New System.Windows.Forms.TextBox()
        Me.lblPassword = New System.Windows.Forms.Label()
        Me.txtPassword = New System.Windows.Forms.TextBox()
        Me.txtPasswordConfirm = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblName = New System.Windows.Forms.Label()
        Me.txtName = New System.Windows.Forms.TextBox()
        Me.lblEmail = New System.Windows.Forms.Label()
        Me.txtEmail = New System.Windows.Forms.TextBox()
        Me.grpbxLogin = New System.Windows.Forms.GroupBox()
        Me.grpbxUser = New System.Windows.Forms.GroupBox()
        Me.lblAppName = New System.Windows.Forms.Label()
        Me.lblAccess = New System.Windows.Forms.Label()
        Me.cbAccessLevel = New System.Windows.Forms.ComboBox()
        Me.grpbxAccess = New System.Windows.Forms.GroupBox()
        Me.gpUserType = New System.Windows.Forms.GroupBox()
        Me.rbNonWageUser = New System.Windows.Forms.RadioButton()
        Me.rbWageUser = New System.Windows.Forms.RadioButton()
        Me.lblApplicationName = New System.Windows.Forms.Label()
        Me.btnCreate = New System.Windows.Forms.Button()
        Me.btnClear = New System.Windows.Forms.Button()
        Me.lbErrMsg = New System.Windows.Forms.ListBox()
        Me.gbDatabase = New System.Windows.Forms.GroupBox()
        Me.cbActiveDB = New System.Windows.Forms.ComboBox()
        Me.lblActiveDB = New System.Windows.Forms.Label()
        Me.lblDatabases = New System.Windows.Forms.Label()
        Me.lbDatabases = New System.Windows.Forms.ListBox()
        Me.grpbxUser.SuspendLayout()
        Me.grpbxAccess.SuspendLayout()
        Me.gpUserType.SuspendLayout()
        Me.gbDatabase.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblLoginId
        '
        Me.lblLoginId.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.lblLoginId.Location = New System.Drawing.Point(32, 32)
        Me.lblLoginId.Name = "lblLoginId"
        Me.lblLoginId.Size = New System.Drawing.Size(64, 16)
        Me.lblLoginId.TabIndex = 0
        Me.lblLoginId.Text = "ID:"
        Me.lblLoginId.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtLoginID
        '
        Me.txtLoginID.Location = New System.Drawing.Point(112, 32)
        Me.txtLoginID.Name = "txtLoginID"
        Me.txtLoginID.Size = New System.Drawing.Size(144, 20)
        Me.txtLoginID.TabIndex = 1
        Me.txtLoginID.Text = ""
        '
        'lblPassword
        '
        Me.lblPassword.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.lblPassword.Location = New System.Drawing.Point(32, 56)
        Me.lblPassword.Name = "lblPassword"
        Me.lblPassword.Size = New System.Drawing.Size(64, 23)
        Me.lblPassword.TabIndex = 2
        Me.lblPassword.Text = "Password:"
        Me.lblPassword.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPassword
        '
        Me.txtPassword.Location = New System.Drawing.Point(112, 64)
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPassword.Size = New System.Drawing.Size(144, 20)
        Me.txtPassword.TabIndex = 3
        Me.txtPassword.Text = ""
        '
        'txtPasswordConfirm
        '
        Me.txtPasswordConfirm.Location = New System.Drawing.Point(112, 96)
        Me.txtPasswordConfirm.Name = "txtPasswordConfirm"
        Me.txtPasswordConfirm.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPasswordConfirm.Size = New System.Drawing.Size(144, 20)
        Me.txtPasswordConfirm.TabIndex = 4
        Me.txtPasswordConfirm.Text = ""
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(32, 88)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(64, 32)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Confirm Password:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblName
        '
        Me.lblName.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.lblName.Location = New System.Drawing.Point(32, 160)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(48, 16)
        Me.lblName.TabIndex = 6
        Me.lblName.Text = "Name:"
        Me.lblName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtName
        '
        Me.txtName.Location = New System.Drawing.Point(96, 24)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(192, 20)
        Me.txtName.TabIndex = 7
        Me.txtName.Text = ""
        '
        'lblEmail
        '
        Me.lblEmail.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.lblEmail.Location = New System.Drawing.Point(32, 192)
        Me.lblEmail.Name = "lblEmail"
        Me.lblEmail.Size = New System.Drawing.Size(64, 16)
        Me.lblEmail.TabIndex = 8
        Me.lblEmail.Text = "Email:"
        Me.lblEmail.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtEmail
        '
        Me.txtEmail.Location = New System.Drawing.Point(96, 56)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(192, 20)
        Me.txtEmail.TabIndex = 9
        Me.txtEmail.Text = ""
        '
        'grpbxLogin
        '
        Me.grpbxLogin.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpbxLogin.Location = New System.Drawing.Point(16, 8)
        Me.grpbxLogin.Name = "grpbxLogin"
        Me.grpbxLogin.Size = New System.Drawing.Size(304, 120)
        Me.grpbxLogin.TabIndex = 10
        Me.grpbxLogin.TabStop = False
        Me.grpbxLogin.Text = "Login"
        '
        'grpbxUser
        '
        Me.grpbxUser.Controls.Add(Me.txtName)
        Me.grpbxUser.Controls.Add(Me.txtEmail)
        Me.grpbxUser.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpbxUser.Location = New System.Drawing.Point(16, 136)
        Me.grpbxUser.Name = "grpbxUser"
        Me.grpbxUser.Size = New System.Drawing.Size(304, 88)
        Me.grpbxUser.TabIndex = 11
        Me.grpbxUser.TabStop = False
        Me.grpbxUser.Text = "User"
        '
        'lblAppName
        '
        Me.lblAppName.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.lblAppName.Location = New System.Drawing.Point(8, 24)
        Me.lblAppName.Name = "lblAppName"
        Me.lblAppName.Size = New System.Drawing.Size(80, 16)
        Me.lblAppName.TabIndex = 13
        Me.lblAppName.Text = "Application:"
        Me.lblAppName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblAccess
        '
        Me.lblAccess.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.lblAccess.Location = New System.Drawing.Point(16, 64)
        Me.lblAccess.Name = "lblAccess"
        Me.lblAccess.Size = New System.Drawing.Size(48, 16)
        Me.lblAccess.TabIndex = 14
        Me.lblAccess.Text = "Level"
        Me.lblAccess.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbAccessLevel
        '
        Me.cbAccessLevel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbAccessLevel.Location = New System.Drawing.Point(16, 80)
        Me.cbAccessLevel.Name = "cbAccessLevel"
        Me.cbAccessLevel.Size = New System.Drawing.Size(232, 21)
        Me.cbAccessLevel.Sorted = True
        Me.cbAccessLevel.TabIndex = 15
        '
        'grpbxAccess
        '
        Me.grpbxAccess.Controls.Add(Me.gpUserType)
        Me.grpbxAccess.Controls.Add(Me.lblAccess)
        Me.grpbxAccess.Controls.Add(Me.cbAccessLevel)
        Me.grpbxAccess.Controls.Add(Me.lblApplicationName)
        Me.grpbxAccess.Controls.Add(Me.lblAppName)
        Me.grpbxAccess.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpbxAccess.Location = New System.Drawing.Point(328, 8)
        Me.grpbxAccess.Name = "grpbxAccess"
        Me.grpbxAccess.Size = New System.Drawing.Size(256, 216)
        Me.grpbxAccess.TabIndex = 16
        Me.grpbxAccess.TabStop = False
        Me.grpbxAccess.Text = "Access"
        '
        'gpUserType
        '
        Me.gpUserType.Controls.Add(Me.rbNonWageUser)
        Me.gpUserType.Controls.Add(Me.rbWageUser)
        Me.gpUserType.Location = New System.Drawing.Point(16, 120)
        Me.gpUserType.Name = "gpUserType"
        Me.gpUserType.Size = New System.Drawing.Size(232, 64)
        Me.gpUserType.TabIndex = 16
        Me.gpUserType.TabStop = False
        Me.gpUserType.Text = "User Type"
        '
        'rbNonWageUser
        '
        Me.rbNonWageUser.Checked = True
        Me.rbNonWageUser.Location = New System.Drawing.Point(112, 24)
        Me.rbNonWageUser.Name = "rbNonWageUser"
        Me.rbNonWageUser.Size = New System.Drawing.Size(112, 24)
        Me.rbNonWageUser.TabIndex = 1
        Me.rbNonWageUser.TabStop = True
        Me.rbNonWageUser.Tag = "0"
        Me.rbNonWageUser.Text = "Non-Wage User"
        '
        'rbWageUser
        '
        Me.rbWageUser.Location = New System.Drawing.Point(16, 24)
        Me.rbWageUser.Name = "rbWageUser"
        Me.rbWageUser.Size = New System.Drawing.Size(88, 24)
        Me.rbWageUser.TabIndex = 0
        Me.rbWageUser.Tag = "1"
        Me.rbWageUser.Text = "Wage User"
        '
        'lblApplicationName
        '
        Me.lblApplicationName.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.lblApplicationName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblApplicationName.Location = New System.Drawing.Point(88, 24)
        Me.lblApplicationName.Name = "lblApplicationName"
        Me.lblApplicationName.Size = New System.Drawing.Size(160, 40)
        Me.lblApplicationName.TabIndex = 20
        '
        'btnCreate
        '
        Me.btnCreate.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCreate.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.btnCreate.Location = New System.Drawing.Point(176, 352)
        Me.btnCreate.Name = "btnCreate"
        Me.btnCreate.Size = New System.Drawing.Size(104, 24)
        Me.btnCreate.TabIndex = 17
        Me.btnCreate.Text = "Add User"
        '
        'btnClear
        '
        Me.btnClear.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnClear.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.btnClear.Location = New System.Drawing.Point(288, 352)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(104, 24)
        Me.btnClear.TabIndex = 18
        Me.btnClear.Text = "Clear"
        '
        'lbErrMsg
        '
        Me.lbErrMsg.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbErrMsg.Enabled = False
        Me.lbErrMsg.ForeColor = System.Drawing.Color.Black
        Me.lbErrMsg.Location = New System.Drawing.Point(0, 384)
        Me.lbErrMsg.Name = "lbErrMsg"
        Me.lbErrMsg.Size = New System.Drawing.Size(592, 95)
        Me.lbErrMsg.TabIndex = 19
        Me.lbErrMsg.Visible = False
        '
        'gbDatabase
        '
        Me.gbDatabase.Controls.Add(Me.cbActiveDB)
        Me.gbDatabase.Controls.Add(Me.lblActiveDB)
        Me.gbDatabase.Controls.Add(Me.lblDatabases)
        Me.gbDatabase.Controls.Add(Me.lbDatabases)
        Me.gbDatabase.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.gbDatabase.Location = New System.Drawing.Point(24, 232)
        Me.gbDatabase.Name = "gbDatabase"
        Me.gbDatabase.Size = New System.Drawing.Size(560, 112)
        Me.gbDatabase.TabIndex = 20
        Me.gbDatabase.TabStop = False
        Me.gbDatabase.Text = "Database(s)"
        '
        'cbActiveDB
        '
        Me.cbActiveDB.Location = New System.Drawing.Point(304, 40)
        Me.cbActiveDB.Name = "cbActiveDB"
        Me.cbActiveDB.Size = New System.Drawing.Size(176, 23)
        Me.cbActiveDB.TabIndex = 3
        '
        'lblActiveDB
        '
        Me.lblActiveDB.Location = New System.Drawing.Point(304, 24)
        Me.lblActiveDB.Name = "lblActiveDB"
        Me.lblActiveDB.Size = New System.Drawing.Size(120, 16)
        Me.lblActiveDB.TabIndex = 2
        Me.lblActiveDB.Text = "Active Database:"
        '
        'lblDatabases
        '
        Me.lblDatabases.Location = New System.Drawing.Point(8, 24)
        Me.lblDatabases.Name = "lblDatabases"
        Me.lblDatabases.Size = New System.Drawing.Size(144, 16)
        Me.lblDatabases.TabIndex = 1
        Me.lblDatabases.Text = "Authorized Database(s)"
        '
        'lbDatabases
        '
        Me.lbDatabases.ItemHeight = 15
        Me.lbDatabases.Location = New System.Drawing.Point(8, 40)
        Me.lbDatabases.MultiColumn = True
        Me.lbDatabases.Name = "lbDatabases"
        Me.lbDatabases.SelectionMode = System.Windows.Forms.SelectionMode.MultiSimple
        Me.lbDatabases.Size = New System.Drawing.Size(248, 64)
        Me.lbDatabases.TabIndex = 0
        '
        'frmAddUser
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(592, 477)
        Me.Controls.Add(Me.gbDatabase)
        Me.Controls.Add(Me.lbErrMsg)
        Me.Controls.Add(Me.btnClear)
        Me.Controls.Add(Me.btnCreate)
        Me.Controls.Add(Me.lblEmail)
        Me.Controls.Add(Me.lblName)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtPasswordConfirm)
        Me.Controls.Add(Me.txtPassword)
        Me.Controls.Add(Me.txtLoginID)
        Me.Controls.Add(Me.lblPassword)
        Me.Controls.Add(Me.lblLoginId)
        Me.Controls.Add(Me.grpbxLogin)
        Me.Controls.Add(Me.grpbxUser)
        Me.Controls.Add(Me.grpbxAccess)
        Me.Name = "frmAddUser"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Add New User"
        Me.grpbxUser.ResumeLayout(False)
        Me.grpbxAccess.ResumeLayout(False)
        Me.gpUserType.ResumeLayout(False)
        Me.gbDatabase.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
