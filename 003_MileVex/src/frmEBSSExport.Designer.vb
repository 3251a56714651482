<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEBSSExport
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
   Friend WithEvents lblHeading As System.Windows.Forms.Label
   Friend WithEvents dlgFolderBrowser As System.Windows.Forms.FolderBrowserDialog
   Friend WithEvents txtDirectory As System.Windows.Forms.TextBox
   Friend WithEvents gbExport As System.Windows.Forms.GroupBox
   Friend WithEvents btnExport As System.Windows.Forms.Button
   Friend WithEvents btnBrowse As System.Windows.Forms.Button
   Friend WithEvents lblMessage As System.Windows.Forms.Label

   'Required by the Windows Form Designer
   Private components As System.ComponentModel.IContainer

   'NOTE: The following procedure is required by the Windows Form Designer
   'It can be modified using the Windows Form Designer.  
   'Do not modify it using the code editor.
   <System.Diagnostics.DebuggerStepThrough()> _
   Private Sub InitializeComponent()
      Me.lblHeading = New System.Windows.Forms.Label
      Me.dlgFolderBrowser = New System.Windows.Forms.FolderBrowserDialog
      Me.txtDirectory = New System.Windows.Forms.TextBox
      Me.btnBrowse = New System.Windows.Forms.Button
      Me.gbExport = New System.Windows.Forms.GroupBox
      Me.btnExport = New System.Windows.Forms.Button
      Me.lblMessage = New System.Windows.Forms.Label
      Me.gbExport.SuspendLayout()
      Me.SuspendLayout()
      '
      'lblHeading
      '
      Me.lblHeading.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.lblHeading.ForeColor = System.Drawing.SystemColors.ControlText
      Me.lblHeading.Location = New System.Drawing.Point(93, 14)
      Me.lblHeading.Name = "lblHeading"
      Me.lblHeading.Size = New System.Drawing.Size(360, 35)
      Me.lblHeading.TabIndex = 0
      Me.lblHeading.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
      '
      'dlgFolderBrowser
      '
      Me.dlgFolderBrowser.RootFolder = System.Environment.SpecialFolder.MyComputer
      Me.dlgFolderBrowser.SelectedPath = "C:\Program Files"
      '
      'txtDirectory
      '
      Me.txtDirectory.Location = New System.Drawing.Point(40, 139)
      Me.txtDirectory.Name = "txtDirectory"
      Me.txtDirectory.Size = New System.Drawing.Size(380, 20)
      Me.txtDirectory.TabIndex = 1
      Me.txtDirectory.Text = ""
      '
      'btnBrowse
      '
      Me.btnBrowse.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
      Me.btnBrowse.Location = New System.Drawing.Point(433, 139)
      Me.btnBrowse.Name = "btnBrowse"
      Me.btnBrowse.Size = New System.Drawing.Size(74, 20)
      Me.btnBrowse.TabIndex = 2
      Me.btnBrowse.Text = "Browse"
      Me.btnBrowse.TextAlign = System.Drawing.ContentAlignment.MiddleRight
      '
      'gbExport
      '
      Me.gbExport.Controls.Add(Me.btnExport)
      Me.gbExport.Location = New System.Drawing.Point(20, 83)
      Me.gbExport.Name = "gbExport"
      Me.gbExport.Size = New System.Drawing.Size(513, 167)
      Me.gbExport.TabIndex = 3
      Me.gbExport.TabStop = False
      Me.gbExport.Text = "Export"
      '
      'btnExport
      '
      Me.btnExport.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.btnExport.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
      Me.btnExport.Location = New System.Drawing.Point(180, 118)
      Me.btnExport.Name = "btnExport"
      Me.btnExport.Size = New System.Drawing.Size(93, 28)
      Me.btnExport.TabIndex = 0
      Me.btnExport.Text = "Export"
      '
      'lblMessage
      '
      Me.lblMessage.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.lblMessage.ForeColor = System.Drawing.Color.Red
      Me.lblMessage.Location = New System.Drawing.Point(33, 263)
      Me.lblMessage.Name = "lblMessage"
      Me.lblMessage.Size = New System.Drawing.Size(494, 35)
      Me.lblMessage.TabIndex = 4
      '
      'frmEBSSExport
      '
      Me.AutoScale = False
      Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
      Me.ClientSize = New System.Drawing.Size(559, 457)
      Me.Controls.Add(Me.lblMessage)
      Me.Controls.Add(Me.btnBrowse)
      Me.Controls.Add(Me.txtDirectory)
      Me.Controls.Add(Me.lblHeading)
      Me.Controls.Add(Me.gbExport)
      Me.Name = "frmEBSSExport"
      Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
      Me.Text = "EBSS Export"
      Me.gbExport.ResumeLayout(False)
      Me.ResumeLayout(False)

   End Sub

End Class
