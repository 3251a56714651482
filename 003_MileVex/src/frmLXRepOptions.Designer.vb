Partial Class frmLXRepOptions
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
    Friend WithEvents lblGroup As System.Windows.Forms.Label
    Friend WithEvents cbGroup As System.Windows.Forms.ComboBox
    Friend WithEvents cbProgramYear As System.Windows.Forms.ComboBox
    Friend WithEvents cbQuarter As System.Windows.Forms.ComboBox
    Friend WithEvents lblState As System.Windows.Forms.Label
    Friend WithEvents lblProgramYear As System.Windows.Forms.Label
    Friend WithEvents lblQuarter As System.Windows.Forms.Label
    Friend WithEvents gpDateRanges As System.Windows.Forms.GroupBox
    Friend WithEvents gpFilters As System.Windows.Forms.GroupBox
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents lblETA9002ABE As System.Windows.Forms.Label
    Friend WithEvents lblETA9002CDEER As System.Windows.Forms.Label
    Friend WithEvents lblETA9002CDRet As System.Windows.Forms.Label
    Friend WithEvents txtABEStartDt As System.Windows.Forms.TextBox
    Friend WithEvents txtABEEndDt As System.Windows.Forms.TextBox
    Friend WithEvents txtCDEERStartDate As System.Windows.Forms.TextBox
    Friend WithEvents txtCDEEREndDate As System.Windows.Forms.TextBox
    Friend WithEvents txtCDRetEndDate As System.Windows.Forms.TextBox
    Friend WithEvents txtCDRetStartDate As System.Windows.Forms.TextBox
    Friend WithEvents lblStartDate As System.Windows.Forms.Label
    Friend WithEvents lblEndDate As System.Windows.Forms.Label
    Friend WithEvents dtpABEStartDt As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpCDEERStartDt As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpCDRetStartDt As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpCDRetEndDt As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpCDEEREndDt As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpABEEndDt As System.Windows.Forms.DateTimePicker
    Friend WithEvents cbWIBName As System.Windows.Forms.ComboBox
    Friend WithEvents cbCaseManager As System.Windows.Forms.ComboBox
    Friend WithEvents lblWIBName As System.Windows.Forms.Label
    Friend WithEvents lblCaseManager As System.Windows.Forms.Label
    Friend WithEvents cbOfficeName As System.Windows.Forms.ComboBox
    Friend WithEvents lblOfficeName As System.Windows.Forms.Label
    Friend WithEvents cbUserField2 As System.Windows.Forms.ComboBox
    Friend WithEvents cbUserField1 As System.Windows.Forms.ComboBox
    Friend WithEvents lblUserField2 As System.Windows.Forms.Label
    Friend WithEvents lblUserField1 As System.Windows.Forms.Label
    Friend WithEvents lblErrMsg As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ComboBox4 As System.Windows.Forms.ComboBox
    Friend WithEvents btnReset As System.Windows.Forms.Button
    Friend WithEvents btnClear As System.Windows.Forms.Button
    Friend WithEvents dtpABEndDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpABStartDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtABEndDate As System.Windows.Forms.TextBox
    Friend WithEvents txtABStartDate As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cbState As System.Windows.Forms.ComboBox
    Friend WithEvents btnRefresh As System.Windows.Forms.Button
    Friend WithEvents btnRecalc As System.Windows.Forms.Button
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.lblGroup = New System.Windows.Forms.Label
        Me.cbGroup = New System.Windows.Forms.ComboBox
        Me.cbProgramYear = New System.Windows.Forms.ComboBox
        Me.cbQuarter = New System.Windows.Forms.ComboBox
        Me.lblState = New System.Windows.Forms.Label
        Me.lblProgramYear = New System.Windows.Forms.Label
        Me.lblQuarter = New System.Windows.Forms.Label
        Me.gpDateRanges = New System.Windows.Forms.GroupBox
        Me.dtpABEndDate = New System.Windows.Forms.DateTimePicker
        Me.dtpABStartDate = New System.Windows.Forms.DateTimePicker
        Me.txtABEndDate = New System.Windows.Forms.TextBox
        Me.txtABStartDate = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.btnReset = New System.Windows.Forms.Button
        Me.dtpCDRetEndDt = New System.Windows.Forms.DateTimePicker
        Me.dtpCDEEREndDt = New System.Windows.Forms.DateTimePicker
        Me.dtpABEEndDt = New System.Windows.Forms.DateTimePicker
        Me.dtpCDRetStartDt = New System.Windows.Forms.DateTimePicker
        Me.dtpCDEERStartDt = New System.Windows.Forms.DateTimePicker
        Me.dtpABEStartDt = New System.Windows.Forms.DateTimePicker
        Me.lblEndDate = New System.Windows.Forms.Label
        Me.lblStartDate = New System.Windows.Forms.Label
        Me.txtCDRetEndDate = New System.Windows.Forms.TextBox
        Me.txtCDRetStartDate = New System.Windows.Forms.TextBox
        Me.txtCDEEREndDate = New System.Windows.Forms.TextBox
        Me.txtCDEERStartDate = New System.Windows.Forms.TextBox
        Me.txtABEEndDt = New System.Windows.Forms.TextBox
        Me.txtABEStartDt = New System.Windows.Forms.TextBox
        Me.lblETA9002CDRet = New System.Windows.Forms.Label
        Me.lblETA9002CDEER = New System.Windows.Forms.Label
        Me.lblETA9002ABE = New System.Windows.Forms.Label
        Me.gpFilters = New System.Windows.Forms.GroupBox
        Me.cbUserField2 = New System.Windows.Forms.ComboBox
        Me.cbUserField1 = New System.Windows.Forms.ComboBox
        Me.lblUserField2 = New System.Windows.Forms.Label
        Me.lblUserField1 = New System.Windows.Forms.Label
        Me.cbOfficeName = New System.Windows.Forms.ComboBox
        Me.lblOfficeName = New System.Windows.Forms.Label
        Me.cbWIBName = New System.Windows.Forms.ComboBox
        Me.cbCaseManager = New System.Windows.Forms.ComboBox
        Me.lblWIBName = New System.Windows.Forms.Label
        Me.lblCaseManager = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.ComboBox2 = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.ComboBox3 = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.ComboBox4 = New System.Windows.Forms.ComboBox
        Me.btnSave = New System.Windows.Forms.Button
        Me.lblErrMsg = New System.Windows.Forms.Label
        Me.btnClear = New System.Windows.Forms.Button
        Me.cbState = New System.Windows.Forms.ComboBox
        Me.btnRefresh = New System.Windows.Forms.Button
        Me.btnRecalc = New System.Windows.Forms.Button
        Me.gpDateRanges.SuspendLayout()
        Me.gpFilters.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblGroup
        '
        Me.lblGroup.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.lblGroup.Location = New System.Drawing.Point(48, 8)
        Me.lblGroup.Name = "lblGroup"
        Me.lblGroup.Size = New System.Drawing.Size(72, 23)
        Me.lblGroup.TabIndex = 0
        Me.lblGroup.Text = "Group:"
        '
        'cbGroup
        '
        Me.cbGroup.Location = New System.Drawing.Point(144, 8)
        Me.cbGroup.Name = "cbGroup"
        Me.cbGroup.Size = New System.Drawing.Size(121, 21)
        Me.cbGroup.TabIndex = 1
        '
        'cbProgramYear
        '
        Me.cbProgramYear.Location = New System.Drawing.Point(144, 48)
        Me.cbProgramYear.Name = "cbProgramYear"
        Me.cbProgramYear.Size = New System.Drawing.Size(121, 21)
        Me.cbProgramYear.TabIndex = 5
        '
        'cbQuarter
        '
        Me.cbQuarter.Location = New System.Drawing.Point(344, 48)
        Me.cbQuarter.Name = "cbQuarter"
        Me.cbQuarter.Size = New System.Drawing.Size(64, 21)
        Me.cbQuarter.TabIndex = 7
        '
        'lblState
        '
        Me.lblState.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.lblState.Location = New System.Drawing.Point(280, 8)
        Me.lblState.Name = "lblState"
        Me.lblState.Size = New System.Drawing.Size(56, 23)
        Me.lblState.TabIndex = 8
        Me.lblState.Text = "State:"
        '
        'lblProgramYear
        '
        Me.lblProgramYear.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.lblProgramYear.Location = New System.Drawing.Point(48, 40)
        Me.lblProgramYear.Name = "lblProgramYear"
        Me.lblProgramYear.Size = New System.Drawing.Size(80, 32)
        Me.lblProgramYear.TabIndex = 9
        Me.lblProgramYear.Text = "Program Year:"
        '
        'lblQuarter
        '
        Me.lblQuarter.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.lblQuarter.Location = New System.Drawing.Point(280, 48)
        Me.lblQuarter.Name = "lblQuarter"
        Me.lblQuarter.Size = New System.Drawing.Size(56, 23)
        Me.lblQuarter.TabIndex = 10
        Me.lblQuarter.Text = "Quarter:"
        '
        'gpDateRanges
        '
        Me.gpDateRanges.Controls.Add(Me.dtpABEndDate)
        Me.gpDateRanges.Controls.Add(Me.dtpABStartDate)
        Me.gpDateRanges.Controls.Add(Me.txtABEndDate)
        Me.gpDateRanges.Controls.Add(Me.txtABStartDate)
        Me.gpDateRanges.Controls.Add(Me.Label6)
        Me.gpDateRanges.Controls.Add(Me.btnReset)
        Me.gpDateRanges.Controls.Add(Me.dtpCDRetEndDt)
        Me.gpDateRanges.Controls.Add(Me.dtpCDEEREndDt)
        Me.gpDateRanges.Controls.Add(Me.dtpABEEndDt)
        Me.gpDateRanges.Controls.Add(Me.dtpCDRetStartDt)
        Me.gpDateRanges.Controls.Add(Me.dtpCDEERStartDt)
        Me.gpDateRanges.Controls.Add(Me.dtpABEStartDt)
        Me.gpDateRanges.Controls.Add(Me.lblEndDate)
        Me.gpDateRanges.Controls.Add(Me.lblStartDate)
        Me.gpDateRanges.Controls.Add(Me.txtCDRetEndDate)
        Me.gpDateRanges.Controls.Add(Me.txtCDRetStartDate)
        Me.gpDateRanges.Controls.Add(Me.txtCDEEREndDate)
        Me.gpDateRanges.Controls.Add(Me.txtCDEERStartDate)
        Me.gpDateRanges.Controls.Add(Me.txtABEEndDt)
        Me.gpDateRanges.Controls.Add(Me.txtABEStartDt)
        Me.gpDateRanges.Controls.Add(Me.lblETA9002CDRet)
        Me.gpDateRanges.Controls.Add(Me.lblETA9002CDEER)
        Me.gpDateRanges.Controls.Add(Me.lblETA9002ABE)
        Me.gpDateRanges.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.gpDateRanges.Location = New System.Drawing.Point(48, 88)
        Me.gpDateRanges.Name = "gpDateRanges"
        Me.gpDateRanges.Size = New System.Drawing.Size(472, 208)
        Me.gpDateRanges.TabIndex = 11
        Me.gpDateRanges.TabStop = False
        Me.gpDateRanges.Text = "Date Ranges"
        '
        'dtpABEndDate
        '
        Me.dtpABEndDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpABEndDate.Location = New System.Drawing.Point(440, 72)
        Me.dtpABEndDate.Name = "dtpABEndDate"
        Me.dtpABEndDate.Size = New System.Drawing.Size(24, 19)
        Me.dtpABEndDate.TabIndex = 22
        Me.dtpABEndDate.Value = New Date(2005, 8, 18, 0, 0, 0, 0)
        '
        'dtpABStartDate
        '
        Me.dtpABStartDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpABStartDate.Location = New System.Drawing.Point(312, 72)
        Me.dtpABStartDate.Name = "dtpABStartDate"
        Me.dtpABStartDate.Size = New System.Drawing.Size(24, 19)
        Me.dtpABStartDate.TabIndex = 21
        Me.dtpABStartDate.Value = New Date(2005, 8, 18, 0, 0, 0, 0)
        '
        'txtABEndDate
        '
        Me.txtABEndDate.Location = New System.Drawing.Point(344, 72)
        Me.txtABEndDate.Name = "txtABEndDate"
        Me.txtABEndDate.TabIndex = 20
        Me.txtABEndDate.Text = ""
        '
        'txtABStartDate
        '
        Me.txtABStartDate.Location = New System.Drawing.Point(216, 72)
        Me.txtABStartDate.Name = "txtABStartDate"
        Me.txtABStartDate.TabIndex = 19
        Me.txtABStartDate.Text = ""
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(8, 72)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(128, 16)
        Me.Label6.TabIndex = 18
        Me.Label6.Text = "Exiters"
        '
        'btnReset
        '
        Me.btnReset.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.btnReset.Location = New System.Drawing.Point(168, 160)
        Me.btnReset.Name = "btnReset"
        Me.btnReset.Size = New System.Drawing.Size(144, 32)
        Me.btnReset.TabIndex = 17
        Me.btnReset.Text = "Reset to Default"
        '
        'dtpCDRetEndDt
        '
        Me.dtpCDRetEndDt.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpCDRetEndDt.Location = New System.Drawing.Point(440, 120)
        Me.dtpCDRetEndDt.Name = "dtpCDRetEndDt"
        Me.dtpCDRetEndDt.Size = New System.Drawing.Size(24, 19)
        Me.dtpCDRetEndDt.TabIndex = 16
        Me.dtpCDRetEndDt.Value = New Date(2005, 8, 18, 0, 0, 0, 0)
        '
        'dtpCDEEREndDt
        '
        Me.dtpCDEEREndDt.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpCDEEREndDt.Location = New System.Drawing.Point(440, 96)
        Me.dtpCDEEREndDt.Name = "dtpCDEEREndDt"
        Me.dtpCDEEREndDt.Size = New System.Drawing.Size(24, 19)
        Me.dtpCDEEREndDt.TabIndex = 15
        Me.dtpCDEEREndDt.Value = New Date(2005, 8, 18, 0, 0, 0, 0)
        '
        'dtpABEEndDt
        '
        Me.dtpABEEndDt.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpABEEndDt.Location = New System.Drawing.Point(440, 48)
        Me.dtpABEEndDt.Name = "dtpABEEndDt"
        Me.dtpABEEndDt.Size = New System.Drawing.Size(24, 19)
        Me.dtpABEEndDt.TabIndex = 14
        Me.dtpABEEndDt.Value = New Date(2005, 8, 18, 0, 0, 0, 0)
        '
        'dtpCDRetStartDt
        '
        Me.dtpCDRetStartDt.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpCDRetStartDt.Location = New System.Drawing.Point(312, 120)
        Me.dtpCDRetStartDt.Name = "dtpCDRetStartDt"
        Me.dtpCDRetStartDt.Size = New System.Drawing.Size(24, 19)
        Me.dtpCDRetStartDt.TabIndex = 13
        Me.dtpCDRetStartDt.Value = New Date(2005, 8, 18, 0, 0, 0, 0)
        '
        'dtpCDEERStartDt
        '
        Me.dtpCDEERStartDt.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpCDEERStartDt.Location = New System.Drawing.Point(312, 96)
        Me.dtpCDEERStartDt.Name = "dtpCDEERStartDt"
        Me.dtpCDEERStartDt.Size = New System.Drawing.Size(24, 19)
        Me.dtpCDEERStartDt.TabIndex = 12
        Me.dtpCDEERStartDt.Value = New Date(2005, 8, 18, 0, 0, 0, 0)
        '
        'dtpABEStartDt
        '
        Me.dtpABEStartDt.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpABEStartDt.Location = New System.Drawing.Point(312, 48)
        Me.dtpABEStartDt.Name = "dtpABEStartDt"
        Me.dtpABEStartDt.Size = New System.Drawing.Size(24, 19)
        Me.dtpABEStartDt.TabIndex = 11
        Me.dtpABEStartDt.Value = New Date(2005, 8, 18, 0, 0, 0, 0)
        '
        'lblEndDate
        '
        Me.lblEndDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.lblEndDate.Location = New System.Drawing.Point(344, 24)
        Me.lblEndDate.Name = "lblEndDate"
        Me.lblEndDate.Size = New System.Drawing.Size(88, 16)
        Me.lblEndDate.TabIndex = 10
        Me.lblEndDate.Text = "End Date"
        '
        'lblStartDate
        '
        Me.lblStartDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.lblStartDate.Location = New System.Drawing.Point(216, 24)
        Me.lblStartDate.Name = "lblStartDate"
        Me.lblStartDate.Size = New System.Drawing.Size(88, 16)
        Me.lblStartDate.TabIndex = 9
        Me.lblStartDate.Text = "Start Date"
        '
        'txtCDRetEndDate
        '
        Me.txtCDRetEndDate.Location = New System.Drawing.Point(344, 120)
        Me.txtCDRetEndDate.Name = "txtCDRetEndDate"
        Me.txtCDRetEndDate.TabIndex = 8
        Me.txtCDRetEndDate.Text = ""
        '
        'txtCDRetStartDate
        '
        Me.txtCDRetStartDate.Location = New System.Drawing.Point(216, 120)
        Me.txtCDRetStartDate.Name = "txtCDRetStartDate"
        Me.txtCDRetStartDate.TabIndex = 7
        Me.txtCDRetStartDate.Text = ""
        '
        'txtCDEEREndDate
        '
        Me.txtCDEEREndDate.Location = New System.Drawing.Point(344, 96)
        Me.txtCDEEREndDate.Name = "txtCDEEREndDate"
        Me.txtCDEEREndDate.TabIndex = 6
        Me.txtCDEEREndDate.Text = ""
        '
        'txtCDEERStartDate
        '
        Me.txtCDEERStartDate.Location = New System.Drawing.Point(216, 96)
        Me.txtCDEERStartDate.Name = "txtCDEERStartDate"
        Me.txtCDEERStartDate.TabIndex = 5
        Me.txtCDEERStartDate.Text = ""
        '
        'txtABEEndDt
        '
        Me.txtABEEndDt.Location = New System.Drawing.Point(344, 48)
        Me.txtABEEndDt.Name = "txtABEEndDt"
        Me.txtABEEndDt.TabIndex = 4
        Me.txtABEEndDt.Text = ""
        '
        'txtABEStartDt
        '
        Me.txtABEStartDt.Location = New System.Drawing.Point(216, 48)
        Me.txtABEStartDt.Name = "txtABEStartDt"
        Me.txtABEStartDt.TabIndex = 3
        Me.txtABEStartDt.Text = ""
        '
        'lblETA9002CDRet
        '
        Me.lblETA9002CDRet.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.lblETA9002CDRet.Location = New System.Drawing.Point(8, 120)
        Me.lblETA9002CDRet.Name = "lblETA9002CDRet"
        Me.lblETA9002CDRet.Size = New System.Drawing.Size(200, 16)
        Me.lblETA9002CDRet.TabIndex = 2
        Me.lblETA9002CDRet.Text = "Employment Retention/Earnings"
        '
        'lblETA9002CDEER
        '
        Me.lblETA9002CDEER.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.lblETA9002CDEER.Location = New System.Drawing.Point(8, 96)
        Me.lblETA9002CDEER.Name = "lblETA9002CDEER"
        Me.lblETA9002CDEER.Size = New System.Drawing.Size(128, 16)
        Me.lblETA9002CDEER.TabIndex = 1
        Me.lblETA9002CDEER.Text = "Entered Employment"
        '
        'lblETA9002ABE
        '
        Me.lblETA9002ABE.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.lblETA9002ABE.Location = New System.Drawing.Point(8, 48)
        Me.lblETA9002ABE.Name = "lblETA9002ABE"
        Me.lblETA9002ABE.Size = New System.Drawing.Size(168, 16)
        Me.lblETA9002ABE.TabIndex = 0
        Me.lblETA9002ABE.Text = "Participants/Job Openings"
        '
        'gpFilters
        '
        Me.gpFilters.Controls.Add(Me.cbUserField2)
        Me.gpFilters.Controls.Add(Me.cbUserField1)
        Me.gpFilters.Controls.Add(Me.lblUserField2)
        Me.gpFilters.Controls.Add(Me.lblUserField1)
        Me.gpFilters.Controls.Add(Me.cbOfficeName)
        Me.gpFilters.Controls.Add(Me.lblOfficeName)
        Me.gpFilters.Controls.Add(Me.cbWIBName)
        Me.gpFilters.Controls.Add(Me.cbCaseManager)
        Me.gpFilters.Controls.Add(Me.lblWIBName)
        Me.gpFilters.Controls.Add(Me.lblCaseManager)
        Me.gpFilters.Controls.Add(Me.Label1)
        Me.gpFilters.Controls.Add(Me.Label2)
        Me.gpFilters.Controls.Add(Me.ComboBox1)
        Me.gpFilters.Controls.Add(Me.ComboBox2)
        Me.gpFilters.Controls.Add(Me.Label3)
        Me.gpFilters.Controls.Add(Me.ComboBox3)
        Me.gpFilters.Controls.Add(Me.Label4)
        Me.gpFilters.Controls.Add(Me.Label5)
        Me.gpFilters.Controls.Add(Me.ComboBox4)
        Me.gpFilters.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.gpFilters.Location = New System.Drawing.Point(48, 304)
        Me.gpFilters.Name = "gpFilters"
        Me.gpFilters.Size = New System.Drawing.Size(472, 112)
        Me.gpFilters.TabIndex = 12
        Me.gpFilters.TabStop = False
        '
        'cbUserField2
        '
        Me.cbUserField2.Location = New System.Drawing.Point(344, 80)
        Me.cbUserField2.Name = "cbUserField2"
        Me.cbUserField2.Size = New System.Drawing.Size(104, 21)
        Me.cbUserField2.TabIndex = 16
        '
        'cbUserField1
        '
        Me.cbUserField1.Location = New System.Drawing.Point(104, 80)
        Me.cbUserField1.Name = "cbUserField1"
        Me.cbUserField1.Size = New System.Drawing.Size(112, 21)
        Me.cbUserField1.TabIndex = 15
        '
        'lblUserField2
        '
        Me.lblUserField2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.lblUserField2.Location = New System.Drawing.Point(256, 80)
        Me.lblUserField2.Name = "lblUserField2"
        Me.lblUserField2.Size = New System.Drawing.Size(88, 16)
        Me.lblUserField2.TabIndex = 14
        Me.lblUserField2.Text = "User Field 2:"
        '
        'lblUserField1
        '
        Me.lblUserField1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.lblUserField1.Location = New System.Drawing.Point(8, 80)
        Me.lblUserField1.Name = "lblUserField1"
        Me.lblUserField1.Size = New System.Drawing.Size(80, 16)
        Me.lblUserField1.TabIndex = 13
        Me.lblUserField1.Text = "User Field 1:"
        '
        'cbOfficeName
        '
        Me.cbOfficeName.Location = New System.Drawing.Point(104, 48)
        Me.cbOfficeName.Name = "cbOfficeName"
        Me.cbOfficeName.Size = New System.Drawing.Size(112, 21)
        Me.cbOfficeName.TabIndex = 12
        '
        'lblOfficeName
        '
        Me.lblOfficeName.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.lblOfficeName.Location = New System.Drawing.Point(8, 48)
        Me.lblOfficeName.Name = "lblOfficeName"
        Me.lblOfficeName.Size = New System.Drawing.Size(80, 16)
        Me.lblOfficeName.TabIndex = 11
        Me.lblOfficeName.Text = "Office Name:"
        '
        'cbWIBName
        '
        Me.cbWIBName.Location = New System.Drawing.Point(344, 16)
        Me.cbWIBName.Name = "cbWIBName"
        Me.cbWIBName.Size = New System.Drawing.Size(112, 21)
        Me.cbWIBName.TabIndex = 10
        '
        'cbCaseManager
        '
        Me.cbCaseManager.Location = New System.Drawing.Point(104, 16)
        Me.cbCaseManager.Name = "cbCaseManager"
        Me.cbCaseManager.Size = New System.Drawing.Size(112, 21)
        Me.cbCaseManager.TabIndex = 9
        '
        'lblWIBName
        '
        Me.lblWIBName.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.lblWIBName.Location = New System.Drawing.Point(264, 16)
        Me.lblWIBName.Name = "lblWIBName"
        Me.lblWIBName.Size = New System.Drawing.Size(72, 23)
        Me.lblWIBName.TabIndex = 8
        Me.lblWIBName.Text = "WIB Name:"
        '
        'lblCaseManager
        '
        Me.lblCaseManager.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.lblCaseManager.Location = New System.Drawing.Point(8, 16)
        Me.lblCaseManager.Name = "lblCaseManager"
        Me.lblCaseManager.Size = New System.Drawing.Size(96, 23)
        Me.lblCaseManager.TabIndex = 7
        Me.lblCaseManager.Text = "Case Manager:"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(96, 23)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "Case Manager:"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(264, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 23)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "WIB Name:"
        '
        'ComboBox1
        '
        Me.ComboBox1.Location = New System.Drawing.Point(104, 16)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(112, 21)
        Me.ComboBox1.TabIndex = 9
        '
        'ComboBox2
        '
        Me.ComboBox2.Location = New System.Drawing.Point(344, 16)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(112, 21)
        Me.ComboBox2.TabIndex = 10
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(8, 48)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(80, 16)
        Me.Label3.TabIndex = 11
        Me.Label3.Text = "Office Name:"
        '
        'ComboBox3
        '
        Me.ComboBox3.Location = New System.Drawing.Point(104, 48)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(112, 21)
        Me.ComboBox3.TabIndex = 12
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(8, 80)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(80, 16)
        Me.Label4.TabIndex = 13
        Me.Label4.Text = "User Field 1:"
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(256, 80)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(88, 16)
        Me.Label5.TabIndex = 14
        Me.Label5.Text = "User Field 2:"
        '
        'ComboBox4
        '
        Me.ComboBox4.Location = New System.Drawing.Point(104, 80)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Size = New System.Drawing.Size(112, 21)
        Me.ComboBox4.TabIndex = 15
        '
        'btnSave
        '
        Me.btnSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.btnSave.Location = New System.Drawing.Point(48, 424)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(80, 32)
        Me.btnSave.TabIndex = 13
        Me.btnSave.Text = "Save"
        '
        'lblErrMsg
        '
        Me.lblErrMsg.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.lblErrMsg.ForeColor = System.Drawing.Color.Red
        Me.lblErrMsg.Location = New System.Drawing.Point(24, 464)
        Me.lblErrMsg.Name = "lblErrMsg"
        Me.lblErrMsg.Size = New System.Drawing.Size(512, 32)
        Me.lblErrMsg.TabIndex = 14
        '
        'btnClear
        '
        Me.btnClear.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClear.Location = New System.Drawing.Point(144, 424)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(75, 32)
        Me.btnClear.TabIndex = 15
        Me.btnClear.Text = "Clear All"
        '
        'cbState
        '
        Me.cbState.Location = New System.Drawing.Point(344, 8)
        Me.cbState.Name = "cbState"
        Me.cbState.Size = New System.Drawing.Size(152, 21)
        Me.cbState.TabIndex = 16
        '
        'btnRefresh
        '
        Me.btnRefresh.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnRefresh.Location = New System.Drawing.Point(416, 48)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(75, 24)
        Me.btnRefresh.TabIndex = 17
        Me.btnRefresh.Text = "Refresh"
        '
        'btnRecalc
        '
        Me.btnRecalc.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.btnRecalc.Location = New System.Drawing.Point(416, 424)
        Me.btnRecalc.Name = "btnRecalc"
        Me.btnRecalc.Size = New System.Drawing.Size(104, 32)
        Me.btnRecalc.TabIndex = 18
        Me.btnRecalc.Text = "Re-Calculate"
        '
        'frmLXRepOptions
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(544, 493)
        Me.Controls.Add(Me.btnRecalc)
        Me.Controls.Add(Me.btnRefresh)
        Me.Controls.Add(Me.cbState)
        Me.Controls.Add(Me.btnClear)
        Me.Controls.Add(Me.lblErrMsg)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.gpDateRanges)
        Me.Controls.Add(Me.lblQuarter)
        Me.Controls.Add(Me.lblProgramYear)
        Me.Controls.Add(Me.lblState)
        Me.Controls.Add(Me.cbQuarter)
        Me.Controls.Add(Me.cbProgramYear)
        Me.Controls.Add(Me.cbGroup)
        Me.Controls.Add(Me.lblGroup)
        Me.Controls.Add(Me.gpFilters)
        Me.Name = "frmLXRepOptions"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Change Reporting Options"
        Me.gpDateRanges.ResumeLayout(False)
        Me.gpFilters.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
