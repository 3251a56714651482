Partial Class frmAllYthValidation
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
    Friend WithEvents tpPlcmnt As System.Windows.Forms.TabPage
    Friend WithEvents YthLit As System.Windows.Forms.TabPage
    Friend WithEvents tpParticipantData As System.Windows.Forms.TabPage
    Friend WithEvents dgPlcmnt As System.Windows.Forms.DataGrid
    Friend WithEvents dgYthLit As System.Windows.Forms.DataGrid
    Friend WithEvents dgPartData As System.Windows.Forms.DataGrid
    Friend WithEvents tbAllYthVal As System.Windows.Forms.TabControl
    Friend WithEvents lstBxFilters As System.Windows.Forms.ListBox
    Friend WithEvents lblFilter As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.tbAllYthVal = New System.Windows.Forms.TabControl
        Me.tpPlcmnt = New System.Windows.Forms.TabPage
        Me.dgPlcmnt = New System.Windows.Forms.DataGrid
        Me.YthLit = New System.Windows.Forms.TabPage
        Me.dgYthLit = New System.Windows.Forms.DataGrid
        Me.tpParticipantData = New System.Windows.Forms.TabPage
        Me.dgPartData = New System.Windows.Forms.DataGrid
        Me.lstBxFilters = New System.Windows.Forms.ListBox
        Me.lblFilter = New System.Windows.Forms.Label
        Me.tbAllYthVal.SuspendLayout()
        Me.tpPlcmnt.SuspendLayout()
        CType(Me.dgPlcmnt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.YthLit.SuspendLayout()
        CType(Me.dgYthLit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpParticipantData.SuspendLayout()
        CType(Me.dgPartData, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tbAllYthVal
        '
        Me.tbAllYthVal.Controls.Add(Me.tpPlcmnt)
        Me.tbAllYthVal.Controls.Add(Me.YthLit)
        Me.tbAllYthVal.Controls.Add(Me.tpParticipantData)
        Me.tbAllYthVal.Location = New System.Drawing.Point(0, 0)
        Me.tbAllYthVal.Name = "tbAllYthVal"
        Me.tbAllYthVal.SelectedIndex = 0
        Me.tbAllYthVal.Size = New System.Drawing.Size(830, 521)
        Me.tbAllYthVal.TabIndex = 0
        '
        'tpPlcmnt
        '
        Me.tpPlcmnt.Controls.Add(Me.dgPlcmnt)
        Me.tpPlcmnt.Location = New System.Drawing.Point(4, 22)
        Me.tpPlcmnt.Name = "tpPlcmnt"
        Me.tpPlcmnt.Size = New System.Drawing.Size(822, 495)
        Me.tpPlcmnt.TabIndex = 0
        '
        'dgPlcmnt
        '
        Me.dgPlcmnt.AlternatingBackColor = System.Drawing.Color.Gray
        Me.dgPlcmnt.DataMember = ""
        Me.dgPlcmnt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgPlcmnt.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.dgPlcmnt.Location = New System.Drawing.Point(0, 0)
        Me.dgPlcmnt.Name = "dgPlcmnt"
        Me.dgPlcmnt.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.dgPlcmnt.SelectionForeColor = System.Drawing.SystemColors.ControlText
        Me.dgPlcmnt.Size = New System.Drawing.Size(822, 495)
        Me.dgPlcmnt.TabIndex = 0
        '
        'YthLit
        '
        Me.YthLit.Controls.Add(Me.dgYthLit)
        Me.YthLit.Location = New System.Drawing.Point(4, 22)
        Me.YthLit.Name = "YthLit"
        Me.YthLit.Size = New System.Drawing.Size(822, 495)
        Me.YthLit.TabIndex = 3
        '
        'dgYthLit
        '
        Me.dgYthLit.AlternatingBackColor = System.Drawing.Color.Gray
        Me.dgYthLit.DataMember = ""
        Me.dgYthLit.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgYthLit.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.dgYthLit.Location = New System.Drawing.Point(0, 0)
        Me.dgYthLit.Name = "dgYthLit"
        Me.dgYthLit.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.dgYthLit.SelectionForeColor = System.Drawing.SystemColors.ControlText
        Me.dgYthLit.Size = New System.Drawing.Size(822, 495)
        Me.dgYthLit.TabIndex = 0
        '
        'tpParticipantData
        '
        Me.tpParticipantData.Controls.Add(Me.dgPartData)
        Me.tpParticipantData.Location = New System.Drawing.Point(4, 22)
        Me.tpParticipantData.Name = "tpParticipantData"
        Me.tpParticipantData.Size = New System.Drawing.Size(822, 495)
        Me.tpParticipantData.TabIndex = 6
        '
        'dgPartData
        '
        Me.dgPartData.AlternatingBackColor = System.Drawing.Color.Gray
        Me.dgPartData.BorderStyle = System.Windows.Forms.BorderStyle.None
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
        Me.lstBxFilters.Location = New System.Drawing.Point(131, 528)
        Me.lstBxFilters.Name = "lstBxFilters"
        Me.lstBxFilters.Size = New System.Drawing.Size(312, 54)
        Me.lstBxFilters.TabIndex = 4
        '
        'lblFilter
        '
        Me.lblFilter.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFilter.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblFilter.Location = New System.Drawing.Point(2, 527)
        Me.lblFilter.Name = "lblFilter"
        Me.lblFilter.Size = New System.Drawing.Size(120, 32)
        Me.lblFilter.TabIndex = 3
        Me.lblFilter.Text = "Filter(s) Used: "
        Me.lblFilter.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'frmAllYthValidation
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(836, 586)
        Me.Controls.Add(Me.tbAllYthVal)
        Me.Controls.Add(Me.lstBxFilters)
        Me.Controls.Add(Me.lblFilter)
        Me.Name = "frmAllYthValidation"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "frmAllYthValidation"
        Me.tbAllYthVal.ResumeLayout(False)
        Me.tpPlcmnt.ResumeLayout(False)
        CType(Me.dgPlcmnt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.YthLit.ResumeLayout(False)
        CType(Me.dgYthLit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpParticipantData.ResumeLayout(False)
        CType(Me.dgPartData, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
