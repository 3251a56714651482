<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDWValidation
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents tbDWData As System.Windows.Forms.TabControl
    Friend WithEvents tbDwPerfGroup As System.Windows.Forms.TabPage
    Friend WithEvents tpDwSubsetGroup As System.Windows.Forms.TabPage
    Friend WithEvents tpDwParticipants As System.Windows.Forms.TabPage
    Friend WithEvents dgDWPerfGroup As System.Windows.Forms.DataGrid
    Friend WithEvents dgDwSubsetData As System.Windows.Forms.DataGrid
    Friend WithEvents dgPartData As System.Windows.Forms.DataGrid

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.tbDWData = New System.Windows.Forms.TabControl
        Me.tbDwPerfGroup = New System.Windows.Forms.TabPage
        Me.dgDWPerfGroup = New System.Windows.Forms.DataGrid
        Me.tpDwSubsetGroup = New System.Windows.Forms.TabPage
        Me.dgDwSubsetData = New System.Windows.Forms.DataGrid
        Me.tpDwParticipants = New System.Windows.Forms.TabPage
        Me.dgPartData = New System.Windows.Forms.DataGrid
        Me.lstBxFilters = New System.Windows.Forms.ListBox
        Me.lblFilter = New System.Windows.Forms.Label
        Me.tbDWData.SuspendLayout()
        Me.tbDwPerfGroup.SuspendLayout()
        CType(Me.dgDWPerfGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpDwSubsetGroup.SuspendLayout()
        CType(Me.dgDwSubsetData, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpDwParticipants.SuspendLayout()
        CType(Me.dgPartData, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tbDWData
        '
        Me.tbDWData.Controls.Add(Me.tbDwPerfGroup)
        Me.tbDWData.Controls.Add(Me.tpDwSubsetGroup)
        Me.tbDWData.Controls.Add(Me.tpDwParticipants)
        Me.tbDWData.Location = New System.Drawing.Point(0, 0)
        Me.tbDWData.Name = "tbDWData"
        Me.tbDWData.SelectedIndex = 0
        Me.tbDWData.Size = New System.Drawing.Size(830, 521)
        Me.tbDWData.TabIndex = 0
        '
        'tbDwPerfGroup
        '
        Me.tbDwPerfGroup.Controls.Add(Me.dgDWPerfGroup)
        Me.tbDwPerfGroup.Location = New System.Drawing.Point(4, 22)
        Me.tbDwPerfGroup.Name = "tbDwPerfGroup"
        Me.tbDwPerfGroup.Size = New System.Drawing.Size(822, 495)
        Me.tbDwPerfGroup.TabIndex = 0
        '
        'dgDWPerfGroup
        '
        Me.dgDWPerfGroup.AlternatingBackColor = System.Drawing.Color.Gray
        Me.dgDWPerfGroup.DataMember = ""
        Me.dgDWPerfGroup.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgDWPerfGroup.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.dgDWPerfGroup.Location = New System.Drawing.Point(0, 0)
        Me.dgDWPerfGroup.Name = "dgDWPerfGroup"
        Me.dgDWPerfGroup.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.dgDWPerfGroup.SelectionForeColor = System.Drawing.SystemColors.ControlText
        Me.dgDWPerfGroup.Size = New System.Drawing.Size(822, 495)
        Me.dgDWPerfGroup.TabIndex = 0
        '
        'tpDwSubsetGroup
        '
        Me.tpDwSubsetGroup.Controls.Add(Me.dgDwSubsetData)
        Me.tpDwSubsetGroup.Location = New System.Drawing.Point(4, 22)
        Me.tpDwSubsetGroup.Name = "tpDwSubsetGroup"
        Me.tpDwSubsetGroup.Size = New System.Drawing.Size(822, 495)
        Me.tpDwSubsetGroup.TabIndex = 1
        '
        'dgDwSubsetData
        '
        Me.dgDwSubsetData.AlternatingBackColor = System.Drawing.Color.Gray
        Me.dgDwSubsetData.DataMember = ""
        Me.dgDwSubsetData.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgDwSubsetData.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.dgDwSubsetData.Location = New System.Drawing.Point(0, 0)
        Me.dgDwSubsetData.Name = "dgDwSubsetData"
        Me.dgDwSubsetData.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.dgDwSubsetData.SelectionForeColor = System.Drawing.SystemColors.ControlText
        Me.dgDwSubsetData.Size = New System.Drawing.Size(822, 495)
        Me.dgDwSubsetData.TabIndex = 0
        '
        'tpDwParticipants
        '
        Me.tpDwParticipants.Controls.Add(Me.dgPartData)
        Me.tpDwParticipants.Location = New System.Drawing.Point(4, 22)
        Me.tpDwParticipants.Name = "tpDwParticipants"
        Me.tpDwParticipants.Size = New System.Drawing.Size(822, 495)
        Me.tpDwParticipants.TabIndex = 2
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
        Me.lstBxFilters.Location = New System.Drawing.Point(129, 527)
        Me.lstBxFilters.Name = "lstBxFilters"
        Me.lstBxFilters.Size = New System.Drawing.Size(312, 54)
        Me.lstBxFilters.TabIndex = 8
        '
        'lblFilter
        '
        Me.lblFilter.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFilter.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblFilter.Location = New System.Drawing.Point(1, 527)
        Me.lblFilter.Name = "lblFilter"
        Me.lblFilter.Size = New System.Drawing.Size(120, 32)
        Me.lblFilter.TabIndex = 7
        Me.lblFilter.Text = "Filter(s) Used: "
        Me.lblFilter.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'frmDWValidation
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(836, 586)
        Me.Controls.Add(Me.lstBxFilters)
        Me.Controls.Add(Me.lblFilter)
        Me.Controls.Add(Me.tbDWData)
        Me.Name = "frmDWValidation"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "frmDWValidation"
        Me.tbDWData.ResumeLayout(False)
        Me.tbDwPerfGroup.ResumeLayout(False)
        CType(Me.dgDWPerfGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpDwSubsetGroup.ResumeLayout(False)
        CType(Me.dgDwSubsetData, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpDwParticipants.ResumeLayout(False)
        CType(Me.dgPartData, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lstBxFilters As System.Windows.Forms.ListBox
    Friend WithEvents lblFilter As System.Windows.Forms.Label
End Class
