Partial Class frmChangePassword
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents lblOldPassword As System.Windows.Forms.Label
    Friend WithEvents txtOldPassword As System.Windows.Forms.TextBox
    Friend WithEvents lblNewPassword As System.Windows.Forms.Label
    Friend WithEvents lblCNewPassword As System.Windows.Forms.Label
    Friend WithEvents btnChgPassword As System.Windows.Forms.Button
    Friend WithEvents txtNewPassword As System.Windows.Forms.TextBox
    Friend WithEvents txtCNewpassword As System.Windows.Forms.TextBox
    Friend WithEvents lbErrMsg As System.Windows.Forms.ListBox
    Friend WithEvents lblErrFld1 As System.Windows.Forms.Label
    Friend WithEvents lblErrFld2 As System.Windows.Forms.Label
    Friend WithEvents lblErrFld3 As System.Windows.Forms.Label
    Friend WithEvents lblErrorMsg As System.Windows.Forms.Label
    Friend WithEvents gpChangePassword As System.Windows.Forms.GroupBox
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.lblOldPassword = New System.Windows.Forms.Label
        Me.txtOldPassword = New System.Windows.Forms.TextBox
        Me.txtNewPassword = New System.Windows.Forms.TextBox
        Me.lblNewPassword = New System.Windows.Forms.Label
        Me.txtCNewpassword = New System.Windows.Forms.TextBox
        Me.lblCNewPassword = New System.Windows.Forms.Label
        Me.btnChgPassword = New System.Windows.Forms.Button
        Me.lbErrMsg = New System.Windows.Forms.ListBox
        Me.lblErrFld1 = New System.Windows.Forms.Label
        Me.lblErrFld2 = New System.Windows.Forms.Label
        Me.lblErrFld3 = New System.Windows.Forms.Label
        Me.lblErrorMsg = New System.Windows.Forms.Label
        Me.gpChangePassword = New System.Windows.Forms.GroupBox
        Me.SuspendLayout()
        '
        'lblOldPassword
        '
        Me.lblOldPassword.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.lblOldPassword.Location = New System.Drawing.Point(16, 72)
        Me.lblOldPassword.Name = "lblOldPassword"
        Me.lblOldPassword.Size = New System.Drawing.Size(152, 23)
        Me.lblOldPassword.TabIndex = 0
        Me.lblOldPassword.Text = "Old Password"
        '
        'txtOldPassword
        '
        Me.txtOldPassword.Location = New System.Drawing.Point(192, 72)
        Me.txtOldPassword.MaxLength = 20
        Me.txtOldPassword.Name = "txtOldPassword"
        Me.txtOldPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtOldPassword.Size = New System.Drawing.Size(144, 20)
        Me.txtOldPassword.TabIndex = 1
        Me.txtOldPassword.Text = ""
        '
        'txtNewPassword
        '
        Me.txtNewPassword.Location = New System.Drawing.Point(192, 120)
        Me.txtNewPassword.MaxLength = 20
        Me.txtNewPassword.Name = "txtNewPassword"
        Me.txtNewPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtNewPassword.Size = New System.Drawing.Size(144, 20)
        Me.txtNewPassword.TabIndex = 3
        Me.txtNewPassword.Text = ""
        '
        'lblNewPassword
        '
        Me.lblNewPassword.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.lblNewPassword.Location = New System.Drawing.Point(16, 120)
        Me.lblNewPassword.Name = "lblNewPassword"
        Me.lblNewPassword.Size = New System.Drawing.Size(152, 23)
        Me.lblNewPassword.TabIndex = 2
        Me.lblNewPassword.Text = "New Password"
        '
        'txtCNewpassword
        '
        Me.txtCNewpassword.Location = New System.Drawing.Point(192, 168)
        Me.txtCNewpassword.MaxLength = 20
        Me.txtCNewpassword.Name = "txtCNewpassword"
        Me.txtCNewpassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtCNewpassword.Size = New System.Drawing.Size(144, 20)
        Me.txtCNewpassword.TabIndex = 5
        Me.txtCNewpassword.Text = ""
        '
        'lblCNewPassword
        '
        Me.lblCNewPassword.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.lblCNewPassword.Location = New System.Drawing.Point(16, 168)
        Me.lblCNewPassword.Name = "lblCNewPassword"
        Me.lblCNewPassword.Size = New System.Drawing.Size(152, 23)
        Me.lblCNewPassword.TabIndex = 4
        Me.lblCNewPassword.Text = "Confirm New Password"
        '
        'btnChgPassword
        '
        Me.btnChgPassword.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.btnChgPassword.Location = New System.Drawing.Point(96, 224)
        Me.btnChgPassword.Name = "btnChgPassword"
        Me.btnChgPassword.Size = New System.Drawing.Size(152, 32)
        Me.btnChgPassword.TabIndex = 6
        Me.btnChgPassword.Text = "Change Password"
        '
        'lbErrMsg
        '
        Me.lbErrMsg.BackColor = System.Drawing.Color.LightGray
        Me.lbErrMsg.Enabled = False
        Me.lbErrMsg.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.lbErrMsg.ForeColor = System.Drawing.Color.Red
        Me.lbErrMsg.ItemHeight = 15
        Me.lbErrMsg.Location = New System.Drawing.Point(0, 272)
        Me.lbErrMsg.Name = "lbErrMsg"
        Me.lbErrMsg.Size = New System.Drawing.Size(368, 79)
        Me.lbErrMsg.TabIndex = 7
        Me.lbErrMsg.Visible = False
        '
        'lblErrFld1
        '
        Me.lblErrFld1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblErrFld1.ForeColor = System.Drawing.Color.Red
        Me.lblErrFld1.Location = New System.Drawing.Point(344, 72)
        Me.lblErrFld1.Name = "lblErrFld1"
        Me.lblErrFld1.Size = New System.Drawing.Size(16, 16)
        Me.lblErrFld1.TabIndex = 8
        Me.lblErrFld1.Text = "*"
        Me.lblErrFld1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblErrFld1.Visible = False
        '
        'lblErrFld2
        '
        Me.lblErrFld2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblErrFld2.ForeColor = System.Drawing.Color.Red
        Me.lblErrFld2.Location = New System.Drawing.Point(344, 120)
        Me.lblErrFld2.Name = "lblErrFld2"
        Me.lblErrFld2.Size = New System.Drawing.Size(16, 16)
        Me.lblErrFld2.TabIndex = 9
        Me.lblErrFld2.Text = "*"
        Me.lblErrFld2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblErrFld2.Visible = False
        '
        'lblErrFld3
        '
        Me.lblErrFld3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblErrFld3.ForeColor = System.Drawing.Color.Red
        Me.lblErrFld3.Location = New System.Drawing.Point(344, 168)
        Me.lblErrFld3.Name = "lblErrFld3"
        Me.lblErrFld3.Size = New System.Drawing.Size(16, 16)
        Me.lblErrFld3.TabIndex = 10
        Me.lblErrFld3.Text = "*"
        Me.lblErrFld3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblErrFld3.Visible = False
        '
        'lblErrorMsg
        '
        Me.lblErrorMsg.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.lblErrorMsg.ForeColor = System.Drawing.Color.Red
        Me.lblErrorMsg.Location = New System.Drawing.Point(16, 8)
        Me.lblErrorMsg.Name = "lblErrorMsg"
        Me.lblErrorMsg.Size = New System.Drawing.Size(352, 24)
        Me.lblErrorMsg.TabIndex = 11
        '
        'gpChangePassword
        '
        Me.gpChangePassword.Location = New System.Drawing.Point(8, 48)
        Me.gpChangePassword.Name = "gpChangePassword"
        Me.gpChangePassword.Size = New System.Drawing.Size(368, 160)
        Me.gpChangePassword.TabIndex = 12
        Me.gpChangePassword.TabStop = False
        '
        'frmChangePassword
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(376, 357)
        Me.Controls.Add(Me.lblErrorMsg)
        Me.Controls.Add(Me.lblErrFld3)
        Me.Controls.Add(Me.lblErrFld2)
        Me.Controls.Add(Me.lblErrFld1)
        Me.Controls.Add(Me.lbErrMsg)
        Me.Controls.Add(Me.btnChgPassword)
        Me.Controls.Add(Me.txtCNewpassword)
        Me.Controls.Add(Me.lblCNewPassword)
        Me.Controls.Add(Me.txtNewPassword)
        Me.Controls.Add(Me.lblNewPassword)
        Me.Controls.Add(Me.txtOldPassword)
        Me.Controls.Add(Me.lblOldPassword)
        Me.Controls.Add(Me.gpChangePassword)
        Me.Name = "frmChangePassword"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Change Password"
        Me.ResumeLayout(False)

    End Sub

End Class
