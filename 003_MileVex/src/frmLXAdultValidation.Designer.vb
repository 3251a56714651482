Partial Class frmLXAdultValidation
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

    Friend WithEvents tcLXAdultVal As System.Windows.Forms.TabControl
    Friend WithEvents tpAdultVal As System.Windows.Forms.TabPage
    Friend WithEvents dgLXAdultVal As System.Windows.Forms.DataGrid
    Friend WithEvents dgLXPartData As System.Windows.Forms.DataGrid
    Friend WithEvents tpPartData As System.Windows.Forms.TabPage

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.tcLXAdultVal = New System.Windows.Forms.TabControl()
        Me.tpAdultVal = New System.Windows.Forms.TabPage()
        Me.dgLXAdultVal = New System.Windows.Forms.DataGrid()
        Me.tpPartData = New System.Windows.Forms.TabPage()
        Me.dgLXPartData = New System.Windows.Forms.DataGrid()
        Me.tcLXAdultVal.SuspendLayout()
        Me.tpAdultVal.SuspendLayout()
        CType(Me.dgLXAdultVal, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpPartData.SuspendLayout()
        CType(Me.dgLXPartData, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tcLXAdultVal
        '
        Me.tcLXAdultVal.Controls.Add(Me.tpAdultVal)
        Me.tcLXAdultVal.Controls.Add(Me.tpPartData)
        Me.tcLXAdultVal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tcLXAdultVal.Location = New System.Drawing.Point(0, 0)
        Me.tcLXAdultVal.Name = "tcLXAdultVal"
        Me.tcLXAdultVal.SelectedIndex = 0
        Me.tcLXAdultVal.Size = New System.Drawing.Size(624, 421)
        Me.tcLXAdultVal.TabIndex = 0
        '
        'tpAdultVal
        '
        Me.tpAdultVal.Controls.Add(Me.dgLXAdultVal)
        Me.tpAdultVal.Location = New System.Drawing.Point(4, 22)
        Me.tpAdultVal.Name = "tpAdultVal"
        Me.tpAdultVal.Size = New System.Drawing.Size(616, 395)
        Me.tpAdultVal.TabIndex = 0
        '
        'dgLXAdultVal
        '
        Me.dgLXAdultVal.DataMember = ""
        Me.dgLXAdultVal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgLXAdultVal.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.dgLXAdultVal.Location = New System.Drawing.Point(0, 0)
        Me.dgLXAdultVal.Name = "dgLXAdultVal"
        Me.dgLXAdultVal.ReadOnly = True
        Me.dgLXAdultVal.Size = New System.Drawing.Size(616, 395)
        Me.dgLXAdultVal.TabIndex = 0
        '
        'tpPartData
        '
        Me.tpPartData.Controls.Add(Me.dgLXPartData)
        Me.tpPartData.Location = New System.Drawing.Point(4, 22)
        Me.tpPartData.Name = "tpPartData"
        Me.tpPartData.Size = New System.Drawing.Size(616, 395)
        Me.tpPartData.TabIndex = 1
        '
        'dgLXPartData
        '
        Me.dgLXPartData.DataMember = ""
        Me.dgLXPartData.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgLXPartData.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.dgLXPartData.Location = New System.Drawing.Point(0, 0)
        Me.dgLXPartData.Name = "dgLXPartData"
        Me.dgLXPartData.ReadOnly = True
        Me.dgLXPartData.Size = New System.Drawing.Size(616, 395)
        Me.dgLXPartData.TabIndex = 0
        '
        'frmLXAdultValidation
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(624, 421)
        Me.Controls.Add(Me.tcLXAdultVal)
        Me.Name = "frmLXAdultValidation"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "frmLXAdultValidation"
        Me.tcLXAdultVal.ResumeLayout(False)
        Me.tpAdultVal.ResumeLayout(False)
        CType(Me.dgLXAdultVal, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpPartData.ResumeLayout(False)
        CType(Me.dgLXPartData, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
