Partial Class frmDEVWorkSheet
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        '
        'Label19
        '
        Me.Label19.Size = New System.Drawing.Size(160, 23)
        Me.Label19.TabIndex = 18
        Me.Label19.Text = "Label19"
        '
        'ComboBox20
        '
        Me.ComboBox20.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox20.Location = New System.Drawing.Point(696, 144)
        Me.ComboBox20.MaxDropDownItems = 3
        Me.ComboBox20.Name = "ComboBox20"
        Me.ComboBox20.Size = New System.Drawing.Size(64, 21)
        Me.ComboBox20.TabIndex = 78
        '
        'TextBox20
        '
        Me.TextBox20.Enabled = False
        Me.TextBox20.Location = New System.Drawing.Point(608, 144)
        Me.TextBox20.Name = "TextBox20"
        Me.TextBox20.Size = New System.Drawing.Size(80, 20)
        Me.TextBox20.TabIndex = 101
        Me.TextBox20.Text = "TextBox20"
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(440, 144)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(160, 23)
        Me.Label20.TabIndex = 19
        Me.Label20.Text = "Label20"
        '
        'ComboBox21
        '
        Me.ComboBox21.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox21.Location = New System.Drawing.Point(696, 168)
        Me.ComboBox21.MaxDropDownItems = 3
        Me.ComboBox21.Name = "ComboBox21"
        Me.ComboBox21.Size = New System.Drawing.Size(64, 21)
        Me.ComboBox21.TabIndex = 82
        '
        'TextBox21
        '
        Me.TextBox21.Enabled = False
        Me.TextBox21.Location = New System.Drawing.Point(608, 168)
        Me.TextBox21.Name = "TextBox21"
        Me.TextBox21.Size = New System.Drawing.Size(80, 20)
        Me.TextBox21.TabIndex = 97
        Me.TextBox21.Text = "TextBox21"
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(440, 168)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(160, 23)
        Me.Label21.TabIndex = 20
        Me.Label21.Text = "Label21"
        '
        'ComboBox22
        '
        Me.ComboBox22.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox22.Location = New System.Drawing.Point(696, 192)
        Me.ComboBox22.MaxDropDownItems = 3
        Me.ComboBox22.Name = "ComboBox22"
        Me.ComboBox22.Size = New System.Drawing.Size(64, 21)
        Me.ComboBox22.TabIndex = 86
        '
        'TextBox22
        '
        Me.TextBox22.Enabled = False
        Me.TextBox22.Location = New System.Drawing.Point(608, 192)
        Me.TextBox22.Name = "TextBox22"
        Me.TextBox22.Size = New System.Drawing.Size(80, 20)
        Me.TextBox22.TabIndex = 93
        Me.TextBox22.Text = "TextBox22"
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(440, 192)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(160, 23)
        Me.Label22.TabIndex = 21
        Me.Label22.Text = "Label22"
        '
        'ComboBox23
        '
        Me.ComboBox23.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox23.Location = New System.Drawing.Point(696, 216)
        Me.ComboBox23.MaxDropDownItems = 3
        Me.ComboBox23.Name = "ComboBox23"
        Me.ComboBox23.Size = New System.Drawing.Size(64, 21)
        Me.ComboBox23.TabIndex = 90
        '
        'TextBox23
        '
        Me.TextBox23.Enabled = False
        Me.TextBox23.Location = New System.Drawing.Point(608, 216)
        Me.TextBox23.Name = "TextBox23"
        Me.TextBox23.Size = New System.Drawing.Size(80, 20)
        Me.TextBox23.TabIndex = 89
        Me.TextBox23.Text = "TextBox23"
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(440, 216)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(160, 23)
        Me.Label23.TabIndex = 22
        Me.Label23.Text = "Label23"
        '
        'ComboBox24
        '
        Me.ComboBox24.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox24.Location = New System.Drawing.Point(696, 240)
        Me.ComboBox24.MaxDropDownItems = 3
        Me.ComboBox24.Name = "ComboBox24"
        Me.ComboBox24.Size = New System.Drawing.Size(64, 21)
        Me.ComboBox24.TabIndex = 94
        '
        'TextBox24
        '
        Me.TextBox24.Enabled = False
        Me.TextBox24.Location = New System.Drawing.Point(608, 240)
        Me.TextBox24.Name = "TextBox24"
        Me.TextBox24.Size = New System.Drawing.Size(80, 20)
        Me.TextBox24.TabIndex = 85
        Me.TextBox24.Text = "TextBox24"
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(440, 240)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(160, 23)
        Me.Label24.TabIndex = 23
        Me.Label24.Text = "Label24"
        '
        'ComboBox25
        '
        Me.ComboBox25.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox25.Location = New System.Drawing.Point(696, 264)
        Me.ComboBox25.MaxDropDownItems = 3
        Me.ComboBox25.Name = "ComboBox25"
        Me.ComboBox25.Size = New System.Drawing.Size(64, 21)
        Me.ComboBox25.TabIndex = 98
        '
        'TextBox25
        '
        Me.TextBox25.Enabled = False
        Me.TextBox25.Location = New System.Drawing.Point(608, 264)
        Me.TextBox25.Name = "TextBox25"
        Me.TextBox25.Size = New System.Drawing.Size(80, 20)
        Me.TextBox25.TabIndex = 81
        Me.TextBox25.Text = "TextBox25"
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(440, 264)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(160, 23)
        Me.Label25.TabIndex = 24
        Me.Label25.Text = "Label25"
        '
        'ComboBox26
        '
        Me.ComboBox26.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox26.Location = New System.Drawing.Point(696, 288)
        Me.ComboBox26.MaxDropDownItems = 3
        Me.ComboBox26.Name = "ComboBox26"
        Me.ComboBox26.Size = New System.Drawing.Size(64, 21)
        Me.ComboBox26.TabIndex = 102
        '
        'TextBox26
        '
        Me.TextBox26.Enabled = False
        Me.TextBox26.Location = New System.Drawing.Point(608, 288)
        Me.TextBox26.Name = "TextBox26"
        Me.TextBox26.Size = New System.Drawing.Size(80, 20)
        Me.TextBox26.TabIndex = 77
        Me.TextBox26.Text = "TextBox26"
        '
        'Label26
        '
        Me.Label26.Location = New System.Drawing.Point(440, 288)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(160, 23)
        Me.Label26.TabIndex = 25
        Me.Label26.Text = "Label26"
        '
        'ComboBox27
        '
        Me.ComboBox27.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox27.Location = New System.Drawing.Point(696, 312)
        Me.ComboBox27.MaxDropDownItems = 3
        Me.ComboBox27.Name = "ComboBox27"
        Me.ComboBox27.Size = New System.Drawing.Size(64, 21)
        Me.ComboBox27.TabIndex = 106
        '
        'TextBox27
        '
        Me.TextBox27.Enabled = False
        Me.TextBox27.Location = New System.Drawing.Point(608, 312)
        Me.TextBox27.Name = "TextBox27"
        Me.TextBox27.Size = New System.Drawing.Size(80, 20)
        Me.TextBox27.TabIndex = 73
        Me.TextBox27.Text = "TextBox27"
        '
        'Label27
        '
        Me.Label27.Location = New System.Drawing.Point(440, 312)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(160, 23)
        Me.Label27.TabIndex = 26
        Me.Label27.Text = "Label27"
        '
        'ComboBox28
        '
        Me.ComboBox28.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox28.Location = New System.Drawing.Point(696, 336)
        Me.ComboBox28.MaxDropDownItems = 3
        Me.ComboBox28.Name = "ComboBox28"
        Me.ComboBox28.Size = New System.Drawing.Size(64, 21)
        Me.ComboBox28.TabIndex = 110
        '
        'TextBox28
        '
        Me.TextBox28.Enabled = False
        Me.TextBox28.Location = New System.Drawing.Point(608, 336)
        Me.TextBox28.Name = "TextBox28"
        Me.TextBox28.Size = New System.Drawing.Size(80, 20)
        Me.TextBox28.TabIndex = 69
        Me.TextBox28.Text = "TextBox28"
        '
        'Label28
        '
        Me.Label28.Location = New System.Drawing.Point(440, 336)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(160, 23)
        Me.Label28.TabIndex = 27
        Me.Label28.Text = "Label28"
        '
        'ComboBox29
        '
        Me.ComboBox29.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox29.Location = New System.Drawing.Point(696, 360)
        Me.ComboBox29.MaxDropDownItems = 3
        Me.ComboBox29.Name = "ComboBox29"
        Me.ComboBox29.Size = New System.Drawing.Size(64, 21)
        Me.ComboBox29.TabIndex = 114
        '
        'TextBox29
        '
        Me.TextBox29.Enabled = False
        Me.TextBox29.Location = New System.Drawing.Point(608, 360)
        Me.TextBox29.Name = "TextBox29"
        Me.TextBox29.Size = New System.Drawing.Size(80, 20)
        Me.TextBox29.TabIndex = 65
        Me.TextBox29.Text = "TextBox29"
        '
        'Label29
        '
        Me.Label29.Location = New System.Drawing.Point(440, 360)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(160, 23)
        Me.Label29.TabIndex = 28
        Me.Label29.Text = "Label29"
        '
        'ComboBox30
        '
        Me.ComboBox30.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox30.Location = New System.Drawing.Point(696, 384)
        Me.ComboBox30.MaxDropDownItems = 3
        Me.ComboBox30.Name = "ComboBox30"
        Me.ComboBox30.Size = New System.Drawing.Size(64, 21)
        Me.ComboBox30.TabIndex = 118
        '
        'TextBox30
        '
        Me.TextBox30.Enabled = False
        Me.TextBox30.Location = New System.Drawing.Point(608, 384)
        Me.TextBox30.Name = "TextBox30"
        Me.TextBox30.Size = New System.Drawing.Size(80, 20)
        Me.TextBox30.TabIndex = 61
        Me.TextBox30.Text = "TextBox30"
        '
        'Label30
        '
        Me.Label30.Location = New System.Drawing.Point(440, 384)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(160, 23)
        Me.Label30.TabIndex = 29
        Me.Label30.Text = "Label30"
        '
        'TextBox15
        '
        Me.TextBox15.Enabled = False
        Me.TextBox15.Location = New System.Drawing.Point(200, 384)
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.Size = New System.Drawing.Size(80, 20)
        Me.TextBox15.TabIndex = 57
        Me.TextBox15.Text = "TextBox15"
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(32, 384)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(168, 23)
        Me.Label15.TabIndex = 14
        Me.Label15.Text = "Label15"
        '
        'TextBox14
        '
        Me.TextBox14.Enabled = False
        Me.TextBox14.Location = New System.Drawing.Point(200, 360)
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.Size = New System.Drawing.Size(80, 20)
        Me.TextBox14.TabIndex = 53
        Me.TextBox14.Text = "TextBox14"
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(32, 360)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(168, 23)
        Me.Label14.TabIndex = 13
        Me.Label14.Text = "Label14"
        '
        'TextBox13
        '
        Me.TextBox13.Enabled = False
        Me.TextBox13.Location = New System.Drawing.Point(200, 336)
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.Size = New System.Drawing.Size(80, 20)
        Me.TextBox13.TabIndex = 49
        Me.TextBox13.Text = "TextBox13"
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(32, 336)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(168, 23)
        Me.Label13.TabIndex = 12
        Me.Label13.Text = "Label13"
        '
        'TextBox12
        '
        Me.TextBox12.Enabled = False
        Me.TextBox12.Location = New System.Drawing.Point(200, 312)
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Size = New System.Drawing.Size(80, 20)
        Me.TextBox12.TabIndex = 45
        Me.TextBox12.Text = "TextBox12"
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(32, 312)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(168, 23)
        Me.Label12.TabIndex = 11
        Me.Label12.Text = "Label12"
        '
        'TextBox11
        '
        Me.TextBox11.Enabled = False
        Me.TextBox11.Location = New System.Drawing.Point(200, 288)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(80, 20)
        Me.TextBox11.TabIndex = 41
        Me.TextBox11.Text = "TextBox11"
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(32, 288)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(168, 23)
        Me.Label11.TabIndex = 10
        Me.Label11.Text = "Label11"
        '
        'TextBox10
        '
        Me.TextBox10.Enabled = False
        Me.TextBox10.Location = New System.Drawing.Point(200, 264)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(80, 20)
        Me.TextBox10.TabIndex = 37
        Me.TextBox10.Text = "TextBox10"
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(32, 264)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(168, 23)
        Me.Label10.TabIndex = 9
        Me.Label10.Text = "Label10"
        '
        'TextBox9
        '
        Me.TextBox9.Enabled = False
        Me.TextBox9.Location = New System.Drawing.Point(200, 240)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(80, 20)
        Me.TextBox9.TabIndex = 33
        Me.TextBox9.Text = "TextBox9"
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(32, 240)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(168, 23)
        Me.Label9.TabIndex = 8
        Me.Label9.Text = "Label9"
        '
        'TextBox8
        '
        Me.TextBox8.Enabled = False
        Me.TextBox8.Location = New System.Drawing.Point(200, 216)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(80, 20)
        Me.TextBox8.TabIndex = 29
        Me.TextBox8.Text = "TextBox8"
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(32, 216)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(168, 23)
        Me.Label8.TabIndex = 7
        Me.Label8.Text = "Label8"
        '
        'TextBox7
        '
        Me.TextBox7.Enabled = False
        Me.TextBox7.Location = New System.Drawing.Point(200, 192)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(80, 20)
        Me.TextBox7.TabIndex = 25
        Me.TextBox7.Text = "TextBox7"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(32, 192)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(168, 23)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "Label7"
        '
        'TextBox6
        '
        Me.TextBox6.Enabled = False
        Me.TextBox6.Location = New System.Drawing.Point(200, 168)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(80, 20)
        Me.TextBox6.TabIndex = 21
        Me.TextBox6.Text = "TextBox6"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(32, 168)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(168, 23)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "Label6"
        '
        'TextBox5
        '
        Me.TextBox5.Enabled = False
        Me.TextBox5.Location = New System.Drawing.Point(200, 144)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(80, 20)
        Me.TextBox5.TabIndex = 17
        Me.TextBox5.Text = "TextBox5"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(32, 144)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(168, 23)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Label5"
        '
        'TextBox4
        '
        Me.TextBox4.Enabled = False
        Me.TextBox4.Location = New System.Drawing.Point(200, 120)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(80, 20)
        Me.TextBox4.TabIndex = 13
        Me.TextBox4.Text = "TextBox4"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(32, 120)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(168, 23)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Label4"
        '
        'TextBox3
        '
        Me.TextBox3.Enabled = False
        Me.TextBox3.Location = New System.Drawing.Point(200, 96)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(80, 20)
        Me.TextBox3.TabIndex = 9
        Me.TextBox3.Text = "TextBox3"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(32, 96)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(168, 23)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Label3"
        '
        'TextBox2
        '
        Me.TextBox2.Enabled = False
        Me.TextBox2.Location = New System.Drawing.Point(200, 72)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(80, 20)
        Me.TextBox2.TabIndex = 5
        Me.TextBox2.Text = "TextBox2"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(32, 72)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(168, 23)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Label2"
        '
        'TextBox1
        '
        Me.TextBox1.Enabled = False
        Me.TextBox1.Location = New System.Drawing.Point(200, 48)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(80, 20)
        Me.TextBox1.TabIndex = 1
        Me.TextBox1.Text = "TextBox1"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(32, 48)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(168, 23)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Label1"
        '
        'lblValInd1
        '
        Me.lblValInd1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblValInd1.Location = New System.Drawing.Point(288, 8)
        Me.lblValInd1.Name = "lblValInd1"
        Me.lblValInd1.Size = New System.Drawing.Size(100, 32)
        Me.lblValInd1.TabIndex = 121
        Me.lblValInd1.Text = "Validation Indicator"
        '
        'lblDataElem1
        '
        Me.lblDataElem1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDataElem1.Location = New System.Drawing.Point(8, 8)
        Me.lblDataElem1.Name = "lblDataElem1"
        Me.lblDataElem1.TabIndex = 119
        Me.lblDataElem1.Text = "Data Element"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Label60_seq)
        Me.TabPage2.Controls.Add(Me.Label59_seq)
        Me.TabPage2.Controls.Add(Me.Label58_seq)
        Me.TabPage2.Controls.Add(Me.Label57_seq)
        Me.TabPage2.Controls.Add(Me.Label56_seq)
        Me.TabPage2.Controls.Add(Me.Label55_seq)
        Me.TabPage2.Controls.Add(Me.Label54_seq)
        Me.TabPage2.Controls.Add(Me.Label53_seq)
        Me.TabPage2.Controls.Add(Me.Label52_seq)
        Me.TabPage2.Controls.Add(Me.Label51_seq)
        Me.TabPage2.Controls.Add(Me.Label50_seq)
        Me.TabPage2.Controls.Add(Me.Label49_seq)
        Me.TabPage2.Controls.Add(Me.Label48_seq)
        Me.TabPage2.Controls.Add(Me.Label47_seq)
        Me.TabPage2.Controls.Add(Me.Label46_seq)
        Me.TabPage2.Controls.Add(Me.Label45_seq)
        Me.TabPage2.Controls.Add(Me.Label44_seq)
        Me.TabPage2.Controls.Add(Me.Label43_seq)
        Me.TabPage2.Controls.Add(Me.Label42_seq)
        Me.TabPage2.Controls.Add(Me.Label41_seq)
        Me.TabPage2.Controls.Add(Me.Label40_seq)
        Me.TabPage2.Controls.Add(Me.Label39_seq)
        Me.TabPage2.Controls.Add(Me.Label38_seq)
        Me.TabPage2.Controls.Add(Me.Label37_seq)
        Me.TabPage2.Controls.Add(Me.Label36_seq)
        Me.TabPage2.Controls.Add(Me.Label35_seq)
        Me.TabPage2.Controls.Add(Me.Label34_seq)
        Me.TabPage2.Controls.Add(Me.Label33_seq)
        Me.TabPage2.Controls.Add(Me.Label32_seq)
        Me.TabPage2.Controls.Add(Me.Label31_seq)
        Me.TabPage2.Controls.Add(Me.Label60_ID)
        Me.TabPage2.Controls.Add(Me.Label59_ID)
        Me.TabPage2.Controls.Add(Me.Label58_ID)
        Me.TabPage2.Controls.Add(Me.Label57_ID)
        Me.TabPage2.Controls.Add(Me.Label56_ID)
        Me.TabPage2.Controls.Add(Me.Label55_ID)
        Me.TabPage2.Controls.Add(Me.Label54_ID)
        Me.TabPage2.Controls.Add(Me.Label53_ID)
        Me.TabPage2.Controls.Add(Me.Label52_ID)
        Me.TabPage2.Controls.Add(Me.Label51_ID)
        Me.TabPage2.Controls.Add(Me.Label50_ID)
        Me.TabPage2.Controls.Add(Me.Label49_ID)
        Me.TabPage2.Controls.Add(Me.Label48_ID)
        Me.TabPage2.Controls.Add(Me.Label47_ID)
        Me.TabPage2.Controls.Add(Me.Label46_ID)
        Me.TabPage2.Controls.Add(Me.Label45_ID)
        Me.TabPage2.Controls.Add(Me.Label44_ID)
        Me.TabPage2.Controls.Add(Me.Label43_ID)
        Me.TabPage2.Controls.Add(Me.Label42_ID)
        Me.TabPage2.Controls.Add(Me.Label41_ID)
        Me.TabPage2.Controls.Add(Me.Label40_ID)
        Me.TabPage2.Controls.Add(Me.Label39_ID)
        Me.TabPage2.Controls.Add(Me.Label38_ID)
        Me.TabPage2.Controls.Add(Me.Label37_ID)
        Me.TabPage2.Controls.Add(Me.Label36_ID)
        Me.TabPage2.Controls.Add(Me.Label35_ID)
        Me.TabPage2.Controls.Add(Me.Label34_ID)
        Me.TabPage2.Controls.Add(Me.Label33_ID)
        Me.TabPage2.Controls.Add(Me.Label32_ID)
        Me.TabPage2.Controls.Add(Me.Label31_ID)
        Me.TabPage2.Controls.Add(Me.lblValInd4)
        Me.TabPage2.Controls.Add(Me.lblRepVal4)
        Me.TabPage2.Controls.Add(Me.lblDataElem4)
        Me.TabPage2.Controls.Add(Me.lblValInd3)
        Me.TabPage2.Controls.Add(Me.lblRepVal3)
        Me.TabPage2.Controls.Add(Me.lblDataElem3)
        Me.TabPage2.Controls.Add(Me.ComboBox46)
        Me.TabPage2.Controls.Add(Me.TextBox46)
        Me.TabPage2.Controls.Add(Me.Label46)
        Me.TabPage2.Controls.Add(Me.ComboBox47)
        Me.TabPage2.Controls.Add(Me.TextBox47)
        Me.TabPage2.Controls.Add(Me.Label47)
        Me.TabPage2.Controls.Add(Me.ComboBox48)
        Me.TabPage2.Controls.Add(Me.TextBox48)
        Me.TabPage2.Controls.Add(Me.Label48)
        Me.TabPage2.Controls.Add(Me.ComboBox49)
        Me.TabPage2.Controls.Add(Me.TextBox49)
        Me.TabPage2.Controls.Add(Me.Label49)
        Me.TabPage2.Controls.Add(Me.ComboBox50)
        Me.TabPage2.Controls.Add(Me.TextBox50)
        Me.TabPage2.Controls.Add(Me.Label50)
        Me.TabPage2.Controls.Add(Me.ComboBox51)
        Me.TabPage2.Controls.Add(Me.TextBox51)
        Me.TabPage2.Controls.Add(Me.Label51)
        Me.TabPage2.Controls.Add(Me.ComboBox52)
        Me.TabPage2.Controls.Add(Me.TextBox52)
        Me.TabPage2.Controls.Add(Me.Label52)
        Me.TabPage2.Controls.Add(Me.ComboBox53)
        Me.TabPage2.Controls.Add(Me.TextBox53)
        Me.TabPage2.Controls.Add(Me.Label53)
        Me.TabPage2.Controls.Add(Me.ComboBox54)
        Me.TabPage2.Controls.Add(Me.TextBox54)
        Me.TabPage2.Controls.Add(Me.Label54)
        Me.TabPage2.Controls.Add(Me.ComboBox55)
        Me.TabPage2.Controls.Add(Me.TextBox55)
        Me.TabPage2.Controls.Add(Me.Label55)
        Me.TabPage2.Controls.Add(Me.ComboBox56)
        Me.TabPage2.Controls.Add(Me.TextBox56)
        Me.TabPage2.Controls.Add(Me.Label56)
        Me.TabPage2.Controls.Add(Me.ComboBox57)
        Me.TabPage2.Controls.Add(Me.TextBox57)
        Me.TabPage2.Controls.Add(Me.Label57)
        Me.TabPage2.Controls.Add(Me.ComboBox58)
        Me.TabPage2.Controls.Add(Me.TextBox58)
        Me.TabPage2.Controls.Add(Me.Label58)
        Me.TabPage2.Controls.Add(Me.ComboBox59)
        Me.TabPage2.Controls.Add(Me.TextBox59)
        Me.TabPage2.Controls.Add(Me.Label59)
        Me.TabPage2.Controls.Add(Me.ComboBox60)
        Me.TabPage2.Controls.Add(Me.TextBox60)
        Me.TabPage2.Controls.Add(Me.Label60)
        Me.TabPage2.Controls.Add(Me.ComboBox31)
        Me.TabPage2.Controls.Add(Me.TextBox31)
        Me.TabPage2.Controls.Add(Me.Label31)
        Me.TabPage2.Controls.Add(Me.ComboBox32)
        Me.TabPage2.Controls.Add(Me.TextBox32)
        Me.TabPage2.Controls.Add(Me.Label32)
        Me.TabPage2.Controls.Add(Me.ComboBox33)
        Me.TabPage2.Controls.Add(Me.TextBox33)
        Me.TabPage2.Controls.Add(Me.Label33)
        Me.TabPage2.Controls.Add(Me.ComboBox34)
        Me.TabPage2.Controls.Add(Me.TextBox34)
        Me.TabPage2.Controls.Add(Me.Label34)
        Me.TabPage2.Controls.Add(Me.ComboBox35)
        Me.TabPage2.Controls.Add(Me.TextBox35)
        Me.TabPage2.Controls.Add(Me.Label35)
        Me.TabPage2.Controls.Add(Me.ComboBox36)
        Me.TabPage2.Controls.Add(Me.TextBox36)
        Me.TabPage2.Controls.Add(Me.Label36)
        Me.TabPage2.Controls.Add(Me.ComboBox37)
        Me.TabPage2.Controls.Add(Me.TextBox37)
        Me.TabPage2.Controls.Add(Me.Label37)
        Me.TabPage2.Controls.Add(Me.ComboBox38)
        Me.TabPage2.Controls.Add(Me.TextBox38)
        Me.TabPage2.Controls.Add(Me.Label38)
        Me.TabPage2.Controls.Add(Me.ComboBox39)
        Me.TabPage2.Controls.Add(Me.TextBox39)
        Me.TabPage2.Controls.Add(Me.Label39)
        Me.TabPage2.Controls.Add(Me.ComboBox40)
        Me.TabPage2.Controls.Add(Me.TextBox40)
        Me.TabPage2.Controls.Add(Me.Label40)
        Me.TabPage2.Controls.Add(Me.ComboBox41)
        Me.TabPage2.Controls.Add(Me.TextBox41)
        Me.TabPage2.Controls.Add(Me.Label41)
        Me.TabPage2.Controls.Add(Me.ComboBox42)
        Me.TabPage2.Controls.Add(Me.TextBox42)
        Me.TabPage2.Controls.Add(Me.Label42)
        Me.TabPage2.Controls.Add(Me.ComboBox43)
        Me.TabPage2.Controls.Add(Me.TextBox43)
        Me.TabPage2.Controls.Add(Me.Label43)
        Me.TabPage2.Controls.Add(Me.ComboBox44)
        Me.TabPage2.Controls.Add(Me.TextBox44)
        Me.TabPage2.Controls.Add(Me.Label44)
        Me.TabPage2.Controls.Add(Me.ComboBox45)
        Me.TabPage2.Controls.Add(Me.TextBox45)
        Me.TabPage2.Controls.Add(Me.Label45)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(800, 414)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "31 - 60"
        '
        'Label60_seq
        '
        Me.Label60_seq.Location = New System.Drawing.Point(440, 384)
        Me.Label60_seq.Name = "Label60_seq"
        Me.Label60_seq.Size = New System.Drawing.Size(24, 16)
        Me.Label60_seq.TabIndex = 367
        Me.Label60_seq.Text = "Label1_ID"
        Me.Label60_seq.Visible = False
        '
        'Label59_seq
        '
        Me.Label59_seq.Location = New System.Drawing.Point(440, 360)
        Me.Label59_seq.Name = "Label59_seq"
        Me.Label59_seq.Size = New System.Drawing.Size(24, 16)
        Me.Label59_seq.TabIndex = 366
        Me.Label59_seq.Text = "Label1_ID"
        Me.Label59_seq.Visible = False
        '
        'Label58_seq
        '
        Me.Label58_seq.Location = New System.Drawing.Point(440, 336)
        Me.Label58_seq.Name = "Label58_seq"
        Me.Label58_seq.Size = New System.Drawing.Size(24, 16)
        Me.Label58_seq.TabIndex = 365
        Me.Label58_seq.Text = "Label79"
        Me.Label58_seq.Visible = False
        '
        'Label57_seq
        '
        Me.Label57_seq.Location = New System.Drawing.Point(440, 312)
        Me.Label57_seq.Name = "Label57_seq"
        Me.Label57_seq.Size = New System.Drawing.Size(24, 16)
        Me.Label57_seq.TabIndex = 364
        Me.Label57_seq.Text = "Label1_ID"
        Me.Label57_seq.Visible = False
        '
        'Label56_seq
        '
        Me.Label56_seq.Location = New System.Drawing.Point(440, 288)
        Me.Label56_seq.Name = "Label56_seq"
        Me.Label56_seq.Size = New System.Drawing.Size(24, 16)
        Me.Label56_seq.TabIndex = 363
        Me.Label56_seq.Text = "Label1_ID"
        Me.Label56_seq.Visible = False
        '
        'Label55_seq
        '
        Me.Label55_seq.Location = New System.Drawing.Point(440, 264)
        Me.Label55_seq.Name = "Label55_seq"
        Me.Label55_seq.Size = New System.Drawing.Size(24, 16)
        Me.Label55_seq.TabIndex = 362
        Me.Label55_seq.Text = "Label1_ID"
        Me.Label55_seq.Visible = False
        '
        'Label54_seq
        '
        Me.Label54_seq.Location = New System.Drawing.Point(440, 240)
        Me.Label54_seq.Name = "Label54_seq"
        Me.Label54_seq.Size = New System.Drawing.Size(24, 16)
        Me.Label54_seq.TabIndex = 361
        Me.Label54_seq.Text = "Label84"
        Me.Label54_seq.Visible = False
        '
        'Label53_seq
        '
        Me.Label53_seq.Location = New System.Drawing.Point(440, 216)
        Me.Label53_seq.Name = "Label53_seq"
        Me.Label53_seq.Size = New System.Drawing.Size(24, 16)
        Me.Label53_seq.TabIndex = 360
        Me.Label53_seq.Text = "Label1_ID"
        Me.Label53_seq.Visible = False
        '
        'Label52_seq
        '
        Me.Label52_seq.Location = New System.Drawing.Point(440, 192)
        Me.Label52_seq.Name = "Label52_seq"
        Me.Label52_seq.Size = New System.Drawing.Size(24, 16)
        Me.Label52_seq.TabIndex = 359
        Me.Label52_seq.Text = "Label1_ID"
        Me.Label52_seq.Visible = False
        '
        'Label51_seq
        '
        Me.Label51_seq.Location = New System.Drawing.Point(440, 168)
        Me.Label51_seq.Name = "Label51_seq"
        Me.Label51_seq.Size = New System.Drawing.Size(24, 16)
        Me.Label51_seq.TabIndex = 358
        Me.Label51_seq.Text = "Label1_ID"
        Me.Label51_seq.Visible = False
        '
        'Label50_seq
        '
        Me.Label50_seq.Location = New System.Drawing.Point(440, 144)
        Me.Label50_seq.Name = "Label50_seq"
        Me.Label50_seq.Size = New System.Drawing.Size(24, 16)
        Me.Label50_seq.TabIndex = 357
        Me.Label50_seq.Text = "Label86"
        Me.Label50_seq.Visible = False
        '
        'Label49_seq
        '
        Me.Label49_seq.Location = New System.Drawing.Point(440, 120)
        Me.Label49_seq.Name = "Label49_seq"
        Me.Label49_seq.Size = New System.Drawing.Size(24, 16)
        Me.Label49_seq.TabIndex = 356
        Me.Label49_seq.Text = "Label1_ID"
        Me.Label49_seq.Visible = False
        '
        'Label48_seq
        '
        Me.Label48_seq.Location = New System.Drawing.Point(440, 96)
        Me.Label48_seq.Name = "Label48_seq"
        Me.Label48_seq.Size = New System.Drawing.Size(24, 16)
        Me.Label48_seq.TabIndex = 355
        Me.Label48_seq.Text = "Label1_ID"
        Me.Label48_seq.Visible = False
        '
        'Label47_seq
        '
        Me.Label47_seq.Location = New System.Drawing.Point(440, 72)
        Me.Label47_seq.Name = "Label47_seq"
        Me.Label47_seq.Size = New System.Drawing.Size(24, 16)
        Me.Label47_seq.TabIndex = 354
        Me.Label47_seq.Text = "Label1_ID"
        Me.Label47_seq.Visible = False
        '
        'Label46_seq
        '
        Me.Label46_seq.Location = New System.Drawing.Point(440, 48)
        Me.Label46_seq.Name = "Label46_seq"
        Me.Label46_seq.Size = New System.Drawing.Size(24, 16)
        Me.Label46_seq.TabIndex = 353
        Me.Label46_seq.Visible = False
        '
        'Label45_seq
        '
        Me.Label45_seq.Location = New System.Drawing.Point(8, 384)
        Me.Label45_seq.Name = "Label45_seq"
    End Sub

End Class
