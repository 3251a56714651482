<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOpenDlg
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
    Friend WithEvents gbOpenDB As System.Windows.Forms.GroupBox
    Friend WithEvents lblOpenDB As System.Windows.Forms.Label
    Friend WithEvents cbOpenDB As System.Windows.Forms.ComboBox
    Friend WithEvents btnOpenDB As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents gbDeletedDatabase As System.Windows.Forms.GroupBox
    Friend WithEvents txtDeletedDbs As System.Windows.Forms.TextBox
    Friend WithEvents lblDeletedDbs As System.Windows.Forms.Label
    Friend WithEvents lblOpenDbs As System.Windows.Forms.Label

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmOpenDlg))
        Me.gbOpenDB = New System.Windows.Forms.GroupBox
        Me.lblOpenDbs = New System.Windows.Forms.Label
        Me.btnCancel = New System.Windows.Forms.Button
        Me.lblOpenDB = New System.Windows.Forms.Label
        Me.cbOpenDB = New System.Windows.Forms.ComboBox
        Me.btnOpenDB = New System.Windows.Forms.Button
        Me.gbDeletedDatabase = New System.Windows.Forms.GroupBox
        Me.txtDeletedDbs = New System.Windows.Forms.TextBox
        Me.lblDeletedDbs = New System.Windows.Forms.Label
        Me.gbOpenDB.SuspendLayout()
        Me.gbDeletedDatabase.SuspendLayout()
        Me.SuspendLayout()
        '
        'gbOpenDB
        '
        Me.gbOpenDB.Controls.Add(Me.lblOpenDbs)
        Me.gbOpenDB.Controls.Add(Me.btnCancel)
        Me.gbOpenDB.Controls.Add(Me.lblOpenDB)
        Me.gbOpenDB.Controls.Add(Me.cbOpenDB)
        Me.gbOpenDB.Controls.Add(Me.btnOpenDB)
        Me.gbOpenDB.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.gbOpenDB.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbOpenDB.Location = New System.Drawing.Point(64, 40)
        Me.gbOpenDB.Name = "gbOpenDB"
        Me.gbOpenDB.Size = New System.Drawing.Size(352, 152)
        Me.gbOpenDB.TabIndex = 4
        Me.gbOpenDB.TabStop = False
        Me.gbOpenDB.Text = "Available Databases"
        '
        'lblOpenDbs
        '
        Me.lblOpenDbs.Location = New System.Drawing.Point(8, 16)
        Me.lblOpenDbs.Name = "lblOpenDbs"
        Me.lblOpenDbs.Size = New System.Drawing.Size(336, 40)
        Me.lblOpenDbs.TabIndex = 4
        '
        'btnCancel
        '
        Me.btnCancel.Image = CType(resources.GetObject("btnCancel.Image"), System.Drawing.Image)
        Me.btnCancel.Location = New System.Drawing.Point(240, 88)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(56, 48)
        Me.btnCancel.TabIndex = 3
        '
        'lblOpenDB
        '
        Me.lblOpenDB.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.lblOpenDB.Location = New System.Drawing.Point(24, 56)
        Me.lblOpenDB.Name = "lblOpenDB"
        Me.lblOpenDB.Size = New System.Drawing.Size(80, 23)
        Me.lblOpenDB.TabIndex = 0
        Me.lblOpenDB.Text = "Database:"
        '
        'cbOpenDB
        '
        Me.cbOpenDB.Location = New System.Drawing.Point(104, 56)
        Me.cbOpenDB.Name = "cbOpenDB"
        Me.cbOpenDB.Size = New System.Drawing.Size(192, 21)
        Me.cbOpenDB.TabIndex = 1
        '
        'btnOpenDB
        '
        Me.btnOpenDB.Image = CType(resources.GetObject("btnOpenDB.Image"), System.Drawing.Image)
        Me.btnOpenDB.Location = New System.Drawing.Point(104, 88)
        Me.btnOpenDB.Name = "btnOpenDB"
        Me.btnOpenDB.Size = New System.Drawing.Size(56, 48)
        Me.btnOpenDB.TabIndex = 2
        '
        'gbDeletedDatabase
        '
        Me.gbDeletedDatabase.Controls.Add(Me.txtDeletedDbs)
        Me.gbDeletedDatabase.Controls.Add(Me.lblDeletedDbs)
        Me.gbDeletedDatabase.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbDeletedDatabase.Location = New System.Drawing.Point(64, 200)
        Me.gbDeletedDatabase.Name = "gbDeletedDatabase"
        Me.gbDeletedDatabase.Size = New System.Drawing.Size(352, 224)
        Me.gbDeletedDatabase.TabIndex = 5
        Me.gbDeletedDatabase.TabStop = False
        Me.gbDeletedDatabase.Text = "Deleted Databases"
        Me.gbDeletedDatabase.Visible = False
        '
        'txtDeletedDbs
        '
        Me.txtDeletedDbs.Location = New System.Drawing.Point(8, 48)
        Me.txtDeletedDbs.Multiline = True
        Me.txtDeletedDbs.Name = "txtDeletedDbs"
        Me.txtDeletedDbs.Size = New System.Drawing.Size(336, 168)
        Me.txtDeletedDbs.TabIndex = 0
        Me.txtDeletedDbs.Text = ""
        '
        'lblDeletedDbs
        '
        Me.lblDeletedDbs.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDeletedDbs.Location = New System.Drawing.Point(8, 16)
        Me.lblDeletedDbs.Name = "lblDeletedDbs"
        Me.lblDeletedDbs.Size = New System.Drawing.Size(336, 32)
        Me.lblDeletedDbs.TabIndex = 1
        '
        'frmOpenDlg
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(504, 453)
        Me.Controls.Add(Me.gbDeletedDatabase)
        Me.Controls.Add(Me.gbOpenDB)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "frmOpenDlg"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Open Database"
        Me.gbOpenDB.ResumeLayout(False)
        Me.gbDeletedDatabase.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
