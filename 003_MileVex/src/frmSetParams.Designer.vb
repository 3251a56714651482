Partial Class frmSetParams
   Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

   'NOTE: The following procedure is required by the Windows Form Designer
   'It can be modified using the Windows Form Designer.  
   'Do not modify it using the code editor.
   <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
       Me.tcCohorts = New System.Windows.Forms.TabControl
       Me.tpParticipantCounts = New System.Windows.Forms.TabPage
       Me.btnPartReset = New System.Windows.Forms.Button
       Me.gbPartDef = New System.Windows.Forms.GroupBox
       Me.Label1 = New System.Windows.Forms.Label
       Me.txtPartEndDateDef = New System.Windows.Forms.TextBox
       Me.Label2 = New System.Windows.Forms.Label
       Me.txtPartStartDateDef = New System.Windows.Forms.TextBox
       Me.gbPartDyn = New System.Windows.Forms.GroupBox
       Me.lblPartEndDate = New System.Windows.Forms.Label
       Me.txtPartEndDateDyn = New System.Windows.Forms.TextBox
       Me.dtpPartEndDateDyn = New System.Windows.Forms.DateTimePicker
       Me.lblPartStartDate = New System.Windows.Forms.Label
       Me.txtPartStartDateDyn = New System.Windows.Forms.TextBox
       Me.dtpPartStartDateDyn = New System.Windows.Forms.DateTimePicker
       Me.tpRetention = New System.Windows.Forms.TabPage
       Me.btnEarningReset = New System.Windows.Forms.Button
       Me.gbEarningDef = New System.Windows.Forms.GroupBox
       Me.lblEarningEndDateDef = New System.Windows.Forms.Label
       Me.txtEarningEndDateDef = New System.Windows.Forms.TextBox
       Me.lblEarningStartDateDed = New System.Windows.Forms.Label
       Me.txtEarningStartDateDef = New System.Windows.Forms.TextBox
       Me.gbEarningDyn = New System.Windows.Forms.GroupBox
       Me.lblEarningEndDateDyn = New System.Windows.Forms.Label
       Me.txtEarningEndDateDyn = New System.Windows.Forms.TextBox
       Me.dtpEarningEndDateDyn = New System.Windows.Forms.DateTimePicker
       Me.lblEarningStartDateDyn = New System.Windows.Forms.Label
       Me.txtEarningStartDateDyn = New System.Windows.Forms.TextBox
       Me.dtpEarningStartDateDyn = New System.Windows.Forms.DateTimePicker
       Me.tpYouthExiters = New System.Windows.Forms.TabPage
       Me.btnYouthReset = New System.Windows.Forms.Button
       Me.gbYouthDef = New System.Windows.Forms.GroupBox
       Me.lblYouthEndDateDef = New System.Windows.Forms.Label
       Me.txtYouthEndDateDef = New System.Windows.Forms.TextBox
       Me.lblYouthStartDateDef = New System.Windows.Forms.Label
       Me.txtYouthStartDateDef = New System.Windows.Forms.TextBox
       Me.gbYouthDyn = New System.Windows.Forms.GroupBox
       Me.lblYouthEndDateDyn = New System.Windows.Forms.Label
       Me.txtYouthEndDateDyn = New System.Windows.Forms.TextBox
       Me.dtpYouthEndDate = New System.Windows.Forms.DateTimePicker
       Me.lblYouthStartDateDyn = New System.Windows.Forms.Label
       Me.txtYouthStartDateDyn = New System.Windows.Forms.TextBox
       Me.dtpYouthStartDateDyn = New System.Windows.Forms.DateTimePicker
       Me.tpEmplEntered = New System.Windows.Forms.TabPage
       Me.btnEmployReset = New System.Windows.Forms.Button
       Me.gbEmployDef = New System.Windows.Forms.GroupBox
       Me.lblEmployEndDateDef = New System.Windows.Forms.Label
       Me.txtEmployEndDateDef = New System.Windows.Forms.TextBox
       Me.lblEmployStartDateDef = New System.Windows.Forms.Label
       Me.txtEmployStartDateDef = New System.Windows.Forms.TextBox
       Me.gbEmployDyn = New System.Windows.Forms.GroupBox
       Me.lblEmployEndDateDyn = New System.Windows.Forms.Label
       Me.txtEmployEndDateDyn = New System.Windows.Forms.TextBox
       Me.dtpEmployEndDateDyn = New System.Windows.Forms.DateTimePicker
       Me.lblEmployStartDateDyn = New System.Windows.Forms.Label
       Me.txtEmployStartDateDyn = New System.Windows.Forms.TextBox
       Me.dtpEmployStartDateDyn = New System.Windows.Forms.DateTimePicker
       Me.tpOther = New System.Windows.Forms.TabPage
       Me.cbUserField2 = New System.Windows.Forms.ComboBox
       Me.cbUserField1 = New System.Windows.Forms.ComboBox
       Me.cbOfficeName = New System.Windows.Forms.ComboBox
       Me.cbWIBName = New System.Windows.Forms.ComboBox
       Me.cbCaseManager = New System.Windows.Forms.ComboBox
       Me.lblUserField2 = New System.Windows.Forms.Label
       Me.lblUserField1 = New System.Windows.Forms.Label
       Me.lblOfficeName = New System.Windows.Forms.Label
       Me.lblWIBName = New System.Windows.Forms.Label
       Me.lblCaseManager = New System.Windows.Forms.Label
       Me.gbReport = New System.Windows.Forms.GroupBox
       Me.rbQtrly = New System.Windows.Forms.RadioButton
       Me.rbAnnual = New System.Windows.Forms.RadioButton
       Me.gbPYQtr = New System.Windows.Forms.GroupBox
       Me.cbState = New System.Windows.Forms.ComboBox
       Me.btnGo = New System.Windows.Forms.Button
       Me.lblState = New System.Windows.Forms.Label
       Me.lblRptQtr = New System.Windows.Forms.Label
       Me.cbRptQtr = New System.Windows.Forms.ComboBox
       Me.cbProgramYear = New System.Windows.Forms.ComboBox
       Me.lblProgramYear = New System.Windows.Forms.Label
       Me.btnSaveRptOptions = New System.Windows.Forms.Button
       Me.lblErrMsg = New System.Windows.Forms.Label
       Me.btnRecalc = New System.Windows.Forms.Button
       Me.btnClearAll = New System.Windows.Forms.Button
       Me.tcCohorts.SuspendLayout()
       Me.tpParticipantCounts.SuspendLayout()
       Me.gbPartDef.SuspendLayout()
       Me.gbPartDyn.SuspendLayout()
       Me.tpRetention.SuspendLayout()
       Me.gbEarningDef.SuspendLayout()
       Me.gbEarningDyn.SuspendLayout()
       Me.tpYouthExiters.SuspendLayout()
       Me.gbYouthDef.SuspendLayout()
       Me.gbYouthDyn.SuspendLayout()
       Me.tpEmplEntered.SuspendLayout()
       Me.gbEmployDef.SuspendLayout()
       Me.gbEmployDyn.SuspendLayout()
       Me.tpOther.SuspendLayout()
       Me.gbReport.SuspendLayout()
       Me.gbPYQtr.SuspendLayout()
       Me.SuspendLayout()
       '
       'tcCohorts
       '
       Me.tcCohorts.Controls.Add(Me.tpParticipantCounts)
       Me.tcCohorts.Controls.Add(Me.tpRetention)
       Me.tcCohorts.Controls.Add(Me.tpYouthExiters)
       Me.tcCohorts.Controls.Add(Me.tpEmplEntered)
       Me.tcCohorts.Controls.Add(Me.tpOther)
       Me.tcCohorts.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
       Me.tcCohorts.HotTrack = True
       Me.tcCohorts.Location = New System.Drawing.Point(16, 128)
       Me.tcCohorts.Name = "tcCohorts"
       Me.tcCohorts.SelectedIndex = 0
       Me.tcCohorts.ShowToolTips = True
       Me.tcCohorts.Size = New System.Drawing.Size(552, 312)
       Me.tcCohorts.TabIndex = 0
       '
       'tpParticipantCounts
       '
       Me.tpParticipantCounts.BackColor = System.Drawing.SystemColors.Window
       Me.tpParticipantCounts.Controls.Add(Me.btnPartReset)
       Me.tpParticipantCounts.Controls.Add(Me.gbPartDef)
       Me.tpParticipantCounts.Controls.Add(Me.gbPartDyn)
       Me.tpParticipantCounts.Location = New System.Drawing.Point(4, 22)
       Me.tpParticipantCounts.Name = "tpParticipantCounts"
       Me.tpParticipantCounts.Size = New System.Drawing.Size(544, 286)
       Me.tpParticipantCounts.TabIndex = 0
       Me.tpParticipantCounts.Text = "Participant Counts"
       Me.tpParticipantCounts.ToolTipText = "Set Participant Counts Program Dates"
       '
       'btnPartReset
       '
       Me.btnPartReset.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
       Me.btnPartReset.Location = New System.Drawing.Point(16, 256)
       Me.btnPartReset.Name = "btnPartReset"
       Me.btnPartReset.Size = New System.Drawing.Size(144, 24)
       Me.btnPartReset.TabIndex = 2
       Me.btnPartReset.Text = "Restore To Default"
       '
       'gbPartDef
       '
       Me.gbPartDef.Controls.Add(Me.Label1)
       Me.gbPartDef.Controls.Add(Me.txtPartEndDateDef)
       Me.gbPartDef.Controls.Add(Me.Label2)
       Me.gbPartDef.Controls.Add(Me.txtPartStartDateDef)
       Me.gbPartDef.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
       Me.gbPartDef.Location = New System.Drawing.Point(280, 8)
       Me.gbPartDef.Name = "gbPartDef"
       Me.gbPartDef.Size = New System.Drawing.Size(248, 240)
       Me.gbPartDef.TabIndex = 1
       Me.gbPartDef.TabStop = False
       Me.gbPartDef.Text = "Defaults"
       '
       'Label1
       '
       Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
       Me.Label1.Location = New System.Drawing.Point(40, 146)
       Me.Label1.Name = "Label1"
       Me.Label1.Size = New System.Drawing.Size(136, 16)
       Me.Label1.TabIndex = 11
       Me.Label1.Text = "Program End Date"
       Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
       '
       'txtPartEndDateDef
       '
       Me.txtPartEndDateDef.Enabled = False
       Me.txtPartEndDateDef.Location = New System.Drawing.Point(40, 170)
       Me.txtPartEndDateDef.MaxLength = 10
       Me.txtPartEndDateDef.Name = "txtPartEndDateDef"
       Me.txtPartEndDateDef.Size = New System.Drawing.Size(152, 21)
       Me.txtPartEndDateDef.TabIndex = 10
       Me.txtPartEndDateDef.Text = ""
       '
       'Label2
       '
       Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
       Me.Label2.Location = New System.Drawing.Point(40, 66)
       Me.Label2.Name = "Label2"
       Me.Label2.Size = New System.Drawing.Size(136, 16)
       Me.Label2.TabIndex = 8
       Me.Label2.Text = "Program Start Date"
       Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
       '
       'txtPartStartDateDef
       '
       Me.txtPartStartDateDef.Enabled = False
       Me.txtPartStartDateDef.Location = New System.Drawing.Point(40, 90)
       Me.txtPartStartDateDef.MaxLength = 10
       Me.txtPartStartDateDef.Name = "txtPartStartDateDef"
       Me.txtPartStartDateDef.Size = New System.Drawing.Size(152, 21)
       Me.txtPartStartDateDef.TabIndex = 7
       Me.txtPartStartDateDef.Text = ""
       '
       'gbPartDyn
       '
       Me.gbPartDyn.Controls.Add(Me.lblPartEndDate)
       Me.gbPartDyn.Controls.Add(Me.txtPartEndDateDyn)
       Me.gbPartDyn.Controls.Add(Me.dtpPartEndDateDyn)
       Me.gbPartDyn.Controls.Add(Me.lblPartStartDate)
       Me.gbPartDyn.Controls.Add(Me.txtPartStartDateDyn)
       Me.gbPartDyn.Controls.Add(Me.dtpPartStartDateDyn)
       Me.gbPartDyn.Location = New System.Drawing.Point(16, 8)
       Me.gbPartDyn.Name = "gbPartDyn"
       Me.gbPartDyn.Size = New System.Drawing.Size(248, 240)
       Me.gbPartDyn.TabIndex = 0
       Me.gbPartDyn.TabStop = False
       '
       'lblPartEndDate
       '
       Me.lblPartEndDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
       Me.lblPartEndDate.Location = New System.Drawing.Point(16, 144)
       Me.lblPartEndDate.Name = "lblPartEndDate"
       Me.lblPartEndDate.Size = New System.Drawing.Size(136, 16)
       Me.lblPartEndDate.TabIndex = 5
       Me.lblPartEndDate.Text = "Program End Date"
       Me.lblPartEndDate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
       '
       'txtPartEndDateDyn
       '
       Me.txtPartEndDateDyn.Location = New System.Drawing.Point(16, 168)
       Me.txtPartEndDateDyn.MaxLength = 10
       Me.txtPartEndDateDyn.Name = "txtPartEndDateDyn"
       Me.txtPartEndDateDyn.Size = New System.Drawing.Size(152, 19)
       Me.txtPartEndDateDyn.TabIndex = 4
       Me.txtPartEndDateDyn.Text = ""
       '
       'dtpPartEndDateDyn
       '
       Me.dtpPartEndDateDyn.Checked = False
       Me.dtpPartEndDateDyn.CustomFormat = ""
       Me.dtpPartEndDateDyn.Format = System.Windows.Forms.DateTimePickerFormat.Short
       Me.dtpPartEndDateDyn.Location = New System.Drawing.Point(160, 168)
       Me.dtpPartEndDateDyn.Name = "dtpPartEndDateDyn"
       Me.dtpPartEndDateDyn.Size = New System.Drawing.Size(24, 19)
       Me.dtpPartEndDateDyn.TabIndex = 3
       Me.dtpPartEndDateDyn.Value = New Date(2005, 8, 8, 0, 0, 0, 0)
       '
       'lblPartStartDate
       '
       Me.lblPartStartDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
       Me.lblPartStartDate.Location = New System.Drawing.Point(16, 64)
       Me.lblPartStartDate.Name = "lblPartStartDate"
       Me.lblPartStartDate.Size = New System.Drawing.Size(136, 16)
       Me.lblPartStartDate.TabIndex = 2
       Me.lblPartStartDate.Text = "Program Start Date"
       Me.lblPartStartDate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
       '
       'txtPartStartDateDyn
       '
       Me.txtPartStartDateDyn.Location = New System.Drawing.Point(16, 88)
       Me.txtPartStartDateDyn.MaxLength = 10
       Me.txtPartStartDateDyn.Name = "txtPartStartDateDyn"
       Me.txtPartStartDateDyn.Size = New System.Drawing.Size(152, 19)
       Me.txtPartStartDateDyn.TabIndex = 1
       Me.txtPartStartDateDyn.Text = ""
       '
       'dtpPartStartDateDyn
       '
       Me.dtpPartStartDateDyn.Checked = False
       Me.dtpPartStartDateDyn.CustomFormat = ""
       Me.dtpPartStartDateDyn.Format = System.Windows.Forms.DateTimePickerFormat.Short
       Me.dtpPartStartDateDyn.Location = New System.Drawing.Point(160, 88)
       Me.dtpPartStartDateDyn.Name = "dtpPartStartDateDyn"
       Me.dtpPartStartDateDyn.Size = New System.Drawing.Size(24, 19)
       Me.dtpPartStartDateDyn.TabIndex = 0
       Me.dtpPartStartDateDyn.Value = New Date(2005, 8, 8, 0, 0, 0, 0)
       '
       'tpRetention
       '
       Me.tpRetention.BackColor = System.Drawing.SystemColors.Window
       Me.tpRetention.Controls.Add(Me.btnEarningReset)
       Me.tpRetention.Controls.Add(Me.gbEarningDef)
       Me.tpRetention.Controls.Add(Me.gbEarningDyn)
       Me.tpRetention.Location = New System.Drawing.Point(4, 22)
       Me.tpRetention.Name = "tpRetention"
       Me.tpRetention.Size = New System.Drawing.Size(544, 286)
       Me.tpRetention.TabIndex = 3
       Me.tpRetention.Text = "Retention & Earnings Rates"
       Me.tpRetention.ToolTipText = "Set Retention and Earnings Rates Program Dates"
       '
       'btnEarningReset
       '
       Me.btnEarningReset.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
       Me.btnEarningReset.Location = New System.Drawing.Point(16, 248)
       Me.btnEarningReset.Name = "btnEarningReset"
       Me.btnEarningReset.Size = New System.Drawing.Size(144, 24)
       Me.btnEarningReset.TabIndex = 5
       Me.btnEarningReset.Text = "Restore To Default"
       '
       'gbEarningDef
       '
       Me.gbEarningDef.Controls.Add(Me.lblEarningEndDateDef)
       Me.gbEarningDef.Controls.Add(Me.txtEarningEndDateDef)
       Me.gbEarningDef.Controls.Add(Me.lblEarningStartDateDed)
       Me.gbEarningDef.Controls.Add(Me.txtEarningStartDateDef)
       Me.gbEarningDef.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
       Me.gbEarningDef.Location = New System.Drawing.Point(272, 8)
       Me.gbEarningDef.Name = "gbEarningDef"
       Me.gbEarningDef.Size = New System.Drawing.Size(248, 240)
       Me.gbEarningDef.TabIndex = 4
       Me.gbEarningDef.TabStop = False
       Me.gbEarningDef.Text = "Defaults"
       '
       'lblEarningEndDateDef
       '
       Me.lblEarningEndDateDef.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
       Me.lblEarningEndDateDef.Location = New System.Drawing.Point(40, 146)
       Me.lblEarningEndDateDef.Name = "lblEarningEndDateDef"
       Me.lblEarningEndDateDef.Size = New System.Drawing.Size(136, 16)
       Me.lblEarningEndDateDef.TabIndex = 11
       Me.lblEarningEndDateDef.Text = "Program End Date"
       Me.lblEarningEndDateDef.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
       '
       'txtEarningEndDateDef
       '
       Me.txtEarningEndDateDef.Enabled = False
       Me.txtEarningEndDateDef.Location = New System.Drawing.Point(40, 170)
       Me.txtEarningEndDateDef.MaxLength = 10
       Me.txtEarningEndDateDef.Name = "txtEarningEndDateDef"
       Me.txtEarningEndDateDef.Size = New System.Drawing.Size(152, 21)
       Me.txtEarningEndDateDef.TabIndex = 10
       Me.txtEarningEndDateDef.Text = ""
       '
       'lblEarningStartDateDed
       '
       Me.lblEarningStartDateDed.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
       Me.lblEarningStartDateDed.Location = New System.Drawing.Point(40, 66)
       Me.lblEarningStartDateDed.Name = "lblEarningStartDateDed"
       Me.lblEarningStartDateDed.Size = New System.Drawing.Size(136, 16)
       Me.lblEarningStartDateDed.TabIndex = 8
       Me.lblEarningStartDateDed.Text = "Program Start Date"
       Me.lblEarningStartDateDed.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
       '
       'txtEarningStartDateDef
       '
       Me.txtEarningStartDateDef.Enabled = False
       Me.txtEarningStartDateDef.Location = New System.Drawing.Point(40, 90)
       Me.txtEarningStartDateDef.MaxLength = 10
       Me.txtEarningStartDateDef.Name = "txtEarningStartDateDef"
       Me.txtEarningStartDateDef.Size = New System.Drawing.Size(152, 21)
       Me.txtEarningStartDateDef.TabIndex = 7
       Me.txtEarningStartDateDef.Text = ""
       '
       'gbEarningDyn
       '
       Me.gbEarningDyn.Controls.Add(Me.lblEarningEndDateDyn)
       Me.gbEarningDyn.Controls.Add(Me.txtEarningEndDateDyn)
       Me.gbEarningDyn.Controls.Add(Me.dtpEarningEndDateDyn)
       Me.gbEarningDyn.Controls.Add(Me.lblEarningStartDateDyn)
       Me.gbEarningDyn.Controls.Add(Me.txtEarningStartDateDyn)
       Me.gbEarningDyn.Controls.Add(Me.dtpEarningStartDateDyn)
       Me.gbEarningDyn.Location = New System.Drawing.Point(12, 8)
       Me.gbEarningDyn.Name = "gbEarningDyn"
       Me.gbEarningDyn.Size = New System.Drawing.Size(248, 240)
       Me.gbEarningDyn.TabIndex = 3
       Me.gbEarningDyn.TabStop = False
       '
       'lblEarningEndDateDyn
       '
       Me.lblEarningEndDateDyn.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
       Me.lblEarningEndDateDyn.Location = New System.Drawing.Point(16, 144)
       Me.lblEarningEndDateDyn.Name = "lblEarningEndDateDyn"
       Me.lblEarningEndDateDyn.Size = New System.Drawing.Size(136, 16)
       Me.lblEarningEndDateDyn.TabIndex = 5
       Me.lblEarningEndDateDyn.Text = "Program End Date"
       Me.lblEarningEndDateDyn.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
       '
       'txtEarningEndDateDyn
       '
       Me.txtEarningEndDateDyn.Location = New System.Drawing.Point(16, 168)
       Me.txtEarningEndDateDyn.MaxLength = 10
       Me.txtEarningEndDateDyn.Name = "txtEarningEndDateDyn"
       Me.txtEarningEndDateDyn.Size = New System.Drawing.Size(152, 19)
       Me.txtEarningEndDateDyn.TabIndex = 4
       Me.txtEarningEndDateDyn.Text = ""
       '
       'dtpEarningEndDateDyn
       '
       Me.dtpEarningEndDateDyn.Checked = False
       Me.dtpEarningEndDateDyn.CustomFormat = ""
       Me.dtpEarningEndDateDyn.Format = System.Windows.Forms.DateTimePickerFormat.Short
       Me.dtpEarningEndDateDyn.Location = New System.Drawing.Point(160, 168)
       Me.dtpEarningEndDateDyn.Name = "dtpEarningEndDateDyn"
       Me.dtpEarningEndDateDyn.Size = New System.Drawing.Size(24, 19)
       Me.dtpEarningEndDateDyn.TabIndex = 3
       Me.dtpEarningEndDateDyn.Value = New Date(2005, 8, 8, 0, 0, 0, 0)
       '
       'lblEarningStartDateDyn
       '
       Me.lblEarningStartDateDyn.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
       Me.lblEarningStartDateDyn.Location = New System.Drawing.Point(16, 64)
       Me.lblEarningStartDateDyn.Name = "lblEarningStartDateDyn"
       Me.lblEarningStartDateDyn.Size = New System.Drawing.Size(136, 16)
       Me.lblEarningStartDateDyn.TabIndex = 2
       Me.lblEarningStartDateDyn.Text = "Program Start Date"
       Me.lblEarningStartDateDyn.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
       '
       'txtEarningStartDateDyn
       '
       Me.txtEarningStartDateDyn.Location = New System.Drawing.Point(16, 88)
       Me.txtEarningStartDateDyn.MaxLength = 10
       Me.txtEarningStartDateDyn.Name = "txtEarningStartDateDyn"
       Me.txtEarningStartDateDyn.Size = New System.Drawing.Size(152, 19)
       Me.txtEarningStartDateDyn.TabIndex = 1
       Me.txtEarningStartDateDyn.Text = ""
       '
       'dtpEarningStartDateDyn
       '
       Me.dtpEarningStartDateDyn.Checked = False
       Me.dtpEarningStartDateDyn.CustomFormat = ""
       Me.dtpEarningStartDateDyn.Format = System.Windows.Forms.DateTimePickerFormat.Short
       Me.dtpEarningStartDateDyn.Location = New System.Drawing.Point(160, 88)
       Me.dtpEarningStartDateDyn.Name = "dtpEarningStartDateDyn"
       Me.dtpEarningStartDateDyn.Size = New System.Drawing.Size(24, 19)
       Me.dtpEarningStartDateDyn.TabIndex = 0
       Me.dtpEarningStartDateDyn.Value = New Date(2005, 8, 8, 0, 0, 0, 0)
       '
       'tpYouthExiters
       '
       Me.tpYouthExiters.BackColor = System.Drawing.SystemColors.Window
       Me.tpYouthExiters.Controls.Add(Me.btnYouthReset)
       Me.tpYouthExiters.Controls.Add(Me.gbYouthDef)
       Me.tpYouthExiters.Controls.Add(Me.gbYouthDyn)
       Me.tpYouthExiters.Location = New System.Drawing.Point(4, 22)
       Me.tpYouthExiters.Name = "tpYouthExiters"
       Me.tpYouthExiters.Size = New System.Drawing.Size(544, 286)
       Me.tpYouthExiters.TabIndex = 1
       Me.tpYouthExiters.Text = "Exiters/Youth"
       Me.tpYouthExiters.ToolTipText = "Set Youth Exiters  Program Dates"
       '
       'btnYouthReset
       '
       Me.btnYouthReset.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
       Me.btnYouthReset.Location = New System.Drawing.Point(16, 256)
       Me.btnYouthReset.Name = "btnYouthReset"
       Me.btnYouthReset.Size = New System.Drawing.Size(144, 24)
       Me.btnYouthReset.TabIndex = 5
       Me.btnYouthReset.Text = "Restore To Default"
       '
       'gbYouthDef
       '
       Me.gbYouthDef.Controls.Add(Me.lblYouthEndDateDef)
       Me.gbYouthDef.Controls.Add(Me.txtYouthEndDateDef)
       Me.gbYouthDef.Controls.Add(Me.lblYouthStartDateDef)
       Me.gbYouthDef.Controls.Add(Me.txtYouthStartDateDef)
       Me.gbYouthDef.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
       Me.gbYouthDef.Location = New System.Drawing.Point(272, 8)
       Me.gbYouthDef.Name = "gbYouthDef"
       Me.gbYouthDef.Size = New System.Drawing.Size(248, 240)
       Me.gbYouthDef.TabIndex = 4
       Me.gbYouthDef.TabStop = False
       Me.gbYouthDef.Text = "Defaults"
       '
       'lblYouthEndDateDef
       '
       Me.lblYouthEndDateDef.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
       Me.lblYouthEndDateDef.Location = New System.Drawing.Point(40, 146)
       Me.lblYouthEndDateDef.Name = "lblYouthEndDateDef"
       Me.lblYouthEndDateDef.Size = New System.Drawing.Size(136, 16)
       Me.lblYouthEndDateDef.TabIndex = 11
       Me.lblYouthEndDateDef.Text = "Program End Date"
       Me.lblYouthEndDateDef.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
       '
       'txtYouthEndDateDef
       '
       Me.txtYouthEndDateDef.Enabled = False
       Me.txtYouthEndDateDef.Location = New System.Drawing.Point(40, 170)
       Me.txtYouthEndDateDef.MaxLength = 10
       Me.txtYouthEndDateDef.Name = "txtYouthEndDateDef"
       Me.txtYouthEndDateDef.Size = New System.Drawing.Size(152, 21)
       Me.txtYouthEndDateDef.TabIndex = 10
       Me.txtYouthEndDateDef.Text = ""
       '
       'lblYouthStartDateDef
       '
       Me.lblYouthStartDateDef.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
       Me.lblYouthStartDateDef.Location = New System.Drawing.Point(40, 66)
       Me.lblYouthStartDateDef.Name = "lblYouthStartDateDef"
       Me.lblYouthStartDateDef.Size = New System.Drawing.Size(136, 16)
       Me.lblYouthStartDateDef.TabIndex = 8
       Me.lblYouthStartDateDef.Text = "Program Start Date"
       Me.lblYouthStartDateDef.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
       '
       'txtYouthStartDateDef
       '
       Me.txtYouthStartDateDef.Enabled = False
       Me.txtYouthStartDateDef.Location = New System.Drawing.Point(40, 90)
       Me.txtYouthStartDateDef.MaxLength = 10
       Me.txtYouthStartDateDef.Name = "txtYouthStartDateDef"
       Me.txtYouthStartDateDef.Size = New System.Drawing.Size(152, 21)
       Me.txtYouthStartDateDef.TabIndex = 7
       Me.txtYouthStartDateDef.Text = ""
       '
       'gbYouthDyn
       '
       Me.gbYouthDyn.Controls.Add(Me.lblYouthEndDateDyn)
       Me.gbYouthDyn.Controls.Add(Me.txtYouthEndDateDyn)
       Me.gbYouthDyn.Controls.Add(Me.dtpYouthEndDate)
       Me.gbYouthDyn.Controls.Add(Me.lblYouthStartDateDyn)
       Me.gbYouthDyn.Controls.Add(Me.txtYouthStartDateDyn)
       Me.gbYouthDyn.Controls.Add(Me.dtpYouthStartDateDyn)
       Me.gbYouthDyn.Location = New System.Drawing.Point(16, 8)
       Me.gbYouthDyn.Name = "gbYouthDyn"
       Me.gbYouthDyn.Size = New System.Drawing.Size(248, 240)
       Me.gbYouthDyn.TabIndex = 3
       Me.gbYouthDyn.TabStop = False
       '
       'lblYouthEndDateDyn
       '
       Me.lblYouthEndDateDyn.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
       Me.lblYouthEndDateDyn.Location = New System.Drawing.Point(16, 144)
       Me.lblYouthEndDateDyn.Name = "lblYouthEndDateDyn"
       Me.lblYouthEndDateDyn.Size = New System.Drawing.Size(136, 16)
       Me.lblYouthEndDateDyn.TabIndex = 5
       Me.lblYouthEndDateDyn.Text = "Program End Date"
       Me.lblYouthEndDateDyn.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
       '
       'txtYouthEndDateDyn
       '
       Me.txtYouthEndDateDyn.Location = New System.Drawing.Point(16, 168)
       Me.txtYouthEndDateDyn.MaxLength = 10
       Me.txtYouthEndDateDyn.Name = "txtYouthEndDateDyn"
       Me.txtYouthEndDateDyn.Size = New System.Drawing.Size(152, 19)
       Me.txtYouthEndDateDyn.TabIndex = 4
       Me.txtYouthEndDateDyn.Text = ""
       '
       'dtpYouthEndDate
       '
       Me.dtpYouthEndDate.Checked = False
       Me.dtpYouthEndDate.CustomFormat = ""
       Me.dtpYouthEndDate.Format = System.Windows.Forms.DateTimePickerFormat.Short
       Me.dtpYouthEndDate.Location = New System.Drawing.Point(160, 168)
       Me.dtpYouthEndDate.Name = "dtpYouthEndDate"
       Me.dtpYouthEndDate.Size = New System.Drawing.Size(24, 19)
       Me.dtpYouthEndDate.TabIndex = 3
       Me.dtpYouthEndDate.Value = New Date(2005, 8, 8, 0, 0, 0, 0)
       '
       'lblYouthStartDateDyn
       '
       Me.lblYouthStartDateDyn.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
       Me.lblYouthStartDateDyn.Location = New System.Drawing.Point(16, 64)
       Me.lblYouthStartDateDyn.Name = "lblYouthStartDateDyn"
       Me.lblYouthStartDateDyn.Size = New System.Drawing.Size(136, 16)
       Me.lblYouthStartDateDyn.TabIndex = 2
       Me.lblYouthStartDateDyn.Text = "Program Start Date"
       Me.lblYouthStartDateDyn.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
       '
       'txtYouthStartDateDyn
       '
       Me.txtYouthStartDateDyn.Location = New System.Drawing.Point(16, 88)
       Me.txtYouthStartDateDyn.MaxLength = 10
       Me.txtYouthStartDateDyn.Name = "txtYouthStartDateDyn"
       Me.txtYouthStartDateDyn.Size = New System.Drawing.Size(152, 19)
       Me.txtYouthStartDateDyn.TabIndex = 1
       Me.txtYouthStartDateDyn.Text = ""
       '
       'dtpYouthStartDateDyn
       '
       Me.dtpYouthStartDateDyn.Checked = False
       Me.dtpYouthStartDateDyn.CustomFormat = ""
       Me.dtpYouthStartDateDyn.Format = System.Windows.Forms.DateTimePickerFormat.Short
       Me.dtpYouthStartDateDyn.Location = New System.Drawing.Point(160, 88)
       Me.dtpYouthStartDateDyn.Name = "dtpYouthStartDateDyn"
       Me.dtpYouthStartDateDyn.Size = New System.Drawing.Size(24, 19)
       Me.dtpYouthStartDateDyn.TabIndex = 0
       Me.dtpYouthStartDateDyn.Value = New Date(2005, 8, 8, 0, 0, 0, 0)
       '
       'tpEmplEntered
       '
       Me.tpEmplEntered.BackColor = System.Drawing.SystemColors.Window
       Me.tpEmplEntered.Controls.Add(Me.btnEmployReset)
       Me.tpEmplEntered.Controls.Add(Me.gbEmployDef)
       Me.tpEmplEntered.Controls.Add(Me.gbEmployDyn)
       Me.tpEmplEntered.Location = New System.Drawing.Point(4, 22)
       Me.tpEmplEntered.Name = "tpEmplEntered"
       Me.tpEmplEntered.Size = New System.Drawing.Size(544, 286)
       Me.tpEmplEntered.TabIndex = 2
       Me.tpEmplEntered.Text = "Entered Employment"
       Me.tpEmplEntered.ToolTipText = "Set Entered Employment Program Dates"
       '
       'btnEmployReset
       '
       Me.btnEmployReset.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
       Me.btnEmployReset.Location = New System.Drawing.Point(16, 256)
       Me.btnEmployReset.Name = "btnEmployReset"
       Me.btnEmployReset.Size = New System.Drawing.Size(144, 24)
       Me.btnEmployReset.TabIndex = 5
       Me.btnEmployReset.Text = "Restore To Default"
       '
       'gbEmployDef
       '
       Me.gbEmployDef.Controls.Add(Me.lblEmployEndDateDef)
       Me.gbEmployDef.Controls.Add(Me.txtEmployEndDateDef)
       Me.gbEmployDef.Controls.Add(Me.lblEmployStartDateDef)
       Me.gbEmployDef.Controls.Add(Me.txtEmployStartDateDef)
       Me.gbEmployDef.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
       Me.gbEmployDef.Location = New System.Drawing.Point(272, 8)
       Me.gbEmployDef.Name = "gbEmployDef"
       Me.gbEmployDef.Size = New System.Drawing.Size(248, 240)
       Me.gbEmployDef.TabIndex = 4
       Me.gbEmployDef.TabStop = False
       Me.gbEmployDef.Text = "Defaults"
       '
       'lblEmployEndDateDef
       '
       Me.lblEmployEndDateDef.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
       Me.lblEmployEndDateDef.Location = New System.Drawing.Point(40, 146)
       Me.lblEmployEndDateDef.Name = "lblEmployEndDateDef"
       Me.lblEmployEndDateDef.Size = New System.Drawing.Size(136, 16)
       Me.lblEmployEndDateDef.TabIndex = 11
       Me.lblEmployEndDateDef.Text = "Program End Date"
       Me.lblEmployEndDateDef.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
       '
       'txtEmployEndDateDef
       '
       Me.txtEmployEndDateDef.Enabled = False
       Me.txtEmployEndDateDef.Location = New System.Drawing.Point(40, 170)
       Me.txtEmployEndDateDef.MaxLength = 10
       Me.txtEmployEndDateDef.Name = "txtEmployEndDateDef"
       Me.txtEmployEndDateDef.Size = New System.Drawing.Size(152, 21)
       Me.txtEmployEndDateDef.TabIndex = 10
       Me.txtEmployEndDateDef.Text = ""
       '
       'lblEmployStartDateDef
       '
       Me.lblEmployStartDateDef.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
       Me.lblEmployStartDateDef.Location = New System.Drawing.Point(40, 66)
       Me.lblEmployStartDateDef.Name = "lblEmployStartDateDef"
       Me.lblEmployStartDateDef.Size = New System.Drawing.Size(136, 16)
       Me.lblEmployStartDateDef.TabIndex = 8
       Me.lblEmployStartDateDef.Text = "Program Start Date"
       Me.lblEmployStartDateDef.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
       '
       'txtEmployStartDateDef
       '
       Me.txtEmployStartDateDef.Enabled = False
       Me.txtEmployStartDateDef.Location = New System.Drawing.Point(40, 90)
       Me.txtEmployStartDateDef.MaxLength = 10
       Me.txtEmployStartDateDef.Name = "txtEmployStartDateDef"
       Me.txtEmployStartDateDef.Size = New System.Drawing.Size(152, 21)
       Me.txtEmployStartDateDef.TabIndex = 7
       Me.txtEmployStartDateDef.Text = ""
       '
       'gbEmployDyn
       '
       Me.gbEmployDyn.Controls.Add(Me.lblEmployEndDateDyn)
       Me.gbEmployDyn.Controls.Add(Me.txtEmployEndDateDyn)
       Me.gbEmployDyn.Controls.Add(Me.dtpEmployEndDateDyn)
       Me.gbEmployDyn.Controls.Add(Me.lblEmployStartDateDyn)
       Me.gbEmployDyn.Controls.Add(Me.txtEmployStartDateDyn)
       Me.gbEmployDyn.Controls.Add(Me.dtpEmployStartDateDyn)
       Me.gbEmployDyn.Location = New System.Drawing.Point(16, 8)
       Me.gbEmployDyn.Name = "gbEmployDyn"
       Me.gbEmployDyn.Size = New System.Drawing.Size(248, 240)
       Me.gbEmployDyn.TabIndex = 3
       Me.gbEmployDyn.TabStop = False
       '
       'lblEmployEndDateDyn
       '
       Me.lblEmployEndDateDyn.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
       Me.lblEmployEndDateDyn.Location = New System.Drawing.Point(16, 144)
       Me.lblEmployEndDateDyn.Name = "lblEmployEndDateDyn"
       Me.lblEmployEndDateDyn.Size = New System.Drawing.Size(136, 16)
       Me.lblEmployEndDateDyn.TabIndex = 5
       Me.lblEmployEndDateDyn.Text = "Program End Date"
       Me.lblEmployEndDateDyn.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
       '
       'txtEmployEndDateDyn
       '
       Me.txtEmployEndDateDyn.Location = New System.Drawing.Point(16, 168)
       Me.txtEmployEndDateDyn.MaxLength = 10
       Me.txtEmployEndDateDyn.Name = "txtEmployEndDateDyn"
       Me.txtEmployEndDateDyn.Size = New System.Drawing.Size(152, 19)
       Me.txtEmployEndDateDyn.TabIndex = 4
       Me.txtEmployEndDateDyn.Text = ""
       '
       'dtpEmployEndDateDyn
       '
       Me.dtpEmployEndDateDyn.Checked = False
       Me.dtpEmployEndDateDyn.CustomFormat = ""
       Me.dtpEmployEndDateDyn.Format = System.Windows.Forms.DateTimePickerFormat.Short
       Me.dtpEmployEndDateDyn.Location = New System.Drawing.Point(160, 168)
       Me.dtpEmployEndDateDyn.Name = "dtpEmployEndDateDyn"
       Me.dtpEmployEndDateDyn.Size = New System.Drawing.Size(24, 19)
       Me.dtpEmployEndDateDyn.TabIndex = 3
       Me.dtpEmployEndDateDyn.Value = New Date(2005, 8, 8, 0, 0, 0, 0)
       '
       'lblEmployStartDateDyn
       '
       Me.lblEmployStartDateDyn.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
       Me.lblEmployStartDateDyn.Location = New System.Drawing.Point(16, 64)
       Me.lblEmployStartDateDyn.Name = "lblEmployStartDateDyn"
       Me.lblEmployStartDateDyn.Size = New System.Drawing.Size(136, 16)
       Me.lblEmployStartDateDyn.TabIndex = 2
       Me.lblEmployStartDateDyn.Text = "Program Start Date"
       Me.lblEmployStartDateDyn.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
       '
       'txtEmployStartDateDyn
       '
       Me.txtEmployStartDateDyn.Location = New System.Drawing.Point(16, 88)
       Me.txtEmployStartDateDyn.MaxLength = 10
       Me.txtEmployStartDateDyn.Name = "txtEmployStartDateDyn"
       Me.txtEmployStartDateDyn.Size = New System.Drawing.Size(152, 19)
       Me.txtEmployStartDateDyn.TabIndex = 1
       Me.txtEmployStartDateDyn.Text = ""
       '
       'dtpEmployStartDateDyn
       '
       Me.dtpEmployStartDateDyn.Checked = False
       Me.dtpEmployStartDateDyn.CustomFormat = ""
       Me.dtpEmployStartDateDyn.Format = System.Windows.Forms.DateTimePickerFormat.Short
       Me.dtpEmployStartDateDyn.Location = New System.Drawing.Point(160, 88)
       Me.dtpEmployStartDateDyn.Name = "dtpEmployStartDateDyn"
       Me.dtpEmployStartDateDyn.Size = New System.Drawing.Size(24, 19)
       Me.dtpEmployStartDateDyn.TabIndex = 0
       Me.dtpEmployStartDateDyn.Value = New Date(2005, 8, 8, 0, 0, 0, 0)
       '
       'tpOther
       '
       Me.tpOther.BackColor = System.Drawing.SystemColors.Window
       Me.tpOther.Controls.Add(Me.cbUserField2)
       Me.tpOther.Controls.Add(Me.cbUserField1)
       Me.tpOther.Controls.Add(Me.cbOfficeName)
       Me.tpOther.Controls.Add(Me.cbWIBName)
       Me.tpOther.Controls.Add(Me.cbCaseManager)
       Me.tpOther.Controls.Add(Me.lblUserField2)
       Me.tpOther.Controls.Add(Me.lblUserField1)
       Me.tpOther.Controls.Add(Me.lblOfficeName)
       Me.tpOther.Controls.Add(Me.lblWIBName)
       Me.tpOther.Controls.Add(Me.lblCaseManager)
       Me.tpOther.Location = New System.Drawing.Point(4, 22)
       Me.tpOther.Name = "tpOther"
       Me.tpOther.Size = New System.Drawing.Size(544, 286)
       Me.tpOther.TabIndex = 4
       Me.tpOther.Text = "Other"
       '
       'cbUserField2
       '
       Me.cbUserField2.Location = New System.Drawing.Point(264, 192)
       Me.cbUserField2.Name = "cbUserField2"
       Me.cbUserField2.Size = New System.Drawing.Size(121, 21)
       Me.cbUserField2.TabIndex = 9
       '
       'cbUserField1
       '
       Me.cbUserField1.Location = New System.Drawing.Point(264, 152)
       Me.cbUserField1.Name = "cbUserField1"
       Me.cbUserField1.Size = New System.Drawing.Size(121, 21)
       Me.cbUserField1.TabIndex = 8
       '
       'cbOfficeName
       '
       Me.cbOfficeName.Location = New System.Drawing.Point(264, 72)
       Me.cbOfficeName.Name = "cbOfficeName"
       Me.cbOfficeName.Size = New System.Drawing.Size(121, 21)
       Me.cbOfficeName.TabIndex = 7
       '
       'cbWIBName
       '
       Me.cbWIBName.Location = New System.Drawing.Point(264, 24)
       Me.cbWIBName.Name = "cbWIBName"
       Me.cbWIBName.Size = New System.Drawing.Size(121, 21)
       Me.cbWIBName.TabIndex = 6
       '
       'cbCaseManager
       '
       Me.cbCaseManager.Location = New System.Drawing.Point(264, 112)
       Me.cbCaseManager.Name = "cbCaseManager"
       Me.cbCaseManager.Size = New System.Drawing.Size(121, 21)
       Me.cbCaseManager.TabIndex = 5
       '
       'lblUserField2
       '
       Me.lblUserField2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
       Me.lblUserField2.Location = New System.Drawing.Point(152, 192)
       Me.lblUserField2.Name = "lblUserField2"
       Me.lblUserField2.TabIndex = 4
       Me.lblUserField2.Text = "User Field 2:"
       '
       'lblUserField1
       '
       Me.lblUserField1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
       Me.lblUserField1.Location = New System.Drawing.Point(152, 152)
       Me.lblUserField1.Name = "lblUserField1"
       Me.lblUserField1.TabIndex = 3
       Me.lblUserField1.Text = "User Field 1:"
       '
       'lblOfficeName
       '
       Me.lblOfficeName.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
       Me.lblOfficeName.Location = New System.Drawing.Point(152, 72)
       Me.lblOfficeName.Name = "lblOfficeName"
       Me.lblOfficeName.TabIndex = 2
       Me.lblOfficeName.Text = "Office Name:"
       '
       'lblWIBName
       '
       Me.lblWIBName.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
       Me.lblWIBName.Location = New System.Drawing.Point(152, 24)
       Me.lblWIBName.Name = "lblWIBName"
       Me.lblWIBName.TabIndex = 1
       Me.lblWIBName.Text = "WIB Name:"
       '
       'lblCaseManager
       '
       Me.lblCaseManager.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
       Me.lblCaseManager.Location = New System.Drawing.Point(152, 112)
       Me.lblCaseManager.Name = "lblCaseManager"
       Me.lblCaseManager.TabIndex = 0
       Me.lblCaseManager.Text = "Case Manager:"
       '
       'gbReport
       '
       Me.gbReport.Controls.Add(Me.rbQtrly)
       Me.gbReport.Controls.Add(Me.rbAnnual)
       Me.gbReport.Location = New System.Drawing.Point(8, 0)
       Me.gbReport.Name = "gbReport"
       Me.gbReport.Size = New System.Drawing.Size(264, 120)
       Me.gbReport.TabIndex = 1
       Me.gbReport.TabStop = False
       Me.gbReport.Text = "Report"
       '
       'rbQtrly
       '
       Me.rbQtrly.Checked = True
       Me.rbQtrly.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
       Me.rbQtrly.Location = New System.Drawing.Point(144, 32)
       Me.rbQtrly.Name = "rbQtrly"
       Me.rbQtrly.Size = New System.Drawing.Size(112, 24)
       Me.rbQtrly.TabIndex = 1
       Me.rbQtrly.TabStop = True
       '
       'rbAnnual
       '
       Me.rbAnnual.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
       Me.rbAnnual.Location = New System.Drawing.Point(24, 32)
       Me.rbAnnual.Name = "rbAnnual"
       Me.rbAnnual.Size = New System.Drawing.Size(88, 24)
       Me.rbAnnual.TabIndex = 0
       '
       'gbPYQtr
       '
       Me.gbPYQtr.Controls.Add(Me.cbState)
       Me.gbPYQtr.Controls.Add(Me.btnGo)
       Me.gbPYQtr.Controls.Add(Me.lblState)
       Me.gbPYQtr.Controls.Add(Me.lblRptQtr)
       Me.gbPYQtr.Controls.Add(Me.cbRptQtr)
       Me.gbPYQtr.Controls.Add(Me.cbProgramYear)
       Me.gbPYQtr.Controls.Add(Me.lblProgramYear)
       Me.gbPYQtr.Location = New System.Drawing.Point(280, 0)
       Me.gbPYQtr.Name = "gbPYQtr"
       Me.gbPYQtr.Size = New System.Drawing.Size(288, 120)
       Me.gbPYQtr.TabIndex = 2
       Me.gbPYQtr.TabStop = False
       '
       'cbState
       '
       Me.cbState.Location = New System.Drawing.Point(56, 16)
       Me.cbState.Name = "cbState"
       Me.cbState.Size = New System.Drawing.Size(120, 21)
       Me.cbState.TabIndex = 10
       '
       'btnGo
       '
       Me.btnGo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
       Me.btnGo.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
       Me.btnGo.Location = New System.Drawing.Point(184, 48)
       Me.btnGo.Name = "btnGo"
       Me.btnGo.TabIndex = 9
       Me.btnGo.Text = "Refresh"
       Me.btnGo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
       '
       'lblState
       '
       Me.lblState.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
       Me.lblState.Location = New System.Drawing.Point(8, 16)
       Me.lblState.Name = "lblState"
       Me.lblState.Size = New System.Drawing.Size(40, 23)
       Me.lblState.TabIndex = 7
       Me.lblState.Text = "State:"
       Me.lblState.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
       '
       'lblRptQtr
       '
       Me.lblRptQtr.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
       Me.lblRptQtr.Location = New System.Drawing.Point(8, 80)
       Me.lblRptQtr.Name = "lblRptQtr"
       Me.lblRptQtr.Size = New System.Drawing.Size(96, 32)
       Me.lblRptQtr.TabIndex = 6
       Me.lblRptQtr.Text = "Report Quarter Due:"
       '
       'cbRptQtr
       '
       Me.cbRptQtr.Location = New System.Drawing.Point(104, 88)
       Me.cbRptQtr.Name = "cbRptQtr"
       Me.cbRptQtr.Size = New System.Drawing.Size(72, 21)
       Me.cbRptQtr.TabIndex = 5
       '
       'cbProgramYear
       '
       Me.cbProgramYear.Location = New System.Drawing.Point(104, 48)
       Me.cbProgramYear.Name = "cbProgramYear"
       Me.cbProgramYear.Size = New System.Drawing.Size(72, 21)
       Me.cbProgramYear.TabIndex = 4
       '
       'lblProgramYear
       '
       Me.lblProgramYear.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
       Me.lblProgramYear.Location = New System.Drawing.Point(8, 48)
       Me.lblProgramYear.Name = "lblProgramYear"
       Me.lblProgramYear.Size = New System.Drawing.Size(88, 23)
       Me.lblProgramYear.TabIndex = 3
       Me.lblProgramYear.Text = "Program Year:"
       Me.lblProgramYear.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
       '
       'btnSaveRptOptions
       '
       Me.btnSaveRptOptions.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
       Me.btnSaveRptOptions.Location = New System.Drawing.Point(184, 448)
       Me.btnSaveRptOptions.Name = "btnSaveRptOptions"
       Me.btnSaveRptOptions.Size = New System.Drawing.Size(104, 24)
       Me.btnSaveRptOptions.TabIndex = 3
       Me.btnSaveRptOptions.Text = "Save"
       '
       'lblErrMsg
       '
       Me.lblErrMsg.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
       Me.lblErrMsg.ForeColor = System.Drawing.Color.Red
       Me.lblErrMsg.Location = New System.Drawing.Point(16, 480)
       Me.lblErrMsg.Name = "lblErrMsg"
       Me.lblErrMsg.Size = New System.Drawing.Size(560, 24)
       Me.lblErrMsg.TabIndex = 4
       '
       'btnRecalc
       '
       Me.btnRecalc.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
       Me.btnRecalc.Location = New System.Drawing.Point(464, 448)
       Me.btnRecalc.Name = "btnRecalc"
       Me.btnRecalc.Size = New System.Drawing.Size(104, 24)
       Me.btnRecalc.TabIndex = 5
       Me.btnRecalc.Text = "Re-Calculate"
       '
       'btnClearAll
       '
       Me.btnClearAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
       Me.btnClearAll.Location = New System.Drawing.Point(288, 448)
       Me.btnClearAll.Name = "btnClearAll"
       Me.btnClearAll.Size = New System.Drawing.Size(104, 24)
       Me.btnClearAll.TabIndex = 6
       Me.btnClearAll.Text = "Clear All"
       '
       'frmSetParams
       '
       Me.AutoScale = False
       Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
       Me.ClientSize = New System.Drawing.Size(576, 509)
       Me.Controls.Add(Me.btnClearAll)
       Me.Controls.Add(Me.btnRecalc)
       Me.Controls.Add(Me.lblErrMsg)
       Me.Controls.Add(Me.btnSaveRptOptions)
       Me.Controls.Add(Me.gbPYQtr)
       Me.Controls.Add(Me.gbReport)
       Me.Controls.Add(Me.tcCohorts)
       Me.Name = "frmSetParams"
       Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
       Me.Text = "Set Reporting Options"
       Me.tcCohorts.ResumeLayout(False)
       Me.tpParticipantCounts.ResumeLayout(False)
       Me.gbPartDef.ResumeLayout(False)
       Me.gbPartDyn.ResumeLayout(False)
       Me.tpRetention.ResumeLayout(False)
       Me.gbEarningDef.ResumeLayout(False)
       Me.gbEarningDyn.ResumeLayout(False)
       Me.tpYouthExiters.ResumeLayout(False)
       Me.gbYouthDef.ResumeLayout(False)
       Me.gbYouthDyn.ResumeLayout(False)
       Me.tpEmplEntered.ResumeLayout(False)
       Me.gbEmployDef.ResumeLayout(False)
       Me.gbEmployDyn.ResumeLayout(False)
       Me.tpOther.ResumeLayout(False)
       Me.gbReport.ResumeLayout(False)
       Me.gbPYQtr.ResumeLayout(False)
       Me.ResumeLayout(False)

   End Sub

#End Region

End Class
