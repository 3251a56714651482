Partial Class frmChangeUserDet
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents gbDatabase As System.Windows.Forms.GroupBox
    Friend WithEvents cbActiveDB As System.Windows.Forms.ComboBox
    Friend WithEvents lblActiveDB As System.Windows.Forms.Label
    Friend WithEvents lblDatabases As System.Windows.Forms.Label
    Friend WithEvents lbDatabases As System.Windows.Forms.ListBox
    Friend WithEvents lbErrMsg As System.Windows.Forms.ListBox
    Friend WithEvents btnClear As System.Windows.Forms.Button
    Friend WithEvents btnCreate As System.Windows.Forms.Button
    Friend WithEvents grpbxAccess As System.Windows.Forms.GroupBox
    Friend WithEvents gpUserType As System.Windows.Forms.GroupBox
    Friend WithEvents rbNonWageUser As System.Windows.Forms.RadioButton
    Friend WithEvents rbWageUser As System.Windows.Forms.RadioButton
    Friend WithEvents lblAccess As System.Windows.Forms.Label
    Friend WithEvents cbAccessLevel As System.Windows.Forms.ComboBox
    Friend WithEvents lblApplicationName As System.Windows.Forms.Label
    Friend WithEvents lblAppName As System.Windows.Forms.Label
    Friend WithEvents grpbxUser As System.Windows.Forms.GroupBox
    Friend WithEvents cbUserName As System.Windows.Forms.ComboBox
    Friend WithEvents lblUserName As System.Windows.Forms.Label
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents txtEmail As System.Windows.Forms.TextBox
    Friend WithEvents lblEmail As System.Windows.Forms.Label
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents pnlUserDet As System.Windows.Forms.Panel
    Friend WithEvents lblMessage As System.Windows.Forms.Label
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.pnlUserDet = New System.Windows.Forms.Panel()
        Me.gbDatabase = New System.Windows.Forms.GroupBox()
        Me.cbActiveDB = New System.Windows.Forms.ComboBox()
        Me.lblActiveDB = New System.Windows.Forms.Label()
        Me.lblDatabases = New System.Windows.Forms.Label()
        Me.lbDatabases = New System.Windows.Forms.ListBox()
        Me.lbErrMsg = New System.Windows.Forms.ListBox()
        Me.btnClear = New System.Windows.Forms.Button()
        Me.btnCreate = New System.Windows.Forms.Button()
        Me.grpbxAccess = New System.Windows.Forms.GroupBox()
        Me.gpUserType = New System.Windows.Forms.GroupBox()
        Me.rbNonWageUser = New System.Windows.Forms.RadioButton()
        Me.rbWageUser = New System.Windows.Forms.RadioButton()
        Me.lblAccess = New System.Windows.Forms.Label()
        Me.cbAccessLevel = New System.Windows.Forms.ComboBox()
        Me.lblApplicationName = New System.Windows.Forms.Label()
        Me.lblAppName = New System.Windows.Forms.Label()
        Me.grpbxUser = New System.Windows.Forms.GroupBox()
        Me.txtName = New System.Windows.Forms.TextBox()
        Me.txtEmail = New System.Windows.Forms.TextBox()
        Me.lblEmail = New System.Windows.Forms.Label()
        Me.lblName = New System.Windows.Forms.Label()
        Me.cbUserName = New System.Windows.Forms.ComboBox()
        Me.lblUserName = New System.Windows.Forms.Label()
        Me.lblMessage = New System.Windows.Forms.Label()
        Me.pnlUserDet.SuspendLayout()
        Me.gbDatabase.SuspendLayout()
        Me.grpbxAccess.SuspendLayout()
        Me.gpUserType.SuspendLayout()
        Me.grpbxUser.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlUserDet
        '
        Me.pnlUserDet.Controls.Add(Me.gbDatabase)
        Me.pnlUserDet.Controls.Add(Me.lbErrMsg)
        Me.pnlUserDet.Controls.Add(Me.btnClear)
        Me.pnlUserDet.Controls.Add(Me.btnCreate)
        Me.pnlUserDet.Controls.Add(Me.grpbxAccess)
        Me.pnlUserDet.Controls.Add(Me.grpbxUser)
        Me.pnlUserDet.Enabled = False
        Me.pnlUserDet.Location = New System.Drawing.Point(0, 64)
        Me.pnlUserDet.Name = "pnlUserDet"
        Me.pnlUserDet.Size = New System.Drawing.Size(648, 464)
        Me.pnlUserDet.TabIndex = 0
        '
        'gbDatabase
        '
        Me.gbDatabase.Controls.Add(Me.cbActiveDB)
        Me.gbDatabase.Controls.Add(Me.lblActiveDB)
        Me.gbDatabase.Controls.Add(Me.lblDatabases)
        Me.gbDatabase.Controls.Add(Me.lbDatabases)
        Me.gbDatabase.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.gbDatabase.Location = New System.Drawing.Point(32, 192)
        Me.gbDatabase.Name = "gbDatabase"
        Me.gbDatabase.Size = New System.Drawing.Size(584, 120)
        Me.gbDatabase.TabIndex = 41
        Me.gbDatabase.TabStop = False
        Me.gbDatabase.Text = "Database(s)"
        '
        'cbActiveDB
        '
        Me.cbActiveDB.Location = New System.Drawing.Point(352, 40)
        Me.cbActiveDB.Name = "cbActiveDB"
        Me.cbActiveDB.Size = New System.Drawing.Size(176, 23)
        Me.cbActiveDB.TabIndex = 3
        '
        'lblActiveDB
        '
        Me.lblActiveDB.Location = New System.Drawing.Point(352, 24)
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
        'lbErrMsg
        '
        Me.lbErrMsg.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbErrMsg.Enabled = False
        Me.lbErrMsg.ForeColor = System.Drawing.Color.Black
        Me.lbErrMsg.Location = New System.Drawing.Point(32, 352)
        Me.lbErrMsg.Name = "lbErrMsg"
        Me.lbErrMsg.Size = New System.Drawing.Size(592, 95)
        Me.lbErrMsg.TabIndex = 40
        Me.lbErrMsg.Visible = False
        '
        'btnClear
        '
        Me.btnClear.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnClear.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.btnClear.Location = New System.Drawing.Point(320, 320)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(104, 24)
        Me.btnClear.TabIndex = 39
        Me.btnClear.Text = "Clear"
        '
        'btnCreate
        '
        Me.btnCreate.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCreate.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.btnCreate.Location = New System.Drawing.Point(208, 320)
        Me.btnCreate.Name = "btnCreate"
        Me.btnCreate.Size = New System.Drawing.Size(104, 24)
        Me.btnCreate.TabIndex = 38
        Me.btnCreate.Text = "Update"
        '
        'grpbxAccess
        '
        Me.grpbxAccess.Controls.Add(Me.gpUserType)
        Me.grpbxAccess.Controls.Add(Me.lblAccess)
        Me.grpbxAccess.Controls.Add(Me.cbAccessLevel)
        Me.grpbxAccess.Controls.Add(Me.lblApplicationName)
        Me.grpbxAccess.Controls.Add(Me.lblAppName)
        Me.grpbxAccess.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpbxAccess.Location = New System.Drawing.Point(360, 16)
        Me.grpbxAccess.Name = "grpbxAccess"
        Me.grpbxAccess.Size = New System.Drawing.Size(256, 168)
        Me.grpbxAccess.TabIndex = 37
        Me.grpbxAccess.TabStop = False
        Me.grpbxAccess.Text = "Access"
        '
        'gpUserType
        '
        Me.gpUserType.Controls.Add(Me.rbNonWageUser)
        Me.gpUserType.Controls.Add(Me.rbWageUser)
        Me.gpUserType.Location = New System.Drawing.Point(16, 96)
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
        'lblAccess
        '
        Me.lblAccess.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.lblAccess.Location = New System.Drawing.Point(16, 56)
        Me.lblAccess.Name = "lblAccess"
        Me.lblAccess.Size = New System.Drawing.Size(48, 16)
        Me.lblAccess.TabIndex = 14
        Me.lblAccess.Text = "Level"
        Me.lblAccess.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbAccessLevel
        '
        Me.cbAccessLevel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbAccessLevel.Location = New System.Drawing.Point(16, 72)
        Me.cbAccessLevel.Name = "cbAccessLevel"
        Me.cbAccessLevel.Size = New System.Drawing.Size(232, 21)
        Me.cbAccessLevel.Sorted = True
        Me.cbAccessLevel.TabIndex = 15
        '
        'lblApplicationName
        '
        Me.lblApplicationName.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.lblApplicationName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblApplicationName.Location = New System.Drawing.Point(88, 16)
        Me.lblApplicationName.Name = "lblApplicationName"
        Me.lblApplicationName.Size = New System.Drawing.Size(160, 40)
        Me.lblApplicationName.TabIndex = 20
        '
        'lblAppName
        '
        Me.lblAppName.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.lblAppName.Location = New System.Drawing.Point(8, 16)
        Me.lblAppName.Name = "lblAppName"
        Me.lblAppName.Size = New System.Drawing.Size(80, 16)
        Me.lblAppName.TabIndex = 13
        Me.lblAppName.Text = "Application:"
        Me.lblAppName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'grpbxUser
        '
        Me.grpbxUser.Controls.Add(Me.txtName)
        Me.grpbxUser.Controls.Add(Me.txtEmail)
        Me.grpbxUser.Controls.Add(Me.lblEmail)
        Me.grpbxUser.Controls.Add(Me.lblName)
        Me.grpbxUser.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpbxUser.Location = New System.Drawing.Point(32, 16)
        Me.grpbxUser.Name = "grpbxUser"
        Me.grpbxUser.Size = New System.Drawing.Size(318, 168)
        Me.grpbxUser.TabIndex = 36
        Me.grpbxUser.TabStop = False
        Me.grpbxUser.Text = "User"
        '
        'txtName
        '
        Me.txtName.Location = New System.Drawing.Point(80, 56)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(232, 20)
        Me.txtName.TabIndex = 7
        Me.txtName.Text = ""
        '
        'txtEmail
        '
        Me.txtEmail.Location = New System.Drawing.Point(80, 112)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(232, 20)
        Me.txtEmail.TabIndex = 9
        Me.txtEmail.Text = ""
        '
        'lblEmail
        '
        Me.lblEmail.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.lblEmail.Location = New System.Drawing.Point(16, 112)
        Me.lblEmail.Name = "lblEmail"
        Me.lblEmail.Size = New System.Drawing.Size(56, 16)
        Me.lblEmail.TabIndex = 28
        Me.lblEmail.Text = "Email:"
        Me.lblEmail.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblName
        '
        Me.lblName.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.lblName.Location = New System.Drawing.Point(16, 56)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(40, 16)
        Me.lblName.TabIndex = 27
        Me.lblName.Text = "Name:"
        Me.lblName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbUserName
        '
        Me.cbUserName.Location = New System.Drawing.Point(104, 16)
        Me.cbUserName.Name = "cbUserName"
        Me.cbUserName.Size = New System.Drawing.Size(232, 21)
        Me.cbUserName.TabIndex = 31
        '
        'lblUserName
        '
        Me.lblUserName.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.lblUserName.Location = New System.Drawing.Point(40, 16)
        Me.lblUserName.Name = "lblUserName"
        Me.lblUserName.Size = New System.Drawing.Size(40, 16)
        Me.lblUserName.TabIndex = 30
        Me.lblUserName.Text = "User:"
        '
        'lblMessage
        '
        Me.lblMessage.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.lblMessage.ForeColor = System.Drawing.Color.Blue
        Me.lblMessage.Location = New System.Drawing.Point(368, 16)
        Me.lblMessage.Name = "lblMessage"
        Me.lblMessage.Size = New System.Drawing.Size(248, 24)
        Me.lblMessage.TabIndex = 32
        Me.lblMessage.Text = "Select a User to display the  Details"
        '
        'frmChangeUserDet
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(656, 533)
        Me.Controls.Add(Me.lblMessage)
        Me.Controls.Add(Me.pnlUserDet)
        Me.Controls.Add(Me.lblUserName)
        Me.Controls.Add(Me.cbUserName)
        Me.Name = "frmChangeUserDet"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "frmChangeUserDet"
        Me.pnlUserDet.ResumeLayout(False)
        Me.gbDatabase.ResumeLayout(False)
        Me.grpbxAccess.ResumeLayout(False)
        Me.gpUserType.ResumeLayout(False)
        Me.grpbxUser.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
