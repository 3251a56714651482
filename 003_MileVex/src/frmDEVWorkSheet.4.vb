Option Strict Off
Option Explicit On

Imports MileVex.Public_Functions

Partial Public Class frmDEVWorkSheet
    Inherits System.Windows.Forms.Form
	
#Region "Code added by VB.NET converter"
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart2()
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
		Me.TabPage1.Controls.Add(Me.ComboBox21)
		Me.TabPage1.Controls.Add(Me.TextBox21)
		Me.TabPage1.Controls.Add(Me.Label21)
		Me.TabPage1.Controls.Add(Me.ComboBox22)
		Me.TabPage1.Controls.Add(Me.TextBox22)
		Me.TabPage1.Controls.Add(Me.Label22)
		Me.TabPage1.Controls.Add(Me.ComboBox23)
		Me.TabPage1.Controls.Add(Me.TextBox23)
		Me.TabPage1.Controls.Add(Me.Label23)
		Me.TabPage1.Controls.Add(Me.ComboBox24)
		Me.TabPage1.Controls.Add(Me.TextBox24)
		Me.TabPage1.Controls.Add(Me.Label24)
		Me.TabPage1.Controls.Add(Me.ComboBox25)
		Me.TabPage1.Controls.Add(Me.TextBox25)
		Me.TabPage1.Controls.Add(Me.Label25)
		Me.TabPage1.Controls.Add(Me.ComboBox26)
		Me.TabPage1.Controls.Add(Me.TextBox26)
		Me.TabPage1.Controls.Add(Me.Label26)
		Me.TabPage1.Controls.Add(Me.ComboBox27)
		Me.TabPage1.Controls.Add(Me.TextBox27)
		Me.TabPage1.Controls.Add(Me.Label27)
		Me.TabPage1.Controls.Add(Me.ComboBox28)
		Me.TabPage1.Controls.Add(Me.TextBox28)
		Me.TabPage1.Controls.Add(Me.Label28)
		Me.TabPage1.Controls.Add(Me.ComboBox29)
		Me.TabPage1.Controls.Add(Me.TextBox29)
		Me.TabPage1.Controls.Add(Me.Label29)
		Me.TabPage1.Controls.Add(Me.ComboBox30)
		Me.TabPage1.Controls.Add(Me.TextBox30)
		Me.TabPage1.Controls.Add(Me.Label30)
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
		Me.TabPage1.Size = New System.Drawing.Size(800, 414)
		Me.TabPage1.TabIndex = 0
		Me.TabPage1.Text = "1 - 30"
		Me.Label30_seq.Location = New System.Drawing.Point(416, 384)
		Me.Label30_seq.Name = "Label30_seq"
		Me.Label30_seq.Size = New System.Drawing.Size(24, 16)
		Me.Label30_seq.TabIndex = 184
		Me.Label30_seq.Text = "Label1_ID"
		Me.Label30_seq.Visible = False
		Me.Label29_seq.Location = New System.Drawing.Point(416, 360)
		Me.Label29_seq.Name = "Label29_seq"
		Me.Label29_seq.Size = New System.Drawing.Size(24, 16)
		Me.Label29_seq.TabIndex = 183
		Me.Label29_seq.Text = "Label1_ID"
		Me.Label29_seq.Visible = False
		Me.Label28_seq.Location = New System.Drawing.Point(416, 336)
		Me.Label28_seq.Name = "Label28_seq"
		Me.Label28_seq.Size = New System.Drawing.Size(24, 16)
		Me.Label28_seq.TabIndex = 182
		Me.Label28_seq.Text = "Label79"
		Me.Label28_seq.Visible = False
		Me.Label27_seq.Location = New System.Drawing.Point(416, 312)
		Me.Label27_seq.Name = "Label27_seq"
		Me.Label27_seq.Size = New System.Drawing.Size(24, 16)
		Me.Label27_seq.TabIndex = 181
		Me.Label27_seq.Text = "Label1_ID"
		Me.Label27_seq.Visible = False
		Me.Label26_seq.Location = New System.Drawing.Point(416, 288)
		Me.Label26_seq.Name = "Label26_seq"
		Me.Label26_seq.Size = New System.Drawing.Size(24, 16)
		Me.Label26_seq.TabIndex = 180
		Me.Label26_seq.Text = "Label1_ID"
		Me.Label26_seq.Visible = False
		Me.Label25_seq.Location = New System.Drawing.Point(416, 264)
		Me.Label25_seq.Name = "Label25_seq"
		Me.Label25_seq.Size = New System.Drawing.Size(24, 16)
		Me.Label25_seq.TabIndex = 179
		Me.Label25_seq.Text = "Label1_ID"
		Me.Label25_seq.Visible = False
		Me.Label24_seq.Location = New System.Drawing.Point(416, 240)
		Me.Label24_seq.Name = "Label24_seq"
		Me.Label24_seq.Size = New System.Drawing.Size(24, 16)
		Me.Label24_seq.TabIndex = 178
		Me.Label24_seq.Text = "Label84"
		Me.Label24_seq.Visible = False
		Me.Label23_seq.Location = New System.Drawing.Point(416, 216)
		Me.Label23_seq.Name = "Label23_seq"
		Me.Label23_seq.Size = New System.Drawing.Size(24, 16)
		Me.Label23_seq.TabIndex = 177
		Me.Label23_seq.Text = "Label1_ID"
		Me.Label23_seq.Visible = False
		Me.Label22_seq.Location = New System.Drawing.Point(416, 192)
		Me.Label22_seq.Name = "Label22_seq"
		Me.Label22_seq.Size = New System.Drawing.Size(24, 16)
		Me.Label22_seq.TabIndex = 176
		Me.Label22_seq.Text = "Label1_ID"
		Me.Label22_seq.Visible = False
		Me.Label21_seq.Location = New System.Drawing.Point(416, 168)
		Me.Label21_seq.Name = "Label21_seq"
		Me.Label21_seq.Size = New System.Drawing.Size(24, 16)
		Me.Label21_seq.TabIndex = 175
		Me.Label21_seq.Text = "Label1_ID"
		Me.Label21_seq.Visible = False
		Me.Label20_seq.Location = New System.Drawing.Point(416, 144)
		Me.Label20_seq.Name = "Label20_seq"
		Me.Label20_seq.Size = New System.Drawing.Size(24, 16)
		Me.Label20_seq.TabIndex = 174
		Me.Label20_seq.Text = "Label86"
		Me.Label20_seq.Visible = False
		Me.Label19_seq.Location = New System.Drawing.Point(416, 120)
		Me.Label19_seq.Name = "Label19_seq"
		Me.Label19_seq.Size = New System.Drawing.Size(24, 21)
		Me.Label19_seq.TabIndex = 173
		Me.Label19_seq.Text = "Label1_ID"
		Me.Label19_seq.Visible = False
		Me.Label18_seq.Location = New System.Drawing.Point(416, 96)
		Me.Label18_seq.Name = "Label18_seq"
		Me.Label18_seq.Size = New System.Drawing.Size(24, 16)
		Me.Label18_seq.TabIndex = 172
		Me.Label18_seq.Text = "Label1_ID"
		Me.Label18_seq.Visible = False
		Me.Label17_seq.Location = New System.Drawing.Point(416, 72)
		Me.Label17_seq.Name = "Label17_seq"
		Me.Label17_seq.Size = New System.Drawing.Size(24, 16)
		Me.Label17_seq.TabIndex = 171
		Me.Label17_seq.Text = "Label1_ID"
		Me.Label17_seq.Visible = False
		Me.Label16_seq.Location = New System.Drawing.Point(416, 48)
		Me.Label16_seq.Name = "Label16_seq"
		Me.Label16_seq.Size = New System.Drawing.Size(24, 16)
		Me.Label16_seq.TabIndex = 170
		Me.Label16_seq.Visible = False
		Me.Label15_seq.Location = New System.Drawing.Point(0, 384)
		Me.Label15_seq.Name = "Label15_seq"
		Me.Label15_seq.Size = New System.Drawing.Size(24, 16)
		Me.Label15_seq.TabIndex = 169
		Me.Label15_seq.Text = "Label1_ID"
		Me.Label15_seq.Visible = False
		Me.Label14_seq.Location = New System.Drawing.Point(0, 360)
		Me.Label14_seq.Name = "Label14_seq"
		Me.Label14_seq.Size = New System.Drawing.Size(24, 16)
		Me.Label14_seq.TabIndex = 168
		Me.Label14_seq.Text = "Label1_ID"
		Me.Label14_seq.Visible = False
		Me.Label13_seq.Location = New System.Drawing.Point(0, 336)
		Me.Label13_seq.Name = "Label13_seq"
		Me.Label13_seq.Size = New System.Drawing.Size(24, 16)
		Me.Label13_seq.TabIndex = 167
		Me.Label13_seq.Text = "Label79"
		Me.Label13_seq.Visible = False
		Me.Label12_seq.Location = New System.Drawing.Point(0, 312)
		Me.Label12_seq.Name = "Label12_seq"
		Me.Label12_seq.Size = New System.Drawing.Size(24, 16)
		Me.Label12_seq.TabIndex = 166
		Me.Label12_seq.Text = "Label1_ID"
		Me.Label12_seq.Visible = False
		Me.Label11_seq.Location = New System.Drawing.Point(0, 288)
		Me.Label11_seq.Name = "Label11_seq"
		Me.Label11_seq.Size = New System.Drawing.Size(24, 16)
		Me.Label11_seq.TabIndex = 165
		Me.Label11_seq.Text = "Label1_ID"
		Me.Label11_seq.Visible = False
		Me.Label10_seq.Location = New System.Drawing.Point(0, 264)
		Me.Label10_seq.Name = "Label10_seq"
		Me.Label10_seq.Size = New System.Drawing.Size(24, 16)
		Me.Label10_seq.TabIndex = 164
		Me.Label10_seq.Text = "Label1_ID"
		Me.Label10_seq.Visible = False
		Me.Label9_seq.Location = New System.Drawing.Point(0, 240)
		Me.Label9_seq.Name = "Label9_seq"
		Me.Label9_seq.Size = New System.Drawing.Size(24, 16)
		Me.Label9_seq.TabIndex = 163
		Me.Label9_seq.Text = "Label84"
		Me.Label9_seq.Visible = False
		Me.Label8_seq.Location = New System.Drawing.Point(0, 216)
		Me.Label8_seq.Name = "Label8_seq"
		Me.Label8_seq.Size = New System.Drawing.Size(24, 16)
		Me.Label8_seq.TabIndex = 162
		Me.Label8_seq.Text = "Label1_ID"
		Me.Label8_seq.Visible = False
		Me.Label7_seq.Location = New System.Drawing.Point(0, 192)
		Me.Label7_seq.Name = "Label7_seq"
		Me.Label7_seq.Size = New System.Drawing.Size(24, 16)
		Me.Label7_seq.TabIndex = 161
		Me.Label7_seq.Text = "Label1_ID"
		Me.Label7_seq.Visible = False
		Me.Label6_seq.Location = New System.Drawing.Point(0, 168)
		Me.Label6_seq.Name = "Label6_seq"
		Me.Label6_seq.Size = New System.Drawing.Size(24, 16)
		Me.Label6_seq.TabIndex = 160
		Me.Label6_seq.Text = "Label1_ID"
		Me.Label6_seq.Visible = False
		Me.Label5_seq.Location = New System.Drawing.Point(0, 144)
		Me.Label5_seq.Name = "Label5_seq"
		Me.Label5_seq.Size = New System.Drawing.Size(24, 16)
		Me.Label5_seq.TabIndex = 159
		Me.Label5_seq.Text = "Label86"
		Me.Label5_seq.Visible = False
		Me.Label4_seq.Location = New System.Drawing.Point(0, 118)
		Me.Label4_seq.Name = "Label4_seq"
		Me.Label4_seq.Size = New System.Drawing.Size(24, NUM_OF_ELEMENTS_PAGE3)
		Me.Label4_seq.TabIndex = 158
		Me.Label4_seq.Text = "Label1_ID"
		Me.Label4_seq.Visible = False
		Me.Label3_seq.Location = New System.Drawing.Point(0, 96)
		Me.Label3_seq.Name = "Label3_seq"
		Me.Label3_seq.Size = New System.Drawing.Size(24, 16)
		Me.Label3_seq.TabIndex = 157
		Me.Label3_seq.Text = "Label1_ID"
		Me.Label3_seq.Visible = False
		Me.Label2_seq.Location = New System.Drawing.Point(0, 72)
		Me.Label2_seq.Name = "Label2_seq"
		Me.Label2_seq.Size = New System.Drawing.Size(24, 16)
		Me.Label2_seq.TabIndex = 156
		Me.Label2_seq.Text = "Label1_ID"
		Me.Label2_seq.Visible = False
		Me.Label1_seq.Location = New System.Drawing.Point(0, 48)
		Me.Label1_seq.Name = "Label1_seq"
		Me.Label1_seq.Size = New System.Drawing.Size(24, 16)
		Me.Label1_seq.TabIndex = 155
		Me.Label1_seq.Visible = False
		Me.Label30_ID.Location = New System.Drawing.Point(768, 384)
		Me.Label30_ID.Name = "Label30_ID"
		Me.Label30_ID.Size = New System.Drawing.Size(24, 16)
		Me.Label30_ID.TabIndex = 154
		Me.Label30_ID.Text = "Label1_ID"
		Me.Label30_ID.Visible = False
		Me.Label29_ID.Location = New System.Drawing.Point(768, 360)
		Me.Label29_ID.Name = "Label29_ID"
		Me.Label29_ID.Size = New System.Drawing.Size(24, 16)
		Me.Label29_ID.TabIndex = 153
		Me.Label29_ID.Text = "Label1_ID"
		Me.Label29_ID.Visible = False
		Me.Label28_ID.Location = New System.Drawing.Point(768, 336)
		Me.Label28_ID.Name = "Label28_ID"
		Me.Label28_ID.Size = New System.Drawing.Size(24, 16)
		Me.Label28_ID.TabIndex = 152
		Me.Label28_ID.Text = "Label79"
		Me.Label28_ID.Visible = False
		Me.Label27_ID.Location = New System.Drawing.Point(768, 320)
		Me.Label27_ID.Name = "Label27_ID"
		Me.Label27_ID.Size = New System.Drawing.Size(24, 16)
		Me.Label27_ID.TabIndex = 151
		Me.Label27_ID.Text = "Label1_ID"
		Me.Label27_ID.Visible = False
		Me.Label26_ID.Location = New System.Drawing.Point(768, 288)
		Me.Label26_ID.Name = "Label26_ID"
		Me.Label26_ID.Size = New System.Drawing.Size(24, 16)
		Me.Label26_ID.TabIndex = 150
		Me.Label26_ID.Text = "Label1_ID"
		Me.Label26_ID.Visible = False
		Me.Label25_ID.Location = New System.Drawing.Point(768, 264)
		Me.Label25_ID.Name = "Label25_ID"
		Me.Label25_ID.Size = New System.Drawing.Size(24, 16)
		Me.Label25_ID.TabIndex = 149
		Me.Label25_ID.Text = "Label1_ID"
		Me.Label25_ID.Visible = False
		Me.Label24_ID.Location = New System.Drawing.Point(768, 240)
		Me.Label24_ID.Name = "Label24_ID"
		Me.Label24_ID.Size = New System.Drawing.Size(24, 16)
		Me.Label24_ID.TabIndex = 148
		Me.Label24_ID.Text = "Label84"
		Me.Label24_ID.Visible = False
		Me.Label23_ID.Location = New System.Drawing.Point(768, 216)
		Me.Label23_ID.Name = "Label23_ID"
		Me.Label23_ID.Size = New System.Drawing.Size(24, 16)
		Me.Label23_ID.TabIndex = 147
		Me.Label23_ID.Text = "Label1_ID"
		Me.Label23_ID.Visible = False
		Me.Label22_ID.Location = New System.Drawing.Point(768, 192)
		Me.Label22_ID.Name = "Label22_ID"
		Me.Label22_ID.Size = New System.Drawing.Size(24, 16)
		Me.Label22_ID.TabIndex = 146
		Me.Label22_ID.Text = "Label1_ID"
		Me.Label22_ID.Visible = False
		Me.Label21_ID.Location = New System.Drawing.Point(768, 168)
		Me.Label21_ID.Name = "Label21_ID"
		Me.Label21_ID.Size = New System.Drawing.Size(24, 16)
		Me.Label21_ID.TabIndex = 145
		Me.Label21_ID.Text = "Label1_ID"
		Me.Label21_ID.Visible = False
		Me.Label20_ID.Location = New System.Drawing.Point(768, 144)
		Me.Label20_ID.Name = "Label20_ID"
		Me.Label20_ID.Size = New System.Drawing.Size(24, 16)
		Me.Label20_ID.TabIndex = 144
		Me.Label20_ID.Text = "Label87"
		Me.Label20_ID.Visible = False
		Me.Label19_ID.Location = New System.Drawing.Point(768, 128)
		Me.Label19_ID.Name = "Label19_ID"
		Me.Label19_ID.Size = New System.Drawing.Size(24, 16)
		Me.Label19_ID.TabIndex = 143
		Me.Label19_ID.Text = "Label1_ID"
		Me.Label19_ID.Visible = False
		Me.Label18_ID.Location = New System.Drawing.Point(768, 96)
		Me.Label18_ID.Name = "Label18_ID"
		Me.Label18_ID.Size = New System.Drawing.Size(24, 16)
		Me.Label18_ID.TabIndex = 142
		Me.Label18_ID.Text = "Label1_ID"
		Me.Label18_ID.Visible = False
		Me.Label17_ID.Location = New System.Drawing.Point(768, 72)
		Me.Label17_ID.Name = "Label17_ID"
		Me.Label17_ID.Size = New System.Drawing.Size(24, 16)
		Me.Label17_ID.TabIndex = 141
		Me.Label17_ID.Text = "Label1_ID"
		Me.Label17_ID.Visible = False
		Me.Label16_ID.Location = New System.Drawing.Point(768, 48)
		Me.Label16_ID.Name = "Label16_ID"
		Me.Label16_ID.Size = New System.Drawing.Size(24, 16)
		Me.Label16_ID.TabIndex = 140
		Me.Label16_ID.Text = "Label16_ID"
		Me.Label16_ID.Visible = False
		Me.Label15_ID.Location = New System.Drawing.Point(368, 384)
		Me.Label15_ID.Name = "Label15_ID"
		Me.Label15_ID.Size = New System.Drawing.Size(24, 16)
		Me.Label15_ID.TabIndex = 139
		Me.Label15_ID.Text = "Label1_ID"
		Me.Label15_ID.Visible = False
		Me.Label14_ID.Location = New System.Drawing.Point(368, 360)
		Me.Label14_ID.Name = "Label14_ID"
		Me.Label14_ID.Size = New System.Drawing.Size(24, 16)
		Me.Label14_ID.TabIndex = 138
		Me.Label14_ID.Text = "Label1_ID"
		Me.Label14_ID.Visible = False
		Me.Label13_ID.Location = New System.Drawing.Point(368, 336)
		Me.Label13_ID.Name = "Label13_ID"
		Me.Label13_ID.Size = New System.Drawing.Size(24, 16)
		Me.Label13_ID.TabIndex = 137
		Me.Label13_ID.Text = "Label79"
		Me.Label13_ID.Visible = False
		Me.Label12_ID.Location = New System.Drawing.Point(368, 320)
		Me.Label12_ID.Name = "Label12_ID"
		Me.Label12_ID.Size = New System.Drawing.Size(24, 16)
		Me.Label12_ID.TabIndex = 136
		Me.Label12_ID.Text = "Label1_ID"
		Me.Label12_ID.Visible = False
		Me.Label11_ID.Location = New System.Drawing.Point(368, 288)
		Me.Label11_ID.Name = "Label11_ID"
		Me.Label11_ID.Size = New System.Drawing.Size(24, 16)
		Me.Label11_ID.TabIndex = 135
		Me.Label11_ID.Text = "Label1_ID"
		Me.Label11_ID.Visible = False
		Me.Label10_ID.Location = New System.Drawing.Point(368, 264)
		Me.Label10_ID.Name = "Label10_ID"
		Me.Label10_ID.Size = New System.Drawing.Size(24, 16)
		Me.Label10_ID.TabIndex = 134
		Me.Label10_ID.Text = "Label1_ID"
		Me.Label10_ID.Visible = False
		Me.Label9_ID.Location = New System.Drawing.Point(368, 240)
		Me.Label9_ID.Name = "Label9_ID"
		Me.Label9_ID.Size = New System.Drawing.Size(24, 16)
		Me.Label9_ID.TabIndex = 133
		Me.Label9_ID.Text = "Label84"
		Me.Label9_ID.Visible = False
		Me.Label8_ID.Location = New System.Drawing.Point(368, 216)
		Me.Label8_ID.Name = "Label8_ID"
		Me.Label8_ID.Size = New System.Drawing.Size(24, 16)
		Me.Label8_ID.TabIndex = 132
		Me.Label8_ID.Text = "Label1_ID"
		Me.Label8_ID.Visible = False
		Me.Label7_ID.Location = New System.Drawing.Point(368, 192)
		Me.Label7_ID.Name = "Label7_ID"
		Me.Label7_ID.Size = New System.Drawing.Size(24, 16)
		Me.Label7_ID.TabIndex = 131
		Me.Label7_ID.Text = "Label1_ID"
		Me.Label7_ID.Visible = False
		Me.Label6_ID.Location = New System.Drawing.Point(368, 168)
		Me.Label6_ID.Name = "Label6_ID"
		Me.Label6_ID.Size = New System.Drawing.Size(24, 16)
		Me.Label6_ID.TabIndex = 130
		Me.Label6_ID.Text = "Label1_ID"
		Me.Label6_ID.Visible = False
		Me.Label5_ID.Location = New System.Drawing.Point(368, 144)
		Me.Label5_ID.Name = "Label5_ID"
		Me.Label5_ID.Size = New System.Drawing.Size(24, 16)
		Me.Label5_ID.TabIndex = 129
		Me.Label5_ID.Text = "Label5_ID"
		Me.Label5_ID.Visible = False
		Me.Label4_ID.Location = New System.Drawing.Point(368, 128)
		Me.Label4_ID.Name = "Label4_ID"
		Me.Label4_ID.Size = New System.Drawing.Size(24, 16)
		Me.Label4_ID.TabIndex = 128
		Me.Label4_ID.Text = "Label1_ID"
		Me.Label4_ID.Visible = False
		Me.Label3_ID.Location = New System.Drawing.Point(368, 96)
		Me.Label3_ID.Name = "Label3_ID"
		Me.Label3_ID.Size = New System.Drawing.Size(24, 16)
		Me.Label3_ID.TabIndex = 127
		Me.Label3_ID.Text = "Label1_ID"
		Me.Label3_ID.Visible = False
		Me.Label2_ID.Location = New System.Drawing.Point(368, 72)
		Me.Label2_ID.Name = "Label2_ID"
		Me.Label2_ID.Size = New System.Drawing.Size(24, 16)
		Me.Label2_ID.TabIndex = 126
		Me.Label2_ID.Text = "Label1_ID"
		Me.Label2_ID.Visible = False
		Me.Label1_ID.Location = New System.Drawing.Point(368, 48)
		Me.Label1_ID.Name = "Label1_ID"
		Me.Label1_ID.Size = New System.Drawing.Size(24, 16)
		Me.Label1_ID.TabIndex = 125
		Me.Label1_ID.Visible = False
		Me.ComboBox15.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.ComboBox15.Location = New System.Drawing.Point(288, 384)
		Me.ComboBox15.MaxDropDownItems = 3
		Me.ComboBox15.Name = "ComboBox15"
		Me.ComboBox15.Size = New System.Drawing.Size(72, 21)
		Me.ComboBox15.TabIndex = 58
		Me.ComboBox14.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.ComboBox14.Location = New System.Drawing.Point(288, 360)
		Me.ComboBox14.MaxDropDownItems = 3
		Me.ComboBox14.Name = "ComboBox14"
		Me.ComboBox14.Size = New System.Drawing.Size(72, 21)
		Me.ComboBox14.TabIndex = 54
		Me.ComboBox13.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.ComboBox13.Location = New System.Drawing.Point(288, 336)
		Me.ComboBox13.MaxDropDownItems = 3
		Me.ComboBox13.Name = "ComboBox13"
		Me.ComboBox13.Size = New System.Drawing.Size(72, 21)
		Me.ComboBox13.TabIndex = 50
		Me.ComboBox12.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.ComboBox12.Location = New System.Drawing.Point(288, 312)
		Me.ComboBox12.MaxDropDownItems = 3
		Me.ComboBox12.Name = "ComboBox12"
		Me.ComboBox12.Size = New System.Drawing.Size(72, 21)
		Me.ComboBox12.TabIndex = 46
		Me.ComboBox11.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.ComboBox11.Location = New System.Drawing.Point(288, 288)
		Me.ComboBox11.MaxDropDownItems = 3
		Me.ComboBox11.Name = "ComboBox11"
		Me.ComboBox11.Size = New System.Drawing.Size(72, 21)
		Me.ComboBox11.TabIndex = 42
		Me.ComboBox10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.ComboBox10.Location = New System.Drawing.Point(288, 264)
		Me.ComboBox10.MaxDropDownItems = 3
		Me.ComboBox10.Name = "ComboBox10"
		Me.ComboBox10.Size = New System.Drawing.Size(72, 21)
		Me.ComboBox10.TabIndex = 38
		Me.ComboBox9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.ComboBox9.Location = New System.Drawing.Point(288, 240)
		Me.ComboBox9.MaxDropDownItems = 3
		Me.ComboBox9.Name = "ComboBox9"
		Me.ComboBox9.Size = New System.Drawing.Size(72, 21)
		Me.ComboBox9.TabIndex = 34
		Me.ComboBox8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.ComboBox8.Location = New System.Drawing.Point(288, 216)
		Me.ComboBox8.MaxDropDownItems = 3
		Me.ComboBox8.Name = "ComboBox8"
		Me.ComboBox8.Size = New System.Drawing.Size(72, 21)
		Me.ComboBox8.TabIndex = 30
		Me.ComboBox7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.ComboBox7.Location = New System.Drawing.Point(288, 192)
		Me.ComboBox7.MaxDropDownItems = 3
		Me.ComboBox7.Name = "ComboBox7"
		Me.ComboBox7.Size = New System.Drawing.Size(72, 21)
		Me.ComboBox7.TabIndex = 26
		Me.ComboBox6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.ComboBox6.Location = New System.Drawing.Point(288, 168)
		Me.ComboBox6.MaxDropDownItems = 3
		Me.ComboBox6.Name = "ComboBox6"
		Me.ComboBox6.Size = New System.Drawing.Size(72, 21)
		Me.ComboBox6.TabIndex = 22
		Me.ComboBox5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.ComboBox5.Location = New System.Drawing.Point(288, 144)
		Me.ComboBox5.MaxDropDownItems = 3
		Me.ComboBox5.Name = "ComboBox5"
		Me.ComboBox5.Size = New System.Drawing.Size(72, 21)
		Me.ComboBox5.TabIndex = 18
		Me.ComboBox4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.ComboBox4.Location = New System.Drawing.Point(288, 120)
		Me.ComboBox4.MaxDropDownItems = 3
		Me.ComboBox4.Name = "ComboBox4"
		Me.ComboBox4.Size = New System.Drawing.Size(72, 21)
		Me.ComboBox4.TabIndex = 14
		Me.ComboBox3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.ComboBox3.Location = New System.Drawing.Point(288, 96)
		Me.ComboBox3.MaxDropDownItems = 3
		Me.ComboBox3.Name = "ComboBox3"
		Me.ComboBox3.Size = New System.Drawing.Size(72, 21)
		Me.ComboBox3.TabIndex = 10
		Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.ComboBox2.Location = New System.Drawing.Point(288, 72)
		Me.ComboBox2.MaxDropDownItems = 3
		Me.ComboBox2.Name = "ComboBox2"
		Me.ComboBox2.Size = New System.Drawing.Size(72, 21)
		Me.ComboBox2.TabIndex = 6
		Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.ComboBox1.Location = New System.Drawing.Point(288, 48)
		Me.ComboBox1.MaxDropDownItems = 3
		Me.ComboBox1.Name = "ComboBox1"
		Me.ComboBox1.Size = New System.Drawing.Size(72, 21)
		Me.ComboBox1.TabIndex = 2
		Me.lblValInd2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblValInd2.Location = New System.Drawing.Point(696, 8)
		Me.lblValInd2.Name = "lblValInd2"
		Me.lblValInd2.Size = New System.Drawing.Size(100, 32)
		Me.lblValInd2.TabIndex = 124
		Me.lblValInd2.Text = "Validation Indicator"
		Me.lblRepVal2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblRepVal2.Location = New System.Drawing.Point(616, 8)
		Me.lblRepVal2.Name = "lblRepVal2"
		Me.lblRepVal2.Size = New System.Drawing.Size(64, 32)
		Me.lblRepVal2.TabIndex = 123
		Me.lblRepVal2.Text = "Reported Value"
		Me.lblDataElem2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblDataElem2.Location = New System.Drawing.Point(440, 8)
		Me.lblDataElem2.Name = "lblDataElem2"
		Me.lblDataElem2.TabIndex = 122
		Me.lblDataElem2.Text = "Data Element"
		Me.lblRepVal1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblRepVal1.Location = New System.Drawing.Point(200, 8)
		Me.lblRepVal1.Name = "lblRepVal1"
		Me.lblRepVal1.Size = New System.Drawing.Size(80, 24)
		Me.lblRepVal1.TabIndex = 120
		Me.lblRepVal1.Text = "Reported Value"
		Me.ComboBox16.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.ComboBox16.Location = New System.Drawing.Point(696, 48)
		Me.ComboBox16.MaxDropDownItems = 3
		Me.ComboBox16.Name = "ComboBox16"
		Me.ComboBox16.Size = New System.Drawing.Size(64, 21)
		Me.ComboBox16.TabIndex = 62
		Me.TextBox16.Enabled = False
		Me.TextBox16.Location = New System.Drawing.Point(608, 48)
		Me.TextBox16.Name = "TextBox16"
		Me.TextBox16.Size = New System.Drawing.Size(80, 20)
		Me.TextBox16.TabIndex = 117
		Me.TextBox16.Text = "TextBox16"
		Me.Label16.Location = New System.Drawing.Point(440, 48)
		Me.Label16.Name = "Label16"
		Me.Label16.Size = New System.Drawing.Size(160, 23)
		Me.Label16.TabIndex = NUM_OF_ELEMENTS_PAGE3
		Me.Label16.Text = "Label16"
		Me.ComboBox17.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.ComboBox17.Location = New System.Drawing.Point(696, 72)
		Me.ComboBox17.MaxDropDownItems = 3
		Me.ComboBox17.Name = "ComboBox17"
		Me.ComboBox17.Size = New System.Drawing.Size(64, 21)
		Me.ComboBox17.TabIndex = 66
		Me.TextBox17.Enabled = False
		Me.TextBox17.Location = New System.Drawing.Point(608, 72)
		Me.TextBox17.Name = "TextBox17"
		Me.TextBox17.Size = New System.Drawing.Size(80, 20)
		Me.TextBox17.TabIndex = 113
		Me.TextBox17.Text = "TextBox17"
		Me.Label17.Location = New System.Drawing.Point(440, 72)
		Me.Label17.Name = "Label17"
		Me.Label17.Size = New System.Drawing.Size(160, 23)
		Me.Label17.TabIndex = 16
		Me.Label17.Text = "Label17"
		Me.ComboBox18.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.ComboBox18.Location = New System.Drawing.Point(696, 96)
		Me.ComboBox18.MaxDropDownItems = 3
		Me.ComboBox18.Name = "ComboBox18"
		Me.ComboBox18.Size = New System.Drawing.Size(64, 21)
		Me.ComboBox18.TabIndex = 70
		Me.TextBox18.Enabled = False
		Me.TextBox18.Location = New System.Drawing.Point(608, 96)
		Me.TextBox18.Name = "TextBox18"
		Me.TextBox18.Size = New System.Drawing.Size(80, 20)
		Me.TextBox18.TabIndex = 109
		Me.TextBox18.Text = "TextBox18"
		Me.Label18.Location = New System.Drawing.Point(440, 96)
		Me.Label18.Name = "Label18"
		Me.Label18.Size = New System.Drawing.Size(160, 23)
		Me.Label18.TabIndex = 17
		Me.Label18.Text = "Label18"
		Me.ComboBox19.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.ComboBox19.Location = New System.Drawing.Point(696, 120)
		Me.ComboBox19.MaxDropDownItems = 3
		Me.ComboBox19.Name = "ComboBox19"
		Me.ComboBox19.Size = New System.Drawing.Size(64, 21)
		Me.ComboBox19.TabIndex = 74
		Me.TextBox19.Enabled = False
		Me.TextBox19.Location = New System.Drawing.Point(608, 120)
		Me.TextBox19.Name = "TextBox19"
		Me.TextBox19.Size = New System.Drawing.Size(80, 20)
		Me.TextBox19.TabIndex = 105
		Me.TextBox19.Text = "TextBox19"
		Me.Label19.Location = New System.Drawing.Point(440, 120)
		Me.Label19.Name = "Label19"
	End Sub
#End Region 
End Class
