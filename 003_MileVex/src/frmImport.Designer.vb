Partial Class frmImport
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
    Friend WithEvents txtFileWPath As System.Windows.Forms.TextBox
    Friend WithEvents btnBrowse As System.Windows.Forms.Button
    Friend WithEvents btnLoadFile As System.Windows.Forms.Button
    Friend WithEvents grpBxLoadFile As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents fileDialogOpen As System.Windows.Forms.OpenFileDialog
    Friend WithEvents pbImportFile As System.Windows.Forms.ProgressBar
    Friend WithEvents lbMessages As System.Windows.Forms.ListBox
    Friend WithEvents lbFiles As System.Windows.Forms.ListBox
    Friend WithEvents rbImportCounts As System.Windows.Forms.RadioButton
    Friend WithEvents rbImportExtract As System.Windows.Forms.RadioButton
    Friend WithEvents grpBxImport As System.Windows.Forms.GroupBox
    Friend WithEvents btnAddFile As System.Windows.Forms.Button
    Friend WithEvents btnRemove As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmImport))
        Me.txtFileWPath = New System.Windows.Forms.TextBox
        Me.btnBrowse = New System.Windows.Forms.Button
        Me.btnLoadFile = New System.Windows.Forms.Button
        Me.grpBxLoadFile = New System.Windows.Forms.GroupBox
        Me.btnRemove = New System.Windows.Forms.Button
        Me.btnAddFile = New System.Windows.Forms.Button
        Me.grpBxImport = New System.Windows.Forms.GroupBox
        Me.rbImportExtract = New System.Windows.Forms.RadioButton
        Me.rbImportCounts = New System.Windows.Forms.RadioButton
        Me.lbFiles = New System.Windows.Forms.ListBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.fileDialogOpen = New System.Windows.Forms.OpenFileDialog
        Me.pbImportFile = New System.Windows.Forms.ProgressBar
        Me.lbMessages = New System.Windows.Forms.ListBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.grpBxLoadFile.SuspendLayout()
        Me.grpBxImport.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtFileWPath
        '
        Me.txtFileWPath.Location = New System.Drawing.Point(13, 97)
        Me.txtFileWPath.Multiline = True
        Me.txtFileWPath.Name = "txtFileWPath"
        Me.txtFileWPath.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.txtFileWPath.Size = New System.Drawing.Size(296, 35)
        Me.txtFileWPath.TabIndex = 0
        Me.txtFileWPath.Text = ""
        '
        'btnBrowse
        '
        Me.btnBrowse.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnBrowse.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBrowse.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnBrowse.Location = New System.Drawing.Point(313, 104)
        Me.btnBrowse.Name = "btnBrowse"
        Me.btnBrowse.Size = New System.Drawing.Size(67, 21)
        Me.btnBrowse.TabIndex = 1
        Me.btnBrowse.Text = "Browse"
        Me.btnBrowse.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnLoadFile
        '
        Me.btnLoadFile.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnLoadFile.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLoadFile.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnLoadFile.Location = New System.Drawing.Point(153, 374)
        Me.btnLoadFile.Name = "btnLoadFile"
        Me.btnLoadFile.Size = New System.Drawing.Size(94, 28)
        Me.btnLoadFile.TabIndex = 2
        Me.btnLoadFile.Text = "Load File"
        Me.btnLoadFile.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'grpBxLoadFile
        '
        Me.grpBxLoadFile.Controls.Add(Me.PictureBox2)
        Me.grpBxLoadFile.Controls.Add(Me.PictureBox1)
        Me.grpBxLoadFile.Controls.Add(Me.btnRemove)
        Me.grpBxLoadFile.Controls.Add(Me.btnAddFile)
        Me.grpBxLoadFile.Controls.Add(Me.grpBxImport)
        Me.grpBxLoadFile.Controls.Add(Me.lbFiles)
        Me.grpBxLoadFile.Controls.Add(Me.btnBrowse)
        Me.grpBxLoadFile.Controls.Add(Me.txtFileWPath)
        Me.grpBxLoadFile.Controls.Add(Me.btnLoadFile)
        Me.grpBxLoadFile.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.grpBxLoadFile.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpBxLoadFile.Location = New System.Drawing.Point(7, 28)
        Me.grpBxLoadFile.Name = "grpBxLoadFile"
        Me.grpBxLoadFile.Size = New System.Drawing.Size(386, 411)
        Me.grpBxLoadFile.TabIndex = 3
        Me.grpBxLoadFile.TabStop = False
        '
        'btnRemove
        '
        Me.btnRemove.Location = New System.Drawing.Point(353, 159)
        Me.btnRemove.Name = "btnRemove"
        Me.btnRemove.Size = New System.Drawing.Size(27, 20)
        Me.btnRemove.TabIndex = 6
        '
        'btnAddFile
        '
        Me.btnAddFile.Enabled = False
        Me.btnAddFile.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAddFile.Location = New System.Drawing.Point(140, 139)
        Me.btnAddFile.Name = "btnAddFile"
        Me.btnAddFile.Size = New System.Drawing.Size(87, 27)
        Me.btnAddFile.TabIndex = 5
        Me.btnAddFile.Text = "Add File"
        Me.btnAddFile.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'grpBxImport
        '
        Me.grpBxImport.Controls.Add(Me.rbImportExtract)
        Me.grpBxImport.Controls.Add(Me.rbImportCounts)
        Me.grpBxImport.Location = New System.Drawing.Point(13, 14)
        Me.grpBxImport.Name = "grpBxImport"
        Me.grpBxImport.Size = New System.Drawing.Size(367, 76)
        Me.grpBxImport.TabIndex = 4
        Me.grpBxImport.TabStop = False
        Me.grpBxImport.Text = "Import"
        '
        'rbImportExtract
        '
        Me.rbImportExtract.Checked = True
        Me.rbImportExtract.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbImportExtract.Location = New System.Drawing.Point(33, 35)
        Me.rbImportExtract.Name = "rbImportExtract"
        Me.rbImportExtract.Size = New System.Drawing.Size(140, 23)
        Me.rbImportExtract.TabIndex = 0
        Me.rbImportExtract.TabStop = True
        '
        'rbImportCounts
        '
        Me.rbImportCounts.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbImportCounts.Location = New System.Drawing.Point(200, 35)
        Me.rbImportCounts.Name = "rbImportCounts"
        Me.rbImportCounts.Size = New System.Drawing.Size(140, 23)
        Me.rbImportCounts.TabIndex = 1
        '
        'lbFiles
        '
        Me.lbFiles.ColumnWidth = 1000
        Me.lbFiles.HorizontalScrollbar = True
        Me.lbFiles.Location = New System.Drawing.Point(13, 173)
        Me.lbFiles.Name = "lbFiles"
        Me.lbFiles.Size = New System.Drawing.Size(334, 186)
        Me.lbFiles.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(127, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(175, 24)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Load File to Database"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pbImportFile
        '
        Me.pbImportFile.Cursor = System.Windows.Forms.Cursors.WaitCursor
        Me.pbImportFile.Location = New System.Drawing.Point(7, 444)
        Me.pbImportFile.Name = "pbImportFile"
        Me.pbImportFile.Size = New System.Drawing.Size(386, 40)
        Me.pbImportFile.TabIndex = 5
        '
        'lbMessages
        '
        Me.lbMessages.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbMessages.ColumnWidth = 1000
        Me.lbMessages.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbMessages.ForeColor = System.Drawing.Color.Red
        Me.lbMessages.HorizontalExtent = 500
        Me.lbMessages.HorizontalScrollbar = True
        Me.lbMessages.Location = New System.Drawing.Point(400, 28)
        Me.lbMessages.Name = "lbMessages"
        Me.lbMessages.SelectionMode = System.Windows.Forms.SelectionMode.None
        Me.lbMessages.Size = New System.Drawing.Size(280, 446)
        Me.lbMessages.TabIndex = 7
        '
        'PictureBox1
        '
        Me.PictureBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(144, 146)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox1.TabIndex = 7
        Me.PictureBox1.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(160, 379)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(21, 16)
        Me.PictureBox2.TabIndex = 8
        Me.PictureBox2.TabStop = False
        '
        'frmImport
        '
        Me.AutoScale = False
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(694, 514)
        Me.Controls.Add(Me.lbMessages)
        Me.Controls.Add(Me.pbImportFile)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.grpBxLoadFile)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "frmImport"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Load File to DB"
        Me.grpBxLoadFile.ResumeLayout(False)
        Me.grpBxImport.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
