Option Explicit On 
Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents tvMain As System.Windows.Forms.TreeView
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents imgDOL As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lblDOL As System.Windows.Forms.Label
    Friend WithEvents stbrMain As System.Windows.Forms.StatusBar
    Friend WithEvents mnuMain As System.Windows.Forms.MainMenu
    Friend WithEvents lblAppTitle As System.Windows.Forms.Label
    Friend WithEvents btnRefresh As System.Windows.Forms.Button

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmMain))
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.tvMain = New System.Windows.Forms.TreeView
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.lblAppTitle = New System.Windows.Forms.Label
        Me.lblDOL = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.imgDOL = New System.Windows.Forms.PictureBox
        Me.stbrMain = New System.Windows.Forms.StatusBar
        Me.mnuMain = New System.Windows.Forms.MainMenu
        Me.btnRefresh = New System.Windows.Forms.Button
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.tvMain)
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(184, 720)
        Me.Panel1.TabIndex = 6
        '
        'tvMain
        '
        Me.tvMain.Dock = System.Windows.Forms.DockStyle.Left
        Me.tvMain.HotTracking = True
        Me.tvMain.ImageIndex = -1
        Me.tvMain.Location = New System.Drawing.Point(0, 0)
        Me.tvMain.Name = "tvMain"
        Me.tvMain.SelectedImageIndex = -1
        Me.tvMain.Size = New System.Drawing.Size(176, 720)
        Me.tvMain.TabIndex = 7
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.SystemColors.Window
        Me.Panel2.Controls.Add(Me.btnRefresh)
        Me.Panel2.Controls.Add(Me.lblAppTitle)
        Me.Panel2.Controls.Add(Me.lblDOL)
        Me.Panel2.Controls.Add(Me.PictureBox1)
        Me.Panel2.Controls.Add(Me.imgDOL)
        Me.Panel2.DockPadding.Left = 184
        Me.Panel2.Location = New System.Drawing.Point(184, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(832, 96)
        Me.Panel2.TabIndex = 8
        '
        'lblAppTitle
        '
        Me.lblAppTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAppTitle.Location = New System.Drawing.Point(112, 32)
        Me.lblAppTitle.Name = "lblAppTitle"
        Me.lblAppTitle.Size = New System.Drawing.Size(184, 48)
        Me.lblAppTitle.TabIndex = 13
        '
        'lblDOL
        '
        Me.lblDOL.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDOL.Location = New System.Drawing.Point(112, 8)
        Me.lblDOL.Name = "lblDOL"
        Me.lblDOL.Size = New System.Drawing.Size(112, 16)
        Me.lblDOL.TabIndex = 12
        Me.lblDOL.Text = "Department of Labor"
        Me.lblDOL.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(304, 8)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(360, 72)
        Me.PictureBox1.TabIndex = 11
        Me.PictureBox1.TabStop = False
        '
        'imgDOL
        '
        Me.imgDOL.Image = CType(resources.GetObject("imgDOL.Image"), System.Drawing.Image)
        Me.imgDOL.Location = New System.Drawing.Point(16, 8)
        Me.imgDOL.Name = "imgDOL"
        Me.imgDOL.Size = New System.Drawing.Size(80, 80)
        Me.imgDOL.TabIndex = 10
        Me.imgDOL.TabStop = False
        '
        'stbrMain
        '
        Me.stbrMain.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.stbrMain.Location = New System.Drawing.Point(0, 719)
        Me.stbrMain.Name = "stbrMain"
        Me.stbrMain.Size = New System.Drawing.Size(1016, 22)
        Me.stbrMain.TabIndex = 10
        Me.stbrMain.Text = "Status: "
        '
        'btnRefresh
        '
        Me.btnRefresh.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRefresh.Location = New System.Drawing.Point(696, 0)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(88, 24)
        Me.btnRefresh.TabIndex = 14
        Me.btnRefresh.Text = "Refresh Menu"
        '
        'frmMain
        '
        Me.AutoScale = False
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(1016, 741)
        Me.Controls.Add(Me.stbrMain)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.IsMdiContainer = True
        Me.MaximumSize = New System.Drawing.Size(1024, 768)
        Me.Menu = Me.mnuMain
        Me.MinimumSize = New System.Drawing.Size(1024, 768)
        Me.Name = "frmMain"
        Me.Text = "Department of Labor"
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
