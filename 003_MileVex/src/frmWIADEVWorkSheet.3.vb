Option Strict Off
Option Explicit On 

Imports System.Data.SqlClient
Imports System.Drawing
Imports System.Net.Mail
Imports System.Windows.Forms
Imports ADODB
Imports Microsoft.Practices.EnterpriseLibrary.Data
Imports Microsoft.Practices.EnterpriseLibrary.Data.Sql

Partial Public Class frmWIADEVWorkSheet
    Inherits System.Windows.Forms.Form
    <System.Diagnostics.DebuggerStepThrough()> _
Private Sub InitializeComponentPart3()
        Me.ComboBox1.TabIndex = 2
        Me.lblValInd2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblValInd2.Location = New System.Drawing.Point(587, 21)
        Me.lblValInd2.Name = "lblValInd2"
        Me.lblValInd2.Size = New System.Drawing.Size(63, 32)
        Me.lblValInd2.TabIndex = 124
        Me.lblValInd2.Text = "Validation Indicator"
        Me.lblRepVal2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRepVal2.Location = New System.Drawing.Point(500, 21)
        Me.lblRepVal2.Name = "lblRepVal2"
        Me.lblRepVal2.Size = New System.Drawing.Size(63, 32)
        Me.lblRepVal2.TabIndex = 123
        Me.lblRepVal2.Text = "Reported Value"
        Me.lblDataElem2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDataElem2.Location = New System.Drawing.Point(387, 21)
        Me.lblDataElem2.Name = "lblDataElem2"
        Me.lblDataElem2.TabIndex = 122
        Me.lblDataElem2.Text = "Data Element"
        Me.lblRepVal1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRepVal1.Location = New System.Drawing.Point(173, 7)
        Me.lblRepVal1.Name = "lblRepVal1"
        Me.lblRepVal1.Size = New System.Drawing.Size(60, 28)
        Me.lblRepVal1.TabIndex = 120
        Me.lblRepVal1.Text = "Reported Value"
        Me.ComboBox16.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox16.ItemHeight = 13
        Me.ComboBox16.Location = New System.Drawing.Point(587, 159)
        Me.ComboBox16.MaxDropDownItems = 3
        Me.ComboBox16.Name = "ComboBox16"
        Me.ComboBox16.Size = New System.Drawing.Size(56, 21)
        Me.ComboBox16.TabIndex = 62
        Me.TextBox16.Enabled = False
        Me.TextBox16.Location = New System.Drawing.Point(507, 159)
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.Size = New System.Drawing.Size(70, 20)
        Me.TextBox16.TabIndex = 117
        Me.TextBox16.Text = "TextBox16"
        Me.Label16.Location = New System.Drawing.Point(380, 159)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(125, 20)
        Me.Label16.TabIndex = NUM_OF_ELEMENTS_PAGE3
        Me.Label16.Text = "Label16"
        Me.ComboBox17.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox17.ItemHeight = 13
        Me.ComboBox17.Location = New System.Drawing.Point(587, 180)
        Me.ComboBox17.MaxDropDownItems = 3
        Me.ComboBox17.Name = "ComboBox17"
        Me.ComboBox17.Size = New System.Drawing.Size(56, 21)
        Me.ComboBox17.TabIndex = 66
        Me.TextBox17.Enabled = False
        Me.TextBox17.Location = New System.Drawing.Point(507, 180)
        Me.TextBox17.Name = "TextBox17"
        Me.TextBox17.Size = New System.Drawing.Size(70, 20)
        Me.TextBox17.TabIndex = 113
        Me.TextBox17.Text = "TextBox17"
        Me.Label17.Location = New System.Drawing.Point(380, 180)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(125, 19)
        Me.Label17.TabIndex = 16
        Me.Label17.Text = "Label17"
        Me.ComboBox18.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox18.ItemHeight = 13
        Me.ComboBox18.Location = New System.Drawing.Point(587, 201)
        Me.ComboBox18.MaxDropDownItems = 3
        Me.ComboBox18.Name = "ComboBox18"
        Me.ComboBox18.Size = New System.Drawing.Size(56, 21)
        Me.ComboBox18.TabIndex = 70
        Me.TextBox18.Enabled = False
        Me.TextBox18.Location = New System.Drawing.Point(507, 201)
        Me.TextBox18.Name = "TextBox18"
        Me.TextBox18.Size = New System.Drawing.Size(70, 20)
        Me.TextBox18.TabIndex = 109
        Me.TextBox18.Text = "TextBox18"
        Me.Label18.Location = New System.Drawing.Point(380, 201)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(125, 19)
        Me.Label18.TabIndex = 17
        Me.Label18.Text = "Label18"
        Me.ComboBox19.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox19.ItemHeight = 13
        Me.ComboBox19.Location = New System.Drawing.Point(587, 222)
        Me.ComboBox19.MaxDropDownItems = 3
        Me.ComboBox19.Name = "ComboBox19"
        Me.ComboBox19.Size = New System.Drawing.Size(56, 21)
        Me.ComboBox19.TabIndex = 74
        Me.TextBox19.Enabled = False
        Me.TextBox19.Location = New System.Drawing.Point(507, 222)
        Me.TextBox19.Name = "TextBox19"
        Me.TextBox19.Size = New System.Drawing.Size(70, 20)
        Me.TextBox19.TabIndex = 105
        Me.TextBox19.Text = "TextBox19"
        Me.Label19.Location = New System.Drawing.Point(380, 222)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(125, 19)
        Me.Label19.TabIndex = 18
        Me.Label19.Text = "Label19"
        Me.ComboBox20.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox20.ItemHeight = 13
        Me.ComboBox20.Location = New System.Drawing.Point(587, 243)
        Me.ComboBox20.MaxDropDownItems = 3
        Me.ComboBox20.Name = "ComboBox20"
        Me.ComboBox20.Size = New System.Drawing.Size(56, 21)
        Me.ComboBox20.TabIndex = 78
        Me.TextBox20.Enabled = False
        Me.TextBox20.Location = New System.Drawing.Point(507, 243)
        Me.TextBox20.Name = "TextBox20"
        Me.TextBox20.Size = New System.Drawing.Size(70, 20)
        Me.TextBox20.TabIndex = 101
        Me.TextBox20.Text = "TextBox20"
        Me.Label20.Location = New System.Drawing.Point(380, 243)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(125, 19)
        Me.Label20.TabIndex = 19
        Me.Label20.Text = "Label20"
        Me.TextBox15.Enabled = False
        Me.TextBox15.Location = New System.Drawing.Point(507, 139)
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.Size = New System.Drawing.Size(70, 20)
        Me.TextBox15.TabIndex = 57
        Me.TextBox15.Text = "TextBox15"
        Me.Label15.Location = New System.Drawing.Point(380, 139)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(125, 19)
        Me.Label15.TabIndex = 14
        Me.Label15.Text = "Label15"
        Me.TextBox14.Enabled = False
        Me.TextBox14.Location = New System.Drawing.Point(507, 118)
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.Size = New System.Drawing.Size(70, 20)
        Me.TextBox14.TabIndex = 53
        Me.TextBox14.Text = "TextBox14"
        Me.Label14.Location = New System.Drawing.Point(380, 118)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(125, 19)
        Me.Label14.TabIndex = 13
        Me.Label14.Text = "Label14"
        Me.TextBox13.Enabled = False
        Me.TextBox13.Location = New System.Drawing.Point(507, 97)
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.Size = New System.Drawing.Size(70, 20)
        Me.TextBox13.TabIndex = 49
        Me.TextBox13.Text = "TextBox13"
        Me.Label13.Location = New System.Drawing.Point(380, 97)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(125, 19)
        Me.Label13.TabIndex = 12
        Me.Label13.Text = "Label13"
        Me.TextBox12.Enabled = False
        Me.TextBox12.Location = New System.Drawing.Point(507, 76)
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Size = New System.Drawing.Size(70, 20)
        Me.TextBox12.TabIndex = 45
        Me.TextBox12.Text = "TextBox12"
        Me.Label12.Location = New System.Drawing.Point(380, 76)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(125, 19)
        Me.Label12.TabIndex = 11
        Me.Label12.Text = "Label12"
        Me.TextBox11.Enabled = False
        Me.TextBox11.Location = New System.Drawing.Point(507, 55)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(70, 20)
        Me.TextBox11.TabIndex = 41
        Me.TextBox11.Text = "TextBox11"
        Me.Label11.Location = New System.Drawing.Point(380, 55)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(125, 20)
        Me.Label11.TabIndex = 10
        Me.Label11.Text = "Label11"
        Me.TextBox10.Enabled = False
        Me.TextBox10.Location = New System.Drawing.Point(167, 236)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(70, 20)
        Me.TextBox10.TabIndex = 37
        Me.TextBox10.Text = "TextBox10"
        Me.Label10.Location = New System.Drawing.Point(33, 236)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(125, 19)
        Me.Label10.TabIndex = 9
        Me.Label10.Text = "Label10"
        Me.TextBox9.Enabled = False
        Me.TextBox9.Location = New System.Drawing.Point(167, 215)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(70, 20)
        Me.TextBox9.TabIndex = 33
        Me.TextBox9.Text = "TextBox9"
        Me.Label9.Location = New System.Drawing.Point(33, 215)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(125, 19)
        Me.Label9.TabIndex = 8
        Me.Label9.Text = "Label9"
        Me.TextBox8.Enabled = False
        Me.TextBox8.Location = New System.Drawing.Point(167, 194)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(70, 20)
        Me.TextBox8.TabIndex = 29
        Me.TextBox8.Text = "TextBox8"
        Me.Label8.Location = New System.Drawing.Point(33, 194)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(125, 19)
        Me.Label8.TabIndex = 7
        Me.Label8.Text = "Label8"
        Me.TextBox7.Enabled = False
        Me.TextBox7.Location = New System.Drawing.Point(167, 173)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(70, 20)
        Me.TextBox7.TabIndex = 25
        Me.TextBox7.Text = "TextBox7"
        Me.Label7.Location = New System.Drawing.Point(33, 173)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(125, 19)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "Label7"
        Me.TextBox6.Enabled = False
        Me.TextBox6.Location = New System.Drawing.Point(167, 153)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(70, 20)
        Me.TextBox6.TabIndex = 21
        Me.TextBox6.Text = "TextBox6"
        Me.Label6.Location = New System.Drawing.Point(33, 153)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(125, 19)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "Label6"
        Me.TextBox5.Enabled = False
        Me.TextBox5.Location = New System.Drawing.Point(167, 132)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(70, 20)
        Me.TextBox5.TabIndex = 17
        Me.TextBox5.Text = "TextBox5"
        Me.Label5.Location = New System.Drawing.Point(33, 132)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(125, 19)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Label5"
        Me.TextBox4.Enabled = False
        Me.TextBox4.Location = New System.Drawing.Point(167, 111)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(70, 20)
        Me.TextBox4.TabIndex = 13
        Me.TextBox4.Text = "TextBox4"
        Me.Label4.Location = New System.Drawing.Point(33, 111)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(125, 19)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Label4"
        Me.TextBox3.Enabled = False
        Me.TextBox3.Location = New System.Drawing.Point(167, 90)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(70, 20)
        Me.TextBox3.TabIndex = 9
        Me.TextBox3.Text = "TextBox3"
        Me.Label3.Location = New System.Drawing.Point(33, 90)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(125, 19)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Label3"
        Me.TextBox2.Enabled = False
        Me.TextBox2.Location = New System.Drawing.Point(167, 69)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(70, 20)
        Me.TextBox2.TabIndex = 5
        Me.TextBox2.Text = "TextBox2"
        Me.Label2.Location = New System.Drawing.Point(33, 69)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(125, 19)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Label2"
        Me.TextBox1.Enabled = False
        Me.TextBox1.Location = New System.Drawing.Point(167, 49)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(70, 20)
        Me.TextBox1.TabIndex = 1
        Me.TextBox1.Text = "TextBox1"
        Me.Label1.Location = New System.Drawing.Point(33, 49)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(125, 19)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Label1"
        Me.lblValInd1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblValInd1.Location = New System.Drawing.Point(247, 7)
        Me.lblValInd1.Name = "lblValInd1"
        Me.lblValInd1.Size = New System.Drawing.Size(60, 28)
        Me.lblValInd1.TabIndex = 121
        Me.lblValInd1.Text = "Validation Indicator"
        Me.lblDataElem1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDataElem1.Location = New System.Drawing.Point(20, 14)
        Me.lblDataElem1.Name = "lblDataElem1"
        Me.lblDataElem1.TabIndex = 119
        Me.lblDataElem1.Text = "Data Element"
        Me.TabPage2.Controls.Add(Me.lblValInd22)
        Me.TabPage2.Controls.Add(Me.lblRepVal22)
        Me.TabPage2.Controls.Add(Me.lblDataElement22)
        Me.TabPage2.Controls.Add(Me.Label40_seq)
        Me.TabPage2.Controls.Add(Me.Label40_ID)
        Me.TabPage2.Controls.Add(Me.ComboBox40)
        Me.TabPage2.Controls.Add(Me.TextBox40)
        Me.TabPage2.Controls.Add(Me.Label40)
        Me.TabPage2.Controls.Add(Me.Label39_seq)
        Me.TabPage2.Controls.Add(Me.Label38_seq)
        Me.TabPage2.Controls.Add(Me.Label37_seq)
        Me.TabPage2.Controls.Add(Me.Label36_seq)
        Me.TabPage2.Controls.Add(Me.Label35_seq)
        Me.TabPage2.Controls.Add(Me.Label34_seq)
        Me.TabPage2.Controls.Add(Me.Label33_seq)
        Me.TabPage2.Controls.Add(Me.Label32_seq)
        Me.TabPage2.Controls.Add(Me.Label31_seq)
        Me.TabPage2.Controls.Add(Me.Label39_ID)
        Me.TabPage2.Controls.Add(Me.Label38_ID)
        Me.TabPage2.Controls.Add(Me.Label37_ID)
        Me.TabPage2.Controls.Add(Me.Label36_ID)
        Me.TabPage2.Controls.Add(Me.Label35_ID)
        Me.TabPage2.Controls.Add(Me.Label34_ID)
        Me.TabPage2.Controls.Add(Me.Label33_ID)
        Me.TabPage2.Controls.Add(Me.Label32_ID)
        Me.TabPage2.Controls.Add(Me.Label31_ID)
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
        Me.TabPage2.Controls.Add(Me.Label30_seq)
        Me.TabPage2.Controls.Add(Me.Label29_seq)
        Me.TabPage2.Controls.Add(Me.Label28_seq)
        Me.TabPage2.Controls.Add(Me.Label27_seq)
        Me.TabPage2.Controls.Add(Me.Label30_ID)
        Me.TabPage2.Controls.Add(Me.Label29_ID)
        Me.TabPage2.Controls.Add(Me.Label28_ID)
        Me.TabPage2.Controls.Add(Me.Label27_ID)
        Me.TabPage2.Controls.Add(Me.ComboBox27)
        Me.TabPage2.Controls.Add(Me.TextBox27)
        Me.TabPage2.Controls.Add(Me.Label27)
        Me.TabPage2.Controls.Add(Me.ComboBox28)
        Me.TabPage2.Controls.Add(Me.TextBox28)
        Me.TabPage2.Controls.Add(Me.Label28)
        Me.TabPage2.Controls.Add(Me.ComboBox29)
        Me.TabPage2.Controls.Add(Me.TextBox29)
        Me.TabPage2.Controls.Add(Me.Label29)
        Me.TabPage2.Controls.Add(Me.ComboBox30)
        Me.TabPage2.Controls.Add(Me.TextBox30)
        Me.TabPage2.Controls.Add(Me.Label30)
        Me.TabPage2.Controls.Add(Me.lblValInd21)
        Me.TabPage2.Controls.Add(Me.lblRepVal21)
        Me.TabPage2.Controls.Add(Me.lblDataElement21)
        Me.TabPage2.Controls.Add(Me.Label26_seq)
        Me.TabPage2.Controls.Add(Me.Label26_ID)
        Me.TabPage2.Controls.Add(Me.ComboBox26)
        Me.TabPage2.Controls.Add(Me.TextBox26)
        Me.TabPage2.Controls.Add(Me.Label26)
        Me.TabPage2.Controls.Add(Me.Label25_seq)
        Me.TabPage2.Controls.Add(Me.Label24_seq)
        Me.TabPage2.Controls.Add(Me.Label23_seq)
        Me.TabPage2.Controls.Add(Me.Label22_seq)
        Me.TabPage2.Controls.Add(Me.Label21_seq)
        Me.TabPage2.Controls.Add(Me.Label25_ID)
        Me.TabPage2.Controls.Add(Me.Label24_ID)
        Me.TabPage2.Controls.Add(Me.Label23_ID)
        Me.TabPage2.Controls.Add(Me.Label22_ID)
        Me.TabPage2.Controls.Add(Me.Label21_ID)
        Me.TabPage2.Controls.Add(Me.ComboBox21)
        Me.TabPage2.Controls.Add(Me.TextBox21)
        Me.TabPage2.Controls.Add(Me.Label21)
        Me.TabPage2.Controls.Add(Me.ComboBox22)
        Me.TabPage2.Controls.Add(Me.TextBox22)
        Me.TabPage2.Controls.Add(Me.Label22)
        Me.TabPage2.Controls.Add(Me.ComboBox23)
        Me.TabPage2.Controls.Add(Me.TextBox23)
        Me.TabPage2.Controls.Add(Me.Label23)
        Me.TabPage2.Controls.Add(Me.ComboBox24)
        Me.TabPage2.Controls.Add(Me.TextBox24)
        Me.TabPage2.Controls.Add(Me.Label24)
        Me.TabPage2.Controls.Add(Me.ComboBox25)
        Me.TabPage2.Controls.Add(Me.TextBox25)
        Me.TabPage2.Controls.Add(Me.Label25)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(672, 300)
        Me.TabPage2.TabIndex = 6
        Me.TabPage2.Text = "21 - 40"
        Me.TabPage2.ToolTipText = "2"
        Me.lblValInd22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblValInd22.Location = New System.Drawing.Point(587, 7)
        Me.lblValInd22.Name = "lblValInd22"
        Me.lblValInd22.Size = New System.Drawing.Size(80, 32)
        Me.lblValInd22.TabIndex = 491
        Me.lblValInd22.Text = "Validation Indicator"
        Me.lblRepVal22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRepVal22.Location = New System.Drawing.Point(513, 7)
        Me.lblRepVal22.Name = "lblRepVal22"
        Me.lblRepVal22.Size = New System.Drawing.Size(67, 24)
        Me.lblRepVal22.TabIndex = 490
        Me.lblRepVal22.Text = "Reported Value"
        Me.lblDataElement22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDataElement22.Location = New System.Drawing.Point(392, 16)
        Me.lblDataElement22.Name = "lblDataElement22"
        Me.lblDataElement22.TabIndex = 489
        Me.lblDataElement22.Text = "Data Element"
        Me.Label40_seq.Location = New System.Drawing.Point(347, 229)
        Me.Label40_seq.Name = "Label40_seq"
        Me.Label40_seq.Size = New System.Drawing.Size(25, 19)
        Me.Label40_seq.TabIndex = 488
        Me.Label40_seq.Text = "Label1_ID"
        Me.Label40_seq.Visible = False
        Me.Label40_ID.Location = New System.Drawing.Point(647, 229)
        Me.Label40_ID.Name = "Label40_ID"
        Me.Label40_ID.Size = New System.Drawing.Size(24, NUM_OF_ELEMENTS_PAGE3)
        Me.Label40_ID.TabIndex = 487
        Me.Label40_ID.Text = "Label1_ID"
        Me.Label40_ID.Visible = False
        Me.ComboBox40.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox40.Location = New System.Drawing.Point(587, 229)
        Me.ComboBox40.MaxDropDownItems = 3
        Me.ComboBox40.Name = "ComboBox40"
        Me.ComboBox40.Size = New System.Drawing.Size(56, 21)
        Me.ComboBox40.TabIndex = 176
        Me.TextBox40.Enabled = False
        Me.TextBox40.Location = New System.Drawing.Point(507, 229)
        Me.TextBox40.Name = "TextBox40"
        Me.TextBox40.Size = New System.Drawing.Size(70, 20)
        Me.TextBox40.TabIndex = 485
        Me.TextBox40.Text = "TextBox40"
        Me.Label40.Location = New System.Drawing.Point(380, 229)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(125, 19)
        Me.Label40.TabIndex = 484
        Me.Label40.Text = "Label40"
        Me.Label39_seq.Location = New System.Drawing.Point(347, 208)
        Me.Label39_seq.Name = "Label39_seq"
        Me.Label39_seq.Size = New System.Drawing.Size(25, 19)
        Me.Label39_seq.TabIndex = 483
        Me.Label39_seq.Text = "Label84"
        Me.Label39_seq.Visible = False
        Me.Label38_seq.Location = New System.Drawing.Point(347, 187)
        Me.Label38_seq.Name = "Label38_seq"
        Me.Label38_seq.Size = New System.Drawing.Size(25, 19)
        Me.Label38_seq.TabIndex = 482
        Me.Label38_seq.Text = "Label1_ID"
        Me.Label38_seq.Visible = False
        Me.Label37_seq.Location = New System.Drawing.Point(347, 166)
        Me.Label37_seq.Name = "Label37_seq"
        Me.Label37_seq.Size = New System.Drawing.Size(25, 19)
        Me.Label37_seq.TabIndex = 481
        Me.Label37_seq.Text = "Label1_ID"
        Me.Label37_seq.Visible = False
        Me.Label36_seq.Location = New System.Drawing.Point(347, 146)
        Me.Label36_seq.Name = "Label36_seq"
        Me.Label36_seq.Size = New System.Drawing.Size(25, 19)
        Me.Label36_seq.TabIndex = 480
        Me.Label36_seq.Text = "Label1_ID"
        Me.Label36_seq.Visible = False
        Me.Label35_seq.Location = New System.Drawing.Point(347, 125)
        Me.Label35_seq.Name = "Label35_seq"
        Me.Label35_seq.Size = New System.Drawing.Size(25, 19)
        Me.Label35_seq.TabIndex = 479
        Me.Label35_seq.Text = "Label86"
        Me.Label35_seq.Visible = False
        Me.Label34_seq.Location = New System.Drawing.Point(347, 104)
        Me.Label34_seq.Name = "Label34_seq"
        Me.Label34_seq.Size = New System.Drawing.Size(25, 19)
        Me.Label34_seq.TabIndex = 478
        Me.Label34_seq.Text = "Label1_ID"
        Me.Label34_seq.Visible = False
        Me.Label33_seq.Location = New System.Drawing.Point(347, 83)
        Me.Label33_seq.Name = "Label33_seq"
        Me.Label33_seq.Size = New System.Drawing.Size(25, 19)
        Me.Label33_seq.TabIndex = 477
        Me.Label33_seq.Text = "Label1_ID"
        Me.Label33_seq.Visible = False
        Me.Label32_seq.Location = New System.Drawing.Point(347, 62)
        Me.Label32_seq.Name = "Label32_seq"
        Me.Label32_seq.Size = New System.Drawing.Size(25, 19)
        Me.Label32_seq.TabIndex = 476
        Me.Label32_seq.Text = "Label1_ID"
        Me.Label32_seq.Visible = False
        Me.Label31_seq.Location = New System.Drawing.Point(347, 42)
        Me.Label31_seq.Name = "Label31_seq"
        Me.Label31_seq.Size = New System.Drawing.Size(25, 19)
        Me.Label31_seq.TabIndex = 475
        Me.Label31_seq.Visible = False
        Me.Label39_ID.Location = New System.Drawing.Point(647, 208)
        Me.Label39_ID.Name = "Label39_ID"
        Me.Label39_ID.Size = New System.Drawing.Size(24, 16)
        Me.Label39_ID.TabIndex = 474
        Me.Label39_ID.Text = "Label84"
        Me.Label39_ID.Visible = False
        Me.Label38_ID.Location = New System.Drawing.Point(647, 187)
        Me.Label38_ID.Name = "Label38_ID"
        Me.Label38_ID.Size = New System.Drawing.Size(24, 18)
        Me.Label38_ID.TabIndex = 473
        Me.Label38_ID.Text = "Label1_ID"
        Me.Label38_ID.Visible = False
        Me.Label37_ID.Location = New System.Drawing.Point(647, 166)
        Me.Label37_ID.Name = "Label37_ID"
        Me.Label37_ID.Size = New System.Drawing.Size(24, NUM_OF_ELEMENTS_PAGE3)
        Me.Label37_ID.TabIndex = 472
        Me.Label37_ID.Text = "Label1_ID"
        Me.Label37_ID.Visible = False
        Me.Label36_ID.Location = New System.Drawing.Point(647, 146)
        Me.Label36_ID.Name = "Label36_ID"
        Me.Label36_ID.Size = New System.Drawing.Size(24, 14)
        Me.Label36_ID.TabIndex = 471
        Me.Label36_ID.Text = "Label1_ID"
        Me.Label36_ID.Visible = False
        Me.Label35_ID.Location = New System.Drawing.Point(647, 125)
        Me.Label35_ID.Name = "Label35_ID"
        Me.Label35_ID.Size = New System.Drawing.Size(24, NUM_OF_ELEMENTS_PAGE3)
        Me.Label35_ID.TabIndex = 470
        Me.Label35_ID.Text = "Label87"
        Me.Label35_ID.Visible = False
        Me.Label34_ID.Location = New System.Drawing.Point(647, 104)
        Me.Label34_ID.Name = "Label34_ID"
        Me.Label34_ID.Size = New System.Drawing.Size(24, 16)
        Me.Label34_ID.TabIndex = 469
        Me.Label34_ID.Text = "Label1_ID"
        Me.Label34_ID.Visible = False
        Me.Label33_ID.Location = New System.Drawing.Point(647, 83)
        Me.Label33_ID.Name = "Label33_ID"
        Me.Label33_ID.Size = New System.Drawing.Size(24, 17)
        Me.Label33_ID.TabIndex = 468
        Me.Label33_ID.Text = "Label1_ID"
        Me.Label33_ID.Visible = False
        Me.Label32_ID.Location = New System.Drawing.Point(647, 62)
        Me.Label32_ID.Name = "Label32_ID"
        Me.Label32_ID.Size = New System.Drawing.Size(24, 16)
        Me.Label32_ID.TabIndex = 467
        Me.Label32_ID.Text = "Label1_ID"
        Me.Label32_ID.Visible = False
        Me.Label31_ID.Location = New System.Drawing.Point(647, 42)
        Me.Label31_ID.Name = "Label31_ID"
        Me.Label31_ID.Size = New System.Drawing.Size(24, 16)
        Me.Label31_ID.TabIndex = 466
        Me.Label31_ID.Text = "Label31_ID"
        Me.Label31_ID.Visible = False
        Me.ComboBox31.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox31.Location = New System.Drawing.Point(587, 42)
        Me.ComboBox31.MaxDropDownItems = 3
        Me.ComboBox31.Name = "ComboBox31"
        Me.ComboBox31.Size = New System.Drawing.Size(56, 21)
        Me.ComboBox31.TabIndex = 140
        Me.TextBox31.Enabled = False
        Me.TextBox31.Location = New System.Drawing.Point(507, 42)
        Me.TextBox31.Name = "TextBox31"
        Me.TextBox31.Size = New System.Drawing.Size(70, 20)
        Me.TextBox31.TabIndex = 464
        Me.TextBox31.Text = "TextBox31"
        Me.Label31.Location = New System.Drawing.Point(380, 42)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(125, 19)
        Me.Label31.TabIndex = 439
        Me.Label31.Text = "Label31"
        Me.ComboBox32.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox32.Location = New System.Drawing.Point(587, 62)
        Me.ComboBox32.MaxDropDownItems = 3
        Me.ComboBox32.Name = "ComboBox32"
        Me.ComboBox32.Size = New System.Drawing.Size(56, 21)
        Me.ComboBox32.TabIndex = 144
        Me.TextBox32.Enabled = False
        Me.TextBox32.Location = New System.Drawing.Point(507, 62)
        Me.TextBox32.Name = "TextBox32"
        Me.TextBox32.Size = New System.Drawing.Size(70, 20)
        Me.TextBox32.TabIndex = 462
        Me.TextBox32.Text = "TextBox32"
        Me.Label32.Location = New System.Drawing.Point(380, 62)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(125, 19)
        Me.Label32.TabIndex = 440
        Me.Label32.Text = "Label32"
        Me.ComboBox33.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox33.Location = New System.Drawing.Point(587, 83)
        Me.ComboBox33.MaxDropDownItems = 3
        Me.ComboBox33.Name = "ComboBox33"
        Me.ComboBox33.Size = New System.Drawing.Size(56, 21)
        Me.ComboBox33.TabIndex = 148
        Me.TextBox33.Enabled = False
        Me.TextBox33.Location = New System.Drawing.Point(507, 83)
        Me.TextBox33.Name = "TextBox33"
        Me.TextBox33.Size = New System.Drawing.Size(70, 20)
        Me.TextBox33.TabIndex = 460
        Me.TextBox33.Text = "TextBox33"
        Me.Label33.Location = New System.Drawing.Point(380, 83)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(125, 19)
        Me.Label33.TabIndex = 441
        Me.Label33.Text = "Label33"
        Me.ComboBox34.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox34.Location = New System.Drawing.Point(587, 104)
        Me.ComboBox34.MaxDropDownItems = 3
        Me.ComboBox34.Name = "ComboBox34"
        Me.ComboBox34.Size = New System.Drawing.Size(56, 21)
        Me.ComboBox34.TabIndex = 152
        Me.TextBox34.Enabled = False
        Me.TextBox34.Location = New System.Drawing.Point(507, 104)
        Me.TextBox34.Name = "TextBox34"
        Me.TextBox34.Size = New System.Drawing.Size(70, 20)
        Me.TextBox34.TabIndex = 458
        Me.TextBox34.Text = "TextBox34"
    End Sub
End Class
