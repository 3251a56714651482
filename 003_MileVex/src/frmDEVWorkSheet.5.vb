#Region "Imports..."
Imports MileVex.SharedClass
Imports MileVex.frmVideoConfSQ
Imports Microsoft.Practices.EnterpriseLibrary.Data
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

#End Region

Partial Public Class frmDEVWorkSheet
    Inherits System.Windows.Forms.Form
#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart6()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmDEVWorkSheet))
        '
        'ComboBox65
        '
        Me.ComboBox65.Size = New System.Drawing.Size(64, 21)
        Me.ComboBox65.TabIndex = 318
        '
        'TextBox65
        '
        Me.TextBox65.Enabled = False
        Me.TextBox65.Location = New System.Drawing.Point(208, 144)
        Me.TextBox65.Name = "TextBox65"
        Me.TextBox65.Size = New System.Drawing.Size(72, 20)
        Me.TextBox65.TabIndex = 341
        Me.TextBox65.Text = "TextBox65"
        '
        'Label65
        '
        Me.Label65.Location = New System.Drawing.Point(48, 144)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(152, 23)
        Me.Label65.TabIndex = 64
        Me.Label65.Text = "Label65"
        '
        'ComboBox66
        '
        Me.ComboBox66.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox66.Location = New System.Drawing.Point(296, 168)
        Me.ComboBox66.MaxDropDownItems = 3
        Me.ComboBox66.Name = "ComboBox66"
        Me.ComboBox66.Size = New System.Drawing.Size(64, 21)
        Me.ComboBox66.TabIndex = 322
        '
        'TextBox66
        '
        Me.TextBox66.Enabled = False
        Me.TextBox66.Location = New System.Drawing.Point(208, 168)
        Me.TextBox66.Name = "TextBox66"
        Me.TextBox66.Size = New System.Drawing.Size(72, 20)
        Me.TextBox66.TabIndex = 337
        Me.TextBox66.Text = "TextBox66"
        '
        'Label66
        '
        Me.Label66.Location = New System.Drawing.Point(48, 168)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(152, 23)
        Me.Label66.TabIndex = 65
        Me.Label66.Text = "Label66"
        '
        'ComboBox67
        '
        Me.ComboBox67.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox67.Location = New System.Drawing.Point(296, 192)
        Me.ComboBox67.MaxDropDownItems = 3
        Me.ComboBox67.Name = "ComboBox67"
        Me.ComboBox67.Size = New System.Drawing.Size(64, 21)
        Me.ComboBox67.TabIndex = 326
        '
        'TextBox67
        '
        Me.TextBox67.Enabled = False
        Me.TextBox67.Location = New System.Drawing.Point(208, 192)
        Me.TextBox67.Name = "TextBox67"
        Me.TextBox67.Size = New System.Drawing.Size(72, 20)
        Me.TextBox67.TabIndex = 333
        Me.TextBox67.Text = "TextBox67"
        '
        'Label67
        '
        Me.Label67.Location = New System.Drawing.Point(48, 192)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(152, 23)
        Me.Label67.TabIndex = 66
        Me.Label67.Text = "Label67"
        '
        'ComboBox68
        '
        Me.ComboBox68.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox68.Location = New System.Drawing.Point(296, 216)
        Me.ComboBox68.MaxDropDownItems = 3
        Me.ComboBox68.Name = "ComboBox68"
        Me.ComboBox68.Size = New System.Drawing.Size(64, 21)
        Me.ComboBox68.TabIndex = 330
        '
        'TextBox68
        '
        Me.TextBox68.Enabled = False
        Me.TextBox68.Location = New System.Drawing.Point(208, 216)
        Me.TextBox68.Name = "TextBox68"
        Me.TextBox68.Size = New System.Drawing.Size(72, 20)
        Me.TextBox68.TabIndex = 329
        Me.TextBox68.Text = "TextBox68"
        '
        'Label68
        '
        Me.Label68.Location = New System.Drawing.Point(48, 216)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(152, 23)
        Me.Label68.TabIndex = 67
        Me.Label68.Text = "Label68"
        '
        'ComboBox69
        '
        Me.ComboBox69.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox69.Location = New System.Drawing.Point(296, 240)
        Me.ComboBox69.MaxDropDownItems = 3
        Me.ComboBox69.Name = "ComboBox69"
        Me.ComboBox69.Size = New System.Drawing.Size(64, 21)
        Me.ComboBox69.TabIndex = 334
        '
        'TextBox69
        '
        Me.TextBox69.Enabled = False
        Me.TextBox69.Location = New System.Drawing.Point(208, 240)
        Me.TextBox69.Name = "TextBox69"
        Me.TextBox69.Size = New System.Drawing.Size(72, 20)
        Me.TextBox69.TabIndex = 325
        Me.TextBox69.Text = "TextBox69"
        '
        'Label69
        '
        Me.Label69.Location = New System.Drawing.Point(48, 240)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(152, 23)
        Me.Label69.TabIndex = 68
        Me.Label69.Text = "Label69"
        '
        'ComboBox70
        '
        Me.ComboBox70.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox70.Location = New System.Drawing.Point(296, 264)
        Me.ComboBox70.MaxDropDownItems = 3
        Me.ComboBox70.Name = "ComboBox70"
        Me.ComboBox70.Size = New System.Drawing.Size(64, 21)
        Me.ComboBox70.TabIndex = 338
        '
        'TextBox70
        '
        Me.TextBox70.Enabled = False
        Me.TextBox70.Location = New System.Drawing.Point(208, 264)
        Me.TextBox70.Name = "TextBox70"
        Me.TextBox70.Size = New System.Drawing.Size(72, 20)
        Me.TextBox70.TabIndex = 321
        Me.TextBox70.Text = "TextBox70"
        '
        'Label70
        '
        Me.Label70.Location = New System.Drawing.Point(48, 264)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(152, 23)
        Me.Label70.TabIndex = 69
        Me.Label70.Text = "Label70"
        '
        'ComboBox71
        '
        Me.ComboBox71.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox71.Location = New System.Drawing.Point(296, 288)
        Me.ComboBox71.MaxDropDownItems = 3
        Me.ComboBox71.Name = "ComboBox71"
        Me.ComboBox71.Size = New System.Drawing.Size(64, 21)
        Me.ComboBox71.TabIndex = 342
        '
        'TextBox71
        '
        Me.TextBox71.Enabled = False
        Me.TextBox71.Location = New System.Drawing.Point(208, 288)
        Me.TextBox71.Name = "TextBox71"
        Me.TextBox71.Size = New System.Drawing.Size(72, 20)
        Me.TextBox71.TabIndex = 317
        Me.TextBox71.Text = "TextBox71"
        '
        'Label71
        '
        Me.Label71.Location = New System.Drawing.Point(48, 288)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(152, 23)
        Me.Label71.TabIndex = 70
        Me.Label71.Text = "Label71"
        '
        'ComboBox72
        '
        Me.ComboBox72.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox72.Location = New System.Drawing.Point(296, 312)
        Me.ComboBox72.MaxDropDownItems = 3
        Me.ComboBox72.Name = "ComboBox72"
        Me.ComboBox72.Size = New System.Drawing.Size(64, 21)
        Me.ComboBox72.TabIndex = 346
        '
        'TextBox72
        '
        Me.TextBox72.Enabled = False
        Me.TextBox72.Location = New System.Drawing.Point(208, 312)
        Me.TextBox72.Name = "TextBox72"
        Me.TextBox72.Size = New System.Drawing.Size(72, 20)
        Me.TextBox72.TabIndex = 313
        Me.TextBox72.Text = "TextBox72"
        '
        'Label72
        '
        Me.Label72.Location = New System.Drawing.Point(48, 312)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(152, 23)
        Me.Label72.TabIndex = 71
        Me.Label72.Text = "Label72"
        '
        'ComboBox73
        '
        Me.ComboBox73.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox73.Location = New System.Drawing.Point(296, 336)
        Me.ComboBox73.MaxDropDownItems = 3
        Me.ComboBox73.Name = "ComboBox73"
        Me.ComboBox73.Size = New System.Drawing.Size(64, 21)
        Me.ComboBox73.TabIndex = 350
        '
        'TextBox73
        '
        Me.TextBox73.Enabled = False
        Me.TextBox73.Location = New System.Drawing.Point(208, 336)
        Me.TextBox73.Name = "TextBox73"
        Me.TextBox73.Size = New System.Drawing.Size(72, 20)
        Me.TextBox73.TabIndex = 309
        Me.TextBox73.Text = "TextBox73"
        '
        'Label73
        '
        Me.Label73.Location = New System.Drawing.Point(48, 336)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(152, 23)
        Me.Label73.TabIndex = 72
        Me.Label73.Text = "Label73"
        '
        'ComboBox74
        '
        Me.ComboBox74.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox74.Location = New System.Drawing.Point(296, 360)
        Me.ComboBox74.MaxDropDownItems = 3
        Me.ComboBox74.Name = "ComboBox74"
        Me.ComboBox74.Size = New System.Drawing.Size(64, 21)
        Me.ComboBox74.TabIndex = 354
        '
        'TextBox74
        '
        Me.TextBox74.Enabled = False
        Me.TextBox74.Location = New System.Drawing.Point(208, 360)
        Me.TextBox74.Name = "TextBox74"
        Me.TextBox74.Size = New System.Drawing.Size(72, 20)
        Me.TextBox74.TabIndex = 305
        Me.TextBox74.Text = "TextBox74"
        '
        'Label74
        '
        Me.Label74.Location = New System.Drawing.Point(48, 360)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(152, 23)
        Me.Label74.TabIndex = 73
        Me.Label74.Text = "Label74"
        '
        'ComboBox75
        '
        Me.ComboBox75.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox75.Location = New System.Drawing.Point(296, 384)
        Me.ComboBox75.MaxDropDownItems = 3
        Me.ComboBox75.Name = "ComboBox75"
        Me.ComboBox75.Size = New System.Drawing.Size(64, 21)
        Me.ComboBox75.TabIndex = 358
        '
        'TextBox75
        '
        Me.TextBox75.Enabled = False
        Me.TextBox75.Location = New System.Drawing.Point(208, 384)
        Me.TextBox75.Name = "TextBox75"
        Me.TextBox75.Size = New System.Drawing.Size(72, 20)
        Me.TextBox75.TabIndex = 301
        Me.TextBox75.Text = "TextBox75"
        '
        'Label75
        '
        Me.Label75.Location = New System.Drawing.Point(48, 384)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(152, 23)
        Me.Label75.TabIndex = 74
        Me.Label75.Text = "Label75"
        '
        'btnExit
        '
        Me.btnExit.BackColor = System.Drawing.SystemColors.ControlLight
        Me.btnExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExit.Image = CType(resources.GetObject("btnExit.Image"), System.Drawing.Image)
        Me.btnExit.Location = New System.Drawing.Point(376, 536)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(96, 32)
        Me.btnExit.TabIndex = 1
        '
        'frmDEVWorkSheet
        '
        Me.AutoScale = False
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(824, 589)
        Me.Controls.Add(Me.pnlDetail)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "frmDEVWorkSheet"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "frmDEVWorkSheet"
        Me.Panel1.ResumeLayout(False)
        CType(Me.dgFailCounts, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgDEVParticipants, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlDetail.ResumeLayout(False)
        Me.tcElements.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
