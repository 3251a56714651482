Partial Public Class frmWIADEVWorkSheet
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmWIADEVWorkSheet))
        '
        'chkBxSSN
        '
        Me.chkBxSSN.Name = "chkBxSSN"
        Me.chkBxSSN.Size = New System.Drawing.Size(65, 24)
        Me.chkBxSSN.TabIndex = 0
        Me.chkBxSSN.Text = "Wrong SSN"
        '
        'txtUserField2
        '
        Me.txtUserField2.Enabled = False
        Me.txtUserField2.Location = New System.Drawing.Point(373, 49)
        Me.txtUserField2.MaxLength = 100
        Me.txtUserField2.Name = "txtUserField2"
        Me.txtUserField2.Size = New System.Drawing.Size(147, 20)
        Me.txtUserField2.TabIndex = 26
        Me.txtUserField2.Text = ""
        '
        'txtUserField1
        '
        Me.txtUserField1.Enabled = False
        Me.txtUserField1.Location = New System.Drawing.Point(373, 28)
        Me.txtUserField1.MaxLength = 100
        Me.txtUserField1.Name = "txtUserField1"
        Me.txtUserField1.Size = New System.Drawing.Size(147, 20)
        Me.txtUserField1.TabIndex = 25
        Me.txtUserField1.Text = ""
        '
        'lblUserField2
        '
        Me.lblUserField2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUserField2.Location = New System.Drawing.Point(260, 49)
        Me.lblUserField2.Name = "lblUserField2"
        Me.lblUserField2.Size = New System.Drawing.Size(100, 21)
        Me.lblUserField2.TabIndex = 24
        Me.lblUserField2.Text = "User Field 2"
        '
        'lblUserField1
        '
        Me.lblUserField1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUserField1.Location = New System.Drawing.Point(260, 28)
        Me.lblUserField1.Name = "lblUserField1"
        Me.lblUserField1.TabIndex = 23
        Me.lblUserField1.Text = "User Field 1"
        '
        'txtCaseManager
        '
        Me.txtCaseManager.Enabled = False
        Me.txtCaseManager.Location = New System.Drawing.Point(373, 7)
        Me.txtCaseManager.MaxLength = 100
        Me.txtCaseManager.Name = "txtCaseManager"
        Me.txtCaseManager.Size = New System.Drawing.Size(147, 20)
        Me.txtCaseManager.TabIndex = 22
        Me.txtCaseManager.Text = ""
        '
        'lblCaseManager
        '
        Me.lblCaseManager.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCaseManager.Location = New System.Drawing.Point(260, 7)
        Me.lblCaseManager.Name = "lblCaseManager"
        Me.lblCaseManager.Size = New System.Drawing.Size(107, 32)
        Me.lblCaseManager.TabIndex = 21
        Me.lblCaseManager.Text = "Case Manager"
        '
        'lblValidated
        '
        Me.lblValidated.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblValidated.ForeColor = System.Drawing.Color.Blue
        Me.lblValidated.Location = New System.Drawing.Point(380, 76)
        Me.lblValidated.Name = "lblValidated"
        Me.lblValidated.Size = New System.Drawing.Size(140, 16)
        Me.lblValidated.TabIndex = 20
        Me.lblValidated.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblIsValidated
        '
        Me.lblIsValidated.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIsValidated.Location = New System.Drawing.Point(280, 76)
        Me.lblIsValidated.Name = "lblIsValidated"
        Me.lblIsValidated.Size = New System.Drawing.Size(40, 16)
        Me.lblIsValidated.TabIndex = 19
        Me.lblIsValidated.Text = "IsValidated"
        Me.lblIsValidated.Visible = False
        '
        'btnPrint
        '
        Me.btnPrint.BackColor = System.Drawing.SystemColors.ControlLight
        Me.btnPrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrint.Image = CType(resources.GetObject("btnPrint.Image"), System.Drawing.Image)
        Me.btnPrint.Location = New System.Drawing.Point(240, 444)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(87, 31)
        Me.btnPrint.TabIndex = 18
        '
        'lblParticipantID
        '
        Me.lblParticipantID.Location = New System.Drawing.Point(320, 76)
        Me.lblParticipantID.Name = "lblParticipantID"
        Me.lblParticipantID.Size = New System.Drawing.Size(40, 16)
        Me.lblParticipantID.TabIndex = 17
        Me.lblParticipantID.Text = "ParticipantID"
        Me.lblParticipantID.Visible = False
        '
        'btnSave
        '
        Me.btnSave.BackColor = System.Drawing.SystemColors.ControlLight
        Me.btnSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave.Image = CType(resources.GetObject("btnSave.Image"), System.Drawing.Image)
        Me.btnSave.Location = New System.Drawing.Point(152, 444)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(87, 31)
        Me.btnSave.TabIndex = 16
        Me.btnSave.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnLast
        '
        Me.btnLast.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.btnLast.Image = CType(resources.GetObject("btnLast.Image"), System.Drawing.Image)
        Me.btnLast.Location = New System.Drawing.Point(648, 451)
        Me.btnLast.Name = "btnLast"
        Me.btnLast.Size = New System.Drawing.Size(32, 23)
        Me.btnLast.TabIndex = NUM_OF_ELEMENTS_PAGE3
        '
        'btnNext
        '
        Me.btnNext.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.btnNext.Image = CType(resources.GetObject("btnNext.Image"), System.Drawing.Image)
        Me.btnNext.Location = New System.Drawing.Point(616, 451)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(32, 23)
        Me.btnNext.TabIndex = 14
        '
        'txtRowNum
        '
        Me.txtRowNum.Location = New System.Drawing.Point(536, 451)
        Me.txtRowNum.Name = "txtRowNum"
        Me.txtRowNum.Size = New System.Drawing.Size(80, 20)
        Me.txtRowNum.TabIndex = 13
        Me.txtRowNum.Text = ""
        '
        'btnPrev
        '
        Me.btnPrev.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.btnPrev.Image = CType(resources.GetObject("btnPrev.Image"), System.Drawing.Image)
        Me.btnPrev.Location = New System.Drawing.Point(504, 451)
        Me.btnPrev.Name = "btnPrev"
        Me.btnPrev.Size = New System.Drawing.Size(33, 23)
        Me.btnPrev.TabIndex = 12
        '
        'btnFirst
        '
        Me.btnFirst.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.btnFirst.Image = CType(resources.GetObject("btnFirst.Image"), System.Drawing.Image)
        Me.btnFirst.Location = New System.Drawing.Point(472, 451)
        Me.btnFirst.Name = "btnFirst"
        Me.btnFirst.Size = New System.Drawing.Size(32, 23)
        Me.btnFirst.TabIndex = 11
        '
        'txtOfficeName
        '
        Me.txtOfficeName.Enabled = False
        Me.txtOfficeName.Location = New System.Drawing.Point(100, 76)
        Me.txtOfficeName.MaxLength = 100
        Me.txtOfficeName.Name = "txtOfficeName"
        Me.txtOfficeName.Size = New System.Drawing.Size(153, 20)
        Me.txtOfficeName.TabIndex = 10
        Me.txtOfficeName.Text = ""
        '
        'txtWIBName
        '
        Me.txtWIBName.Enabled = False
        Me.txtWIBName.Location = New System.Drawing.Point(100, 55)
        Me.txtWIBName.MaxLength = 100
        Me.txtWIBName.Name = "txtWIBName"
        Me.txtWIBName.Size = New System.Drawing.Size(153, 20)
        Me.txtWIBName.TabIndex = 9
        Me.txtWIBName.Text = ""
        '
        'lblOfficeName
        '
        Me.lblOfficeName.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOfficeName.Location = New System.Drawing.Point(7, 76)
        Me.lblOfficeName.Name = "lblOfficeName"
        Me.lblOfficeName.Size = New System.Drawing.Size(93, 23)
        Me.lblOfficeName.TabIndex = 8
        Me.lblOfficeName.Text = "Office Name"
        '
        'lblWIBName
        '
        Me.lblWIBName.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWIBName.Location = New System.Drawing.Point(7, 55)
        Me.lblWIBName.Name = "lblWIBName"
        Me.lblWIBName.Size = New System.Drawing.Size(93, 24)
        Me.lblWIBName.TabIndex = 7
        Me.lblWIBName.Text = "WIB Name"
        '
        'txtSSN
        '
        Me.txtSSN.Enabled = False
        Me.txtSSN.Location = New System.Drawing.Point(100, 28)
        Me.txtSSN.Name = "txtSSN"
        Me.txtSSN.Size = New System.Drawing.Size(153, 20)
        Me.txtSSN.TabIndex = 6
        Me.txtSSN.Text = ""
        '
        'lblSSN
        '
        Me.lblSSN.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSSN.Location = New System.Drawing.Point(7, 28)
        Me.lblSSN.Name = "lblSSN"
        Me.lblSSN.Size = New System.Drawing.Size(66, 21)
        Me.lblSSN.TabIndex = 5
        Me.lblSSN.Text = "SSN"
        '
        'txtOBS
        '
        Me.txtOBS.Enabled = False
        Me.txtOBS.Location = New System.Drawing.Point(100, 7)
        Me.txtOBS.Name = "txtOBS"
        Me.txtOBS.Size = New System.Drawing.Size(153, 20)
        Me.txtOBS.TabIndex = 4
        Me.txtOBS.Text = ""
        '
        'lblOBS
        '
        Me.lblOBS.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOBS.Location = New System.Drawing.Point(8, 8)
        Me.lblOBS.Name = "lblOBS"
        Me.lblOBS.Size = New System.Drawing.Size(65, 20)
        Me.lblOBS.TabIndex = 3
        Me.lblOBS.Text = "OBS"
        '
        'tcElements
        '
        Me.tcElements.Controls.Add(Me.TabPage1)
        Me.tcElements.Controls.Add(Me.TabPage2)
        Me.tcElements.Controls.Add(Me.TabPage3)
        Me.tcElements.Controls.Add(Me.TabPage4)
        Me.tcElements.Controls.Add(Me.TabPage5)
        Me.tcElements.Controls.Add(Me.TabPage6)
        Me.tcElements.Controls.Add(Me.TabPage7)
        Me.tcElements.Controls.Add(Me.TabPage8)
        Me.tcElements.Location = New System.Drawing.Point(0, 104)
        Me.tcElements.Name = "tcElements"
        Me.tcElements.SelectedIndex = 0
        Me.tcElements.Size = New System.Drawing.Size(680, 326)
        Me.tcElements.TabIndex = 2
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Label20_seq)
        Me.TabPage1.Controls.Add(Me.Label19_seq)
        Me.TabPage1.Controls.Add(Me.Label18_seq)
        Me.TabPage1.Controls.Add(Me.Label17_seq)
        Me.TabPage1.Controls.Add(Me.Label16_seq)
        Me.TabPage1.Controls.Add(Me.Label15_seq)
        Me.TabPage1.Controls.Add(Me.Label14_seq)
        Me.TabPage1.Controls.Add(Me.Label13_seq)
        Me.TabPage1.Controls.Add(Me.Label12_seq)
        Me.TabPage1.Controls.Add(Me.Label11_seq)
        Me.TabPage1.Controls.Add(Me.Label10_seq)
        Me.TabPage1.Controls.Add(Me.Label9_seq)
        Me.TabPage1.Controls.Add(Me.Label8_seq)
        Me.TabPage1.Controls.Add(Me.Label7_seq)
        Me.TabPage1.Controls.Add(Me.Label6_seq)
        Me.TabPage1.Controls.Add(Me.Label5_seq)
        Me.TabPage1.Controls.Add(Me.Label4_seq)
        Me.TabPage1.Controls.Add(Me.Label3_seq)
        Me.TabPage1.Controls.Add(Me.Label2_seq)
        Me.TabPage1.Controls.Add(Me.Label1_seq)
        Me.TabPage1.Controls.Add(Me.Label20_ID)
        Me.TabPage1.Controls.Add(Me.Label19_ID)
        Me.TabPage1.Controls.Add(Me.Label18_ID)
        Me.TabPage1.Controls.Add(Me.Label17_ID)
        Me.TabPage1.Controls.Add(Me.Label16_ID)
        Me.TabPage1.Controls.Add(Me.Label15_ID)
        Me.TabPage1.Controls.Add(Me.Label14_ID)
        Me.TabPage1.Controls.Add(Me.Label13_ID)
        Me.TabPage1.Controls.Add(Me.Label12_ID)
        Me.TabPage1.Controls.Add(Me.Label11_ID)
        Me.TabPage1.Controls.Add(Me.Label10_ID)
        Me.TabPage1.Controls.Add(Me.Label9_ID)
        Me.TabPage1.Controls.Add(Me.Label8_ID)
        Me.TabPage1.Controls.Add(Me.Label7_ID)
        Me.TabPage1.Controls.Add(Me.Label6_ID)
        Me.TabPage1.Controls.Add(Me.Label5_ID)
        Me.TabPage1.Controls.Add(Me.Label4_ID)
        Me.TabPage1.Controls.Add(Me.Label3_ID)
        Me.TabPage1.Controls.Add(Me.Label2_ID)
        Me.TabPage1.Controls.Add(Me.Label1_ID)
        Me.TabPage1.Controls.Add(Me.ComboBox15)
        Me.TabPage1.Controls.Add(Me.ComboBox14)
        Me.TabPage1.Controls.Add(Me.ComboBox13)
        Me.TabPage1.Controls.Add(Me.ComboBox12)
        Me.TabPage1.Controls.Add(Me.ComboBox11)
        Me.TabPage1.Controls.Add(Me.ComboBox10)
        Me.TabPage1.Controls.Add(Me.ComboBox9)
        Me.TabPage1.Controls.Add(Me.ComboBox8)
        Me.TabPage1.Controls.Add(Me.ComboBox7)
        Me.TabPage1.Controls.Add(Me.ComboBox6)
        Me.TabPage1.Controls.Add(Me.ComboBox5)
        Me.TabPage1.Controls.Add(Me.ComboBox4)
        Me.TabPage1.Controls.Add(Me.ComboBox3)
        Me.TabPage1.Controls.Add(Me.ComboBox2)
        Me.TabPage1.Controls.Add(Me.ComboBox1)
        Me.TabPage1.Controls.Add(Me.lblValInd2)
        Me.TabPage1.Controls.Add(Me.lblRepVal2)
        Me.TabPage1.Controls.Add(Me.lblDataElem2)
        Me.TabPage1.Controls.Add(Me.lblRepVal1)
        Me.TabPage1.Controls.Add(Me.ComboBox16)
        Me.TabPage1.Controls.Add(Me.TextBox16)
        Me.TabPage1.Controls.Add(Me.Label16)
        Me.TabPage1.Controls.Add(Me.ComboBox17)
        Me.TabPage1.Controls.Add(Me.TextBox17)
        Me.TabPage1.Controls.Add(Me.Label17)
        Me.TabPage1.Controls.Add(Me.ComboBox18)
        Me.TabPage1.Controls.Add(Me.TextBox18)
        Me.TabPage1.Controls.Add(Me.Label18)
        Me.TabPage1.Controls.Add(Me.ComboBox19)
        Me.TabPage1.Controls.Add(Me.TextBox19)
        Me.TabPage1.Controls.Add(Me.Label19)
        Me.TabPage1.Controls.Add(Me.ComboBox20)
        Me.TabPage1.Controls.Add(Me.TextBox20)
        Me.TabPage1.Controls.Add(Me.Label20)
        Me.TabPage1.Controls.Add(Me.TextBox15)
        Me.TabPage1.Controls.Add(Me.Label15)
        Me.TabPage1.Controls.Add(Me.TextBox14)
        Me.TabPage1.Controls.Add(Me.Label14)
        Me.TabPage1.Controls.Add(Me.TextBox13)
        Me.TabPage1.Controls.Add(Me.Label13)
        Me.TabPage1.Controls.Add(Me.TextBox12)
        Me.TabPage1.Controls.Add(Me.Label12)
        Me.TabPage1.Controls.Add(Me.TextBox11)
        Me.TabPage1.Controls.Add(Me.Label11)
        Me.TabPage1.Controls.Add(Me.TextBox10)
        Me.TabPage1.Controls.Add(Me.Label10)
        Me.TabPage1.Controls.Add(Me.TextBox9)
        Me.TabPage1.Controls.Add(Me.Label9)
        Me.TabPage1.Controls.Add(Me.TextBox8)
        Me.TabPage1.Controls.Add(Me.Label8)
        Me.TabPage1.Controls.Add(Me.TextBox7)
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.TabPage1.Controls.Add(Me.TextBox6)
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.TabPage1.Controls.Add(Me.TextBox5)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Controls.Add(Me.TextBox4)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.TextBox3)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.TextBox2)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.TextBox1)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.lblValInd1)
        Me.TabPage1.Controls.Add(Me.lblDataElem1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(672, 300)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "1 - 20"
        Me.TabPage1.ToolTipText = "1"
        '
        'Label20_seq
        '
        Me.Label20_seq.Location = New System.Drawing.Point(347, 243)
        Me.Label20_seq.Name = "Label20_seq"
        Me.Label20_seq.Size = New System.Drawing.Size(25, 19)
        Me.Label20_seq.TabIndex = 174
        Me.Label20_seq.Text = "Label86"
        '
        'Label19_seq
        '
        Me.Label19_seq.Location = New System.Drawing.Point(347, 222)
        Me.Label19_seq.Name = "Label19_seq"
        Me.Label19_seq.Size = New System.Drawing.Size(25, 19)
        Me.Label19_seq.TabIndex = 173
        Me.Label19_seq.Text = "Label1_ID"
        Me.Label19_seq.Visible = False
        '
        'Label18_seq
        '
        Me.Label18_seq.Location = New System.Drawing.Point(347, 201)
        Me.Label18_seq.Name = "Label18_seq"
        Me.Label18_seq.Size = New System.Drawing.Size(25, 19)
        Me.Label18_seq.TabIndex = 172
        Me.Label18_seq.Text = "Label1_ID"
        Me.Label18_seq.Visible = False
        '
        'Label17_seq
        '
        Me.Label17_seq.Location = New System.Drawing.Point(347, 180)
        Me.Label17_seq.Name = "Label17_seq"
        Me.Label17_seq.Size = New System.Drawing.Size(25, 19)
        Me.Label17_seq.TabIndex = 171
        Me.Label17_seq.Text = "Label1_ID"
        Me.Label17_seq.Visible = False
        '
        'Label16_seq
        '
        Me.Label16_seq.Location = New System.Drawing.Point(347, 159)
        Me.Label16_seq.Name = "Label16_seq"
        Me.Label16_seq.Size = New System.Drawing.Size(25, 20)
        Me.Label16_seq.TabIndex = 170
        '
        'Label15_seq
        '
        Me.Label15_seq.Location = New System.Drawing.Point(347, 139)
        Me.Label15_seq.Name = "Label15_seq"
        Me.Label15_seq.Size = New System.Drawing.Size(25, 19)
        Me.Label15_seq.TabIndex = 169
        Me.Label15_seq.Text = "Label1_ID"
        Me.Label15_seq.Visible = False
        '
        'Label14_seq
        '
        Me.Label14_seq.Location = New System.Drawing.Point(347, 118)
        Me.Label14_seq.Name = "Label14_seq"
        Me.Label14_seq.Size = New System.Drawing.Size(25, 19)
        Me.Label14_seq.TabIndex = 168
        Me.Label14_seq.Text = "Label1_ID"
        Me.Label14_seq.Visible = False
        '
        'Label13_seq
        '
        Me.Label13_seq.Location = New System.Drawing.Point(347, 97)
        Me.Label13_seq.Name = "Label13_seq"
        Me.Label13_seq.Size = New System.Drawing.Size(25, 19)
        Me.Label13_seq.TabIndex = 167
        Me.Label13_seq.Text = "Label79"
        Me.Label13_seq.Visible = False
        '
        'Label12_seq
        '
        Me.Label12_seq.Location = New System.Drawing.Point(347, 76)
        Me.Label12_seq.Name = "Label12_seq"
        Me.Label12_seq.Size = New System.Drawing.Size(25, 19)
        Me.Label12_seq.TabIndex = 166
        Me.Label12_seq.Text = "Label1_ID"
        Me.Label12_seq.Visible = False
        '
        'Label11_seq
        '
        Me.Label11_seq.Location = New System.Drawing.Point(347, 55)
        Me.Label11_seq.Name = "Label11_seq"
        Me.Label11_seq.Size = New System.Drawing.Size(25, 20)
        Me.Label11_seq.TabIndex = 165
        Me.Label11_seq.Text = "Label1_ID"
        Me.Label11_seq.Visible = False
        '
        'Label10_seq
        '
        Me.Label10_seq.Location = New System.Drawing.Point(7, 236)
        Me.Label10_seq.Name = "Label10_seq"
        Me.Label10_seq.Size = New System.Drawing.Size(25, 19)
        Me.Label10_seq.TabIndex = 164
        Me.Label10_seq.Text = "Label1_ID"
        Me.Label10_seq.Visible = False
        '
        'Label9_seq
        '
        Me.Label9_seq.Location = New System.Drawing.Point(7, 215)
        Me.Label9_seq.Name = "Label9_seq"
        Me.Label9_seq.Size = New System.Drawing.Size(25, 19)
        Me.Label9_seq.TabIndex = 163
        Me.Label9_seq.Text = "Label84"
        Me.Label9_seq.Visible = False
        '
        'Label8_seq
        '
        Me.Label8_seq.Location = New System.Drawing.Point(7, 194)
        Me.Label8_seq.Name = "Label8_seq"
        Me.Label8_seq.Size = New System.Drawing.Size(25, 19)
        Me.Label8_seq.TabIndex = 162
        Me.Label8_seq.Text = "Label1_ID"
        Me.Label8_seq.Visible = False
        '
        'Label7_seq
        '
        Me.Label7_seq.Location = New System.Drawing.Point(7, 173)
        Me.Label7_seq.Name = "Label7_seq"
        Me.Label7_seq.Size = New System.Drawing.Size(25, 19)
        Me.Label7_seq.TabIndex = 161
        Me.Label7_seq.Text = "Label1_ID"
        Me.Label7_seq.Visible = False
        '
        'Label6_seq
        '
        Me.Label6_seq.Location = New System.Drawing.Point(7, 153)
        Me.Label6_seq.Name = "Label6_seq"
        Me.Label6_seq.Size = New System.Drawing.Size(25, 19)
        Me.Label6_seq.TabIndex = 160
        Me.Label6_seq.Text = "Label1_ID"
        Me.Label6_seq.Visible = False
        '
        'Label5_seq
        '
        Me.Label5_seq.Location = New System.Drawing.Point(7, 132)
        Me.Label5_seq.Name = "Label5_seq"
        Me.Label5_seq.Size = New System.Drawing.Size(25, 19)
        Me.Label5_seq.TabIndex = 159
        Me.Label5_seq.Text = "Label86"
        Me.Label5_seq.Visible = False
        '
        'Label4_seq
        '
        Me.Label4_seq.Location = New System.Drawing.Point(7, 111)
        Me.Label4_seq.Name = "Label4_seq"
        Me.Label4_seq.Size = New System.Drawing.Size(25, 19)
        Me.Label4_seq.TabIndex = 158
        Me.Label4_seq.Text = "Label1_ID"
        Me.Label4_seq.Visible = False
        '
        'Label3_seq
        '
        Me.Label3_seq.Location = New System.Drawing.Point(7, 90)
        Me.Label3_seq.Name = "Label3_seq"
        Me.Label3_seq.Size = New System.Drawing.Size(25, 19)
        Me.Label3_seq.TabIndex = 157
        Me.Label3_seq.Text = "Label1_ID"
        Me.Label3_seq.Visible = False
        '
        'Label2_seq
        '
        Me.Label2_seq.Location = New System.Drawing.Point(7, 69)
        Me.Label2_seq.Name = "Label2_seq"
        Me.Label2_seq.Size = New System.Drawing.Size(25, 19)
        Me.Label2_seq.TabIndex = 156
        Me.Label2_seq.Text = "Label1_ID"
        Me.Label2_seq.Visible = False
        '
        'Label1_seq
        '
        Me.Label1_seq.Location = New System.Drawing.Point(7, 49)
        Me.Label1_seq.Name = "Label1_seq"
        Me.Label1_seq.Size = New System.Drawing.Size(25, 19)
        Me.Label1_seq.TabIndex = 155
        Me.Label1_seq.Visible = False
        '
        'Label20_ID
        '
        Me.Label20_ID.Location = New System.Drawing.Point(647, 243)
        Me.Label20_ID.Name = "Label20_ID"
        Me.Label20_ID.Size = New System.Drawing.Size(20, 17)
        Me.Label20_ID.TabIndex = 144
        Me.Label20_ID.Text = "Label87"
        Me.Label20_ID.Visible = False
        '
        'Label19_ID
        '
        Me.Label19_ID.Location = New System.Drawing.Point(647, 222)
        Me.Label19_ID.Name = "Label19_ID"
        Me.Label19_ID.Size = New System.Drawing.Size(20, NUM_OF_ELEMENTS_PAGE3)
        Me.Label19_ID.TabIndex = 143
        Me.Label19_ID.Text = "Label1_ID"
        Me.Label19_ID.Visible = False
        '
        'Label18_ID
        '
        Me.Label18_ID.Location = New System.Drawing.Point(647, 201)
        Me.Label18_ID.Name = "Label18_ID"
        Me.Label18_ID.Size = New System.Drawing.Size(20, 16)
        Me.Label18_ID.TabIndex = 142
        Me.Label18_ID.Text = "Label1_ID"
        Me.Label18_ID.Visible = False
        '
        'Label17_ID
        '
        Me.Label17_ID.Location = New System.Drawing.Point(647, 180)
        Me.Label17_ID.Name = "Label17_ID"
        Me.Label17_ID.Size = New System.Drawing.Size(20, 16)
        Me.Label17_ID.TabIndex = 141
        Me.Label17_ID.Text = "Label1_ID"
        Me.Label17_ID.Visible = False
        '
        'Label16_ID
        '
        Me.Label16_ID.Location = New System.Drawing.Point(647, 159)
        Me.Label16_ID.Name = "Label16_ID"
        Me.Label16_ID.Size = New System.Drawing.Size(20, 18)
        Me.Label16_ID.TabIndex = 140
        Me.Label16_ID.Text = "Label16_ID"
        Me.Label16_ID.Visible = False
        '
        'Label15_ID
        '
        Me.Label15_ID.Location = New System.Drawing.Point(647, 146)
        Me.Label15_ID.Name = "Label15_ID"
        Me.Label15_ID.Size = New System.Drawing.Size(20, 14)
        Me.Label15_ID.TabIndex = 139
        Me.Label15_ID.Text = "Label1_ID"
        Me.Label15_ID.Visible = False
        '
        'Label14_ID
        '
        Me.Label14_ID.Location = New System.Drawing.Point(647, 125)
        Me.Label14_ID.Name = "Label14_ID"
        Me.Label14_ID.Size = New System.Drawing.Size(20, 13)
        Me.Label14_ID.TabIndex = 138
        Me.Label14_ID.Text = "Label1_ID"
        Me.Label14_ID.Visible = False
        '
        'Label13_ID
        '
        Me.Label13_ID.Location = New System.Drawing.Point(647, 97)
        Me.Label13_ID.Name = "Label13_ID"
        Me.Label13_ID.Size = New System.Drawing.Size(27, 16)
        Me.Label13_ID.TabIndex = 137
        Me.Label13_ID.Text = "Label79"
        Me.Label13_ID.Visible = False
        '
        'Label12_ID
        '
        Me.Label12_ID.Location = New System.Drawing.Point(647, 76)
        Me.Label12_ID.Name = "Label12_ID"
        Me.Label12_ID.Size = New System.Drawing.Size(27, 18)
        Me.Label12_ID.TabIndex = 136
        Me.Label12_ID.Text = "Label1_ID"
        Me.Label12_ID.Visible = False
        '
        'Label11_ID
        '
        Me.Label11_ID.Location = New System.Drawing.Point(647, 55)
        Me.Label11_ID.Name = "Label11_ID"
        Me.Label11_ID.Size = New System.Drawing.Size(27, 16)
        Me.Label11_ID.TabIndex = 135
        Me.Label11_ID.Text = "Label1_ID"
        Me.Label11_ID.Visible = False
        '
        'Label10_ID
        '
        Me.Label10_ID.Location = New System.Drawing.Point(307, 243)
        Me.Label10_ID.Name = "Label10_ID"
        Me.Label10_ID.Size = New System.Drawing.Size(26, 14)
        Me.Label10_ID.TabIndex = 134
        Me.Label10_ID.Text = "Label1_ID"
        Me.Label10_ID.Visible = False
        '
        'Label9_ID
        '
        Me.Label9_ID.Location = New System.Drawing.Point(307, 222)
        Me.Label9_ID.Name = "Label9_ID"
        Me.Label9_ID.Size = New System.Drawing.Size(26, 16)
        Me.Label9_ID.TabIndex = 133
        Me.Label9_ID.Text = "Label84"
        Me.Label9_ID.Visible = False
        '
        'Label8_ID
        '
        Me.Label8_ID.Location = New System.Drawing.Point(307, 194)
        Me.Label8_ID.Name = "Label8_ID"
        Me.Label8_ID.Size = New System.Drawing.Size(26, 17)
        Me.Label8_ID.TabIndex = 132
        Me.Label8_ID.Text = "Label1_ID"
        Me.Label8_ID.Visible = False
        '
        'Label7_ID
        '
        Me.Label7_ID.Location = New System.Drawing.Point(307, 173)
        Me.Label7_ID.Name = "Label7_ID"
        Me.Label7_ID.Size = New System.Drawing.Size(26, 16)
        Me.Label7_ID.TabIndex = 131
        Me.Label7_ID.Text = "Label1_ID"
        Me.Label7_ID.Visible = False
        '
        'Label6_ID
        '
        Me.Label6_ID.Location = New System.Drawing.Point(307, 159)
        Me.Label6_ID.Name = "Label6_ID"
        Me.Label6_ID.Size = New System.Drawing.Size(26, 16)
        Me.Label6_ID.TabIndex = 130
        Me.Label6_ID.Text = "Label1_ID"
        Me.Label6_ID.Visible = False
        '
        'Label5_ID
        '
        Me.Label5_ID.Location = New System.Drawing.Point(307, 132)
        Me.Label5_ID.Name = "Label5_ID"
        Me.Label5_ID.Size = New System.Drawing.Size(26, NUM_OF_ELEMENTS_PAGE3)
        Me.Label5_ID.TabIndex = 129
        Me.Label5_ID.Text = "Label5_ID"
        Me.Label5_ID.Visible = False
        '
        'Label4_ID
        '
        Me.Label4_ID.Location = New System.Drawing.Point(307, 111)
        Me.Label4_ID.Name = "Label4_ID"
        Me.Label4_ID.Size = New System.Drawing.Size(26, 16)
        Me.Label4_ID.TabIndex = 128
        Me.Label4_ID.Text = "Label1_ID"
        Me.Label4_ID.Visible = False
        '
        'Label3_ID
        '
        Me.Label3_ID.Location = New System.Drawing.Point(307, 90)
        Me.Label3_ID.Name = "Label3_ID"
        Me.Label3_ID.Size = New System.Drawing.Size(26, 16)
        Me.Label3_ID.TabIndex = 127
        Me.Label3_ID.Text = "Label1_ID"
        Me.Label3_ID.Visible = False
        '
        'Label2_ID
        '
        Me.Label2_ID.Location = New System.Drawing.Point(307, 69)
        Me.Label2_ID.Name = "Label2_ID"
        Me.Label2_ID.Size = New System.Drawing.Size(26, 17)
        Me.Label2_ID.TabIndex = 126
        Me.Label2_ID.Text = "Label1_ID"
        Me.Label2_ID.Visible = False
        '
        'Label1_ID
        '
        Me.Label1_ID.Location = New System.Drawing.Point(307, 49)
        Me.Label1_ID.Name = "Label1_ID"
        Me.Label1_ID.Size = New System.Drawing.Size(26, 16)
        Me.Label1_ID.TabIndex = 125
        Me.Label1_ID.Visible = False
        '
        'ComboBox15
        '
        Me.ComboBox15.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox15.Location = New System.Drawing.Point(587, 139)
        Me.ComboBox15.MaxDropDownItems = 3
        Me.ComboBox15.Name = "ComboBox15"
        Me.ComboBox15.Size = New System.Drawing.Size(56, 21)
        Me.ComboBox15.TabIndex = 58
        '
        'ComboBox14
        '
        Me.ComboBox14.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox14.Location = New System.Drawing.Point(587, 118)
        Me.ComboBox14.MaxDropDownItems = 3
        Me.ComboBox14.Name = "ComboBox14"
        Me.ComboBox14.Size = New System.Drawing.Size(56, 21)
        Me.ComboBox14.TabIndex = 54
        '
        'ComboBox13
        '
        Me.ComboBox13.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox13.Location = New System.Drawing.Point(587, 97)
        Me.ComboBox13.MaxDropDownItems = 3
        Me.ComboBox13.Name = "ComboBox13"
        Me.ComboBox13.Size = New System.Drawing.Size(56, 21)
        Me.ComboBox13.TabIndex = 50
        '
        'ComboBox12
        '
        Me.ComboBox12.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox12.Location = New System.Drawing.Point(587, 76)
        Me.ComboBox12.MaxDropDownItems = 3
        Me.ComboBox12.Name = "ComboBox12"
        Me.ComboBox12.Size = New System.Drawing.Size(56, 21)
        Me.ComboBox12.TabIndex = 46
        '
        'ComboBox11
        '
        Me.ComboBox11.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox11.Location = New System.Drawing.Point(587, 55)
        Me.ComboBox11.MaxDropDownItems = 3
        Me.ComboBox11.Name = "ComboBox11"
        Me.ComboBox11.Size = New System.Drawing.Size(56, 21)
        Me.ComboBox11.TabIndex = 42
        '
        'ComboBox10
        '
        Me.ComboBox10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox10.Location = New System.Drawing.Point(247, 236)
        Me.ComboBox10.MaxDropDownItems = 3
        Me.ComboBox10.Name = "ComboBox10"
        Me.ComboBox10.Size = New System.Drawing.Size(56, 21)
        Me.ComboBox10.TabIndex = 38
        '
        'ComboBox9
        '
        Me.ComboBox9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox9.Location = New System.Drawing.Point(247, 215)
        Me.ComboBox9.MaxDropDownItems = 3
        Me.ComboBox9.Name = "ComboBox9"
        Me.ComboBox9.Size = New System.Drawing.Size(56, 21)
        Me.ComboBox9.TabIndex = 34
        '
        'ComboBox8
        '
        Me.ComboBox8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox8.Location = New System.Drawing.Point(247, 194)
        Me.ComboBox8.MaxDropDownItems = 3
        Me.ComboBox8.Name = "ComboBox8"
        Me.ComboBox8.Size = New System.Drawing.Size(56, 21)
        Me.ComboBox8.TabIndex = 30
        '
        'ComboBox7
        '
        Me.ComboBox7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox7.Location = New System.Drawing.Point(247, 173)
        Me.ComboBox7.MaxDropDownItems = 3
        Me.ComboBox7.Name = "ComboBox7"
        Me.ComboBox7.Size = New System.Drawing.Size(56, 21)
        Me.ComboBox7.TabIndex = 26
        '
        'ComboBox6
        '
        Me.ComboBox6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox6.Location = New System.Drawing.Point(247, 153)
        Me.ComboBox6.MaxDropDownItems = 3
        Me.ComboBox6.Name = "ComboBox6"
        Me.ComboBox6.Size = New System.Drawing.Size(56, 21)
        Me.ComboBox6.TabIndex = 22
        '
        'ComboBox5
        '
        Me.ComboBox5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox5.Location = New System.Drawing.Point(247, 132)
        Me.ComboBox5.MaxDropDownItems = 3
        Me.ComboBox5.Name = "ComboBox5"
        Me.ComboBox5.Size = New System.Drawing.Size(56, 21)
        Me.ComboBox5.TabIndex = 18
        '
        'ComboBox4
        '
        Me.ComboBox4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox4.ItemHeight = 13
        Me.ComboBox4.Location = New System.Drawing.Point(247, 111)
        Me.ComboBox4.MaxDropDownItems = 3
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Size = New System.Drawing.Size(56, 21)
        Me.ComboBox4.TabIndex = 14
        '
        'ComboBox3
        '
        Me.ComboBox3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox3.ItemHeight = 13
        Me.ComboBox3.Location = New System.Drawing.Point(247, 90)
        Me.ComboBox3.MaxDropDownItems = 3
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(56, 21)
        Me.ComboBox3.TabIndex = 10
        '
        'ComboBox2
        '
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.ItemHeight = 13
        Me.ComboBox2.Location = New System.Drawing.Point(247, 69)
        Me.ComboBox2.MaxDropDownItems = 3
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(56, 21)
        Me.ComboBox2.TabIndex = 6
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.ItemHeight = 13
        Me.ComboBox1.Location = New System.Drawing.Point(247, 49)
        Me.ComboBox1.MaxDropDownItems = 3
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(56, 21)
    End Sub


End Class
