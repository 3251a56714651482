Partial Class frmOlderYthValidation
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

    Friend WithEvents tbYthData As System.Windows.Forms.TabControl
    Friend WithEvents tpOldrYthEmp As System.Windows.Forms.TabPage
    Friend WithEvents tpOldrYthCredRate As System.Windows.Forms.TabPage
    Friend WithEvents dgOldrEER As System.Windows.Forms.DataGrid
    Friend WithEvents dgOldrCred As System.Windows.Forms.DataGrid
    Friend WithEvents lstBxFilters As System.Windows.Forms.ListBox
    Friend WithEvents dgPartData As System.Windows.Forms.DataGrid
    Friend WithEvents tpPartData As System.Windows.Forms.TabPage
    Friend WithEvents lblFilter As System.Windows.Forms.Label

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.tbYthData = New System.Windows.Forms.TabControl()
        Me.tpOldrYthEmp = New System.Windows.Forms.TabPage()
        Me.dgOldrEER = New System.Windows.Forms.DataGrid()
        Me.tpOldrYthCredRate = New System.Windows.Forms.TabPage()
        Me.dgOldrCred = New System.Windows.Forms.DataGrid()
        Me.tpPartData = New System.Windows.Forms.TabPage()
        Me.dgPartData = New System.Windows.Forms.DataGrid()
        Me.lstBxFilters = New System.Windows.Forms.ListBox()
        Me.lblFilter = New System.Windows.Forms.Label()
        Me.tbYthData.SuspendLayout()
        Me.tpOldrYthEmp.SuspendLayout()
        CType(Me.dgOldrEER, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpOldrYthCredRate.SuspendLayout()
        CType(Me.dgOldrCred, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpPartData.SuspendLayout()
        CType(Me.dgPartData, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tbYthData
        '
        Me.tbYthData.Controls.Add(Me.tpOldrYthEmp)
        Me.tbYthData.Controls.Add(Me.tpOldrYthCredRate)
        Me.tbYthData.Controls.Add(Me.tpPartData)
        Me.tbYthData.Location = New System.Drawing.Point(0, 0)
        Me.tbYthData.Name = "tbYthData"
        Me.tbYthData.SelectedIndex = 0
        Me.tbYthData.Size = New System.Drawing.Size(830, 521)
        Me.tbYthData.TabIndex = 0
        '
        'tpOldrYthEmp
        '
        Me.tpOldrYthEmp.Controls.Add(Me.dgOldrEER)
        Me.tpOldrYthEmp.Location = New System.Drawing.Point(4, 22)
        Me.tpOldrYthEmp.Name = "tpOldrYthEmp"
        Me.tpOldrYthEmp.Size = New System.Drawing.Size(822, 495)
        Me.tpOldrYthEmp.TabIndex = 2
        '
        'dgOldrEER
        '
        Me.dgOldrEER.AlternatingBackColor = System.Drawing.Color.Gray
        Me.dgOldrEER.DataMember = ""
        Me.dgOldrEER.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgOldrEER.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.dgOldrEER.Location = New System.Drawing.Point(0, 0)
        Me.dgOldrEER.Name = "dgOldrEER"
        Me.dgOldrEER.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.dgOldrEER.SelectionForeColor = System.Drawing.SystemColors.ControlText
        Me.dgOldrEER.Size = New System.Drawing.Size(822, 495)
        Me.dgOldrEER.TabIndex = 0
        '
        'tpOldrYthCredRate
        '
        Me.tpOldrYthCredRate.Controls.Add(Me.dgOldrCred)
        Me.tpOldrYthCredRate.Location = New System.Drawing.Point(4, 22)
        Me.tpOldrYthCredRate.Name = "tpOldrYthCredRate"
        Me.tpOldrYthCredRate.Size = New System.Drawing.Size(822, 495)
        Me.tpOldrYthCredRate.TabIndex = 3
        '
        'dgOldrCred
        '
        Me.dgOldrCred.AlternatingBackColor = System.Drawing.Color.Gray
        Me.dgOldrCred.DataMember = ""
        Me.dgOldrCred.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgOldrCred.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.dgOldrCred.Location = New System.Drawing.Point(0, 0)
        Me.dgOldrCred.Name = "dgOldrCred"
        Me.dgOldrCred.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.dgOldrCred.SelectionForeColor = System.Drawing.SystemColors.ControlText
        Me.dgOldrCred.Size = New System.Drawing.Size(822, 495)
        Me.dgOldrCred.TabIndex = 0
        '
        'tpPartData
        '
        Me.tpPartData.Controls.Add(Me.dgPartData)
        Me.tpPartData.Location = New System.Drawing.Point(4, 22)
        Me.tpPartData.Name = "tpPartData"
        Me.tpPartData.Size = New System.Drawing.Size(822, 495)
        Me.tpPartData.TabIndex = 6
        '
        'dgPartData
        '
        Me.dgPartData.AlternatingBackColor = System.Drawing.Color.Gray
        Me.dgPartData.DataMember = ""
        Me.dgPartData.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgPartData.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.dgPartData.Location = New System.Drawing.Point(0, 0)
        Me.dgPartData.Name = "dgPartData"
        Me.dgPartData.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.dgPartData.SelectionForeColor = System.Drawing.SystemColors.ControlText
        Me.dgPartData.Size = New System.Drawing.Size(822, 495)
        Me.dgPartData.TabIndex = 0
        '
        'lstBxFilters
        '
        Me.lstBxFilters.BackColor = System.Drawing.SystemColors.Window
        Me.lstBxFilters.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lstBxFilters.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstBxFilters.ForeColor = System.Drawing.Color.Blue
        Me.lstBxFilters.Location = New System.Drawing.Point(131, 530)
        Me.lstBxFilters.Name = "lstBxFilters"
        Me.lstBxFilters.Size = New System.Drawing.Size(312, 54)
        Me.lstBxFilters.TabIndex = 12
        '
        'lblFilter
        '
        Me.lblFilter.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFilter.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblFilter.Location = New System.Drawing.Point(3, 530)
        Me.lblFilter.Name = "lblFilter"
        Me.lblFilter.Size = New System.Drawing.Size(120, 32)
        Me.lblFilter.TabIndex = 11
        Me.lblFilter.Text = "Filter(s) Used: "
        Me.lblFilter.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'frmOlderYthValidation
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(836, 586)
        Me.Controls.Add(Me.lstBxFilters)
        Me.Controls.Add(Me.lblFilter)
        Me.Controls.Add(Me.tbYthData)
        Me.Name = "frmOlderYthValidation"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "frmYthValidation"
        Me.tbYthData.ResumeLayout(False)
        Me.tpOldrYthEmp.ResumeLayout(False)
        CType(Me.dgOldrEER, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpOldrYthCredRate.ResumeLayout(False)
        CType(Me.dgOldrCred, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpPartData.ResumeLayout(False)
        CType(Me.dgPartData, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
