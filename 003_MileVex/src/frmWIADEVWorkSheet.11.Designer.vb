Partial Public Class frmWIADEVWorkSheet
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart4()
        '
        'Label34
        '
        Me.Label34.Location = New System.Drawing.Point(380, 104)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(125, 19)
        Me.Label34.TabIndex = 442
        Me.Label34.Text = "Label34"
        '
        'ComboBox35
        '
        Me.ComboBox35.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox35.Location = New System.Drawing.Point(587, 125)
        Me.ComboBox35.MaxDropDownItems = 3
        Me.ComboBox35.Name = "ComboBox35"
        Me.ComboBox35.Size = New System.Drawing.Size(56, 21)
        Me.ComboBox35.TabIndex = 156
        '
        'TextBox35
        '
        Me.TextBox35.Enabled = False
        Me.TextBox35.Location = New System.Drawing.Point(507, 125)
        Me.TextBox35.Name = "TextBox35"
        Me.TextBox35.Size = New System.Drawing.Size(70, 20)
        Me.TextBox35.TabIndex = 456
        Me.TextBox35.Text = "TextBox35"
        '
        'Label35
        '
        Me.Label35.Location = New System.Drawing.Point(380, 125)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(125, 19)
        Me.Label35.TabIndex = 443
        Me.Label35.Text = "Label35"
        '
        'ComboBox36
        '
        Me.ComboBox36.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox36.Location = New System.Drawing.Point(587, 146)
        Me.ComboBox36.MaxDropDownItems = 3
        Me.ComboBox36.Name = "ComboBox36"
        Me.ComboBox36.Size = New System.Drawing.Size(56, 21)
        Me.ComboBox36.TabIndex = 160
        '
        'TextBox36
        '
        Me.TextBox36.Enabled = False
        Me.TextBox36.Location = New System.Drawing.Point(507, 146)
        Me.TextBox36.Name = "TextBox36"
        Me.TextBox36.Size = New System.Drawing.Size(70, 20)
        Me.TextBox36.TabIndex = 454
        Me.TextBox36.Text = "TextBox36"
        '
        'Label36
        '
        Me.Label36.Location = New System.Drawing.Point(380, 146)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(125, 19)
        Me.Label36.TabIndex = 444
        Me.Label36.Text = "Label36"
        '
        'ComboBox37
        '
        Me.ComboBox37.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox37.Location = New System.Drawing.Point(587, 166)
        Me.ComboBox37.MaxDropDownItems = 3
        Me.ComboBox37.Name = "ComboBox37"
        Me.ComboBox37.Size = New System.Drawing.Size(56, 21)
        Me.ComboBox37.TabIndex = 164
        '
        'TextBox37
        '
        Me.TextBox37.Enabled = False
        Me.TextBox37.Location = New System.Drawing.Point(507, 166)
        Me.TextBox37.Name = "TextBox37"
        Me.TextBox37.Size = New System.Drawing.Size(70, 20)
        Me.TextBox37.TabIndex = 452
        Me.TextBox37.Text = "TextBox37"
        '
        'Label37
        '
        Me.Label37.Location = New System.Drawing.Point(380, 166)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(125, 19)
        Me.Label37.TabIndex = 445
        Me.Label37.Text = "Label37"
        '
        'ComboBox38
        '
        Me.ComboBox38.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox38.Location = New System.Drawing.Point(587, 187)
        Me.ComboBox38.MaxDropDownItems = 3
        Me.ComboBox38.Name = "ComboBox38"
        Me.ComboBox38.Size = New System.Drawing.Size(56, 21)
        Me.ComboBox38.TabIndex = 168
        '
        'TextBox38
        '
        Me.TextBox38.Enabled = False
        Me.TextBox38.Location = New System.Drawing.Point(507, 187)
        Me.TextBox38.Name = "TextBox38"
        Me.TextBox38.Size = New System.Drawing.Size(70, 20)
        Me.TextBox38.TabIndex = 450
        Me.TextBox38.Text = "TextBox38"
        '
        'Label38
        '
        Me.Label38.Location = New System.Drawing.Point(380, 187)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(125, 19)
        Me.Label38.TabIndex = 446
        Me.Label38.Text = "Label38"
        '
        'ComboBox39
        '
        Me.ComboBox39.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox39.Location = New System.Drawing.Point(587, 208)
        Me.ComboBox39.MaxDropDownItems = 3
        Me.ComboBox39.Name = "ComboBox39"
        Me.ComboBox39.Size = New System.Drawing.Size(56, 21)
        Me.ComboBox39.TabIndex = 172
        '
        'TextBox39
        '
        Me.TextBox39.Enabled = False
        Me.TextBox39.Location = New System.Drawing.Point(507, 208)
        Me.TextBox39.Name = "TextBox39"
        Me.TextBox39.Size = New System.Drawing.Size(70, 20)
        Me.TextBox39.TabIndex = 448
        Me.TextBox39.Text = "TextBox39"
        '
        'Label39
        '
        Me.Label39.Location = New System.Drawing.Point(380, 208)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(125, 19)
        Me.Label39.TabIndex = 447
        Me.Label39.Text = "Label39"
        '
        'Label30_seq
        '
        Me.Label30_seq.Location = New System.Drawing.Point(7, 229)
        Me.Label30_seq.Name = "Label30_seq"
        Me.Label30_seq.Size = New System.Drawing.Size(25, 19)
        Me.Label30_seq.TabIndex = 438
        Me.Label30_seq.Text = "Label1_ID"
        Me.Label30_seq.Visible = False
        '
        'Label29_seq
        '
        Me.Label29_seq.Location = New System.Drawing.Point(7, 208)
        Me.Label29_seq.Name = "Label29_seq"
        Me.Label29_seq.Size = New System.Drawing.Size(25, 19)
        Me.Label29_seq.TabIndex = 437
        Me.Label29_seq.Text = "Label1_ID"
        Me.Label29_seq.Visible = False
        '
        'Label28_seq
        '
        Me.Label28_seq.Location = New System.Drawing.Point(7, 187)
        Me.Label28_seq.Name = "Label28_seq"
        Me.Label28_seq.Size = New System.Drawing.Size(25, 19)
        Me.Label28_seq.TabIndex = 436
        Me.Label28_seq.Text = "Label79"
        Me.Label28_seq.Visible = False
        '
        'Label27_seq
        '
        Me.Label27_seq.Location = New System.Drawing.Point(7, 166)
        Me.Label27_seq.Name = "Label27_seq"
        Me.Label27_seq.Size = New System.Drawing.Size(25, 19)
        Me.Label27_seq.TabIndex = 435
        Me.Label27_seq.Text = "Label1_ID"
        Me.Label27_seq.Visible = False
        '
        'Label30_ID
        '
        Me.Label30_ID.Location = New System.Drawing.Point(307, 229)
        Me.Label30_ID.Name = "Label30_ID"
        Me.Label30_ID.Size = New System.Drawing.Size(24, NUM_OF_ELEMENTS_PAGE3)
        Me.Label30_ID.TabIndex = 434
        Me.Label30_ID.Text = "Label1_ID"
        Me.Label30_ID.Visible = False
        '
        'Label29_ID
        '
        Me.Label29_ID.Location = New System.Drawing.Point(307, 208)
        Me.Label29_ID.Name = "Label29_ID"
        Me.Label29_ID.Size = New System.Drawing.Size(24, 17)
        Me.Label29_ID.TabIndex = 433
        Me.Label29_ID.Text = "Label1_ID"
        Me.Label29_ID.Visible = False
        '
        'Label28_ID
        '
        Me.Label28_ID.Location = New System.Drawing.Point(307, 187)
        Me.Label28_ID.Name = "Label28_ID"
        Me.Label28_ID.Size = New System.Drawing.Size(24, 16)
        Me.Label28_ID.TabIndex = 432
        Me.Label28_ID.Text = "Label79"
        Me.Label28_ID.Visible = False
        '
        'Label27_ID
        '
        Me.Label27_ID.Location = New System.Drawing.Point(307, 166)
        Me.Label27_ID.Name = "Label27_ID"
        Me.Label27_ID.Size = New System.Drawing.Size(24, 17)
        Me.Label27_ID.TabIndex = 431
        Me.Label27_ID.Text = "Label1_ID"
        Me.Label27_ID.Visible = False
        '
        'ComboBox27
        '
        Me.ComboBox27.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox27.ItemHeight = 13
        Me.ComboBox27.Location = New System.Drawing.Point(247, 166)
        Me.ComboBox27.MaxDropDownItems = 3
        Me.ComboBox27.Name = "ComboBox27"
        Me.ComboBox27.Size = New System.Drawing.Size(56, 21)
        Me.ComboBox27.TabIndex = 124
        '
        'TextBox27
        '
        Me.TextBox27.Enabled = False
        Me.TextBox27.Location = New System.Drawing.Point(167, 166)
        Me.TextBox27.Name = "TextBox27"
        Me.TextBox27.Size = New System.Drawing.Size(70, 20)
        Me.TextBox27.TabIndex = 429
        Me.TextBox27.Text = "TextBox27"
        '
        'Label27
        '
        Me.Label27.Location = New System.Drawing.Point(40, 166)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(125, 19)
        Me.Label27.TabIndex = 419
        Me.Label27.Text = "Label27"
        '
        'ComboBox28
        '
        Me.ComboBox28.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox28.ItemHeight = 13
        Me.ComboBox28.Location = New System.Drawing.Point(247, 187)
        Me.ComboBox28.MaxDropDownItems = 3
        Me.ComboBox28.Name = "ComboBox28"
        Me.ComboBox28.Size = New System.Drawing.Size(56, 21)
        Me.ComboBox28.TabIndex = 128
        '
        'TextBox28
        '
        Me.TextBox28.Enabled = False
        Me.TextBox28.Location = New System.Drawing.Point(167, 187)
        Me.TextBox28.Name = "TextBox28"
        Me.TextBox28.Size = New System.Drawing.Size(70, 20)
        Me.TextBox28.TabIndex = 427
        Me.TextBox28.Text = "TextBox28"
        '
        'Label28
        '
        Me.Label28.Location = New System.Drawing.Point(40, 187)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(125, 19)
        Me.Label28.TabIndex = 420
        Me.Label28.Text = "Label28"
        '
        'ComboBox29
        '
        Me.ComboBox29.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox29.ItemHeight = 13
        Me.ComboBox29.Location = New System.Drawing.Point(247, 208)
        Me.ComboBox29.MaxDropDownItems = 3
        Me.ComboBox29.Name = "ComboBox29"
        Me.ComboBox29.Size = New System.Drawing.Size(56, 21)
        Me.ComboBox29.TabIndex = 132
        '
        'TextBox29
        '
        Me.TextBox29.Enabled = False
        Me.TextBox29.Location = New System.Drawing.Point(167, 208)
        Me.TextBox29.Name = "TextBox29"
        Me.TextBox29.Size = New System.Drawing.Size(70, 20)
        Me.TextBox29.TabIndex = 425
        Me.TextBox29.Text = "TextBox29"
        '
        'Label29
        '
        Me.Label29.Location = New System.Drawing.Point(40, 208)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(125, 19)
        Me.Label29.TabIndex = 421
        Me.Label29.Text = "Label29"
        '
        'ComboBox30
        '
        Me.ComboBox30.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox30.ItemHeight = 13
        Me.ComboBox30.Location = New System.Drawing.Point(247, 229)
        Me.ComboBox30.MaxDropDownItems = 3
        Me.ComboBox30.Name = "ComboBox30"
        Me.ComboBox30.Size = New System.Drawing.Size(56, 21)
        Me.ComboBox30.TabIndex = 136
        '
        'TextBox30
        '
        Me.TextBox30.Enabled = False
        Me.TextBox30.Location = New System.Drawing.Point(167, 229)
        Me.TextBox30.Name = "TextBox30"
        Me.TextBox30.Size = New System.Drawing.Size(70, 20)
        Me.TextBox30.TabIndex = 423
        Me.TextBox30.Text = "TextBox30"
        '
        'Label30
        '
        Me.Label30.Location = New System.Drawing.Point(40, 229)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(125, 19)
        Me.Label30.TabIndex = 422
        Me.Label30.Text = "Label30"
        '
        'lblValInd21
        '
        Me.lblValInd21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblValInd21.Location = New System.Drawing.Point(247, 7)
        Me.lblValInd21.Name = "lblValInd21"
        Me.lblValInd21.Size = New System.Drawing.Size(64, 32)
        Me.lblValInd21.TabIndex = 418
        Me.lblValInd21.Text = "Validation Indicator"
        '
        'lblRepVal21
        '
        Me.lblRepVal21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRepVal21.Location = New System.Drawing.Point(173, 7)
        Me.lblRepVal21.Name = "lblRepVal21"
        Me.lblRepVal21.Size = New System.Drawing.Size(64, 32)
        Me.lblRepVal21.TabIndex = 417
        Me.lblRepVal21.Text = "Reported Value"
        '
        'lblDataElement21
        '
        Me.lblDataElement21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDataElement21.Location = New System.Drawing.Point(40, 7)
        Me.lblDataElement21.Name = "lblDataElement21"
        Me.lblDataElement21.TabIndex = 416
        Me.lblDataElement21.Text = "Data Element"
        '
        'Label26_seq
        '
        Me.Label26_seq.Location = New System.Drawing.Point(7, 146)
        Me.Label26_seq.Name = "Label26_seq"
        Me.Label26_seq.Size = New System.Drawing.Size(25, 19)
        Me.Label26_seq.TabIndex = 415
        Me.Label26_seq.Text = "Label1_ID"
        Me.Label26_seq.Visible = False
        '
        'Label26_ID
        '
        Me.Label26_ID.Location = New System.Drawing.Point(307, 153)
        Me.Label26_ID.Name = "Label26_ID"
        Me.Label26_ID.Size = New System.Drawing.Size(20, 17)
        Me.Label26_ID.TabIndex = 414
        Me.Label26_ID.Text = "Label1_ID"
        Me.Label26_ID.Visible = False
        '
        'ComboBox26
        '
        Me.ComboBox26.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox26.ItemHeight = 13
        Me.ComboBox26.Location = New System.Drawing.Point(247, 146)
        Me.ComboBox26.MaxDropDownItems = 3
        Me.ComboBox26.Name = "ComboBox26"
        Me.ComboBox26.Size = New System.Drawing.Size(56, 21)
        Me.ComboBox26.TabIndex = 120
        '
        'TextBox26
        '
        Me.TextBox26.Enabled = False
        Me.TextBox26.Location = New System.Drawing.Point(167, 146)
        Me.TextBox26.Name = "TextBox26"
        Me.TextBox26.Size = New System.Drawing.Size(70, 20)
        Me.TextBox26.TabIndex = 412
        Me.TextBox26.Text = "TextBox26"
        '
        'Label26
        '
        Me.Label26.Location = New System.Drawing.Point(40, 146)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(125, 19)
        Me.Label26.TabIndex = 411
        Me.Label26.Text = "Label26"
        '
        'Label25_seq
        '
        Me.Label25_seq.Location = New System.Drawing.Point(7, 125)
        Me.Label25_seq.Name = "Label25_seq"
        Me.Label25_seq.Size = New System.Drawing.Size(25, 19)
        Me.Label25_seq.TabIndex = 410
        Me.Label25_seq.Text = "Label1_ID"
        Me.Label25_seq.Visible = False
        '
        'Label24_seq
        '
        Me.Label24_seq.Location = New System.Drawing.Point(7, 104)
        Me.Label24_seq.Name = "Label24_seq"
        Me.Label24_seq.Size = New System.Drawing.Size(25, 19)
        Me.Label24_seq.TabIndex = 409
        Me.Label24_seq.Text = "Label84"
        Me.Label24_seq.Visible = False
        '
        'Label23_seq
        '
        Me.Label23_seq.Location = New System.Drawing.Point(7, 83)
        Me.Label23_seq.Name = "Label23_seq"
        Me.Label23_seq.Size = New System.Drawing.Size(25, 19)
        Me.Label23_seq.TabIndex = 408
        Me.Label23_seq.Text = "Label1_ID"
        Me.Label23_seq.Visible = False
        '
        'Label22_seq
        '
        Me.Label22_seq.Location = New System.Drawing.Point(7, 62)
        Me.Label22_seq.Name = "Label22_seq"
        Me.Label22_seq.Size = New System.Drawing.Size(25, 19)
        Me.Label22_seq.TabIndex = 407
        Me.Label22_seq.Text = "Label1_ID"
        Me.Label22_seq.Visible = False
        '
        'Label21_seq
        '
        Me.Label21_seq.Location = New System.Drawing.Point(7, 42)
        Me.Label21_seq.Name = "Label21_seq"
        Me.Label21_seq.Size = New System.Drawing.Size(25, 19)
        Me.Label21_seq.TabIndex = 406
        Me.Label21_seq.Text = "Label1_ID"
        Me.Label21_seq.Visible = False
        '
        'Label25_ID
        '
        Me.Label25_ID.Location = New System.Drawing.Point(307, 125)
        Me.Label25_ID.Name = "Label25_ID"
        Me.Label25_ID.Size = New System.Drawing.Size(20, 16)
        Me.Label25_ID.TabIndex = 405
        Me.Label25_ID.Text = "Label1_ID"
        Me.Label25_ID.Visible = False
        '
        'Label24_ID
        '
        Me.Label24_ID.Location = New System.Drawing.Point(307, 111)
        Me.Label24_ID.Name = "Label24_ID"
        Me.Label24_ID.Size = New System.Drawing.Size(20, NUM_OF_ELEMENTS_PAGE3)
        Me.Label24_ID.TabIndex = 404
        Me.Label24_ID.Text = "Label84"
        Me.Label24_ID.Visible = False
        '
        'Label23_ID
        '
        Me.Label23_ID.Location = New System.Drawing.Point(307, 83)
        Me.Label23_ID.Name = "Label23_ID"
        Me.Label23_ID.Size = New System.Drawing.Size(20, 17)
        Me.Label23_ID.TabIndex = 403
        Me.Label23_ID.Text = "Label1_ID"
        Me.Label23_ID.Visible = False
        '
        'Label22_ID
        '
        Me.Label22_ID.Location = New System.Drawing.Point(307, 62)
        Me.Label22_ID.Name = "Label22_ID"
        Me.Label22_ID.Size = New System.Drawing.Size(20, 16)
        Me.Label22_ID.TabIndex = 402
        Me.Label22_ID.Text = "Label1_ID"
        Me.Label22_ID.Visible = False
        '
        'Label21_ID
        '
        Me.Label21_ID.Location = New System.Drawing.Point(307, 42)
        Me.Label21_ID.Name = "Label21_ID"
        Me.Label21_ID.Size = New System.Drawing.Size(20, 16)
        Me.Label21_ID.TabIndex = 401
        Me.Label21_ID.Text = "Label1_ID"
        Me.Label21_ID.Visible = False
        '
        'ComboBox21
        '
        Me.ComboBox21.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox21.ItemHeight = 13
        Me.ComboBox21.Location = New System.Drawing.Point(247, 42)
        Me.ComboBox21.MaxDropDownItems = 3
        Me.ComboBox21.Name = "ComboBox21"
        Me.ComboBox21.Size = New System.Drawing.Size(56, 21)
        Me.ComboBox21.TabIndex = 100
        '
        'TextBox21
        '
        Me.TextBox21.Enabled = False
        Me.TextBox21.Location = New System.Drawing.Point(167, 42)
        Me.TextBox21.Name = "TextBox21"
        Me.TextBox21.Size = New System.Drawing.Size(70, 20)
        Me.TextBox21.TabIndex = 399
        Me.TextBox21.Text = "TextBox21"
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(40, 42)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(125, 19)
        Me.Label21.TabIndex = 386
        Me.Label21.Text = "Label21"
        '
        'ComboBox22
        '
        Me.ComboBox22.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox22.ItemHeight = 13
        Me.ComboBox22.Location = New System.Drawing.Point(247, 62)
        Me.ComboBox22.MaxDropDownItems = 3
        Me.ComboBox22.Name = "ComboBox22"
        Me.ComboBox22.Size = New System.Drawing.Size(56, 21)
        Me.ComboBox22.TabIndex = 104
        '
        'TextBox22
        '
        Me.TextBox22.Enabled = False
        Me.TextBox22.Location = New System.Drawing.Point(167, 62)
        Me.TextBox22.Name = "TextBox22"
        Me.TextBox22.Size = New System.Drawing.Size(70, 20)
        Me.TextBox22.TabIndex = 397
        Me.TextBox22.Text = "TextBox22"
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(40, 62)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(125, 19)
        Me.Label22.TabIndex = 387
        Me.Label22.Text = "Label22"
        '
        'ComboBox23
        '
        Me.ComboBox23.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox23.ItemHeight = 13
        Me.ComboBox23.Location = New System.Drawing.Point(247, 83)
        Me.ComboBox23.MaxDropDownItems = 3
        Me.ComboBox23.Name = "ComboBox23"
        Me.ComboBox23.Size = New System.Drawing.Size(56, 21)
        Me.ComboBox23.TabIndex = 108
        '
        'TextBox23
        '
        Me.TextBox23.Enabled = False
        Me.TextBox23.Location = New System.Drawing.Point(167, 83)
        Me.TextBox23.Name = "TextBox23"
        Me.TextBox23.Size = New System.Drawing.Size(70, 20)
        Me.TextBox23.TabIndex = 395
        Me.TextBox23.Text = "TextBox23"
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(40, 83)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(125, 19)
        Me.Label23.TabIndex = 388
        Me.Label23.Text = "Label23"
        '
        'ComboBox24
        '
        Me.ComboBox24.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox24.ItemHeight = 13
        Me.ComboBox24.Location = New System.Drawing.Point(247, 104)
        Me.ComboBox24.MaxDropDownItems = 3
        Me.ComboBox24.Name = "ComboBox24"
        Me.ComboBox24.Size = New System.Drawing.Size(56, 21)
        Me.ComboBox24.TabIndex = 112
        '
        'TextBox24
        '
        Me.TextBox24.Enabled = False
        Me.TextBox24.Location = New System.Drawing.Point(167, 104)
        Me.TextBox24.Name = "TextBox24"
        Me.TextBox24.Size = New System.Drawing.Size(70, 20)
        Me.TextBox24.TabIndex = 393
        Me.TextBox24.Text = "TextBox24"
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(40, 104)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(125, 19)
        Me.Label24.TabIndex = 389
        Me.Label24.Text = "Label24"
        '
        'ComboBox25
        '
        Me.ComboBox25.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox25.ItemHeight = 13
        Me.ComboBox25.Location = New System.Drawing.Point(247, 125)
        Me.ComboBox25.MaxDropDownItems = 3
        Me.ComboBox25.Name = "ComboBox25"
        Me.ComboBox25.Size = New System.Drawing.Size(56, 21)
        Me.ComboBox25.TabIndex = 116
        '
        'TextBox25
        '
        Me.TextBox25.Enabled = False
        Me.TextBox25.Location = New System.Drawing.Point(167, 125)
        Me.TextBox25.Name = "TextBox25"
        Me.TextBox25.Size = New System.Drawing.Size(70, 20)
        Me.TextBox25.TabIndex = 391
        Me.TextBox25.Text = "TextBox25"
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(40, 125)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(127, 19)
        Me.Label25.TabIndex = 390
        Me.Label25.Text = "Label25"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Label53_seq)
        Me.TabPage3.Controls.Add(Me.Label53_ID)
        Me.TabPage3.Controls.Add(Me.ComboBox53)
        Me.TabPage3.Controls.Add(Me.TextBox53)
        Me.TabPage3.Controls.Add(Me.Label53)
        Me.TabPage3.Controls.Add(Me.Label60_seq)
        Me.TabPage3.Controls.Add(Me.Label59_seq)
        Me.TabPage3.Controls.Add(Me.Label58_seq)
        Me.TabPage3.Controls.Add(Me.Label57_seq)
        Me.TabPage3.Controls.Add(Me.Label56_seq)
        Me.TabPage3.Controls.Add(Me.Label55_seq)
        Me.TabPage3.Controls.Add(Me.Label54_seq)
        Me.TabPage3.Controls.Add(Me.Label60_ID)
        Me.TabPage3.Controls.Add(Me.Label59_ID)
        Me.TabPage3.Controls.Add(Me.Label58_ID)
        Me.TabPage3.Controls.Add(Me.Label57_ID)
        Me.TabPage3.Controls.Add(Me.Label56_ID)
        Me.TabPage3.Controls.Add(Me.Label55_ID)
        Me.TabPage3.Controls.Add(Me.Label54_ID)
        Me.TabPage3.Controls.Add(Me.ComboBox54)
        Me.TabPage3.Controls.Add(Me.TextBox54)
        Me.TabPage3.Controls.Add(Me.Label54)
        Me.TabPage3.Controls.Add(Me.ComboBox55)
        Me.TabPage3.Controls.Add(Me.TextBox55)
        Me.TabPage3.Controls.Add(Me.Label55)
        Me.TabPage3.Controls.Add(Me.ComboBox56)
        Me.TabPage3.Controls.Add(Me.TextBox56)
        Me.TabPage3.Controls.Add(Me.Label56)
        Me.TabPage3.Controls.Add(Me.ComboBox57)
        Me.TabPage3.Controls.Add(Me.TextBox57)
        Me.TabPage3.Controls.Add(Me.Label57)
        Me.TabPage3.Controls.Add(Me.ComboBox58)
        Me.TabPage3.Controls.Add(Me.TextBox58)
        Me.TabPage3.Controls.Add(Me.Label58)
        Me.TabPage3.Controls.Add(Me.ComboBox59)
        Me.TabPage3.Controls.Add(Me.TextBox59)
        Me.TabPage3.Controls.Add(Me.Label59)
        Me.TabPage3.Controls.Add(Me.ComboBox60)
        Me.TabPage3.Controls.Add(Me.TextBox60)
        Me.TabPage3.Controls.Add(Me.Label60)
        Me.TabPage3.Controls.Add(Me.Label52_seq)
        Me.TabPage3.Controls.Add(Me.Label51_seq)
        Me.TabPage3.Controls.Add(Me.Label50_seq)
        Me.TabPage3.Controls.Add(Me.Label49_seq)
        Me.TabPage3.Controls.Add(Me.Label48_seq)
        Me.TabPage3.Controls.Add(Me.Label47_seq)
        Me.TabPage3.Controls.Add(Me.Label46_seq)
        Me.TabPage3.Controls.Add(Me.Label45_seq)
        Me.TabPage3.Controls.Add(Me.Label44_seq)
        Me.TabPage3.Controls.Add(Me.Label43_seq)
        Me.TabPage3.Controls.Add(Me.Label42_seq)
        Me.TabPage3.Controls.Add(Me.Label41_seq)
        Me.TabPage3.Controls.Add(Me.Label52_ID)
        Me.TabPage3.Controls.Add(Me.Label51_ID)
        Me.TabPage3.Controls.Add(Me.Label50_ID)
        Me.TabPage3.Controls.Add(Me.Label49_ID)
        Me.TabPage3.Controls.Add(Me.Label48_ID)
        Me.TabPage3.Controls.Add(Me.Label47_ID)
        Me.TabPage3.Controls.Add(Me.Label46_ID)
        Me.TabPage3.Controls.Add(Me.Label45_ID)
        Me.TabPage3.Controls.Add(Me.Label44_ID)
        Me.TabPage3.Controls.Add(Me.Label43_ID)
        Me.TabPage3.Controls.Add(Me.Label42_ID)
        Me.TabPage3.Controls.Add(Me.Label41_ID)
        Me.TabPage3.Controls.Add(Me.lblValInd4)
        Me.TabPage3.Controls.Add(Me.lblRepVal4)
        Me.TabPage3.Controls.Add(Me.lblDataElem4)
        Me.TabPage3.Controls.Add(Me.lblValInd3)
        Me.TabPage3.Controls.Add(Me.lblRepVal3)
        Me.TabPage3.Controls.Add(Me.lblDataElem3)
        Me.TabPage3.Controls.Add(Me.ComboBox46)
        Me.TabPage3.Controls.Add(Me.TextBox46)
        Me.TabPage3.Controls.Add(Me.Label46)
        Me.TabPage3.Controls.Add(Me.ComboBox47)
        Me.TabPage3.Controls.Add(Me.TextBox47)
        Me.TabPage3.Controls.Add(Me.Label47)
        Me.TabPage3.Controls.Add(Me.ComboBox48)
        Me.TabPage3.Controls.Add(Me.TextBox48)
        Me.TabPage3.Controls.Add(Me.Label48)
        Me.TabPage3.Controls.Add(Me.ComboBox49)
        Me.TabPage3.Controls.Add(Me.TextBox49)
        Me.TabPage3.Controls.Add(Me.Label49)
        Me.TabPage3.Controls.Add(Me.ComboBox50)
        Me.TabPage3.Controls.Add(Me.TextBox50)
        Me.TabPage3.Controls.Add(Me.Label50)
        Me.TabPage3.Controls.Add(Me.ComboBox51)
        Me.TabPage3.Controls.Add(Me.TextBox51)
        Me.TabPage3.Controls.Add(Me.Label51)
        Me.TabPage3.Controls.Add(Me.ComboBox52)
        Me.TabPage3.Controls.Add(Me.TextBox52)
        Me.TabPage3.Controls.Add(Me.Label52)
        Me.TabPage3.Controls.Add(Me.ComboBox41)
        Me.TabPage3.Controls.Add(Me.TextBox41)
        Me.TabPage3.Controls.Add(Me.Label41)
        Me.TabPage3.Controls.Add(Me.ComboBox42)
        Me.TabPage3.Controls.Add(Me.TextBox42)
        Me.TabPage3.Controls.Add(Me.Label42)
        Me.TabPage3.Controls.Add(Me.ComboBox43)
        Me.TabPage3.Controls.Add(Me.TextBox43)
        Me.TabPage3.Controls.Add(Me.Label43)
        Me.TabPage3.Controls.Add(Me.ComboBox44)
        Me.TabPage3.Controls.Add(Me.TextBox44)
        Me.TabPage3.Controls.Add(Me.Label44)
        Me.TabPage3.Controls.Add(Me.ComboBox45)
        Me.TabPage3.Controls.Add(Me.TextBox45)
        Me.TabPage3.Controls.Add(Me.Label45)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(672, 300)
        Me.TabPage3.TabIndex = 1
        Me.TabPage3.Text = "41 - 60"
        Me.TabPage3.ToolTipText = "3"
        '
        'Label53_seq
        '
        Me.Label53_seq.Location = New System.Drawing.Point(353, 83)
        Me.Label53_seq.Name = "Label53_seq"
        Me.Label53_seq.Size = New System.Drawing.Size(25, 19)
        Me.Label53_seq.TabIndex = 542
        Me.Label53_seq.Text = "Label1_ID"
        Me.Label53_seq.Visible = False
        '
        'Label53_ID
        '
        Me.Label53_ID.Location = New System.Drawing.Point(640, 83)
        Me.Label53_ID.Name = "Label53_ID"
        Me.Label53_ID.Size = New System.Drawing.Size(23, 16)
        Me.Label53_ID.TabIndex = 541
        Me.Label53_ID.Text = "Label1_ID"
        Me.Label53_ID.Visible = False
        '
        'ComboBox53
        '
        Me.ComboBox53.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox53.ItemHeight = 13
        Me.ComboBox53.Location = New System.Drawing.Point(580, 83)
        Me.ComboBox53.MaxDropDownItems = 3
        Me.ComboBox53.Name = "ComboBox53"
        Me.ComboBox53.Size = New System.Drawing.Size(57, 21)
        Me.ComboBox53.TabIndex = 540
        '
        'TextBox53
        '
        Me.TextBox53.Enabled = False
        Me.TextBox53.Location = New System.Drawing.Point(507, 83)
        Me.TextBox53.Name = "TextBox53"
        Me.TextBox53.Size = New System.Drawing.Size(70, 20)
        Me.TextBox53.TabIndex = 539
        Me.TextBox53.Text = "TextBox53"
        '
        'Label53
        '
        Me.Label53.Location = New System.Drawing.Point(380, 83)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(125, 19)
        Me.Label53.TabIndex = 538
        Me.Label53.Text = "Label53"
        '
        'Label60_seq
        '
        Me.Label60_seq.Location = New System.Drawing.Point(353, 229)
        Me.Label60_seq.Name = "Label60_seq"
        Me.Label60_seq.Size = New System.Drawing.Size(25, 19)
        Me.Label60_seq.TabIndex = 537
        Me.Label60_seq.Text = "Label1_ID"
        Me.Label60_seq.Visible = False
        '
        'Label59_seq
        '
        Me.Label59_seq.Location = New System.Drawing.Point(353, 208)
        Me.Label59_seq.Name = "Label59_seq"
        Me.Label59_seq.Size = New System.Drawing.Size(25, 19)
        Me.Label59_seq.TabIndex = 536
        Me.Label59_seq.Text = "Label1_ID"
        Me.Label59_seq.Visible = False
        '
        'Label58_seq
        '
        Me.Label58_seq.Location = New System.Drawing.Point(353, 187)
        Me.Label58_seq.Name = "Label58_seq"
        Me.Label58_seq.Size = New System.Drawing.Size(25, 19)
        Me.Label58_seq.TabIndex = 535
        Me.Label58_seq.Text = "Label79"
        Me.Label58_seq.Visible = False
        '
        'Label57_seq
        '
        Me.Label57_seq.Location = New System.Drawing.Point(353, 166)
        Me.Label57_seq.Name = "Label57_seq"
        Me.Label57_seq.Size = New System.Drawing.Size(25, 19)
        Me.Label57_seq.TabIndex = 534
        Me.Label57_seq.Text = "Label1_ID"
        Me.Label57_seq.Visible = False
        '
        'Label56_seq
        '
        Me.Label56_seq.Location = New System.Drawing.Point(353, 146)
        Me.Label56_seq.Name = "Label56_seq"
        Me.Label56_seq.Size = New System.Drawing.Size(25, 19)
        Me.Label56_seq.TabIndex = 533
        Me.Label56_seq.Text = "Label1_ID"
        Me.Label56_seq.Visible = False
        '
        'Label55_seq
        '
        Me.Label55_seq.Location = New System.Drawing.Point(353, 125)
        Me.Label55_seq.Name = "Label55_seq"
        Me.Label55_seq.Size = New System.Drawing.Size(25, 19)
        Me.Label55_seq.TabIndex = 532
        Me.Label55_seq.Text = "Label1_ID"
        Me.Label55_seq.Visible = False
        '
        'Label54_seq
        '
        Me.Label54_seq.Location = New System.Drawing.Point(353, 104)
        Me.Label54_seq.Name = "Label54_seq"
        Me.Label54_seq.Size = New System.Drawing.Size(25, 19)
        Me.Label54_seq.TabIndex = 531
        Me.Label54_seq.Text = "Label84"
        Me.Label54_seq.Visible = False
        '
        'Label60_ID
        '
        Me.Label60_ID.Location = New System.Drawing.Point(640, 229)
        Me.Label60_ID.Name = "Label60_ID"
        Me.Label60_ID.Size = New System.Drawing.Size(23, 17)
        Me.Label60_ID.TabIndex = 530
        Me.Label60_ID.Text = "Label1_ID"
        Me.Label60_ID.Visible = False
        '
        'Label59_ID
        '
        Me.Label59_ID.Location = New System.Drawing.Point(640, 208)
        Me.Label59_ID.Name = "Label59_ID"
        Me.Label59_ID.Size = New System.Drawing.Size(23, 17)
        Me.Label59_ID.TabIndex = 529
        Me.Label59_ID.Text = "Label1_ID"
        Me.Label59_ID.Visible = False
        '
        'Label58_ID
        '
        Me.Label58_ID.Location = New System.Drawing.Point(640, 187)
        Me.Label58_ID.Name = "Label58_ID"
        Me.Label58_ID.Size = New System.Drawing.Size(23, NUM_OF_ELEMENTS_PAGE3)
        Me.Label58_ID.TabIndex = 528
        Me.Label58_ID.Text = "Label79"
        Me.Label58_ID.Visible = False
        '
        'Label57_ID
        '
        Me.Label57_ID.Location = New System.Drawing.Point(640, 166)
        Me.Label57_ID.Name = "Label57_ID"
        Me.Label57_ID.Size = New System.Drawing.Size(23, 17)
        Me.Label57_ID.TabIndex = 527
        Me.Label57_ID.Text = "Label1_ID"
        Me.Label57_ID.Visible = False
        '
        'Label56_ID
        '
        Me.Label56_ID.Location = New System.Drawing.Point(640, 146)
        Me.Label56_ID.Name = "Label56_ID"
        Me.Label56_ID.Size = New System.Drawing.Size(23, NUM_OF_ELEMENTS_PAGE3)
        Me.Label56_ID.TabIndex = 526
        Me.Label56_ID.Text = "Label1_ID"
        Me.Label56_ID.Visible = False
        '
        'Label55_ID
        '
        Me.Label55_ID.Location = New System.Drawing.Point(640, 125)
        Me.Label55_ID.Name = "Label55_ID"
        Me.Label55_ID.Size = New System.Drawing.Size(23, NUM_OF_ELEMENTS_PAGE3)
    End Sub

End Class
