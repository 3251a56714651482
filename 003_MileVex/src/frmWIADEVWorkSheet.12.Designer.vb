Partial Public Class frmWIADEVWorkSheet
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart6()
        Me.TabPage4.Controls.Add(Me.TextBox73)
        Me.TabPage4.Controls.Add(Me.Label73)
        Me.TabPage4.Controls.Add(Me.ComboBox74)
        Me.TabPage4.Controls.Add(Me.TextBox74)
        Me.TabPage4.Controls.Add(Me.Label74)
        Me.TabPage4.Controls.Add(Me.ComboBox75)
        Me.TabPage4.Controls.Add(Me.TextBox75)
        Me.TabPage4.Controls.Add(Me.Label75)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(672, 300)
        Me.TabPage4.TabIndex = 2
        Me.TabPage4.Text = "61 - 80"
        Me.TabPage4.ToolTipText = "4"
        '
        'Label79_seq
        '
        Me.Label79_seq.Location = New System.Drawing.Point(333, 215)
        Me.Label79_seq.Name = "Label79_seq"
        Me.Label79_seq.Size = New System.Drawing.Size(25, 19)
        Me.Label79_seq.TabIndex = 542
        Me.Label79_seq.Text = "Label1_ID"
        Me.Label79_seq.Visible = False
        '
        'Label79_ID
        '
        Me.Label79_ID.Location = New System.Drawing.Point(620, 215)
        Me.Label79_ID.Name = "Label79_ID"
        Me.Label79_ID.Size = New System.Drawing.Size(22, 16)
        Me.Label79_ID.TabIndex = 541
        Me.Label79_ID.Text = "Label1_ID"
        Me.Label79_ID.Visible = False
        '
        'ComboBox79
        '
        Me.ComboBox79.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox79.Location = New System.Drawing.Point(560, 215)
        Me.ComboBox79.MaxDropDownItems = 3
        Me.ComboBox79.Name = "ComboBox79"
        Me.ComboBox79.Size = New System.Drawing.Size(57, 21)
        Me.ComboBox79.TabIndex = 540
        '
        'TextBox79
        '
        Me.TextBox79.Enabled = False
        Me.TextBox79.Location = New System.Drawing.Point(487, 215)
        Me.TextBox79.Name = "TextBox79"
        Me.TextBox79.Size = New System.Drawing.Size(70, 20)
        Me.TextBox79.TabIndex = 539
        Me.TextBox79.Text = "TextBox79"
        '
        'Label79
        '
        Me.Label79.Location = New System.Drawing.Point(360, 215)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(125, 19)
        Me.Label79.TabIndex = 538
        Me.Label79.Text = "Label79"
        '
        'Label80_seq
        '
        Me.Label80_seq.Location = New System.Drawing.Point(333, 236)
        Me.Label80_seq.Name = "Label80_seq"
        Me.Label80_seq.Size = New System.Drawing.Size(25, 19)
        Me.Label80_seq.TabIndex = 537
        Me.Label80_seq.Text = "Label86"
        Me.Label80_seq.Visible = False
        '
        'Label80_ID
        '
        Me.Label80_ID.Location = New System.Drawing.Point(620, 236)
        Me.Label80_ID.Name = "Label80_ID"
        Me.Label80_ID.Size = New System.Drawing.Size(22, 16)
        Me.Label80_ID.TabIndex = 536
        Me.Label80_ID.Text = "Label87"
        Me.Label80_ID.Visible = False
        '
        'ComboBox80
        '
        Me.ComboBox80.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox80.Location = New System.Drawing.Point(560, 236)
        Me.ComboBox80.MaxDropDownItems = 3
        Me.ComboBox80.Name = "ComboBox80"
        Me.ComboBox80.Size = New System.Drawing.Size(57, 21)
        Me.ComboBox80.TabIndex = 535
        '
        'TextBox80
        '
        Me.TextBox80.Enabled = False
        Me.TextBox80.Location = New System.Drawing.Point(487, 236)
        Me.TextBox80.Name = "TextBox80"
        Me.TextBox80.Size = New System.Drawing.Size(70, 20)
        Me.TextBox80.TabIndex = 534
        Me.TextBox80.Text = "TextBox80"
        '
        'Label80
        '
        Me.Label80.Location = New System.Drawing.Point(360, 236)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(125, 19)
        Me.Label80.TabIndex = 533
        Me.Label80.Text = "Label80"
        '
        'lblValInd
        '
        Me.lblValInd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblValInd.Location = New System.Drawing.Point(227, 7)
        Me.lblValInd.Name = "lblValInd"
        Me.lblValInd.Size = New System.Drawing.Size(80, 32)
        Me.lblValInd.TabIndex = 503
        Me.lblValInd.Text = "Validation Indicator"
        '
        'Label78_seq
        '
        Me.Label78_seq.Location = New System.Drawing.Point(333, 194)
        Me.Label78_seq.Name = "Label78_seq"
        Me.Label78_seq.Size = New System.Drawing.Size(25, 19)
        Me.Label78_seq.TabIndex = 460
        Me.Label78_seq.Text = "Label1_ID"
        Me.Label78_seq.Visible = False
        '
        'Label77_seq
        '
        Me.Label77_seq.Location = New System.Drawing.Point(333, 173)
        Me.Label77_seq.Name = "Label77_seq"
        Me.Label77_seq.Size = New System.Drawing.Size(25, 19)
        Me.Label77_seq.TabIndex = 459
        Me.Label77_seq.Text = "Label1_ID"
        Me.Label77_seq.Visible = False
        '
        'Label78_ID
        '
        Me.Label78_ID.Location = New System.Drawing.Point(620, 194)
        Me.Label78_ID.Name = "Label78_ID"
        Me.Label78_ID.Size = New System.Drawing.Size(22, 17)
        Me.Label78_ID.TabIndex = 446
        Me.Label78_ID.Text = "Label1_ID"
        Me.Label78_ID.Visible = False
        '
        'Label77_ID
        '
        Me.Label77_ID.Location = New System.Drawing.Point(620, 173)
        Me.Label77_ID.Name = "Label77_ID"
        Me.Label77_ID.Size = New System.Drawing.Size(22, 17)
        Me.Label77_ID.TabIndex = 445
        Me.Label77_ID.Text = "Label1_ID"
        Me.Label77_ID.Visible = False
        '
        'ComboBox77
        '
        Me.ComboBox77.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox77.Location = New System.Drawing.Point(560, 173)
        Me.ComboBox77.MaxDropDownItems = 3
        Me.ComboBox77.Name = "ComboBox77"
        Me.ComboBox77.Size = New System.Drawing.Size(57, 21)
        Me.ComboBox77.TabIndex = 444
        '
        'TextBox77
        '
        Me.TextBox77.Enabled = False
        Me.TextBox77.Location = New System.Drawing.Point(487, 173)
        Me.TextBox77.Name = "TextBox77"
        Me.TextBox77.Size = New System.Drawing.Size(70, 20)
        Me.TextBox77.TabIndex = 443
        Me.TextBox77.Text = "TextBox77"
        '
        'Label77
        '
        Me.Label77.Location = New System.Drawing.Point(360, 173)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(125, 19)
        Me.Label77.TabIndex = 403
        Me.Label77.Text = "Label77"
        '
        'ComboBox78
        '
        Me.ComboBox78.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox78.Location = New System.Drawing.Point(560, 194)
        Me.ComboBox78.MaxDropDownItems = 3
        Me.ComboBox78.Name = "ComboBox78"
        Me.ComboBox78.Size = New System.Drawing.Size(57, 21)
        Me.ComboBox78.TabIndex = 442
        '
        'TextBox78
        '
        Me.TextBox78.Enabled = False
        Me.TextBox78.Location = New System.Drawing.Point(487, 194)
        Me.TextBox78.Name = "TextBox78"
        Me.TextBox78.Size = New System.Drawing.Size(70, 20)
        Me.TextBox78.TabIndex = 441
        Me.TextBox78.Text = "TextBox78"
        '
        'Label78
        '
        Me.Label78.Location = New System.Drawing.Point(360, 194)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(125, 19)
        Me.Label78.TabIndex = 404
        Me.Label78.Text = "Label78"
        '
        'Label76_ID
        '
        Me.Label76_ID.Location = New System.Drawing.Point(620, 153)
        Me.Label76_ID.Name = "Label76_ID"
        Me.Label76_ID.Size = New System.Drawing.Size(27, 19)
        Me.Label76_ID.TabIndex = 402
        Me.Label76_ID.Text = "Label1_ID"
        Me.Label76_ID.Visible = False
        '
        'ComboBox76
        '
        Me.ComboBox76.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox76.Location = New System.Drawing.Point(560, 153)
        Me.ComboBox76.MaxDropDownItems = 3
        Me.ComboBox76.Name = "ComboBox76"
        Me.ComboBox76.Size = New System.Drawing.Size(57, 21)
        Me.ComboBox76.TabIndex = 401
        '
        'TextBox76
        '
        Me.TextBox76.Enabled = False
        Me.TextBox76.Location = New System.Drawing.Point(487, 153)
        Me.TextBox76.Name = "TextBox76"
        Me.TextBox76.Size = New System.Drawing.Size(70, 20)
        Me.TextBox76.TabIndex = 400
        Me.TextBox76.Text = "TextBox76"
        '
        'Label76_seq
        '
        Me.Label76_seq.Location = New System.Drawing.Point(333, 153)
        Me.Label76_seq.Name = "Label76_seq"
        Me.Label76_seq.Size = New System.Drawing.Size(25, 19)
        Me.Label76_seq.TabIndex = 399
        Me.Label76_seq.Text = "Label76_Seq"
        Me.Label76_seq.Visible = False
        '
        'Label76
        '
        Me.Label76.Location = New System.Drawing.Point(360, 153)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(125, 19)
        Me.Label76.TabIndex = 398
        Me.Label76.Text = "Label76"
        '
        'lblValInd6
        '
        Me.lblValInd6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblValInd6.Location = New System.Drawing.Point(560, 14)
        Me.lblValInd6.Name = "lblValInd6"
        Me.lblValInd6.Size = New System.Drawing.Size(60, 28)
        Me.lblValInd6.TabIndex = 397
        Me.lblValInd6.Text = "Validation Indicator"
        '
        'lblRepVal6
        '
        Me.lblRepVal6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRepVal6.Location = New System.Drawing.Point(487, 14)
        Me.lblRepVal6.Name = "lblRepVal6"
        Me.lblRepVal6.Size = New System.Drawing.Size(63, 28)
        Me.lblRepVal6.TabIndex = 396
        Me.lblRepVal6.Text = "Reported Value"
        '
        'lblDataElem6
        '
        Me.lblDataElem6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDataElem6.Location = New System.Drawing.Point(360, 16)
        Me.lblDataElem6.Name = "lblDataElem6"
        Me.lblDataElem6.Size = New System.Drawing.Size(95, 27)
        Me.lblDataElem6.TabIndex = 395
        Me.lblDataElem6.Text = "Data Element"
        '
        'Label75_seq
        '
        Me.Label75_seq.Location = New System.Drawing.Point(333, 132)
        Me.Label75_seq.Name = "Label75_seq"
        Me.Label75_seq.Size = New System.Drawing.Size(25, 19)
        Me.Label75_seq.TabIndex = 394
        Me.Label75_seq.Text = "Label1_ID"
        Me.Label75_seq.Visible = False
        '
        'Label74_seq
        '
        Me.Label74_seq.Location = New System.Drawing.Point(333, 111)
        Me.Label74_seq.Name = "Label74_seq"
        Me.Label74_seq.Size = New System.Drawing.Size(25, 19)
        Me.Label74_seq.TabIndex = 393
        Me.Label74_seq.Text = "Label1_ID"
        Me.Label74_seq.Visible = False
        '
        'Label73_seq
        '
        Me.Label73_seq.Location = New System.Drawing.Point(333, 90)
        Me.Label73_seq.Name = "Label73_seq"
        Me.Label73_seq.Size = New System.Drawing.Size(25, 19)
        Me.Label73_seq.TabIndex = 392
        Me.Label73_seq.Text = "Label79"
        Me.Label73_seq.Visible = False
        '
        'Label72_seq
        '
        Me.Label72_seq.Location = New System.Drawing.Point(333, 69)
        Me.Label72_seq.Name = "Label72_seq"
        Me.Label72_seq.Size = New System.Drawing.Size(25, 19)
        Me.Label72_seq.TabIndex = 391
        Me.Label72_seq.Text = "Label1_ID"
        Me.Label72_seq.Visible = False
        '
        'Label71_seq
        '
        Me.Label71_seq.Location = New System.Drawing.Point(333, 49)
        Me.Label71_seq.Name = "Label71_seq"
        Me.Label71_seq.Size = New System.Drawing.Size(25, 19)
        Me.Label71_seq.TabIndex = 390
        Me.Label71_seq.Text = "Label1_ID"
        Me.Label71_seq.Visible = False
        '
        'Label70_seq
        '
        Me.Label70_seq.Location = New System.Drawing.Point(0, 236)
        Me.Label70_seq.Name = "Label70_seq"
        Me.Label70_seq.Size = New System.Drawing.Size(25, 19)
        Me.Label70_seq.TabIndex = 389
        Me.Label70_seq.Text = "Label1_ID"
        Me.Label70_seq.Visible = False
        '
        'Label69_seq
        '
        Me.Label69_seq.Location = New System.Drawing.Point(0, 215)
        Me.Label69_seq.Name = "Label69_seq"
        Me.Label69_seq.Size = New System.Drawing.Size(25, 19)
        Me.Label69_seq.TabIndex = 388
        Me.Label69_seq.Text = "Label84"
        Me.Label69_seq.Visible = False
        '
        'Label68_seq
        '
        Me.Label68_seq.Location = New System.Drawing.Point(0, 194)
        Me.Label68_seq.Name = "Label68_seq"
        Me.Label68_seq.Size = New System.Drawing.Size(25, 19)
        Me.Label68_seq.TabIndex = 387
        Me.Label68_seq.Text = "Label1_ID"
        Me.Label68_seq.Visible = False
        '
        'Label67_seq
        '
        Me.Label67_seq.Location = New System.Drawing.Point(0, 173)
        Me.Label67_seq.Name = "Label67_seq"
        Me.Label67_seq.Size = New System.Drawing.Size(25, 19)
        Me.Label67_seq.TabIndex = 386
        Me.Label67_seq.Text = "Label1_ID"
        Me.Label67_seq.Visible = False
        '
        'Label66_seq
        '
        Me.Label66_seq.Location = New System.Drawing.Point(0, 153)
        Me.Label66_seq.Name = "Label66_seq"
        Me.Label66_seq.Size = New System.Drawing.Size(25, 19)
        Me.Label66_seq.TabIndex = 385
        Me.Label66_seq.Text = "Label1_ID"
        Me.Label66_seq.Visible = False
        '
        'Label65_seq
        '
        Me.Label65_seq.Location = New System.Drawing.Point(0, 132)
        Me.Label65_seq.Name = "Label65_seq"
        Me.Label65_seq.Size = New System.Drawing.Size(25, 19)
        Me.Label65_seq.TabIndex = 384
        Me.Label65_seq.Text = "Label86"
        Me.Label65_seq.Visible = False
        '
        'Label64_seq
        '
        Me.Label64_seq.Location = New System.Drawing.Point(0, 111)
        Me.Label64_seq.Name = "Label64_seq"
        Me.Label64_seq.Size = New System.Drawing.Size(25, 19)
        Me.Label64_seq.TabIndex = 383
        Me.Label64_seq.Text = "Label1_ID"
        Me.Label64_seq.Visible = False
        '
        'Label63_seq
        '
        Me.Label63_seq.Location = New System.Drawing.Point(0, 90)
        Me.Label63_seq.Name = "Label63_seq"
        Me.Label63_seq.Size = New System.Drawing.Size(25, 19)
        Me.Label63_seq.TabIndex = 382
        Me.Label63_seq.Text = "Label1_ID"
        Me.Label63_seq.Visible = False
        '
        'Label62_seq
        '
        Me.Label62_seq.Location = New System.Drawing.Point(0, 69)
        Me.Label62_seq.Name = "Label62_seq"
        Me.Label62_seq.Size = New System.Drawing.Size(25, 19)
        Me.Label62_seq.TabIndex = 381
        Me.Label62_seq.Text = "Label1_ID"
        Me.Label62_seq.Visible = False
        '
        'Label61_seq
        '
        Me.Label61_seq.Location = New System.Drawing.Point(0, 49)
        Me.Label61_seq.Name = "Label61_seq"
        Me.Label61_seq.Size = New System.Drawing.Size(25, 19)
        Me.Label61_seq.TabIndex = 380
        Me.Label61_seq.Visible = False
        '
        'Label75_ID
        '
        Me.Label75_ID.Location = New System.Drawing.Point(620, 132)
        Me.Label75_ID.Name = "Label75_ID"
        Me.Label75_ID.Size = New System.Drawing.Size(22, NUM_OF_ELEMENTS_PAGE3)
        Me.Label75_ID.TabIndex = 379
        Me.Label75_ID.Text = "Label1_ID"
        Me.Label75_ID.Visible = False
        '
        'Label74_ID
        '
        Me.Label74_ID.Location = New System.Drawing.Point(620, 111)
        Me.Label74_ID.Name = "Label74_ID"
        Me.Label74_ID.Size = New System.Drawing.Size(22, 16)
        Me.Label74_ID.TabIndex = 378
        Me.Label74_ID.Text = "Label1_ID"
        Me.Label74_ID.Visible = False
        '
        'Label73_ID
        '
        Me.Label73_ID.Location = New System.Drawing.Point(620, 90)
        Me.Label73_ID.Name = "Label73_ID"
        Me.Label73_ID.Size = New System.Drawing.Size(22, 16)
        Me.Label73_ID.TabIndex = 377
        Me.Label73_ID.Text = "Label79"
        Me.Label73_ID.Visible = False
        '
        'Label72_ID
        '
        Me.Label72_ID.Location = New System.Drawing.Point(620, 69)
        Me.Label72_ID.Name = "Label72_ID"
        Me.Label72_ID.Size = New System.Drawing.Size(22, 17)
        Me.Label72_ID.TabIndex = 376
        Me.Label72_ID.Text = "Label1_ID"
        Me.Label72_ID.Visible = False
        '
        'Label71_ID
        '
        Me.Label71_ID.Location = New System.Drawing.Point(620, 49)
        Me.Label71_ID.Name = "Label71_ID"
        Me.Label71_ID.Size = New System.Drawing.Size(22, 14)
        Me.Label71_ID.TabIndex = 375
        Me.Label71_ID.Text = "Label1_ID"
        Me.Label71_ID.Visible = False
        '
        'Label70_ID
        '
        Me.Label70_ID.Location = New System.Drawing.Point(287, 236)
        Me.Label70_ID.Name = "Label70_ID"
        Me.Label70_ID.Size = New System.Drawing.Size(22, 14)
        Me.Label70_ID.TabIndex = 374
        Me.Label70_ID.Text = "Label1_ID"
        Me.Label70_ID.Visible = False
        '
        'Label69_ID
        '
        Me.Label69_ID.Location = New System.Drawing.Point(287, 215)
        Me.Label69_ID.Name = "Label69_ID"
        Me.Label69_ID.Size = New System.Drawing.Size(22, 16)
        Me.Label69_ID.TabIndex = 373
        Me.Label69_ID.Text = "Label84"
        Me.Label69_ID.Visible = False
        '
        'Label68_ID
        '
        Me.Label68_ID.Location = New System.Drawing.Point(287, 194)
        Me.Label68_ID.Name = "Label68_ID"
        Me.Label68_ID.Size = New System.Drawing.Size(22, 16)
        Me.Label68_ID.TabIndex = 372
        Me.Label68_ID.Text = "Label1_ID"
        Me.Label68_ID.Visible = False
        '
        'Label67_ID
        '
        Me.Label67_ID.Location = New System.Drawing.Point(287, 173)
        Me.Label67_ID.Name = "Label67_ID"
        Me.Label67_ID.Size = New System.Drawing.Size(22, 17)
        Me.Label67_ID.TabIndex = 371
        Me.Label67_ID.Text = "Label1_ID"
        Me.Label67_ID.Visible = False
        '
        'Label66_ID
        '
        Me.Label66_ID.Location = New System.Drawing.Point(287, 153)
        Me.Label66_ID.Name = "Label66_ID"
        Me.Label66_ID.Size = New System.Drawing.Size(23, NUM_OF_ELEMENTS_PAGE3)
        Me.Label66_ID.TabIndex = 370
        Me.Label66_ID.Text = "Label1_ID"
        Me.Label66_ID.Visible = False
        '
        'Label65_ID
        '
        Me.Label65_ID.Location = New System.Drawing.Point(287, 132)
        Me.Label65_ID.Name = "Label65_ID"
        Me.Label65_ID.Size = New System.Drawing.Size(23, 17)
        Me.Label65_ID.TabIndex = 369
        Me.Label65_ID.Text = "Label87"
        Me.Label65_ID.Visible = False
        '
        'Label64_ID
        '
        Me.Label64_ID.Location = New System.Drawing.Point(287, 111)
        Me.Label64_ID.Name = "Label64_ID"
        Me.Label64_ID.Size = New System.Drawing.Size(23, 16)
        Me.Label64_ID.TabIndex = 368
        Me.Label64_ID.Text = "Label1_ID"
        Me.Label64_ID.Visible = False
        '
        'Label63_ID
        '
        Me.Label63_ID.Location = New System.Drawing.Point(287, 90)
        Me.Label63_ID.Name = "Label63_ID"
        Me.Label63_ID.Size = New System.Drawing.Size(23, 16)
        Me.Label63_ID.TabIndex = 367
        Me.Label63_ID.Text = "Label1_ID"
        Me.Label63_ID.Visible = False
        '
        'Label62_ID
        '
        Me.Label62_ID.Location = New System.Drawing.Point(287, 69)
        Me.Label62_ID.Name = "Label62_ID"
        Me.Label62_ID.Size = New System.Drawing.Size(23, 17)
        Me.Label62_ID.TabIndex = 366
        Me.Label62_ID.Text = "Label1_ID"
        Me.Label62_ID.Visible = False
        '
        'Label61_ID
        '
        Me.Label61_ID.Location = New System.Drawing.Point(287, 49)
        Me.Label61_ID.Name = "Label61_ID"
        Me.Label61_ID.Size = New System.Drawing.Size(23, 16)
        Me.Label61_ID.TabIndex = 365
        Me.Label61_ID.Text = "Label31_ID"
        Me.Label61_ID.Visible = False
        '
        'lblRepVal5
        '
        Me.lblRepVal5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRepVal5.Location = New System.Drawing.Point(153, 7)
        Me.lblRepVal5.Name = "lblRepVal5"
        Me.lblRepVal5.Size = New System.Drawing.Size(59, 28)
        Me.lblRepVal5.TabIndex = 362
        Me.lblRepVal5.Text = "Reported Value"
        '
        'lblDataElem5
        '
        Me.lblDataElem5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDataElem5.Location = New System.Drawing.Point(40, 14)
        Me.lblDataElem5.Name = "lblDataElem5"
        Me.lblDataElem5.TabIndex = 361
        Me.lblDataElem5.Text = "Data Element"
        '
        'ComboBox61
        '
        Me.ComboBox61.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox61.Location = New System.Drawing.Point(227, 49)
        Me.ComboBox61.MaxDropDownItems = 3
        Me.ComboBox61.Name = "ComboBox61"
        Me.ComboBox61.Size = New System.Drawing.Size(56, 21)
        Me.ComboBox61.TabIndex = 358
        '
        'TextBox61
        '
        Me.TextBox61.Enabled = False
        Me.TextBox61.Location = New System.Drawing.Point(153, 49)
        Me.TextBox61.Name = "TextBox61"
        Me.TextBox61.Size = New System.Drawing.Size(71, 20)
        Me.TextBox61.TabIndex = 357
        Me.TextBox61.Text = "TextBox61"
        '
        'Label61
        '
        Me.Label61.Location = New System.Drawing.Point(27, 49)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(125, 19)
        Me.Label61.TabIndex = 60
        Me.Label61.Text = "Label61"
        '
        'ComboBox62
        '
        Me.ComboBox62.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox62.Location = New System.Drawing.Point(227, 69)
        Me.ComboBox62.MaxDropDownItems = 3
        Me.ComboBox62.Name = "ComboBox62"
        Me.ComboBox62.Size = New System.Drawing.Size(56, 21)
        Me.ComboBox62.TabIndex = 354
        '
        'TextBox62
        '
        Me.TextBox62.Enabled = False
        Me.TextBox62.Location = New System.Drawing.Point(153, 69)
        Me.TextBox62.Name = "TextBox62"
        Me.TextBox62.Size = New System.Drawing.Size(71, 20)
        Me.TextBox62.TabIndex = 353
        Me.TextBox62.Text = "TextBox62"
        '
        'Label62
        '
        Me.Label62.Location = New System.Drawing.Point(27, 69)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(125, 19)
        Me.Label62.TabIndex = 61
        Me.Label62.Text = "Label62"
        '
        'ComboBox63
        '
        Me.ComboBox63.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox63.Location = New System.Drawing.Point(227, 90)
        Me.ComboBox63.MaxDropDownItems = 3
        Me.ComboBox63.Name = "ComboBox63"
        Me.ComboBox63.Size = New System.Drawing.Size(56, 21)
        Me.ComboBox63.TabIndex = 350
        '
        'TextBox63
        '
        Me.TextBox63.Enabled = False
        Me.TextBox63.Location = New System.Drawing.Point(153, 90)
        Me.TextBox63.Name = "TextBox63"
        Me.TextBox63.Size = New System.Drawing.Size(71, 20)
        Me.TextBox63.TabIndex = 349
        Me.TextBox63.Text = "TextBox63"
        '
        'Label63
        '
        Me.Label63.Location = New System.Drawing.Point(27, 90)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(125, 19)
        Me.Label63.TabIndex = 62
        Me.Label63.Text = "Label63"
        '
        'ComboBox64
        '
        Me.ComboBox64.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox64.Location = New System.Drawing.Point(227, 111)
        Me.ComboBox64.MaxDropDownItems = 3
        Me.ComboBox64.Name = "ComboBox64"
        Me.ComboBox64.Size = New System.Drawing.Size(56, 21)
        Me.ComboBox64.TabIndex = 346
        '
        'TextBox64
        '
        Me.TextBox64.Enabled = False
        Me.TextBox64.Location = New System.Drawing.Point(153, 111)
        Me.TextBox64.Name = "TextBox64"
        Me.TextBox64.Size = New System.Drawing.Size(71, 20)
        Me.TextBox64.TabIndex = 345
        Me.TextBox64.Text = "TextBox64"
        '
        'Label64
        '
        Me.Label64.Location = New System.Drawing.Point(27, 111)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(125, 19)
        Me.Label64.TabIndex = 63
        Me.Label64.Text = "Label64"
        '
        'ComboBox65
        '
        Me.ComboBox65.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox65.Location = New System.Drawing.Point(227, 132)
        Me.ComboBox65.MaxDropDownItems = 3
        Me.ComboBox65.Name = "ComboBox65"
        Me.ComboBox65.Size = New System.Drawing.Size(56, 21)
        Me.ComboBox65.TabIndex = 342
        '
        'TextBox65
        '
        Me.TextBox65.Enabled = False
        Me.TextBox65.Location = New System.Drawing.Point(153, 132)
        Me.TextBox65.Name = "TextBox65"
        Me.TextBox65.Size = New System.Drawing.Size(71, 20)
        Me.TextBox65.TabIndex = 341
        Me.TextBox65.Text = "TextBox65"
        '
        'Label65
        '
        Me.Label65.Location = New System.Drawing.Point(27, 132)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(125, 19)
        Me.Label65.TabIndex = 64
        Me.Label65.Text = "Label65"
        '
        'ComboBox66
        '
        Me.ComboBox66.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox66.Location = New System.Drawing.Point(227, 153)
        Me.ComboBox66.MaxDropDownItems = 3
        Me.ComboBox66.Name = "ComboBox66"
        Me.ComboBox66.Size = New System.Drawing.Size(56, 21)
        Me.ComboBox66.TabIndex = 338
        '
        'TextBox66
        '
        Me.TextBox66.Enabled = False
        Me.TextBox66.Location = New System.Drawing.Point(153, 153)
        Me.TextBox66.Name = "TextBox66"
        Me.TextBox66.Size = New System.Drawing.Size(71, 20)
        Me.TextBox66.TabIndex = 337
        Me.TextBox66.Text = "TextBox66"
        '
        'Label66
        '
        Me.Label66.Location = New System.Drawing.Point(27, 153)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(125, 19)
        Me.Label66.TabIndex = 65
        Me.Label66.Text = "Label66"
        '
        'ComboBox67
        '
        Me.ComboBox67.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox67.Location = New System.Drawing.Point(227, 173)
        Me.ComboBox67.MaxDropDownItems = 3
        Me.ComboBox67.Name = "ComboBox67"
        Me.ComboBox67.Size = New System.Drawing.Size(56, 21)
        Me.ComboBox67.TabIndex = 334
        '
        'TextBox67
        '
        Me.TextBox67.Enabled = False
        Me.TextBox67.Location = New System.Drawing.Point(153, 173)
        Me.TextBox67.Name = "TextBox67"
        Me.TextBox67.Size = New System.Drawing.Size(71, 20)
        Me.TextBox67.TabIndex = 333
        Me.TextBox67.Text = "TextBox67"
        '
        'Label67
        '
        Me.Label67.Location = New System.Drawing.Point(27, 173)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(125, 19)
        Me.Label67.TabIndex = 66
        Me.Label67.Text = "Label67"
        '
        'ComboBox68
        '
        Me.ComboBox68.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox68.Location = New System.Drawing.Point(227, 194)
        Me.ComboBox68.MaxDropDownItems = 3
        Me.ComboBox68.Name = "ComboBox68"
        Me.ComboBox68.Size = New System.Drawing.Size(56, 21)
        Me.ComboBox68.TabIndex = 330
        '
        'TextBox68
        '
        Me.TextBox68.Enabled = False
        Me.TextBox68.Location = New System.Drawing.Point(153, 194)
        Me.TextBox68.Name = "TextBox68"
        Me.TextBox68.Size = New System.Drawing.Size(71, 20)
        Me.TextBox68.TabIndex = 329
        Me.TextBox68.Text = "TextBox68"
        '
        'Label68
        '
        Me.Label68.Location = New System.Drawing.Point(27, 194)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(125, 19)
        Me.Label68.TabIndex = 67
        Me.Label68.Text = "Label68"
        '
        'ComboBox69
        '
        Me.ComboBox69.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox69.Location = New System.Drawing.Point(227, 215)
        Me.ComboBox69.MaxDropDownItems = 3
        Me.ComboBox69.Name = "ComboBox69"
        Me.ComboBox69.Size = New System.Drawing.Size(56, 21)
        Me.ComboBox69.TabIndex = 326
        '
        'TextBox69
        '
        Me.TextBox69.Enabled = False
        Me.TextBox69.Location = New System.Drawing.Point(153, 215)
        Me.TextBox69.Name = "TextBox69"
        Me.TextBox69.Size = New System.Drawing.Size(71, 20)
        Me.TextBox69.TabIndex = 325
        Me.TextBox69.Text = "TextBox69"
        '
        'Label69
        '
        Me.Label69.Location = New System.Drawing.Point(27, 215)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(125, 19)
        Me.Label69.TabIndex = 68
        Me.Label69.Text = "Label69"
        '
        'ComboBox70
        '
        Me.ComboBox70.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox70.Location = New System.Drawing.Point(227, 236)
        Me.ComboBox70.MaxDropDownItems = 3
        Me.ComboBox70.Name = "ComboBox70"
        Me.ComboBox70.Size = New System.Drawing.Size(56, 21)
        Me.ComboBox70.TabIndex = 322
        '
        'TextBox70
        '
        Me.TextBox70.Enabled = False
        Me.TextBox70.Location = New System.Drawing.Point(153, 236)
        Me.TextBox70.Name = "TextBox70"
        Me.TextBox70.Size = New System.Drawing.Size(71, 20)
        Me.TextBox70.TabIndex = 321
        Me.TextBox70.Text = "TextBox70"
        '
        'Label70
        '
        Me.Label70.Location = New System.Drawing.Point(27, 236)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(125, 19)
        Me.Label70.TabIndex = 69
        Me.Label70.Text = "Label70"
        '
        'ComboBox71
        '
        Me.ComboBox71.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox71.Location = New System.Drawing.Point(560, 49)
        Me.ComboBox71.MaxDropDownItems = 3
        Me.ComboBox71.Name = "ComboBox71"
        Me.ComboBox71.Size = New System.Drawing.Size(57, 21)
        Me.ComboBox71.TabIndex = 318
        '
        'TextBox71
        '
        Me.TextBox71.Enabled = False
        Me.TextBox71.Location = New System.Drawing.Point(487, 49)
        Me.TextBox71.Name = "TextBox71"
        Me.TextBox71.Size = New System.Drawing.Size(70, 20)
        Me.TextBox71.TabIndex = 317
        Me.TextBox71.Text = "TextBox71"
        '
        'Label71
        '
        Me.Label71.Location = New System.Drawing.Point(360, 49)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(125, 19)
        Me.Label71.TabIndex = 70
        Me.Label71.Text = "Label71"
        '
        'ComboBox72
        '
        Me.ComboBox72.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox72.Location = New System.Drawing.Point(560, 69)
        Me.ComboBox72.MaxDropDownItems = 3
        Me.ComboBox72.Name = "ComboBox72"
        Me.ComboBox72.Size = New System.Drawing.Size(57, 21)
        Me.ComboBox72.TabIndex = 314
        '
        'TextBox72
        '
        Me.TextBox72.Enabled = False
        Me.TextBox72.Location = New System.Drawing.Point(487, 69)
        Me.TextBox72.Name = "TextBox72"
        Me.TextBox72.Size = New System.Drawing.Size(70, 20)
        Me.TextBox72.TabIndex = 313
        Me.TextBox72.Text = "TextBox72"
        '
        'Label72
        '
        Me.Label72.Location = New System.Drawing.Point(360, 69)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(125, 19)
        Me.Label72.TabIndex = 71
        Me.Label72.Text = "Label72"
        '
        'ComboBox73
        '
        Me.ComboBox73.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox73.Location = New System.Drawing.Point(560, 90)
        Me.ComboBox73.MaxDropDownItems = 3
        Me.ComboBox73.Name = "ComboBox73"
        Me.ComboBox73.Size = New System.Drawing.Size(57, 21)
        Me.ComboBox73.TabIndex = 310
        '
        'TextBox73
        '
        Me.TextBox73.Enabled = False
        Me.TextBox73.Location = New System.Drawing.Point(487, 90)
        Me.TextBox73.Name = "TextBox73"
        Me.TextBox73.Size = New System.Drawing.Size(70, 20)
        Me.TextBox73.TabIndex = 309
        Me.TextBox73.Text = "TextBox73"
        '
        'Label73
        '
        Me.Label73.Location = New System.Drawing.Point(360, 90)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(125, 19)
        Me.Label73.TabIndex = 72
        Me.Label73.Text = "Label73"
        '
        'ComboBox74
        '
        Me.ComboBox74.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox74.Location = New System.Drawing.Point(560, 111)
        Me.ComboBox74.MaxDropDownItems = 3
        Me.ComboBox74.Name = "ComboBox74"
        Me.ComboBox74.Size = New System.Drawing.Size(57, 21)
        Me.ComboBox74.TabIndex = 306
        '
        'TextBox74
        '
        Me.TextBox74.Enabled = False
        Me.TextBox74.Location = New System.Drawing.Point(487, 111)
        Me.TextBox74.Name = "TextBox74"
        Me.TextBox74.Size = New System.Drawing.Size(70, 20)
        Me.TextBox74.TabIndex = 305
        Me.TextBox74.Text = "TextBox74"
        '
        'Label74
        '
        Me.Label74.Location = New System.Drawing.Point(360, 111)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(125, 19)
        Me.Label74.TabIndex = 73
        Me.Label74.Text = "Label74"
        '
        'ComboBox75
        '
        Me.ComboBox75.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox75.Location = New System.Drawing.Point(560, 132)
        Me.ComboBox75.MaxDropDownItems = 3
        Me.ComboBox75.Name = "ComboBox75"
        Me.ComboBox75.Size = New System.Drawing.Size(57, 21)
        Me.ComboBox75.TabIndex = 302
    End Sub 'InitializeComponentPart6

End Class 'frmWIADEVWorkSheet
