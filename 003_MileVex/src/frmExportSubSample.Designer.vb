Option Strict Off
Option Explicit On

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmExportSubSample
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
	Friend WithEvents lblFundingStream As System.Windows.Forms.Label
	Friend WithEvents lblWIB As System.Windows.Forms.Label
	Friend WithEvents lblOffice As System.Windows.Forms.Label
	Friend WithEvents cbFundingStream As System.Windows.Forms.ComboBox
	Friend WithEvents cbWIB As System.Windows.Forms.ComboBox
	Friend WithEvents cbOffice As System.Windows.Forms.ComboBox
    Friend WithEvents btnExport As System.Windows.Forms.Button
    Friend WithEvents lblHeading As System.Windows.Forms.Label
    Friend WithEvents gbSelect As System.Windows.Forms.GroupBox
    Friend WithEvents gbFileSelect As System.Windows.Forms.GroupBox
    Friend WithEvents txtFileName As System.Windows.Forms.TextBox
    Friend WithEvents btnFile As System.Windows.Forms.Button
    Friend WithEvents chkBxWageData As System.Windows.Forms.CheckBox
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer

	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmExportSubSample))
        Me.lblFundingStream = New System.Windows.Forms.Label
        Me.lblWIB = New System.Windows.Forms.Label
        Me.lblOffice = New System.Windows.Forms.Label
        Me.cbFundingStream = New System.Windows.Forms.ComboBox
        Me.cbWIB = New System.Windows.Forms.ComboBox
        Me.cbOffice = New System.Windows.Forms.ComboBox
        Me.btnExport = New System.Windows.Forms.Button
        Me.lblHeading = New System.Windows.Forms.Label
        Me.gbSelect = New System.Windows.Forms.GroupBox
        Me.chkBxWageData = New System.Windows.Forms.CheckBox
        Me.gbFileSelect = New System.Windows.Forms.GroupBox
        Me.btnFile = New System.Windows.Forms.Button
        Me.txtFileName = New System.Windows.Forms.TextBox
        Me.gbSelect.SuspendLayout()
        Me.gbFileSelect.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblFundingStream
        '
        Me.lblFundingStream.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFundingStream.Location = New System.Drawing.Point(80, 83)
        Me.lblFundingStream.Name = "lblFundingStream"
        Me.lblFundingStream.Size = New System.Drawing.Size(167, 28)
        Me.lblFundingStream.TabIndex = 0
        Me.lblFundingStream.Text = "Select Funding Stream:"
        Me.lblFundingStream.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblWIB
        '
        Me.lblWIB.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWIB.Location = New System.Drawing.Point(40, 69)
        Me.lblWIB.Name = "lblWIB"
        Me.lblWIB.Size = New System.Drawing.Size(167, 28)
        Me.lblWIB.TabIndex = 1
        Me.lblWIB.Text = "Select WIB:"
        Me.lblWIB.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblOffice
        '
        Me.lblOffice.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOffice.Location = New System.Drawing.Point(80, 180)
        Me.lblOffice.Name = "lblOffice"
        Me.lblOffice.Size = New System.Drawing.Size(167, 28)
        Me.lblOffice.TabIndex = 2
        Me.lblOffice.Text = "Select Office:"
        Me.lblOffice.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbFundingStream
        '
        Me.cbFundingStream.Location = New System.Drawing.Point(253, 90)
        Me.cbFundingStream.Name = "cbFundingStream"
        Me.cbFundingStream.Size = New System.Drawing.Size(154, 21)
        Me.cbFundingStream.TabIndex = 3
        '
        'cbWIB
        '
        Me.cbWIB.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbWIB.Enabled = False
        Me.cbWIB.Location = New System.Drawing.Point(213, 69)
        Me.cbWIB.Name = "cbWIB"
        Me.cbWIB.Size = New System.Drawing.Size(154, 21)
        Me.cbWIB.TabIndex = 4
        '
        'cbOffice
        '
        Me.cbOffice.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbOffice.Enabled = False
        Me.cbOffice.Location = New System.Drawing.Point(253, 180)
        Me.cbOffice.Name = "cbOffice"
        Me.cbOffice.Size = New System.Drawing.Size(154, 21)
        Me.cbOffice.TabIndex = 5
        '
        'btnExport
        '
        Me.btnExport.Enabled = False
        Me.btnExport.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExport.Location = New System.Drawing.Point(187, 402)
        Me.btnExport.Name = "btnExport"
        Me.btnExport.Size = New System.Drawing.Size(126, 42)
        Me.btnExport.TabIndex = 6
        Me.btnExport.Text = "Export"
        '
        'lblHeading
        '
        Me.lblHeading.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeading.Location = New System.Drawing.Point(113, 14)
        Me.lblHeading.Name = "lblHeading"
        Me.lblHeading.Size = New System.Drawing.Size(300, 35)
        Me.lblHeading.TabIndex = 7
        Me.lblHeading.Text = "Export Sub Sample"
        Me.lblHeading.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'gbSelect
        '
        Me.gbSelect.Controls.Add(Me.chkBxWageData)
        Me.gbSelect.Controls.Add(Me.cbWIB)
        Me.gbSelect.Controls.Add(Me.lblWIB)
        Me.gbSelect.Location = New System.Drawing.Point(40, 62)
        Me.gbSelect.Name = "gbSelect"
        Me.gbSelect.Size = New System.Drawing.Size(447, 229)
        Me.gbSelect.TabIndex = 8
        Me.gbSelect.TabStop = False
        '
        'chkBxWageData
        '
        Me.chkBxWageData.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkBxWageData.Location = New System.Drawing.Point(47, 180)
        Me.chkBxWageData.Name = "chkBxWageData"
        Me.chkBxWageData.Size = New System.Drawing.Size(160, 21)
        Me.chkBxWageData.TabIndex = 5
        Me.chkBxWageData.Text = "Include Wage Data"
        '
        'gbFileSelect
        '
        Me.gbFileSelect.Controls.Add(Me.btnFile)
        Me.gbFileSelect.Controls.Add(Me.txtFileName)
        Me.gbFileSelect.Location = New System.Drawing.Point(40, 312)
        Me.gbFileSelect.Name = "gbFileSelect"
        Me.gbFileSelect.Size = New System.Drawing.Size(447, 76)
        Me.gbFileSelect.TabIndex = 9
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
        'frmExportSubSample
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(619, 485)
        Me.Controls.Add(Me.gbFileSelect)
        Me.Controls.Add(Me.lblHeading)
        Me.Controls.Add(Me.btnExport)
        Me.Controls.Add(Me.cbOffice)
        Me.Controls.Add(Me.cbFundingStream)
        Me.Controls.Add(Me.lblOffice)
        Me.Controls.Add(Me.lblFundingStream)
        Me.Controls.Add(Me.gbSelect)
        Me.Name = "frmExportSubSample"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Export Sub Sample"
        Me.gbSelect.ResumeLayout(False)
        Me.gbFileSelect.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
