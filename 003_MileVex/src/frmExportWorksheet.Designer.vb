Partial Class frmExportWorksheet
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents gpWorksheet As System.Windows.Forms.GroupBox
    Friend WithEvents rbAdult As System.Windows.Forms.RadioButton
    Friend WithEvents rbDW As System.Windows.Forms.RadioButton
    Friend WithEvents rbNEG As System.Windows.Forms.RadioButton
    Friend WithEvents rbOlderYouth As System.Windows.Forms.RadioButton
    Friend WithEvents rbYoungerYouth As System.Windows.Forms.RadioButton
    Friend WithEvents pbWorksheet As System.Windows.Forms.ProgressBar
    Friend WithEvents lblMessage As System.Windows.Forms.Label
    Friend WithEvents btnExport As System.Windows.Forms.Button
    Friend WithEvents rbAll As System.Windows.Forms.RadioButton
    Friend WithEvents lblHeader As System.Windows.Forms.Label

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.btnExport = New System.Windows.Forms.Button
        Me.gpWorksheet = New System.Windows.Forms.GroupBox
        Me.rbAll = New System.Windows.Forms.RadioButton
        Me.rbYoungerYouth = New System.Windows.Forms.RadioButton
        Me.rbOlderYouth = New System.Windows.Forms.RadioButton
        Me.rbNEG = New System.Windows.Forms.RadioButton
        Me.rbDW = New System.Windows.Forms.RadioButton
        Me.rbAdult = New System.Windows.Forms.RadioButton
        Me.pbWorksheet = New System.Windows.Forms.ProgressBar
        Me.lblMessage = New System.Windows.Forms.Label
        Me.lblHeader = New System.Windows.Forms.Label
        Me.gpWorksheet.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnExport
        '
        Me.btnExport.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.btnExport.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExport.Location = New System.Drawing.Point(128, 296)
        Me.btnExport.Name = "btnExport"
        Me.btnExport.Size = New System.Drawing.Size(88, 32)
        Me.btnExport.TabIndex = 0
        Me.btnExport.Text = "Export"
        '
        'gpWorksheet
        '
        Me.gpWorksheet.Controls.Add(Me.rbAll)
        Me.gpWorksheet.Controls.Add(Me.rbYoungerYouth)
        Me.gpWorksheet.Controls.Add(Me.rbOlderYouth)
        Me.gpWorksheet.Controls.Add(Me.rbNEG)
        Me.gpWorksheet.Controls.Add(Me.rbDW)
        Me.gpWorksheet.Controls.Add(Me.rbAdult)
        Me.gpWorksheet.Location = New System.Drawing.Point(16, 48)
        Me.gpWorksheet.Name = "gpWorksheet"
        Me.gpWorksheet.Size = New System.Drawing.Size(312, 232)
        Me.gpWorksheet.TabIndex = 1
        Me.gpWorksheet.TabStop = False
        '
        'rbAll
        '
        Me.rbAll.Checked = True
        Me.rbAll.Location = New System.Drawing.Point(24, 184)
        Me.rbAll.Name = "rbAll"
        Me.rbAll.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.rbAll.Size = New System.Drawing.Size(200, 24)
        Me.rbAll.TabIndex = 5
        Me.rbAll.TabStop = True
        Me.rbAll.Text = "Export All"
        Me.rbAll.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'rbYoungerYouth
        '
        Me.rbYoungerYouth.Location = New System.Drawing.Point(24, 152)
        Me.rbYoungerYouth.Name = "rbYoungerYouth"
        Me.rbYoungerYouth.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.rbYoungerYouth.Size = New System.Drawing.Size(200, 24)
        Me.rbYoungerYouth.TabIndex = 4
        Me.rbYoungerYouth.Text = "Younger Youth Worksheet"
        Me.rbYoungerYouth.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'rbOlderYouth
        '
        Me.rbOlderYouth.Location = New System.Drawing.Point(24, 120)
        Me.rbOlderYouth.Name = "rbOlderYouth"
        Me.rbOlderYouth.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.rbOlderYouth.Size = New System.Drawing.Size(200, 24)
        Me.rbOlderYouth.TabIndex = 3
        Me.rbOlderYouth.Text = "Older Youth Worksheet"
        Me.rbOlderYouth.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'rbNEG
        '
        Me.rbNEG.Location = New System.Drawing.Point(24, 88)
        Me.rbNEG.Name = "rbNEG"
        Me.rbNEG.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.rbNEG.Size = New System.Drawing.Size(200, 24)
        Me.rbNEG.TabIndex = 2
        Me.rbNEG.Text = "NEG Worksheet"
        Me.rbNEG.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'rbDW
        '
        Me.rbDW.Location = New System.Drawing.Point(24, 56)
        Me.rbDW.Name = "rbDW"
        Me.rbDW.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.rbDW.Size = New System.Drawing.Size(200, 24)
        Me.rbDW.TabIndex = 1
        Me.rbDW.Text = "Dislocated Worker Worksheet"
        Me.rbDW.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'rbAdult
        '
        Me.rbAdult.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.rbAdult.Location = New System.Drawing.Point(24, 24)
        Me.rbAdult.Name = "rbAdult"
        Me.rbAdult.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.rbAdult.Size = New System.Drawing.Size(200, 24)
        Me.rbAdult.TabIndex = 0
        Me.rbAdult.Text = "Adult Worksheet"
        Me.rbAdult.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'pbWorksheet
        '
        Me.pbWorksheet.Cursor = System.Windows.Forms.Cursors.WaitCursor
        Me.pbWorksheet.Location = New System.Drawing.Point(16, 368)
        Me.pbWorksheet.Name = "pbWorksheet"
        Me.pbWorksheet.Size = New System.Drawing.Size(312, 23)
        Me.pbWorksheet.TabIndex = 2
        Me.pbWorksheet.Visible = False
        '
        'lblMessage
        '
        Me.lblMessage.AutoSize = True
        Me.lblMessage.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMessage.Location = New System.Drawing.Point(16, 336)
        Me.lblMessage.Name = "lblMessage"
        Me.lblMessage.Size = New System.Drawing.Size(0, 16)
        Me.lblMessage.TabIndex = 3
        Me.lblMessage.Visible = False
        '
        'lblHeader
        '
        Me.lblHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeader.Location = New System.Drawing.Point(88, 16)
        Me.lblHeader.Name = "lblHeader"
        Me.lblHeader.Size = New System.Drawing.Size(168, 23)
        Me.lblHeader.TabIndex = 4
        Me.lblHeader.Text = "Export DEV Worksheets"
        '
        'frmExportWorksheet
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(424, 405)
        Me.Controls.Add(Me.lblHeader)
        Me.Controls.Add(Me.lblMessage)
        Me.Controls.Add(Me.pbWorksheet)
        Me.Controls.Add(Me.gpWorksheet)
        Me.Controls.Add(Me.btnExport)
        Me.Name = "frmExportWorksheet"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Export Worksheet"
        Me.gpWorksheet.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
