Partial Public Class frmDEVWorkSheet
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Me.Label34.Location = New System.Drawing.Point(40, 120)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(184, 23)
        Me.Label34.TabIndex = 33
        Me.Label34.Text = "Label34"
        Me.ComboBox35.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox35.Location = New System.Drawing.Point(304, 144)
        Me.ComboBox35.MaxDropDownItems = 3
        Me.ComboBox35.Name = "ComboBox35"
        Me.ComboBox35.Size = New System.Drawing.Size(80, 21)
        Me.ComboBox35.TabIndex = 198
        Me.TextBox35.Enabled = False
        Me.TextBox35.Location = New System.Drawing.Point(224, 144)
        Me.TextBox35.Name = "TextBox35"
        Me.TextBox35.Size = New System.Drawing.Size(72, 20)
        Me.TextBox35.TabIndex = 221
        Me.TextBox35.Text = "TextBox35"
        Me.Label35.Location = New System.Drawing.Point(40, 144)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(184, 23)
        Me.Label35.TabIndex = 34
        Me.Label35.Text = "Label35"
        Me.ComboBox36.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox36.Location = New System.Drawing.Point(304, 168)
        Me.ComboBox36.MaxDropDownItems = 3
        Me.ComboBox36.Name = "ComboBox36"
        Me.ComboBox36.Size = New System.Drawing.Size(80, 21)
        Me.ComboBox36.TabIndex = 202
        Me.TextBox36.Enabled = False
        Me.TextBox36.Location = New System.Drawing.Point(224, 168)
        Me.TextBox36.Name = "TextBox36"
        Me.TextBox36.Size = New System.Drawing.Size(72, 20)
        Me.TextBox36.TabIndex = 217
        Me.TextBox36.Text = "TextBox36"
        Me.Label36.Location = New System.Drawing.Point(40, 168)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(184, 23)
        Me.Label36.TabIndex = 35
        Me.Label36.Text = "Label36"
        Me.ComboBox37.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox37.Location = New System.Drawing.Point(304, 192)
        Me.ComboBox37.MaxDropDownItems = 3
        Me.ComboBox37.Name = "ComboBox37"
        Me.ComboBox37.Size = New System.Drawing.Size(80, 21)
        Me.ComboBox37.TabIndex = 206
        Me.TextBox37.Enabled = False
        Me.TextBox37.Location = New System.Drawing.Point(224, 192)
        Me.TextBox37.Name = "TextBox37"
        Me.TextBox37.Size = New System.Drawing.Size(72, 20)
        Me.TextBox37.TabIndex = 213
        Me.TextBox37.Text = "TextBox37"
        Me.Label37.Location = New System.Drawing.Point(40, 192)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(184, 23)
        Me.Label37.TabIndex = 36
        Me.Label37.Text = "Label37"
        Me.ComboBox38.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox38.Location = New System.Drawing.Point(304, 216)
        Me.ComboBox38.MaxDropDownItems = 3
        Me.ComboBox38.Name = "ComboBox38"
        Me.ComboBox38.Size = New System.Drawing.Size(80, 21)
        Me.ComboBox38.TabIndex = 210
        Me.TextBox38.Enabled = False
        Me.TextBox38.Location = New System.Drawing.Point(224, 216)
        Me.TextBox38.Name = "TextBox38"
        Me.TextBox38.Size = New System.Drawing.Size(72, 20)
        Me.TextBox38.TabIndex = 209
        Me.TextBox38.Text = "TextBox38"
        Me.Label38.Location = New System.Drawing.Point(40, 216)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(184, 23)
        Me.Label38.TabIndex = 37
        Me.Label38.Text = "Label38"
        Me.ComboBox39.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox39.Location = New System.Drawing.Point(304, 240)
        Me.ComboBox39.MaxDropDownItems = 3
        Me.ComboBox39.Name = "ComboBox39"
        Me.ComboBox39.Size = New System.Drawing.Size(80, 21)
        Me.ComboBox39.TabIndex = 214
        Me.TextBox39.Enabled = False
        Me.TextBox39.Location = New System.Drawing.Point(224, 240)
        Me.TextBox39.Name = "TextBox39"
        Me.TextBox39.Size = New System.Drawing.Size(72, 20)
        Me.TextBox39.TabIndex = 205
        Me.TextBox39.Text = "TextBox39"
        Me.Label39.Location = New System.Drawing.Point(40, 240)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(184, 23)
        Me.Label39.TabIndex = 38
        Me.Label39.Text = "Label39"
        Me.ComboBox40.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox40.Location = New System.Drawing.Point(304, 264)
        Me.ComboBox40.MaxDropDownItems = 3
        Me.ComboBox40.Name = "ComboBox40"
        Me.ComboBox40.Size = New System.Drawing.Size(80, 21)
        Me.ComboBox40.TabIndex = 218
        Me.TextBox40.Enabled = False
        Me.TextBox40.Location = New System.Drawing.Point(224, 264)
        Me.TextBox40.Name = "TextBox40"
        Me.TextBox40.Size = New System.Drawing.Size(72, 20)
        Me.TextBox40.TabIndex = 201
        Me.TextBox40.Text = "TextBox40"
        Me.Label40.Location = New System.Drawing.Point(40, 264)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(184, 23)
        Me.Label40.TabIndex = 39
        Me.Label40.Text = "Label40"
        Me.ComboBox41.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox41.Location = New System.Drawing.Point(304, 288)
        Me.ComboBox41.MaxDropDownItems = 3
        Me.ComboBox41.Name = "ComboBox41"
        Me.ComboBox41.Size = New System.Drawing.Size(80, 21)
        Me.ComboBox41.TabIndex = 222
        Me.TextBox41.Enabled = False
        Me.TextBox41.Location = New System.Drawing.Point(224, 288)
        Me.TextBox41.Name = "TextBox41"
        Me.TextBox41.Size = New System.Drawing.Size(72, 20)
        Me.TextBox41.TabIndex = 197
        Me.TextBox41.Text = "TextBox41"
        Me.Label41.Location = New System.Drawing.Point(40, 288)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(184, 23)
        Me.Label41.TabIndex = 40
        Me.Label41.Text = "Label41"
        Me.ComboBox42.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox42.Location = New System.Drawing.Point(304, 312)
        Me.ComboBox42.MaxDropDownItems = 3
        Me.ComboBox42.Name = "ComboBox42"
        Me.ComboBox42.Size = New System.Drawing.Size(80, 21)
        Me.ComboBox42.TabIndex = 226
        Me.TextBox42.Enabled = False
        Me.TextBox42.Location = New System.Drawing.Point(224, 312)
        Me.TextBox42.Name = "TextBox42"
        Me.TextBox42.Size = New System.Drawing.Size(72, 20)
        Me.TextBox42.TabIndex = 193
        Me.TextBox42.Text = "TextBox42"
        Me.Label42.Location = New System.Drawing.Point(40, 312)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(184, 23)
        Me.Label42.TabIndex = 41
        Me.Label42.Text = "Label42"
        Me.ComboBox43.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox43.Location = New System.Drawing.Point(304, 336)
        Me.ComboBox43.MaxDropDownItems = 3
        Me.ComboBox43.Name = "ComboBox43"
        Me.ComboBox43.Size = New System.Drawing.Size(80, 21)
        Me.ComboBox43.TabIndex = 230
        Me.TextBox43.Enabled = False
        Me.TextBox43.Location = New System.Drawing.Point(224, 336)
        Me.TextBox43.Name = "TextBox43"
        Me.TextBox43.Size = New System.Drawing.Size(72, 20)
        Me.TextBox43.TabIndex = 189
        Me.TextBox43.Text = "TextBox43"
        Me.Label43.Location = New System.Drawing.Point(40, 336)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(184, 23)
        Me.Label43.TabIndex = 42
        Me.Label43.Text = "Label43"
        Me.ComboBox44.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox44.Location = New System.Drawing.Point(304, 360)
        Me.ComboBox44.MaxDropDownItems = 3
        Me.ComboBox44.Name = "ComboBox44"
        Me.ComboBox44.Size = New System.Drawing.Size(80, 21)
        Me.ComboBox44.TabIndex = 234
        Me.TextBox44.Enabled = False
        Me.TextBox44.Location = New System.Drawing.Point(224, 360)
        Me.TextBox44.Name = "TextBox44"
        Me.TextBox44.Size = New System.Drawing.Size(72, 20)
        Me.TextBox44.TabIndex = 185
        Me.TextBox44.Text = "TextBox44"
        Me.Label44.Location = New System.Drawing.Point(40, 360)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(184, 23)
        Me.Label44.TabIndex = 43
        Me.Label44.Text = "Label44"
        Me.ComboBox45.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox45.Location = New System.Drawing.Point(304, 384)
        Me.ComboBox45.MaxDropDownItems = 3
        Me.ComboBox45.Name = "ComboBox45"
        Me.ComboBox45.Size = New System.Drawing.Size(80, 21)
        Me.ComboBox45.TabIndex = 238
        Me.TextBox45.Enabled = False
        Me.TextBox45.Location = New System.Drawing.Point(224, 384)
        Me.TextBox45.Name = "TextBox45"
        Me.TextBox45.Size = New System.Drawing.Size(72, 20)
        Me.TextBox45.TabIndex = 181
        Me.TextBox45.Text = "TextBox45"
        Me.Label45.Location = New System.Drawing.Point(40, 384)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(184, 23)
        Me.Label45.TabIndex = 44
        Me.Label45.Text = "Label45"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Label76_ID)
        Me.TabPage3.Controls.Add(Me.ComboBox76)
        Me.TabPage3.Controls.Add(Me.TextBox76)
        Me.TabPage3.Controls.Add(Me.Label76_seq)
        Me.TabPage3.Controls.Add(Me.Label76)
        Me.TabPage3.Controls.Add(Me.lblValInd6)
        Me.TabPage3.Controls.Add(Me.lblRepVal6)
        Me.TabPage3.Controls.Add(Me.lblDataElem6)
        Me.TabPage3.Controls.Add(Me.Label75_seq)
        Me.TabPage3.Controls.Add(Me.Label74_seq)
        Me.TabPage3.Controls.Add(Me.Label73_seq)
        Me.TabPage3.Controls.Add(Me.Label72_seq)
        Me.TabPage3.Controls.Add(Me.Label71_seq)
        Me.TabPage3.Controls.Add(Me.Label70_seq)
        Me.TabPage3.Controls.Add(Me.Label69_seq)
        Me.TabPage3.Controls.Add(Me.Label68_seq)
        Me.TabPage3.Controls.Add(Me.Label67_seq)
        Me.TabPage3.Controls.Add(Me.Label66_seq)
        Me.TabPage3.Controls.Add(Me.Label65_seq)
        Me.TabPage3.Controls.Add(Me.Label64_seq)
        Me.TabPage3.Controls.Add(Me.Label63_seq)
        Me.TabPage3.Controls.Add(Me.Label62_seq)
        Me.TabPage3.Controls.Add(Me.Label61_seq)
        Me.TabPage3.Controls.Add(Me.Label75_ID)
        Me.TabPage3.Controls.Add(Me.Label74_ID)
        Me.TabPage3.Controls.Add(Me.Label73_ID)
        Me.TabPage3.Controls.Add(Me.Label72_ID)
        Me.TabPage3.Controls.Add(Me.Label71_ID)
        Me.TabPage3.Controls.Add(Me.Label70_ID)
        Me.TabPage3.Controls.Add(Me.Label69_ID)
        Me.TabPage3.Controls.Add(Me.Label68_ID)
        Me.TabPage3.Controls.Add(Me.Label67_ID)
        Me.TabPage3.Controls.Add(Me.Label66_ID)
        Me.TabPage3.Controls.Add(Me.Label65_ID)
        Me.TabPage3.Controls.Add(Me.Label64_ID)
        Me.TabPage3.Controls.Add(Me.Label63_ID)
        Me.TabPage3.Controls.Add(Me.Label62_ID)
        Me.TabPage3.Controls.Add(Me.Label61_ID)
        Me.TabPage3.Controls.Add(Me.lblComments)
        Me.TabPage3.Controls.Add(Me.lblValInd)
        Me.TabPage3.Controls.Add(Me.lblRepVal5)
        Me.TabPage3.Controls.Add(Me.lblDataElem5)
        Me.TabPage3.Controls.Add(Me.txtRecordComments)
        Me.TabPage3.Controls.Add(Me.ComboBox61)
        Me.TabPage3.Controls.Add(Me.TextBox61)
        Me.TabPage3.Controls.Add(Me.Label61)
        Me.TabPage3.Controls.Add(Me.ComboBox62)
        Me.TabPage3.Controls.Add(Me.TextBox62)
        Me.TabPage3.Controls.Add(Me.Label62)
        Me.TabPage3.Controls.Add(Me.ComboBox63)
        Me.TabPage3.Controls.Add(Me.TextBox63)
        Me.TabPage3.Controls.Add(Me.Label63)
        Me.TabPage3.Controls.Add(Me.ComboBox64)
        Me.TabPage3.Controls.Add(Me.TextBox64)
        Me.TabPage3.Controls.Add(Me.Label64)
        Me.TabPage3.Controls.Add(Me.ComboBox65)
        Me.TabPage3.Controls.Add(Me.TextBox65)
        Me.TabPage3.Controls.Add(Me.Label65)
        Me.TabPage3.Controls.Add(Me.ComboBox66)
        Me.TabPage3.Controls.Add(Me.TextBox66)
        Me.TabPage3.Controls.Add(Me.Label66)
        Me.TabPage3.Controls.Add(Me.ComboBox67)
        Me.TabPage3.Controls.Add(Me.TextBox67)
        Me.TabPage3.Controls.Add(Me.Label67)
        Me.TabPage3.Controls.Add(Me.ComboBox68)
        Me.TabPage3.Controls.Add(Me.TextBox68)
        Me.TabPage3.Controls.Add(Me.Label68)
        Me.TabPage3.Controls.Add(Me.ComboBox69)
        Me.TabPage3.Controls.Add(Me.TextBox69)
        Me.TabPage3.Controls.Add(Me.Label69)
        Me.TabPage3.Controls.Add(Me.ComboBox70)
        Me.TabPage3.Controls.Add(Me.TextBox70)
        Me.TabPage3.Controls.Add(Me.Label70)
        Me.TabPage3.Controls.Add(Me.ComboBox71)
        Me.TabPage3.Controls.Add(Me.TextBox71)
        Me.TabPage3.Controls.Add(Me.Label71)
        Me.TabPage3.Controls.Add(Me.ComboBox72)
        Me.TabPage3.Controls.Add(Me.TextBox72)
        Me.TabPage3.Controls.Add(Me.Label72)
        Me.TabPage3.Controls.Add(Me.ComboBox73)
        Me.TabPage3.Controls.Add(Me.TextBox73)
        Me.TabPage3.Controls.Add(Me.Label73)
        Me.TabPage3.Controls.Add(Me.ComboBox74)
        Me.TabPage3.Controls.Add(Me.TextBox74)
        Me.TabPage3.Controls.Add(Me.Label74)
        Me.TabPage3.Controls.Add(Me.ComboBox75)
        Me.TabPage3.Controls.Add(Me.TextBox75)
        Me.TabPage3.Controls.Add(Me.Label75)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(800, 414)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "61 - 75"
        '
        'Label76_ID
        '
        Me.Label76_ID.Location = New System.Drawing.Point(736, 48)
        Me.Label76_ID.Name = "Label76_ID"
        Me.Label76_ID.Size = New System.Drawing.Size(28, 19)
        Me.Label76_ID.TabIndex = 402
        Me.Label76_ID.Text = "Label1_ID"
        Me.Label76_ID.Visible = False
        '
        'ComboBox76
        '
        Me.ComboBox76.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox76.Location = New System.Drawing.Point(664, 48)
        Me.ComboBox76.MaxDropDownItems = 3
        Me.ComboBox76.Name = "ComboBox76"
        Me.ComboBox76.Size = New System.Drawing.Size(72, 21)
        Me.ComboBox76.TabIndex = 362
        '
        'TextBox76
        '
        Me.TextBox76.Enabled = False
        Me.TextBox76.Location = New System.Drawing.Point(576, 48)
        Me.TextBox76.Name = "TextBox76"
        Me.TextBox76.Size = New System.Drawing.Size(72, 20)
        Me.TextBox76.TabIndex = 400
        Me.TextBox76.Text = "TextBox76"
        '
        'Label76_seq
        '
        Me.Label76_seq.Location = New System.Drawing.Point(416, 48)
        Me.Label76_seq.Name = "Label76_seq"
        Me.Label76_seq.Size = New System.Drawing.Size(29, 19)
        Me.Label76_seq.TabIndex = 399
        Me.Label76_seq.Text = "Label76_Seq"
        Me.Label76_seq.Visible = False
        '
        'Label76
        '
        Me.Label76.Location = New System.Drawing.Point(448, 48)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(120, 27)
        Me.Label76.TabIndex = 398
        Me.Label76.Text = "Label76"
        '
        'lblValInd6
        '
        Me.lblValInd6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblValInd6.Location = New System.Drawing.Point(672, 8)
        Me.lblValInd6.Name = "lblValInd6"
        Me.lblValInd6.Size = New System.Drawing.Size(64, 32)
        Me.lblValInd6.TabIndex = 397
        Me.lblValInd6.Text = "Validation Indicator"
        '
        'lblRepVal6
        '
        Me.lblRepVal6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRepVal6.Location = New System.Drawing.Point(576, 8)
        Me.lblRepVal6.Name = "lblRepVal6"
        Me.lblRepVal6.Size = New System.Drawing.Size(88, 28)
        Me.lblRepVal6.TabIndex = 396
        Me.lblRepVal6.Text = "Reported Value"
        '
        'lblDataElem6
        '
        Me.lblDataElem6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDataElem6.Location = New System.Drawing.Point(448, 8)
        Me.lblDataElem6.Name = "lblDataElem6"
        Me.lblDataElem6.Size = New System.Drawing.Size(96, 27)
        Me.lblDataElem6.TabIndex = 395
        Me.lblDataElem6.Text = "Data Element"
        '
        'Label75_seq
        '
        Me.Label75_seq.Location = New System.Drawing.Point(16, 384)
        Me.Label75_seq.Name = "Label75_seq"
        Me.Label75_seq.Size = New System.Drawing.Size(24, 16)
        Me.Label75_seq.TabIndex = 394
        Me.Label75_seq.Text = "Label1_ID"
        Me.Label75_seq.Visible = False
        '
        'Label74_seq
        '
        Me.Label74_seq.Location = New System.Drawing.Point(16, 360)
        Me.Label74_seq.Name = "Label74_seq"
        Me.Label74_seq.Size = New System.Drawing.Size(24, 16)
        Me.Label74_seq.TabIndex = 393
        Me.Label74_seq.Text = "Label1_ID"
        Me.Label74_seq.Visible = False
        '
        'Label73_seq
        '
        Me.Label73_seq.Location = New System.Drawing.Point(16, 336)
        Me.Label73_seq.Name = "Label73_seq"
        Me.Label73_seq.Size = New System.Drawing.Size(24, 16)
        Me.Label73_seq.TabIndex = 392
        Me.Label73_seq.Text = "Label79"
        Me.Label73_seq.Visible = False
        '
        'Label72_seq
        '
        Me.Label72_seq.Location = New System.Drawing.Point(16, 312)
        Me.Label72_seq.Name = "Label72_seq"
        Me.Label72_seq.Size = New System.Drawing.Size(24, 16)
        Me.Label72_seq.TabIndex = 391
        Me.Label72_seq.Text = "Label1_ID"
        Me.Label72_seq.Visible = False
        '
        'Label71_seq
        '
        Me.Label71_seq.Location = New System.Drawing.Point(16, 288)
        Me.Label71_seq.Name = "Label71_seq"
        Me.Label71_seq.Size = New System.Drawing.Size(24, 16)
        Me.Label71_seq.TabIndex = 390
        Me.Label71_seq.Text = "Label1_ID"
        Me.Label71_seq.Visible = False
        '
        'Label70_seq
        '
        Me.Label70_seq.Location = New System.Drawing.Point(16, 264)
        Me.Label70_seq.Name = "Label70_seq"
        Me.Label70_seq.Size = New System.Drawing.Size(24, 16)
        Me.Label70_seq.TabIndex = 389
        Me.Label70_seq.Text = "Label1_ID"
        Me.Label70_seq.Visible = False
        '
        'Label69_seq
        '
        Me.Label69_seq.Location = New System.Drawing.Point(16, 240)
        Me.Label69_seq.Name = "Label69_seq"
        Me.Label69_seq.Size = New System.Drawing.Size(24, 16)
        Me.Label69_seq.TabIndex = 388
        Me.Label69_seq.Text = "Label84"
        Me.Label69_seq.Visible = False
        '
        'Label68_seq
        '
        Me.Label68_seq.Location = New System.Drawing.Point(16, 216)
        Me.Label68_seq.Name = "Label68_seq"
        Me.Label68_seq.Size = New System.Drawing.Size(24, 16)
        Me.Label68_seq.TabIndex = 387
        Me.Label68_seq.Text = "Label1_ID"
        Me.Label68_seq.Visible = False
        '
        'Label67_seq
        '
        Me.Label67_seq.Location = New System.Drawing.Point(16, 192)
        Me.Label67_seq.Name = "Label67_seq"
        Me.Label67_seq.Size = New System.Drawing.Size(24, 16)
        Me.Label67_seq.TabIndex = 386
        Me.Label67_seq.Text = "Label1_ID"
        Me.Label67_seq.Visible = False
        '
        'Label66_seq
        '
        Me.Label66_seq.Location = New System.Drawing.Point(16, 168)
        Me.Label66_seq.Name = "Label66_seq"
        Me.Label66_seq.Size = New System.Drawing.Size(24, 16)
        Me.Label66_seq.TabIndex = 385
        Me.Label66_seq.Text = "Label1_ID"
        Me.Label66_seq.Visible = False
        '
        'Label65_seq
        '
        Me.Label65_seq.Location = New System.Drawing.Point(16, 144)
        Me.Label65_seq.Name = "Label65_seq"
        Me.Label65_seq.Size = New System.Drawing.Size(24, 16)
        Me.Label65_seq.TabIndex = 384
        Me.Label65_seq.Text = "Label86"
        Me.Label65_seq.Visible = False
        '
        'Label64_seq
        '
        Me.Label64_seq.Location = New System.Drawing.Point(16, 120)
        Me.Label64_seq.Name = "Label64_seq"
        Me.Label64_seq.Size = New System.Drawing.Size(24, 16)
        Me.Label64_seq.TabIndex = 383
        Me.Label64_seq.Text = "Label1_ID"
        Me.Label64_seq.Visible = False
        '
        'Label63_seq
        '
        Me.Label63_seq.Location = New System.Drawing.Point(16, 96)
        Me.Label63_seq.Name = "Label63_seq"
        Me.Label63_seq.Size = New System.Drawing.Size(24, 16)
        Me.Label63_seq.TabIndex = 382
        Me.Label63_seq.Text = "Label1_ID"
        Me.Label63_seq.Visible = False
        '
        'Label62_seq
        '
        Me.Label62_seq.Location = New System.Drawing.Point(16, 72)
        Me.Label62_seq.Name = "Label62_seq"
        Me.Label62_seq.Size = New System.Drawing.Size(24, 16)
        Me.Label62_seq.TabIndex = 381
        Me.Label62_seq.Text = "Label1_ID"
        Me.Label62_seq.Visible = False
        '
        'Label61_seq
        '
        Me.Label61_seq.Location = New System.Drawing.Point(16, 48)
        Me.Label61_seq.Name = "Label61_seq"
        Me.Label61_seq.Size = New System.Drawing.Size(24, 16)
        Me.Label61_seq.TabIndex = 380
        Me.Label61_seq.Visible = False
        '
        'Label75_ID
        '
        Me.Label75_ID.Location = New System.Drawing.Point(368, 384)
        Me.Label75_ID.Name = "Label75_ID"
        Me.Label75_ID.Size = New System.Drawing.Size(24, 16)
        Me.Label75_ID.TabIndex = 379
        Me.Label75_ID.Text = "Label1_ID"
        Me.Label75_ID.Visible = False
        '
        'Label74_ID
        '
        Me.Label74_ID.Location = New System.Drawing.Point(368, 360)
        Me.Label74_ID.Name = "Label74_ID"
        Me.Label74_ID.Size = New System.Drawing.Size(24, 16)
        Me.Label74_ID.TabIndex = 378
        Me.Label74_ID.Text = "Label1_ID"
        Me.Label74_ID.Visible = False
        '
        'Label73_ID
        '
        Me.Label73_ID.Location = New System.Drawing.Point(368, 336)
        Me.Label73_ID.Name = "Label73_ID"
        Me.Label73_ID.Size = New System.Drawing.Size(24, 16)
        Me.Label73_ID.TabIndex = 377
        Me.Label73_ID.Text = "Label79"
        Me.Label73_ID.Visible = False
        '
        'Label72_ID
        '
        Me.Label72_ID.Location = New System.Drawing.Point(368, 320)
        Me.Label72_ID.Name = "Label72_ID"
        Me.Label72_ID.Size = New System.Drawing.Size(24, 16)
        Me.Label72_ID.TabIndex = 376
        Me.Label72_ID.Text = "Label1_ID"
        Me.Label72_ID.Visible = False
        '
        'Label71_ID
        '
        Me.Label71_ID.Location = New System.Drawing.Point(368, 288)
        Me.Label71_ID.Name = "Label71_ID"
        Me.Label71_ID.Size = New System.Drawing.Size(24, 16)
        Me.Label71_ID.TabIndex = 375
        Me.Label71_ID.Text = "Label1_ID"
        Me.Label71_ID.Visible = False
        '
        'Label70_ID
        '
        Me.Label70_ID.Location = New System.Drawing.Point(368, 264)
        Me.Label70_ID.Name = "Label70_ID"
        Me.Label70_ID.Size = New System.Drawing.Size(24, 16)
        Me.Label70_ID.TabIndex = 374
        Me.Label70_ID.Text = "Label1_ID"
        Me.Label70_ID.Visible = False
        '
        'Label69_ID
        '
        Me.Label69_ID.Location = New System.Drawing.Point(368, 240)
        Me.Label69_ID.Name = "Label69_ID"
        Me.Label69_ID.Size = New System.Drawing.Size(24, 16)
        Me.Label69_ID.TabIndex = 373
        Me.Label69_ID.Text = "Label84"
        Me.Label69_ID.Visible = False
        '
        'Label68_ID
        '
        Me.Label68_ID.Location = New System.Drawing.Point(368, 216)
        Me.Label68_ID.Name = "Label68_ID"
        Me.Label68_ID.Size = New System.Drawing.Size(24, 16)
        Me.Label68_ID.TabIndex = 372
        Me.Label68_ID.Text = "Label1_ID"
        Me.Label68_ID.Visible = False
        '
        'Label67_ID
        '
        Me.Label67_ID.Location = New System.Drawing.Point(368, 192)
        Me.Label67_ID.Name = "Label67_ID"
        Me.Label67_ID.Size = New System.Drawing.Size(24, 16)
        Me.Label67_ID.TabIndex = 371
        Me.Label67_ID.Text = "Label1_ID"
        Me.Label67_ID.Visible = False
        '
        'Label66_ID
        '
        Me.Label66_ID.Location = New System.Drawing.Point(368, 168)
        Me.Label66_ID.Name = "Label66_ID"
        Me.Label66_ID.Size = New System.Drawing.Size(24, 16)
        Me.Label66_ID.TabIndex = 370
        Me.Label66_ID.Text = "Label1_ID"
        Me.Label66_ID.Visible = False
        '
        'Label65_ID
        '
        Me.Label65_ID.Location = New System.Drawing.Point(368, 152)
        Me.Label65_ID.Name = "Label65_ID"
        Me.Label65_ID.Size = New System.Drawing.Size(24, 16)
        Me.Label65_ID.TabIndex = 369
        Me.Label65_ID.Text = "Label87"
        Me.Label65_ID.Visible = False
        '
        'Label64_ID
        '
        Me.Label64_ID.Location = New System.Drawing.Point(368, 128)
        Me.Label64_ID.Name = "Label64_ID"
        Me.Label64_ID.Size = New System.Drawing.Size(24, 16)
        Me.Label64_ID.TabIndex = 368
        Me.Label64_ID.Text = "Label1_ID"
        Me.Label64_ID.Visible = False
        '
        'Label63_ID
        '
        Me.Label63_ID.Location = New System.Drawing.Point(368, 96)
        Me.Label63_ID.Name = "Label63_ID"
        Me.Label63_ID.Size = New System.Drawing.Size(24, 16)
        Me.Label63_ID.TabIndex = 367
        Me.Label63_ID.Text = "Label1_ID"
        Me.Label63_ID.Visible = False
        '
        'Label62_ID
        '
        Me.Label62_ID.Location = New System.Drawing.Point(368, 72)
        Me.Label62_ID.Name = "Label62_ID"
        Me.Label62_ID.Size = New System.Drawing.Size(24, 16)
        Me.Label62_ID.TabIndex = 366
        Me.Label62_ID.Text = "Label1_ID"
        Me.Label62_ID.Visible = False
        '
        'Label61_ID
        '
        Me.Label61_ID.Location = New System.Drawing.Point(368, 48)
        Me.Label61_ID.Name = "Label61_ID"
        Me.Label61_ID.Size = New System.Drawing.Size(24, 16)
        Me.Label61_ID.TabIndex = 365
        Me.Label61_ID.Text = "Label31_ID"
        Me.Label61_ID.Visible = False
        '
        'lblComments
        '
        Me.lblComments.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblComments.Location = New System.Drawing.Point(416, 112)
        Me.lblComments.Name = "lblComments"
        Me.lblComments.TabIndex = 364
        Me.lblComments.Text = "Comments"
        '
        'lblValInd
        '
        Me.lblValInd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblValInd.Location = New System.Drawing.Point(296, 8)
        Me.lblValInd.Name = "lblValInd"
        Me.lblValInd.Size = New System.Drawing.Size(80, 32)
        Me.lblValInd.TabIndex = 363
        Me.lblValInd.Text = "Validation Indicator"
        '
        'lblRepVal5
        '
        Me.lblRepVal5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRepVal5.Location = New System.Drawing.Point(208, 8)
        Me.lblRepVal5.Name = "lblRepVal5"
        Me.lblRepVal5.Size = New System.Drawing.Size(80, 24)
        Me.lblRepVal5.TabIndex = 362
        Me.lblRepVal5.Text = "Reported Value"
        '
        'lblDataElem5
        '
        Me.lblDataElem5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDataElem5.Location = New System.Drawing.Point(40, 8)
        Me.lblDataElem5.Name = "lblDataElem5"
        Me.lblDataElem5.TabIndex = 361
        Me.lblDataElem5.Text = "Data Element"
        '
        'txtRecordComments
        '
        Me.txtRecordComments.Location = New System.Drawing.Point(416, 144)
        Me.txtRecordComments.Multiline = True
        Me.txtRecordComments.Name = "txtRecordComments"
        Me.txtRecordComments.Size = New System.Drawing.Size(328, 256)
        Me.txtRecordComments.TabIndex = 366
        Me.txtRecordComments.Text = ""
        '
        'ComboBox61
        '
        Me.ComboBox61.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox61.Location = New System.Drawing.Point(296, 48)
        Me.ComboBox61.MaxDropDownItems = 3
        Me.ComboBox61.Name = "ComboBox61"
        Me.ComboBox61.Size = New System.Drawing.Size(64, 21)
        Me.ComboBox61.TabIndex = 302
        '
        'TextBox61
        '
        Me.TextBox61.Enabled = False
        Me.TextBox61.Location = New System.Drawing.Point(208, 48)
        Me.TextBox61.Name = "TextBox61"
        Me.TextBox61.Size = New System.Drawing.Size(72, 20)
        Me.TextBox61.TabIndex = 357
        Me.TextBox61.Text = "TextBox61"
        '
        'Label61
        '
        Me.Label61.Location = New System.Drawing.Point(48, 48)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(152, 23)
        Me.Label61.TabIndex = 60
        Me.Label61.Text = "Label61"
        '
        'ComboBox62
        '
        Me.ComboBox62.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox62.Location = New System.Drawing.Point(296, 72)
        Me.ComboBox62.MaxDropDownItems = 3
        Me.ComboBox62.Name = "ComboBox62"
        Me.ComboBox62.Size = New System.Drawing.Size(64, 21)
        Me.ComboBox62.TabIndex = 306
        '
        'TextBox62
        '
        Me.TextBox62.Enabled = False
        Me.TextBox62.Location = New System.Drawing.Point(208, 72)
        Me.TextBox62.Name = "TextBox62"
        Me.TextBox62.Size = New System.Drawing.Size(72, 20)
        Me.TextBox62.TabIndex = 353
        Me.TextBox62.Text = "TextBox62"
        '
        'Label62
        '
        Me.Label62.Location = New System.Drawing.Point(48, 72)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(152, 23)
        Me.Label62.TabIndex = 61
        Me.Label62.Text = "Label62"
        '
        'ComboBox63
        '
        Me.ComboBox63.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox63.Location = New System.Drawing.Point(296, 96)
        Me.ComboBox63.MaxDropDownItems = 3
        Me.ComboBox63.Name = "ComboBox63"
        Me.ComboBox63.Size = New System.Drawing.Size(64, 21)
        Me.ComboBox63.TabIndex = 310
        '
        'TextBox63
        '
        Me.TextBox63.Enabled = False
        Me.TextBox63.Location = New System.Drawing.Point(208, 96)
        Me.TextBox63.Name = "TextBox63"
        Me.TextBox63.Size = New System.Drawing.Size(72, 20)
        Me.TextBox63.TabIndex = 349
        Me.TextBox63.Text = "TextBox63"
        '
        'Label63
        '
        Me.Label63.Location = New System.Drawing.Point(48, 96)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(152, 23)
        Me.Label63.TabIndex = 62
        Me.Label63.Text = "Label63"
        '
        'ComboBox64
        '
        Me.ComboBox64.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox64.Location = New System.Drawing.Point(296, 120)
        Me.ComboBox64.MaxDropDownItems = 3
        Me.ComboBox64.Name = "ComboBox64"
        Me.ComboBox64.Size = New System.Drawing.Size(64, 21)
        Me.ComboBox64.TabIndex = 314
        '
        'TextBox64
        '
        Me.TextBox64.Enabled = False
        Me.TextBox64.Location = New System.Drawing.Point(208, 120)
        Me.TextBox64.Name = "TextBox64"
        Me.TextBox64.Size = New System.Drawing.Size(72, 20)
        Me.TextBox64.TabIndex = 345
        Me.TextBox64.Text = "TextBox64"
        '
        'Label64
        '
        Me.Label64.Location = New System.Drawing.Point(48, 120)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(152, 23)
        Me.Label64.TabIndex = 63
        Me.Label64.Text = "Label64"
        '
        'ComboBox65
        '
        Me.ComboBox65.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox65.Location = New System.Drawing.Point(296, 144)
        Me.ComboBox65.MaxDropDownItems = 3
        Me.ComboBox65.Name = "ComboBox65"
    End Sub

End Class
