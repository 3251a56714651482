Partial Class frmYngrYthValidation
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
    Friend WithEvents tbYngYthData As System.Windows.Forms.TabControl
    Friend WithEvents tpYngYthDplma As System.Windows.Forms.TabPage
    Friend WithEvents dgYthDplma As System.Windows.Forms.DataGrid
    Friend WithEvents tpYngrYthRet As System.Windows.Forms.TabPage
    Friend WithEvents dgYngrYthRet As System.Windows.Forms.DataGrid
    Friend WithEvents tpPartData As System.Windows.Forms.TabPage
    Friend WithEvents dgPartData As System.Windows.Forms.DataGrid
    Friend WithEvents lstBxFilters As System.Windows.Forms.ListBox
    Friend WithEvents lblFilter As System.Windows.Forms.Label

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.tbYngYthData = New System.Windows.Forms.TabControl()
        Me.tpYngYthDplma = New System.Windows.Forms.TabPage()
        Me.dgYthDplma = New System.Windows.Forms.DataGrid()
        Me.tpYngrYthRet = New System.Windows.Forms.TabPage()
        Me.dgYngrYthRet = New System.Windows.Forms.DataGrid()
        Me.tpPartData = New System.Windows.Forms.TabPage()
        Me.dgPartData = New System.Windows.Forms.DataGrid()
        Me.lstBxFilters = New System.Windows.Forms.ListBox()
        Me.lblFilter = New System.Windows.Forms.Label()
        Me.tbYngYthData.SuspendLayout()
        Me.tpYngYthDplma.SuspendLayout()
        CType(Me.dgYthDplma, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpYngrYthRet.SuspendLayout()
        CType(Me.dgYngrYthRet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpPartData.SuspendLayout()
        CType(Me.dgPartData, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tbYngYthData
        '
        Me.tbYngYthData.Controls.Add(Me.tpYngYthDplma)
        Me.tbYngYthData.Controls.Add(Me.tpYngrYthRet)
        Me.tbYngYthData.Controls.Add(Me.tpPartData)
        Me.tbYngYthData.Location = New System.Drawing.Point(0, 0)
        Me.tbYngYthData.Name = "tbYngYthData"
        Me.tbYngYthData.SelectedIndex = 0
        Me.tbYngYthData.Size = New System.Drawing.Size(830, 521)
        Me.tbYngYthData.TabIndex = 1
        '
        'tpYngYthDplma
        '
        Me.tpYngYthDplma.Controls.Add(Me.dgYthDplma)
        Me.tpYngYthDplma.Location = New System.Drawing.Point(4, 22)
        Me.tpYngYthDplma.Name = "tpYngYthDplma"
        Me.tpYngYthDplma.Size = New System.Drawing.Size(822, 495)
        Me.tpYngYthDplma.TabIndex = 2
        Me.tpYngYthDplma.Visible = False
        '
        'dgYthDplma
        '
        Me.dgYthDplma.AlternatingBackColor = System.Drawing.Color.Gray
        Me.dgYthDplma.DataMember = ""
        Me.dgYthDplma.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgYthDplma.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.dgYthDplma.Location = New System.Drawing.Point(0, 0)
        Me.dgYthDplma.Name = "dgYthDplma"
        Me.dgYthDplma.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.dgYthDplma.SelectionForeColor = System.Drawing.SystemColors.ControlText
        Me.dgYthDplma.Size = New System.Drawing.Size(822, 495)
        Me.dgYthDplma.TabIndex = 0
        '
        'tpYngrYthRet
        '
        Me.tpYngrYthRet.Controls.Add(Me.dgYngrYthRet)
        Me.tpYngrYthRet.Location = New System.Drawing.Point(4, 22)
        Me.tpYngrYthRet.Name = "tpYngrYthRet"
        Me.tpYngrYthRet.Size = New System.Drawing.Size(822, 495)
        Me.tpYngrYthRet.TabIndex = 3
        Me.tpYngrYthRet.Visible = False
        '
        'dgYngrYthRet
        '
        Me.dgYngrYthRet.AlternatingBackColor = System.Drawing.Color.Gray
        Me.dgYngrYthRet.DataMember = ""
        Me.dgYngrYthRet.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgYngrYthRet.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.dgYngrYthRet.Location = New System.Drawing.Point(0, 0)
        Me.dgYngrYthRet.Name = "dgYngrYthRet"
        Me.dgYngrYthRet.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.dgYngrYthRet.SelectionForeColor = System.Drawing.SystemColors.ControlText
        Me.dgYngrYthRet.Size = New System.Drawing.Size(822, 495)
        Me.dgYngrYthRet.TabIndex = 0
        '
        'tpPartData
        '
        Me.tpPartData.Controls.Add(Me.dgPartData)
        Me.tpPartData.Location = New System.Drawing.Point(4, 22)
        Me.tpPartData.Name = "tpPartData"
        Me.tpPartData.Size = New System.Drawing.Size(822, 495)
        Me.tpPartData.TabIndex = 6
        Me.tpPartData.Visible = False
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
        Me.lstBxFilters.Location = New System.Drawing.Point(130, 527)
        Me.lstBxFilters.Name = "lstBxFilters"
        Me.lstBxFilters.Size = New System.Drawing.Size(312, 54)
        Me.lstBxFilters.TabIndex = 14
        '
        'lblFilter
        '
        Me.lblFilter.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFilter.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblFilter.Location = New System.Drawing.Point(2, 527)
        Me.lblFilter.Name = "lblFilter"
        Me.lblFilter.Size = New System.Drawing.Size(120, 32)
        Me.lblFilter.TabIndex = 13
        Me.lblFilter.Text = "Filter(s) Used: "
        Me.lblFilter.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'frmYngrYthValidation
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(836, 586)
        Me.Controls.Add(Me.lstBxFilters)
        Me.Controls.Add(Me.lblFilter)
        Me.Controls.Add(Me.tbYngYthData)
        Me.Name = "frmYngrYthValidation"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "frmYngrYthValidation"
        Me.tbYngYthData.ResumeLayout(False)
        Me.tpYngYthDplma.ResumeLayout(False)
        CType(Me.dgYthDplma, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpYngrYthRet.ResumeLayout(False)
        CType(Me.dgYngrYthRet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpPartData.ResumeLayout(False)
        CType(Me.dgPartData, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
