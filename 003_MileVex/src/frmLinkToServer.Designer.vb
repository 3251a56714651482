Partial Class frmLinkToServer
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
    Friend WithEvents grpBxLnkServer As System.Windows.Forms.GroupBox
    Friend WithEvents txtServer As System.Windows.Forms.TextBox
    Friend WithEvents lblServer As System.Windows.Forms.Label
    Friend WithEvents btnLnkServer As System.Windows.Forms.Button
    Friend WithEvents lblErrMsg As System.Windows.Forms.Label
    Friend WithEvents btnClose As System.Windows.Forms.Button
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.grpBxLnkServer = New System.Windows.Forms.GroupBox
        Me.btnClose = New System.Windows.Forms.Button
        Me.btnLnkServer = New System.Windows.Forms.Button
        Me.lblServer = New System.Windows.Forms.Label
        Me.txtServer = New System.Windows.Forms.TextBox
        Me.lblErrMsg = New System.Windows.Forms.Label
        Me.grpBxLnkServer.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpBxLnkServer
        '
        Me.grpBxLnkServer.Controls.Add(Me.btnClose)
        Me.grpBxLnkServer.Controls.Add(Me.btnLnkServer)
        Me.grpBxLnkServer.Controls.Add(Me.lblServer)
        Me.grpBxLnkServer.Controls.Add(Me.txtServer)
        Me.grpBxLnkServer.Location = New System.Drawing.Point(16, 24)
        Me.grpBxLnkServer.Name = "grpBxLnkServer"
        Me.grpBxLnkServer.Size = New System.Drawing.Size(328, 152)
        Me.grpBxLnkServer.TabIndex = 0
        Me.grpBxLnkServer.TabStop = False
        '
        'btnClose
        '
        Me.btnClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.btnClose.Location = New System.Drawing.Point(168, 104)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(128, 32)
        Me.btnClose.TabIndex = 3
        Me.btnClose.Text = "Close"
        '
        'btnLnkServer
        '
        Me.btnLnkServer.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.btnLnkServer.Location = New System.Drawing.Point(24, 104)
        Me.btnLnkServer.Name = "btnLnkServer"
        Me.btnLnkServer.Size = New System.Drawing.Size(128, 32)
        Me.btnLnkServer.TabIndex = 2
        Me.btnLnkServer.Text = "Link To Server"
        '
        'lblServer
        '
        Me.lblServer.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.lblServer.Location = New System.Drawing.Point(24, 32)
        Me.lblServer.Name = "lblServer"
        Me.lblServer.TabIndex = 1
        Me.lblServer.Text = "Server Name:"
        '
        'txtServer
        '
        Me.txtServer.Location = New System.Drawing.Point(24, 56)
        Me.txtServer.Name = "txtServer"
        Me.txtServer.Size = New System.Drawing.Size(272, 20)
        Me.txtServer.TabIndex = 0
        Me.txtServer.Text = ""
        '
        'lblErrMsg
        '
        Me.lblErrMsg.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.lblErrMsg.ForeColor = System.Drawing.Color.Red
        Me.lblErrMsg.Location = New System.Drawing.Point(16, 200)
        Me.lblErrMsg.Name = "lblErrMsg"
        Me.lblErrMsg.Size = New System.Drawing.Size(328, 23)
        Me.lblErrMsg.TabIndex = 1
        '
        'frmLinkToServer
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(370, 231)
        Me.Controls.Add(Me.lblErrMsg)
        Me.Controls.Add(Me.grpBxLnkServer)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "frmLinkToServer"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Link to Server"
        Me.grpBxLnkServer.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
