Partial Public Class frmWIADEVWorkSheet
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart9()
        '
        'Label109_seq
        '
        Label109_seq.Size = New System.Drawing.Size(25, 19)
        Label109_seq.TabIndex = 575
        Label109_seq.Text = "Label1_ID"
        Label109_seq.Visible = False
        '
        'Label108_seq
        '
        Label108_seq.Location = New System.Drawing.Point(7, 187)
        Label108_seq.Name = "Label108_seq"
        Label108_seq.Size = New System.Drawing.Size(25, 19)
        Label108_seq.TabIndex = 574
        Label108_seq.Text = "Label1_ID"
        Label108_seq.Visible = False
        '
        'Label107_seq
        '
        Label107_seq.Location = New System.Drawing.Point(7, 166)
        Label107_seq.Name = "Label107_seq"
        Label107_seq.Size = New System.Drawing.Size(25, 19)
        Label107_seq.TabIndex = 573
        Label107_seq.Text = "Label1_ID"
        Label107_seq.Visible = False
        '
        'Label106_seq
        '
        Label106_seq.Location = New System.Drawing.Point(7, 146)
        Label106_seq.Name = "Label106_seq"
        Label106_seq.Size = New System.Drawing.Size(25, 19)
        Label106_seq.TabIndex = 572
        Label106_seq.Visible = False
        '
        'Label114_ID
        '
        Label114_ID.Location = New System.Drawing.Point(640, 104)
        Label114_ID.Name = "Label114_ID"
        Label114_ID.Size = New System.Drawing.Size(23, 16)
        Label114_ID.TabIndex = 565
        Label114_ID.Text = "Label84"
        Label114_ID.Visible = False
        '
        'Label113_ID
        '
        Label113_ID.Location = New System.Drawing.Point(640, 83)
        Label113_ID.Name = "Label113_ID"
        Label113_ID.Size = New System.Drawing.Size(23, 16)
        Label113_ID.TabIndex = 564
        Label113_ID.Text = "Label1_ID"
        Label113_ID.Visible = False
        '
        'Label112_ID
        '
        Label112_ID.Location = New System.Drawing.Point(640, 62)
        Label112_ID.Name = "Label112_ID"
        Label112_ID.Size = New System.Drawing.Size(23, 18)
        Label112_ID.TabIndex = 563
        Label112_ID.Text = "Label1_ID"
        Label112_ID.Visible = False
        '
        'Label111_ID
        '
        Label111_ID.Location = New System.Drawing.Point(640, 42)
        Label111_ID.Name = "Label111_ID"
        Label111_ID.Size = New System.Drawing.Size(23, 17)
        Label111_ID.TabIndex = 562
        Label111_ID.Text = "Label1_ID"
        Label111_ID.Visible = False
        '
        'Label110_ID
        '
        Label110_ID.Location = New System.Drawing.Point(307, 229)
        Label110_ID.Name = "Label110_ID"
        Label110_ID.Size = New System.Drawing.Size(24, NUM_OF_ELEMENTS_PAGE3)
        Label110_ID.TabIndex = 561
        Label110_ID.Text = "Label87"
        Label110_ID.Visible = False
        '
        'Label109_ID
        '
        Label109_ID.Location = New System.Drawing.Point(307, 208)
        Label109_ID.Name = "Label109_ID"
        Label109_ID.Size = New System.Drawing.Size(24, 16)
        Label109_ID.TabIndex = 560
        Label109_ID.Text = "Label1_ID"
        Label109_ID.Visible = False
        '
        'Label108_ID
        '
        Label108_ID.Location = New System.Drawing.Point(307, 187)
        Label108_ID.Name = "Label108_ID"
        Label108_ID.Size = New System.Drawing.Size(24, 16)
        Label108_ID.TabIndex = 559
        Label108_ID.Text = "Label1_ID"
        Label108_ID.Visible = False
        '
        'Label107_ID
        '
        Label107_ID.Location = New System.Drawing.Point(307, 173)
        Label107_ID.Name = "Label107_ID"
        Label107_ID.Size = New System.Drawing.Size(24, 16)
        Label107_ID.TabIndex = 558
        Label107_ID.Text = "Label1_ID"
        Label107_ID.Visible = False
        '
        'Label106_ID
        '
        Label106_ID.Location = New System.Drawing.Point(307, 153)
        Label106_ID.Name = "Label106_ID"
        Label106_ID.Size = New System.Drawing.Size(24, NUM_OF_ELEMENTS_PAGE3)
        Label106_ID.TabIndex = 557
        Label106_ID.Text = "Label120"
        Label106_ID.Visible = False
        '
        'lblValInd61
        '
        lblValInd61.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblValInd61.Location = New System.Drawing.Point(247, 7)
        lblValInd61.Name = "lblValInd61"
        lblValInd61.Size = New System.Drawing.Size(66, 32)
        lblValInd61.TabIndex = 556
        lblValInd61.Text = "Validation Indicator"
        '
        'lblRepVal61
        '
        lblRepVal61.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblRepVal61.Location = New System.Drawing.Point(167, 7)
        lblRepVal61.Name = "lblRepVal61"
        lblRepVal61.Size = New System.Drawing.Size(80, 28)
        lblRepVal61.TabIndex = 555
        lblRepVal61.Text = "Reported Value"
        '
        'lblDataElement61
        '
        lblDataElement61.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblDataElement61.Location = New System.Drawing.Point(47, 14)
        lblDataElement61.Name = "lblDataElement61"
        lblDataElement61.TabIndex = 554
        lblDataElement61.Text = "Data Element"
        '
        'ComboBox106
        '
        ComboBox106.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        ComboBox106.Location = New System.Drawing.Point(247, 146)
        ComboBox106.MaxDropDownItems = 3
        ComboBox106.Name = "ComboBox106"
        ComboBox106.Size = New System.Drawing.Size(56, 21)
        ComboBox106.TabIndex = 553
        '
        'TextBox106
        '
        TextBox106.Enabled = False
        TextBox106.Location = New System.Drawing.Point(167, 146)
        TextBox106.Name = "TextBox106"
        TextBox106.Size = New System.Drawing.Size(70, 20)
        TextBox106.TabIndex = 552
        TextBox106.Text = "TextBox106"
        '
        'Label106
        '
        Label106.Location = New System.Drawing.Point(40, 146)
        Label106.Name = "Label106"
        Label106.Size = New System.Drawing.Size(125, 19)
        Label106.TabIndex = 509
        Label106.Text = "Label106"
        '
        'ComboBox107
        '
        ComboBox107.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        ComboBox107.Location = New System.Drawing.Point(247, 166)
        ComboBox107.MaxDropDownItems = 3
        ComboBox107.Name = "ComboBox107"
        ComboBox107.Size = New System.Drawing.Size(56, 21)
        ComboBox107.TabIndex = 551
        '
        'TextBox107
        '
        TextBox107.Enabled = False
        TextBox107.Location = New System.Drawing.Point(167, 166)
        TextBox107.Name = "TextBox107"
        TextBox107.Size = New System.Drawing.Size(70, 20)
        TextBox107.TabIndex = 550
        TextBox107.Text = "TextBox107"
        '
        'Label107
        '
        Label107.Location = New System.Drawing.Point(40, 166)
        Label107.Name = "Label107"
        Label107.Size = New System.Drawing.Size(125, 19)
        Label107.TabIndex = 510
        Label107.Text = "Label107"
        '
        'ComboBox108
        '
        ComboBox108.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        ComboBox108.Location = New System.Drawing.Point(247, 187)
        ComboBox108.MaxDropDownItems = 3
        ComboBox108.Name = "ComboBox108"
        ComboBox108.Size = New System.Drawing.Size(56, 21)
        ComboBox108.TabIndex = 549
        '
        'TextBox108
        '
        TextBox108.Enabled = False
        TextBox108.Location = New System.Drawing.Point(167, 187)
        TextBox108.Name = "TextBox108"
        TextBox108.Size = New System.Drawing.Size(70, 20)
        TextBox108.TabIndex = 548
        TextBox108.Text = "TextBox108"
        '
        'Label108
        '
        Label108.Location = New System.Drawing.Point(40, 187)
        Label108.Name = "Label108"
        Label108.Size = New System.Drawing.Size(125, 19)
        Label108.TabIndex = 511
        Label108.Text = "Label108"
        '
        'ComboBox109
        '
        ComboBox109.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        ComboBox109.Location = New System.Drawing.Point(247, 208)
        ComboBox109.MaxDropDownItems = 3
        ComboBox109.Name = "ComboBox109"
        ComboBox109.Size = New System.Drawing.Size(56, 21)
        ComboBox109.TabIndex = 547
        '
        'TextBox109
        '
        TextBox109.Enabled = False
        TextBox109.Location = New System.Drawing.Point(167, 208)
        TextBox109.Name = "TextBox109"
        TextBox109.Size = New System.Drawing.Size(70, 20)
        TextBox109.TabIndex = 546
        TextBox109.Text = "TextBox109"
        '
        'Label109
        '
        Label109.Location = New System.Drawing.Point(40, 208)
        Label109.Name = "Label109"
        Label109.Size = New System.Drawing.Size(125, 19)
        Label109.TabIndex = 512
        Label109.Text = "Label109"
        '
        'ComboBox110
        '
        ComboBox110.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        ComboBox110.Location = New System.Drawing.Point(247, 229)
        ComboBox110.MaxDropDownItems = 3
        ComboBox110.Name = "ComboBox110"
        ComboBox110.Size = New System.Drawing.Size(56, 21)
        ComboBox110.TabIndex = 545
        '
        'TextBox110
        '
        TextBox110.Enabled = False
        TextBox110.Location = New System.Drawing.Point(167, 229)
        TextBox110.Name = "TextBox110"
        TextBox110.Size = New System.Drawing.Size(70, 20)
        TextBox110.TabIndex = 544
        TextBox110.Text = "TextBox110"
        '
        'Label110
        '
        Label110.Location = New System.Drawing.Point(40, 229)
        Label110.Name = "Label110"
        Label110.Size = New System.Drawing.Size(125, 19)
        Label110.TabIndex = 513
        Label110.Text = "Label110"
        '
        'ComboBox111
        '
        ComboBox111.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        ComboBox111.Location = New System.Drawing.Point(580, 42)
        ComboBox111.MaxDropDownItems = 3
        ComboBox111.Name = "ComboBox111"
        ComboBox111.Size = New System.Drawing.Size(57, 21)
        ComboBox111.TabIndex = 543
        '
        'TextBox111
        '
        TextBox111.Enabled = False
        TextBox111.Location = New System.Drawing.Point(500, 42)
        TextBox111.Name = "TextBox111"
        TextBox111.Size = New System.Drawing.Size(71, 20)
        TextBox111.TabIndex = 542
        TextBox111.Text = "TextBox111"
        '
        'Label111
        '
        Label111.Location = New System.Drawing.Point(373, 42)
        Label111.Name = "Label111"
        Label111.Size = New System.Drawing.Size(125, 19)
        Label111.TabIndex = 514
        Label111.Text = "Label111"
        '
        'ComboBox112
        '
        ComboBox112.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        ComboBox112.Location = New System.Drawing.Point(580, 62)
        ComboBox112.MaxDropDownItems = 3
        ComboBox112.Name = "ComboBox112"
        ComboBox112.Size = New System.Drawing.Size(57, 21)
        ComboBox112.TabIndex = 541
        '
        'TextBox112
        '
        TextBox112.Enabled = False
        TextBox112.Location = New System.Drawing.Point(500, 62)
        TextBox112.Name = "TextBox112"
        TextBox112.Size = New System.Drawing.Size(71, 20)
        TextBox112.TabIndex = 540
        TextBox112.Text = "TextBox112"
        '
        'Label112
        '
        Label112.Location = New System.Drawing.Point(373, 62)
        Label112.Name = "Label112"
        Label112.Size = New System.Drawing.Size(125, 19)
        Label112.TabIndex = 515
        Label112.Text = "Label112"
        '
        'ComboBox113
        '
        ComboBox113.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        ComboBox113.Location = New System.Drawing.Point(580, 83)
        ComboBox113.MaxDropDownItems = 3
        ComboBox113.Name = "ComboBox113"
        ComboBox113.Size = New System.Drawing.Size(57, 21)
        ComboBox113.TabIndex = 539
        '
        'TextBox113
        '
        TextBox113.Enabled = False
        TextBox113.Location = New System.Drawing.Point(500, 83)
        TextBox113.Name = "TextBox113"
        TextBox113.Size = New System.Drawing.Size(71, 20)
        TextBox113.TabIndex = 538
        TextBox113.Text = "TextBox113"
        '
        'Label113
        '
        Label113.Location = New System.Drawing.Point(373, 83)
        Label113.Name = "Label113"
        Label113.Size = New System.Drawing.Size(125, 19)
        Label113.TabIndex = 516
        Label113.Text = "Label113"
        '
        'ComboBox114
        '
        ComboBox114.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        ComboBox114.Location = New System.Drawing.Point(580, 104)
        ComboBox114.MaxDropDownItems = 3
        ComboBox114.Name = "ComboBox114"
        ComboBox114.Size = New System.Drawing.Size(57, 21)
        ComboBox114.TabIndex = 537
        '
        'TextBox114
        '
        TextBox114.Enabled = False
        TextBox114.Location = New System.Drawing.Point(500, 104)
        TextBox114.Name = "TextBox114"
        TextBox114.Size = New System.Drawing.Size(71, 20)
        TextBox114.TabIndex = 536
        TextBox114.Text = "TextBox114"
        '
        'Label114
        '
        Label114.Location = New System.Drawing.Point(373, 104)
        Label114.Name = "Label114"
        Label114.Size = New System.Drawing.Size(125, 19)
        Label114.TabIndex = 517
        Label114.Text = "Label114"
        '
        'TabPage7
        '
        TabPage7.Controls.Add(Label124_seq)
        TabPage7.Controls.Add(Label123_seq)
        TabPage7.Controls.Add(Label122_seq)
        TabPage7.Controls.Add(Label121_seq)
        TabPage7.Controls.Add(Label124_ID)
        TabPage7.Controls.Add(Label123_ID)
        TabPage7.Controls.Add(Label122_ID)
        TabPage7.Controls.Add(Label121_ID)
        TabPage7.Controls.Add(ComboBox121)
        TabPage7.Controls.Add(TextBox121)
        TabPage7.Controls.Add(Label121)
        TabPage7.Controls.Add(ComboBox122)
        TabPage7.Controls.Add(TextBox122)
        TabPage7.Controls.Add(Label122)
        TabPage7.Controls.Add(ComboBox123)
        TabPage7.Controls.Add(TextBox123)
        TabPage7.Controls.Add(Label123)
        TabPage7.Controls.Add(ComboBox124)
        TabPage7.Controls.Add(TextBox124)
        TabPage7.Controls.Add(Label124)
        TabPage7.Controls.Add(Label125_seq)
        TabPage7.Controls.Add(Label125_ID)
        TabPage7.Controls.Add(ComboBox125)
        TabPage7.Controls.Add(TextBox125)
        TabPage7.Controls.Add(Label125)
        TabPage7.Controls.Add(Label140_seq)
        TabPage7.Controls.Add(Label139_seq)
        TabPage7.Controls.Add(Label138_seq)
        TabPage7.Controls.Add(Label137_seq)
        TabPage7.Controls.Add(Label136_seq)
        TabPage7.Controls.Add(Label135_seq)
        TabPage7.Controls.Add(Label140_ID)
        TabPage7.Controls.Add(Label139_ID)
        TabPage7.Controls.Add(Label138_ID)
        TabPage7.Controls.Add(Label137_ID)
        TabPage7.Controls.Add(Label136_ID)
        TabPage7.Controls.Add(Label135_ID)
        TabPage7.Controls.Add(ComboBox135)
        TabPage7.Controls.Add(TextBox135)
        TabPage7.Controls.Add(Label135)
        TabPage7.Controls.Add(ComboBox136)
        TabPage7.Controls.Add(TextBox136)
        TabPage7.Controls.Add(Label136)
        TabPage7.Controls.Add(ComboBox137)
        TabPage7.Controls.Add(TextBox137)
        TabPage7.Controls.Add(Label137)
        TabPage7.Controls.Add(ComboBox138)
        TabPage7.Controls.Add(TextBox138)
        TabPage7.Controls.Add(Label138)
        TabPage7.Controls.Add(ComboBox139)
        TabPage7.Controls.Add(TextBox139)
        TabPage7.Controls.Add(Label139)
        TabPage7.Controls.Add(ComboBox140)
        TabPage7.Controls.Add(TextBox140)
        TabPage7.Controls.Add(Label140)
        TabPage7.Controls.Add(lblValInd72)
        TabPage7.Controls.Add(lblRepVal72)
        TabPage7.Controls.Add(lblDataElement72)
        TabPage7.Controls.Add(Label134_seq)
        TabPage7.Controls.Add(Label133_seq)
        TabPage7.Controls.Add(Label132_seq)
        TabPage7.Controls.Add(Label131_seq)
        TabPage7.Controls.Add(Label130_seq)
        TabPage7.Controls.Add(Label129_seq)
        TabPage7.Controls.Add(Label128_seq)
        TabPage7.Controls.Add(Label127_seq)
        TabPage7.Controls.Add(Label126_seq)
        TabPage7.Controls.Add(Label134_ID)
        TabPage7.Controls.Add(Label133_ID)
        TabPage7.Controls.Add(Label132_ID)
        TabPage7.Controls.Add(Label131_ID)
        TabPage7.Controls.Add(Label130_ID)
        TabPage7.Controls.Add(Label129_ID)
        TabPage7.Controls.Add(Label128_ID)
        TabPage7.Controls.Add(Label127_ID)
        TabPage7.Controls.Add(Label126_ID)
        TabPage7.Controls.Add(lblValInd71)
        TabPage7.Controls.Add(lblRepVal71)
        TabPage7.Controls.Add(lblDataElement71)
        TabPage7.Controls.Add(ComboBox126)
        TabPage7.Controls.Add(TextBox126)
        TabPage7.Controls.Add(Label126)
        TabPage7.Controls.Add(ComboBox127)
        TabPage7.Controls.Add(TextBox127)
        TabPage7.Controls.Add(Label127)
        TabPage7.Controls.Add(ComboBox128)
        TabPage7.Controls.Add(TextBox128)
        TabPage7.Controls.Add(Label128)
        TabPage7.Controls.Add(ComboBox129)
        TabPage7.Controls.Add(TextBox129)
        TabPage7.Controls.Add(Label129)
        TabPage7.Controls.Add(ComboBox130)
        TabPage7.Controls.Add(TextBox130)
        TabPage7.Controls.Add(Label130)
        TabPage7.Controls.Add(ComboBox131)
        TabPage7.Controls.Add(TextBox131)
        TabPage7.Controls.Add(Label131)
        TabPage7.Controls.Add(ComboBox132)
        TabPage7.Controls.Add(TextBox132)
        TabPage7.Controls.Add(Label132)
        TabPage7.Controls.Add(ComboBox133)
        TabPage7.Controls.Add(TextBox133)
        TabPage7.Controls.Add(Label133)
        TabPage7.Controls.Add(ComboBox134)
        TabPage7.Controls.Add(TextBox134)
        TabPage7.Controls.Add(Label134)
        TabPage7.Location = New System.Drawing.Point(4, 22)
        TabPage7.Name = "TabPage7"
        TabPage7.Size = New System.Drawing.Size(672, 300)
        TabPage7.TabIndex = 7
        TabPage7.Text = "121 - 140"
        TabPage7.ToolTipText = "6"
        '
        'Label124_seq
        '
        Label124_seq.Location = New System.Drawing.Point(7, 104)
        Label124_seq.Name = "Label124_seq"
        Label124_seq.Size = New System.Drawing.Size(25, 19)
        Label124_seq.TabIndex = 644
        Label124_seq.Text = "Label1_ID"
        Label124_seq.Visible = False
        '
        'Label123_seq
        '
        Label123_seq.Location = New System.Drawing.Point(7, 83)
        Label123_seq.Name = "Label123_seq"
        Label123_seq.Size = New System.Drawing.Size(25, 19)
        Label123_seq.TabIndex = 643
        Label123_seq.Text = "Label79"
        Label123_seq.Visible = False
        '
        'Label122_seq
        '
        Label122_seq.Location = New System.Drawing.Point(7, 62)
        Label122_seq.Name = "Label122_seq"
        Label122_seq.Size = New System.Drawing.Size(25, 19)
        Label122_seq.TabIndex = 642
        Label122_seq.Text = "Label1_ID"
        Label122_seq.Visible = False
        '
        'Label121_seq
        '
        Label121_seq.Location = New System.Drawing.Point(7, 42)
        Label121_seq.Name = "Label121_seq"
        Label121_seq.Size = New System.Drawing.Size(25, 19)
        Label121_seq.TabIndex = 641
        Label121_seq.Text = "Label1_ID"
        Label121_seq.Visible = False
        '
        'Label124_ID
        '
        Label124_ID.Location = New System.Drawing.Point(307, 104)
        Label124_ID.Name = "Label124_ID"
        Label124_ID.Size = New System.Drawing.Size(22, 17)
        Label124_ID.TabIndex = 640
        Label124_ID.Text = "Label1_ID"
        Label124_ID.Visible = False
        '
        'Label123_ID
        '
        Label123_ID.Location = New System.Drawing.Point(307, 83)
        Label123_ID.Name = "Label123_ID"
        Label123_ID.Size = New System.Drawing.Size(22, 17)
        Label123_ID.TabIndex = 639
        Label123_ID.Text = "Label79"
        Label123_ID.Visible = False
        '
        'Label122_ID
        '
        Label122_ID.Location = New System.Drawing.Point(307, 62)
        Label122_ID.Name = "Label122_ID"
        Label122_ID.Size = New System.Drawing.Size(22, 16)
        Label122_ID.TabIndex = 638
        Label122_ID.Text = "Label1_ID"
        Label122_ID.Visible = False
        '
        'Label121_ID
        '
        Label121_ID.Location = New System.Drawing.Point(307, 42)
        Label121_ID.Name = "Label121_ID"
        Label121_ID.Size = New System.Drawing.Size(22, 16)
        Label121_ID.TabIndex = 637
        Label121_ID.Text = "Label1_ID"
        Label121_ID.Visible = False
        '
        'ComboBox121
        '
        ComboBox121.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        ComboBox121.Location = New System.Drawing.Point(247, 42)
        ComboBox121.MaxDropDownItems = 3
        ComboBox121.Name = "ComboBox121"
        ComboBox121.Size = New System.Drawing.Size(56, 21)
        ComboBox121.TabIndex = 636
        '
        'TextBox121
        '
        TextBox121.Enabled = False
        TextBox121.Location = New System.Drawing.Point(167, 42)
        TextBox121.Name = "TextBox121"
        TextBox121.Size = New System.Drawing.Size(70, 20)
        TextBox121.TabIndex = 635
        TextBox121.Text = "TextBox121"
        '
        'Label121
        '
        Label121.Location = New System.Drawing.Point(40, 42)
        Label121.Name = "Label121"
        Label121.Size = New System.Drawing.Size(125, 19)
        Label121.TabIndex = 625
        Label121.Text = "Label121"
        '
        'ComboBox122
        '
        ComboBox122.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        ComboBox122.Location = New System.Drawing.Point(247, 62)
        ComboBox122.MaxDropDownItems = 3
        ComboBox122.Name = "ComboBox122"
        ComboBox122.Size = New System.Drawing.Size(56, 21)
        ComboBox122.TabIndex = 634
        '
        'TextBox122
        '
        TextBox122.Enabled = False
        TextBox122.Location = New System.Drawing.Point(167, 62)
        TextBox122.Name = "TextBox122"
        TextBox122.Size = New System.Drawing.Size(70, 20)
        TextBox122.TabIndex = 633
        TextBox122.Text = "TextBox122"
        '
        'Label122
        '
        Label122.Location = New System.Drawing.Point(40, 62)
        Label122.Name = "Label122"
        Label122.Size = New System.Drawing.Size(125, 19)
        Label122.TabIndex = 626
        Label122.Text = "Label122"
        '
        'ComboBox123
        '
        ComboBox123.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        ComboBox123.Location = New System.Drawing.Point(247, 83)
        ComboBox123.MaxDropDownItems = 3
        ComboBox123.Name = "ComboBox123"
        ComboBox123.Size = New System.Drawing.Size(56, 21)
        ComboBox123.TabIndex = 632
        '
        'TextBox123
        '
        TextBox123.Enabled = False
        TextBox123.Location = New System.Drawing.Point(167, 83)
        TextBox123.Name = "TextBox123"
        TextBox123.Size = New System.Drawing.Size(70, 20)
        TextBox123.TabIndex = 631
        TextBox123.Text = "TextBox123"
        '
        'Label123
        '
        Label123.Location = New System.Drawing.Point(40, 83)
        Label123.Name = "Label123"
        Label123.Size = New System.Drawing.Size(125, 19)
        Label123.TabIndex = 627
        Label123.Text = "Label123"
        '
        'ComboBox124
        '
        ComboBox124.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        ComboBox124.Location = New System.Drawing.Point(247, 104)
        ComboBox124.MaxDropDownItems = 3
        ComboBox124.Name = "ComboBox124"
        ComboBox124.Size = New System.Drawing.Size(56, 21)
        ComboBox124.TabIndex = 630
        '
        'TextBox124
        '
        TextBox124.Enabled = False
        TextBox124.Location = New System.Drawing.Point(167, 104)
        TextBox124.Name = "TextBox124"
        TextBox124.Size = New System.Drawing.Size(70, 20)
        TextBox124.TabIndex = 629
        TextBox124.Text = "TextBox124"
        '
        'Label124
        '
        Label124.Location = New System.Drawing.Point(40, 104)
        Label124.Name = "Label124"
        Label124.Size = New System.Drawing.Size(125, 19)
        Label124.TabIndex = 628
        Label124.Text = "Label124"
        '
        'Label125_seq
        '
        Label125_seq.Location = New System.Drawing.Point(7, 125)
        Label125_seq.Name = "Label125_seq"
        Label125_seq.Size = New System.Drawing.Size(25, 19)
        Label125_seq.TabIndex = 624
        Label125_seq.Text = "Label1_ID"
        Label125_seq.Visible = False
        '
        'Label125_ID
        '
        Label125_ID.Location = New System.Drawing.Point(307, 125)
        Label125_ID.Name = "Label125_ID"
        Label125_ID.Size = New System.Drawing.Size(23, 16)
        Label125_ID.TabIndex = 623
        Label125_ID.Text = "Label1_ID"
        Label125_ID.Visible = False
        '
        'ComboBox125
        '
        ComboBox125.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        ComboBox125.Location = New System.Drawing.Point(247, 125)
        ComboBox125.MaxDropDownItems = 3
        ComboBox125.Name = "ComboBox125"
        ComboBox125.Size = New System.Drawing.Size(56, 21)
        ComboBox125.TabIndex = 622
        '
        'TextBox125
        '
        TextBox125.Enabled = False
        TextBox125.Location = New System.Drawing.Point(167, 125)
        TextBox125.Name = "TextBox125"
        TextBox125.Size = New System.Drawing.Size(70, 20)
        TextBox125.TabIndex = 621
        TextBox125.Text = "TextBox125"
        '
        'Label125
        '
        Label125.Location = New System.Drawing.Point(40, 125)
        Label125.Name = "Label125"
        Label125.Size = New System.Drawing.Size(125, 19)
        Label125.TabIndex = 620
        Label125.Text = "Label125"
        '
        'Label140_seq
        '
        Label140_seq.Location = New System.Drawing.Point(340, 229)
        Label140_seq.Name = "Label140_seq"
        Label140_seq.Size = New System.Drawing.Size(25, 19)
        Label140_seq.TabIndex = 619
        Label140_seq.Text = "Label1_ID"
        Label140_seq.Visible = False
        '
        'Label139_seq
        '
        Label139_seq.Location = New System.Drawing.Point(340, 208)
        Label139_seq.Name = "Label139_seq"
        Label139_seq.Size = New System.Drawing.Size(25, 19)
        Label139_seq.TabIndex = 618
        Label139_seq.Text = "Label1_ID"
        Label139_seq.Visible = False
        '
        'Label138_seq
        '
        Label138_seq.Location = New System.Drawing.Point(340, 187)
        Label138_seq.Name = "Label138_seq"
        Label138_seq.Size = New System.Drawing.Size(25, 19)
        Label138_seq.TabIndex = 617
        Label138_seq.Text = "Label79"
        Label138_seq.Visible = False
        '
        'Label137_seq
        '
        Label137_seq.Location = New System.Drawing.Point(340, 166)
        Label137_seq.Name = "Label137_seq"
        Label137_seq.Size = New System.Drawing.Size(25, 19)
        Label137_seq.TabIndex = 616
        Label137_seq.Text = "Label1_ID"
        Label137_seq.Visible = False
        '
        'Label136_seq
        '
        Label136_seq.Location = New System.Drawing.Point(340, 146)
        Label136_seq.Name = "Label136_seq"
        Label136_seq.Size = New System.Drawing.Size(25, 19)
        Label136_seq.TabIndex = 615
        Label136_seq.Text = "Label1_ID"
        Label136_seq.Visible = False
        '
        'Label135_seq
        '
        Label135_seq.Location = New System.Drawing.Point(340, 125)
        Label135_seq.Name = "Label135_seq"
        Label135_seq.Size = New System.Drawing.Size(25, 19)
        Label135_seq.TabIndex = 614
        Label135_seq.Text = "Label1_ID"
        Label135_seq.Visible = False
        '
        'Label140_ID
        '
        Label140_ID.Location = New System.Drawing.Point(640, 229)
        Label140_ID.Name = "Label140_ID"
        Label140_ID.Size = New System.Drawing.Size(23, NUM_OF_ELEMENTS_PAGE3)
        Label140_ID.TabIndex = 613
        Label140_ID.Text = "Label1_ID"
        Label140_ID.Visible = False
        '
        'Label139_ID
        '
        Label139_ID.Location = New System.Drawing.Point(640, 208)
        Label139_ID.Name = "Label139_ID"
        Label139_ID.Size = New System.Drawing.Size(23, 17)
        Label139_ID.TabIndex = 612
        Label139_ID.Text = "Label1_ID"
        Label139_ID.Visible = False
        '
        'Label138_ID
        '
        Label138_ID.Location = New System.Drawing.Point(640, 187)
        Label138_ID.Name = "Label138_ID"
        Label138_ID.Size = New System.Drawing.Size(23, 16)
        Label138_ID.TabIndex = 611
        Label138_ID.Text = "Label79"
        Label138_ID.Visible = False
        '
        'Label137_ID
        '
        Label137_ID.Location = New System.Drawing.Point(640, 166)
        Label137_ID.Name = "Label137_ID"
        Label137_ID.Size = New System.Drawing.Size(23, 17)
        Label137_ID.TabIndex = 610
        Label137_ID.Text = "Label1_ID"
        Label137_ID.Visible = False
        '
        'Label136_ID
        '
        Label136_ID.Location = New System.Drawing.Point(640, 146)
        Label136_ID.Name = "Label136_ID"
        Label136_ID.Size = New System.Drawing.Size(23, 16)
        Label136_ID.TabIndex = 609
        Label136_ID.Text = "Label1_ID"
        Label136_ID.Visible = False
        '
        'Label135_ID
        '
        Label135_ID.Location = New System.Drawing.Point(640, 125)
        Label135_ID.Name = "Label135_ID"
        Label135_ID.Size = New System.Drawing.Size(23, NUM_OF_ELEMENTS_PAGE3)
        Label135_ID.TabIndex = 608
        Label135_ID.Text = "Label1_ID"
        Label135_ID.Visible = False
        '
        'ComboBox135
        '
        ComboBox135.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        ComboBox135.Location = New System.Drawing.Point(580, 125)
        ComboBox135.MaxDropDownItems = 3
        ComboBox135.Name = "ComboBox135"
        ComboBox135.Size = New System.Drawing.Size(57, 21)
        ComboBox135.TabIndex = 607
        '
        'TextBox135
        '
        TextBox135.Enabled = False
        TextBox135.Location = New System.Drawing.Point(500, 125)
        TextBox135.Name = "TextBox135"
        TextBox135.Size = New System.Drawing.Size(71, 20)
        TextBox135.TabIndex = 606
        TextBox135.Text = "TextBox135"
        '
        'Label135
        '
        Label135.Location = New System.Drawing.Point(373, 125)
        Label135.Name = "Label135"
        Label135.Size = New System.Drawing.Size(125, 19)
        Label135.TabIndex = 590
        Label135.Text = "Label135"
        '
        'ComboBox136
        '
        ComboBox136.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        ComboBox136.Location = New System.Drawing.Point(580, 146)
        ComboBox136.MaxDropDownItems = 3
        ComboBox136.Name = "ComboBox136"
        ComboBox136.Size = New System.Drawing.Size(57, 21)
        ComboBox136.TabIndex = 605
        '
        'TextBox136
        '
        TextBox136.Enabled = False
        TextBox136.Location = New System.Drawing.Point(500, 146)
        TextBox136.Name = "TextBox136"
        TextBox136.Size = New System.Drawing.Size(71, 20)
        TextBox136.TabIndex = 604
        TextBox136.Text = "TextBox136"
        '
        'Label136
        '
        Label136.Location = New System.Drawing.Point(373, 146)
        Label136.Name = "Label136"
        Label136.Size = New System.Drawing.Size(125, 19)
        Label136.TabIndex = 591
        Label136.Text = "Label136"
        '
        'ComboBox137
        '
        ComboBox137.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    End Sub

End Class
