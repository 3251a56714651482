Partial Class frmComments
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
    Friend WithEvents lblSelectComments As System.Windows.Forms.Label
    Friend WithEvents cbCommentType As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtComments As System.Windows.Forms.TextBox
    Friend WithEvents btnSave As System.Windows.Forms.Button
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmComments))
        Me.lblSelectComments = New System.Windows.Forms.Label()
        Me.cbCommentType = New System.Windows.Forms.ComboBox()
        Me.txtComments = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblSelectComments
        '
        Me.lblSelectComments.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSelectComments.Location = New System.Drawing.Point(40, 56)
        Me.lblSelectComments.Name = "lblSelectComments"
        Me.lblSelectComments.Size = New System.Drawing.Size(144, 23)
        Me.lblSelectComments.TabIndex = 0
        Me.lblSelectComments.Text = "Select Comments for:"
        '
        'cbCommentType
        '
        Me.cbCommentType.DropDownWidth = 300
        Me.cbCommentType.Location = New System.Drawing.Point(168, 40)
        Me.cbCommentType.Name = "cbCommentType"
        Me.cbCommentType.Size = New System.Drawing.Size(168, 21)
        Me.cbCommentType.TabIndex = 1
        '
        'txtComments
        '
        Me.txtComments.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtComments.Enabled = False
        Me.txtComments.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtComments.Location = New System.Drawing.Point(32, 112)
        Me.txtComments.Multiline = True
        Me.txtComments.Name = "txtComments"
        Me.txtComments.Size = New System.Drawing.Size(528, 264)
        Me.txtComments.TabIndex = 2
        Me.txtComments.Text = ""
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cbCommentType)
        Me.GroupBox1.Location = New System.Drawing.Point(32, 16)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(528, 88)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        '
        'btnSave
        '
        Me.btnSave.Image = CType(resources.GetObject("btnSave.Image"), System.Drawing.Image)
        Me.btnSave.Location = New System.Drawing.Point(232, 392)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(104, 32)
        Me.btnSave.TabIndex = 4
        '
        'frmComments
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(599, 444)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.txtComments)
        Me.Controls.Add(Me.lblSelectComments)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "frmComments"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Comments"
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
