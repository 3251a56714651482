Partial Class frmLX9002SourceTable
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

    Friend WithEvents dgLX9002ESourceTable As System.Windows.Forms.DataGrid

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.dgLX9002ESourceTable = New System.Windows.Forms.DataGrid()
        CType(Me.dgLX9002ESourceTable, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dgLX9002ESourceTable
        '
        Me.dgLX9002ESourceTable.DataMember = ""
        Me.dgLX9002ESourceTable.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgLX9002ESourceTable.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.dgLX9002ESourceTable.Location = New System.Drawing.Point(0, 0)
        Me.dgLX9002ESourceTable.Name = "dgLX9002ESourceTable"
        Me.dgLX9002ESourceTable.Size = New System.Drawing.Size(576, 429)
        Me.dgLX9002ESourceTable.TabIndex = 0
        '
        'frmLX9002SourceTable
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(576, 429)
        Me.Controls.Add(Me.dgLX9002ESourceTable)
        Me.Name = "frmLX9002SourceTable"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "frmLX9002SourceTable"
        CType(Me.dgLX9002ESourceTable, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
