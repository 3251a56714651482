<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmESubmission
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
    Friend WithEvents lblHeading As System.Windows.Forms.Label
    Friend WithEvents lblExtractType As System.Windows.Forms.Label
    Friend WithEvents cbExtractType As System.Windows.Forms.ComboBox
    Friend WithEvents gbExtract As System.Windows.Forms.GroupBox
    Friend WithEvents lblMessage As System.Windows.Forms.Label
    Friend WithEvents btnExtract As System.Windows.Forms.Button
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblHeading = New System.Windows.Forms.Label
        Me.lblExtractType = New System.Windows.Forms.Label
        Me.cbExtractType = New System.Windows.Forms.ComboBox
        Me.gbExtract = New System.Windows.Forms.GroupBox
        Me.btnExtract = New System.Windows.Forms.Button
        Me.lblMessage = New System.Windows.Forms.Label
        Me.gbExtract.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblHeading
        '
        Me.lblHeading.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeading.Location = New System.Drawing.Point(113, 21)
        Me.lblHeading.Name = "lblHeading"
        Me.lblHeading.Size = New System.Drawing.Size(427, 41)
        Me.lblHeading.TabIndex = 0
        '
        'lblExtractType
        '
        Me.lblExtractType.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblExtractType.Location = New System.Drawing.Point(127, 132)
        Me.lblExtractType.Name = "lblExtractType"
        Me.lblExtractType.Size = New System.Drawing.Size(140, 21)
        Me.lblExtractType.TabIndex = 1
        Me.lblExtractType.Text = "Select Extract Type:"
        '
        'cbExtractType
        '
        Me.cbExtractType.Items.AddRange(New Object() {"DEV", "RV", "Both"})
        Me.cbExtractType.Location = New System.Drawing.Point(320, 132)
        Me.cbExtractType.Name = "cbExtractType"
        Me.cbExtractType.Size = New System.Drawing.Size(127, 21)
        Me.cbExtractType.TabIndex = 2
        '
        'gbExtract
        '
        Me.gbExtract.Controls.Add(Me.btnExtract)
        Me.gbExtract.Location = New System.Drawing.Point(107, 97)
        Me.gbExtract.Name = "gbExtract"
        Me.gbExtract.Size = New System.Drawing.Size(433, 153)
        Me.gbExtract.TabIndex = 3
        Me.gbExtract.TabStop = False
        Me.gbExtract.Text = "Extract "
        '
        'btnExtract
        '
        Me.btnExtract.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExtract.Location = New System.Drawing.Point(127, 104)
        Me.btnExtract.Name = "btnExtract"
        Me.btnExtract.Size = New System.Drawing.Size(153, 35)
        Me.btnExtract.TabIndex = 0
        Me.btnExtract.Text = "Extract && Upload XML"
        '
        'lblMessage
        '
        Me.lblMessage.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMessage.ForeColor = System.Drawing.Color.Red
        Me.lblMessage.Location = New System.Drawing.Point(107, 291)
        Me.lblMessage.Name = "lblMessage"
        Me.lblMessage.Size = New System.Drawing.Size(433, 49)
        Me.lblMessage.TabIndex = 4
        '
        'frmESubmission
        '
        Me.AutoScale = False
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(693, 513)
        Me.Controls.Add(Me.lblMessage)
        Me.Controls.Add(Me.cbExtractType)
        Me.Controls.Add(Me.lblExtractType)
        Me.Controls.Add(Me.lblHeading)
        Me.Controls.Add(Me.gbExtract)
        Me.Name = "frmESubmission"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "DRVS E-Submission"
        Me.gbExtract.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
