Partial Class frmOpenDB
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents lblOpenDB As System.Windows.Forms.Label
    Friend WithEvents cbOpenDB As System.Windows.Forms.ComboBox
    Friend WithEvents btnOpenDB As System.Windows.Forms.Button
    Friend WithEvents gbOpenDB As System.Windows.Forms.GroupBox

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmOpenDB))
        Me.lblOpenDB = New System.Windows.Forms.Label()
        Me.cbOpenDB = New System.Windows.Forms.ComboBox()
        Me.btnOpenDB = New System.Windows.Forms.Button()
        Me.gbOpenDB = New System.Windows.Forms.GroupBox()
        Me.gbOpenDB.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblOpenDB
        '
        Me.lblOpenDB.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.lblOpenDB.Location = New System.Drawing.Point(32, 32)
        Me.lblOpenDB.Name = "lblOpenDB"
        Me.lblOpenDB.Size = New System.Drawing.Size(80, 23)
        Me.lblOpenDB.TabIndex = 0
        Me.lblOpenDB.Text = "Database:"
        '
        'cbOpenDB
        '
        Me.cbOpenDB.Location = New System.Drawing.Point(32, 64)
        Me.cbOpenDB.Name = "cbOpenDB"
        Me.cbOpenDB.Size = New System.Drawing.Size(176, 21)
        Me.cbOpenDB.TabIndex = 1
        '
        'btnOpenDB
        '
        Me.btnOpenDB.Image = CType(resources.GetObject("btnOpenDB.Image"), System.Drawing.Image)
        Me.btnOpenDB.Location = New System.Drawing.Point(224, 56)
        Me.btnOpenDB.Name = "btnOpenDB"
        Me.btnOpenDB.Size = New System.Drawing.Size(32, 32)
        Me.btnOpenDB.TabIndex = 2
        '
        'gbOpenDB
        '
        Me.gbOpenDB.Controls.Add(Me.lblOpenDB)
        Me.gbOpenDB.Controls.Add(Me.cbOpenDB)
        Me.gbOpenDB.Controls.Add(Me.btnOpenDB)
        Me.gbOpenDB.Location = New System.Drawing.Point(40, 24)
        Me.gbOpenDB.Name = "gbOpenDB"
        Me.gbOpenDB.Size = New System.Drawing.Size(288, 128)
        Me.gbOpenDB.TabIndex = 3
        Me.gbOpenDB.TabStop = False
        '
        'frmOpenDB
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(368, 333)
        Me.Controls.Add(Me.gbOpenDB)
        Me.Name = "frmOpenDB"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Open Database"
        Me.gbOpenDB.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
