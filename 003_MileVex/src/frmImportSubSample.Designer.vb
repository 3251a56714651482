Partial Class frmImportSubSample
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
    Friend WithEvents gbFileSelect As System.Windows.Forms.GroupBox
    Friend WithEvents btnFile As System.Windows.Forms.Button
    Friend WithEvents txtFileName As System.Windows.Forms.TextBox
    Friend WithEvents btnImport As System.Windows.Forms.Button
    Friend WithEvents lblHeading As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmImportSubSample))
        Me.gbFileSelect = New System.Windows.Forms.GroupBox
        Me.btnFile = New System.Windows.Forms.Button
        Me.txtFileName = New System.Windows.Forms.TextBox
        Me.btnImport = New System.Windows.Forms.Button
        Me.lblHeading = New System.Windows.Forms.Label
        Me.gbFileSelect.SuspendLayout()
        Me.SuspendLayout()
        '
        'gbFileSelect
        '
        Me.gbFileSelect.Controls.Add(Me.btnFile)
        Me.gbFileSelect.Controls.Add(Me.txtFileName)
        Me.gbFileSelect.Location = New System.Drawing.Point(86, 136)
        Me.gbFileSelect.Name = "gbFileSelect"
        Me.gbFileSelect.Size = New System.Drawing.Size(447, 76)
        Me.gbFileSelect.TabIndex = 11
        Me.gbFileSelect.TabStop = False
        Me.gbFileSelect.Text = "Select File"
        '
        'btnFile
        '
        Me.btnFile.Image = CType(resources.GetObject("btnFile.Image"), System.Drawing.Image)
        Me.btnFile.Location = New System.Drawing.Point(367, 21)
        Me.btnFile.Name = "btnFile"
        Me.btnFile.Size = New System.Drawing.Size(62, 34)
        Me.btnFile.TabIndex = 1
        '
        'txtFileName
        '
        Me.txtFileName.Location = New System.Drawing.Point(13, 21)
        Me.txtFileName.MaxLength = 1000
        Me.txtFileName.Multiline = True
        Me.txtFileName.Name = "txtFileName"
        Me.txtFileName.Size = New System.Drawing.Size(340, 34)
        Me.txtFileName.TabIndex = 0
        Me.txtFileName.Text = ""
        '
        'btnImport
        '
        Me.btnImport.Enabled = False
        Me.btnImport.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnImport.Location = New System.Drawing.Point(233, 266)
        Me.btnImport.Name = "btnImport"
        Me.btnImport.Size = New System.Drawing.Size(126, 42)
        Me.btnImport.TabIndex = 10
        Me.btnImport.Text = "Import"
        '
        'lblHeading
        '
        Me.lblHeading.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeading.Location = New System.Drawing.Point(136, 32)
        Me.lblHeading.Name = "lblHeading"
        Me.lblHeading.Size = New System.Drawing.Size(300, 35)
        Me.lblHeading.TabIndex = 12
        Me.lblHeading.Text = "Import Sub Sample"
        Me.lblHeading.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmImportSubSample
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(619, 485)
        Me.Controls.Add(Me.lblHeading)
        Me.Controls.Add(Me.gbFileSelect)
        Me.Controls.Add(Me.btnImport)
        Me.Name = "frmImportSubSample"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Import Sub Sample"
        Me.gbFileSelect.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
