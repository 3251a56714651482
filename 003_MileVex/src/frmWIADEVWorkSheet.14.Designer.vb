Partial Public Class frmWIADEVWorkSheet
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart8()

        '
        'TextBox93
        '
        Me.TextBox93.Location = New System.Drawing.Point(507, 83)
        Me.TextBox93.Name = "TextBox93"
        Me.TextBox93.Size = New System.Drawing.Size(70, 20)
        Me.TextBox93.TabIndex = 392
        Me.TextBox93.Text = "TextBox93"
        '
        'Label93
        '
        Me.Label93.Location = New System.Drawing.Point(380, 83)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(125, 19)
        Me.Label93.TabIndex = 355
        Me.Label93.Text = "Label93"
        '
        'ComboBox94
        '
        Me.ComboBox94.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox94.Location = New System.Drawing.Point(587, 104)
        Me.ComboBox94.MaxDropDownItems = 3
        Me.ComboBox94.Name = "ComboBox94"
        Me.ComboBox94.Size = New System.Drawing.Size(56, 21)
        Me.ComboBox94.TabIndex = 391
        '
        'TextBox94
        '
        Me.TextBox94.Enabled = False
        Me.TextBox94.Location = New System.Drawing.Point(507, 104)
        Me.TextBox94.Name = "TextBox94"
        Me.TextBox94.Size = New System.Drawing.Size(70, 20)
        Me.TextBox94.TabIndex = 390
        Me.TextBox94.Text = "TextBox94"
        '
        'Label94
        '
        Me.Label94.Location = New System.Drawing.Point(380, 104)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(125, 19)
        Me.Label94.TabIndex = 356
        Me.Label94.Text = "Label94"
        '
        'ComboBox95
        '
        Me.ComboBox95.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox95.Location = New System.Drawing.Point(587, 125)
        Me.ComboBox95.MaxDropDownItems = 3
        Me.ComboBox95.Name = "ComboBox95"
        Me.ComboBox95.Size = New System.Drawing.Size(56, 21)
        Me.ComboBox95.TabIndex = 389
        '
        'TextBox95
        '
        Me.TextBox95.Enabled = False
        Me.TextBox95.Location = New System.Drawing.Point(507, 125)
        Me.TextBox95.Name = "TextBox95"
        Me.TextBox95.Size = New System.Drawing.Size(70, 20)
        Me.TextBox95.TabIndex = 388
        Me.TextBox95.Text = "TextBox95"
        '
        'Label95
        '
        Me.Label95.Location = New System.Drawing.Point(380, 125)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(125, 19)
        Me.Label95.TabIndex = 357
        Me.Label95.Text = "Label95"
        '
        'ComboBox96
        '
        Me.ComboBox96.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox96.Location = New System.Drawing.Point(587, 146)
        Me.ComboBox96.MaxDropDownItems = 3
        Me.ComboBox96.Name = "ComboBox96"
        Me.ComboBox96.Size = New System.Drawing.Size(56, 21)
        Me.ComboBox96.TabIndex = 387
        '
        'TextBox96
        '
        Me.TextBox96.Enabled = False
        Me.TextBox96.Location = New System.Drawing.Point(507, 146)
        Me.TextBox96.Name = "TextBox96"
        Me.TextBox96.Size = New System.Drawing.Size(70, 20)
        Me.TextBox96.TabIndex = 386
        Me.TextBox96.Text = "TextBox96"
        '
        'Label96
        '
        Me.Label96.Location = New System.Drawing.Point(380, 146)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(125, 19)
        Me.Label96.TabIndex = 358
        Me.Label96.Text = "Label96"
        '
        'ComboBox97
        '
        Me.ComboBox97.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox97.Location = New System.Drawing.Point(587, 166)
        Me.ComboBox97.MaxDropDownItems = 3
        Me.ComboBox97.Name = "ComboBox97"
        Me.ComboBox97.Size = New System.Drawing.Size(56, 21)
        Me.ComboBox97.TabIndex = 385
        '
        'TextBox97
        '
        Me.TextBox97.Enabled = False
        Me.TextBox97.Location = New System.Drawing.Point(507, 166)
        Me.TextBox97.Name = "TextBox97"
        Me.TextBox97.Size = New System.Drawing.Size(70, 20)
        Me.TextBox97.TabIndex = 384
        Me.TextBox97.Text = "TextBox97"
        '
        'Label97
        '
        Me.Label97.Location = New System.Drawing.Point(380, 166)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(125, 19)
        Me.Label97.TabIndex = 359
        Me.Label97.Text = "Label97"
        '
        'ComboBox98
        '
        Me.ComboBox98.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox98.Location = New System.Drawing.Point(587, 187)
        Me.ComboBox98.MaxDropDownItems = 3
        Me.ComboBox98.Name = "ComboBox98"
        Me.ComboBox98.Size = New System.Drawing.Size(56, 21)
        Me.ComboBox98.TabIndex = 383
        '
        'TextBox98
        '
        Me.TextBox98.Enabled = False
        Me.TextBox98.Location = New System.Drawing.Point(507, 187)
        Me.TextBox98.Name = "TextBox98"
        Me.TextBox98.Size = New System.Drawing.Size(70, 20)
        Me.TextBox98.TabIndex = 382
        Me.TextBox98.Text = "TextBox98"
        '
        'Label98
        '
        Me.Label98.Location = New System.Drawing.Point(380, 187)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(125, 19)
        Me.Label98.TabIndex = 360
        Me.Label98.Text = "Label98"
        '
        'ComboBox99
        '
        Me.ComboBox99.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox99.Location = New System.Drawing.Point(587, 208)
        Me.ComboBox99.MaxDropDownItems = 3
        Me.ComboBox99.Name = "ComboBox99"
        Me.ComboBox99.Size = New System.Drawing.Size(56, 21)
        Me.ComboBox99.TabIndex = 381
        '
        'TextBox99
        '
        Me.TextBox99.Enabled = False
        Me.TextBox99.Location = New System.Drawing.Point(507, 208)
        Me.TextBox99.Name = "TextBox99"
        Me.TextBox99.Size = New System.Drawing.Size(70, 20)
        Me.TextBox99.TabIndex = 380
        Me.TextBox99.Text = "TextBox99"
        '
        'Label99
        '
        Me.Label99.Location = New System.Drawing.Point(380, 208)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(125, 19)
        Me.Label99.TabIndex = 361
        Me.Label99.Text = "Label99"
        '
        'ComboBox100
        '
        Me.ComboBox100.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox100.Location = New System.Drawing.Point(587, 229)
        Me.ComboBox100.MaxDropDownItems = 3
        Me.ComboBox100.Name = "ComboBox100"
        Me.ComboBox100.Size = New System.Drawing.Size(56, 21)
        Me.ComboBox100.TabIndex = 379
        '
        'TextBox100
        '
        Me.TextBox100.Enabled = False
        Me.TextBox100.Location = New System.Drawing.Point(507, 229)
        Me.TextBox100.Name = "TextBox100"
        Me.TextBox100.Size = New System.Drawing.Size(70, 20)
        Me.TextBox100.TabIndex = 378
        Me.TextBox100.Text = "TextBox100"
        '
        'Label100
        '
        Me.Label100.Location = New System.Drawing.Point(380, 229)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(125, 19)
        Me.Label100.TabIndex = 362
        Me.Label100.Text = "Label100"
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.Label104_seq)
        Me.TabPage6.Controls.Add(Me.Label103_seq)
        Me.TabPage6.Controls.Add(Me.Label102_seq)
        Me.TabPage6.Controls.Add(Me.Label101_seq)
        Me.TabPage6.Controls.Add(Me.Label104_ID)
        Me.TabPage6.Controls.Add(Me.Label103_ID)
        Me.TabPage6.Controls.Add(Me.Label102_ID)
        Me.TabPage6.Controls.Add(Me.Label101_ID)
        Me.TabPage6.Controls.Add(Me.ComboBox101)
        Me.TabPage6.Controls.Add(Me.TextBox101)
        Me.TabPage6.Controls.Add(Me.Label101)
        Me.TabPage6.Controls.Add(Me.ComboBox102)
        Me.TabPage6.Controls.Add(Me.TextBox102)
        Me.TabPage6.Controls.Add(Me.Label102)
        Me.TabPage6.Controls.Add(Me.ComboBox103)
        Me.TabPage6.Controls.Add(Me.TextBox103)
        Me.TabPage6.Controls.Add(Me.Label103)
        Me.TabPage6.Controls.Add(Me.ComboBox104)
        Me.TabPage6.Controls.Add(Me.TextBox104)
        Me.TabPage6.Controls.Add(Me.Label104)
        Me.TabPage6.Controls.Add(Me.Label105_seq)
        Me.TabPage6.Controls.Add(Me.Label105_ID)
        Me.TabPage6.Controls.Add(Me.ComboBox105)
        Me.TabPage6.Controls.Add(Me.TextBox105)
        Me.TabPage6.Controls.Add(Me.Label105)
        Me.TabPage6.Controls.Add(Me.Label120_seq)
        Me.TabPage6.Controls.Add(Me.Label119_seq)
        Me.TabPage6.Controls.Add(Me.Label118_seq)
        Me.TabPage6.Controls.Add(Me.Label117_seq)
        Me.TabPage6.Controls.Add(Me.Label116_seq)
        Me.TabPage6.Controls.Add(Me.Label115_seq)
        Me.TabPage6.Controls.Add(Me.Label120_ID)
        Me.TabPage6.Controls.Add(Me.Label119_ID)
        Me.TabPage6.Controls.Add(Me.Label118_ID)
        Me.TabPage6.Controls.Add(Me.Label117_ID)
        Me.TabPage6.Controls.Add(Me.Label116_ID)
        Me.TabPage6.Controls.Add(Me.Label115_ID)
        Me.TabPage6.Controls.Add(Me.ComboBox115)
        Me.TabPage6.Controls.Add(Me.TextBox115)
        Me.TabPage6.Controls.Add(Me.Label115)
        Me.TabPage6.Controls.Add(Me.ComboBox116)
        Me.TabPage6.Controls.Add(Me.TextBox116)
        Me.TabPage6.Controls.Add(Me.Label116)
        Me.TabPage6.Controls.Add(Me.ComboBox117)
        Me.TabPage6.Controls.Add(Me.TextBox117)
        Me.TabPage6.Controls.Add(Me.Label117)
        Me.TabPage6.Controls.Add(Me.ComboBox118)
        Me.TabPage6.Controls.Add(Me.TextBox118)
        Me.TabPage6.Controls.Add(Me.Label118)
        Me.TabPage6.Controls.Add(Me.ComboBox119)
        Me.TabPage6.Controls.Add(Me.TextBox119)
        Me.TabPage6.Controls.Add(Me.Label119)
        Me.TabPage6.Controls.Add(Me.ComboBox120)
        Me.TabPage6.Controls.Add(Me.TextBox120)
        Me.TabPage6.Controls.Add(Me.Label120)
        Me.TabPage6.Controls.Add(Me.lblValInd62)
        Me.TabPage6.Controls.Add(Me.lblRepVal62)
        Me.TabPage6.Controls.Add(Me.lblDataElement62)
        Me.TabPage6.Controls.Add(Me.Label114_seq)
        Me.TabPage6.Controls.Add(Me.Label113_seq)
        Me.TabPage6.Controls.Add(Me.Label112_seq)
        Me.TabPage6.Controls.Add(Me.Label111_seq)
        Me.TabPage6.Controls.Add(Me.Label110_seq)
        Me.TabPage6.Controls.Add(Me.Label109_seq)
        Me.TabPage6.Controls.Add(Me.Label108_seq)
        Me.TabPage6.Controls.Add(Me.Label107_seq)
        Me.TabPage6.Controls.Add(Me.Label106_seq)
        Me.TabPage6.Controls.Add(Me.Label114_ID)
        Me.TabPage6.Controls.Add(Me.Label113_ID)
        Me.TabPage6.Controls.Add(Me.Label112_ID)
        Me.TabPage6.Controls.Add(Me.Label111_ID)
        Me.TabPage6.Controls.Add(Me.Label110_ID)
        Me.TabPage6.Controls.Add(Me.Label109_ID)
        Me.TabPage6.Controls.Add(Me.Label108_ID)
        Me.TabPage6.Controls.Add(Me.Label107_ID)
        Me.TabPage6.Controls.Add(Me.Label106_ID)
        Me.TabPage6.Controls.Add(Me.lblValInd61)
        Me.TabPage6.Controls.Add(Me.lblRepVal61)
        Me.TabPage6.Controls.Add(Me.lblDataElement61)
        Me.TabPage6.Controls.Add(Me.ComboBox106)
        Me.TabPage6.Controls.Add(Me.TextBox106)
        Me.TabPage6.Controls.Add(Me.Label106)
        Me.TabPage6.Controls.Add(Me.ComboBox107)
        Me.TabPage6.Controls.Add(Me.TextBox107)
        Me.TabPage6.Controls.Add(Me.Label107)
        Me.TabPage6.Controls.Add(Me.ComboBox108)
        Me.TabPage6.Controls.Add(Me.TextBox108)
        Me.TabPage6.Controls.Add(Me.Label108)
        Me.TabPage6.Controls.Add(Me.ComboBox109)
        Me.TabPage6.Controls.Add(Me.TextBox109)
        Me.TabPage6.Controls.Add(Me.Label109)
        Me.TabPage6.Controls.Add(Me.ComboBox110)
        Me.TabPage6.Controls.Add(Me.TextBox110)
        Me.TabPage6.Controls.Add(Me.Label110)
        Me.TabPage6.Controls.Add(Me.ComboBox111)
        Me.TabPage6.Controls.Add(Me.TextBox111)
        Me.TabPage6.Controls.Add(Me.Label111)
        Me.TabPage6.Controls.Add(Me.ComboBox112)
        Me.TabPage6.Controls.Add(Me.TextBox112)
        Me.TabPage6.Controls.Add(Me.Label112)
        Me.TabPage6.Controls.Add(Me.ComboBox113)
        Me.TabPage6.Controls.Add(Me.TextBox113)
        Me.TabPage6.Controls.Add(Me.Label113)
        Me.TabPage6.Controls.Add(Me.ComboBox114)
        Me.TabPage6.Controls.Add(Me.TextBox114)
        Me.TabPage6.Controls.Add(Me.Label114)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(672, 300)
        Me.TabPage6.TabIndex = 4
        Me.TabPage6.Text = "101 - 120"
        Me.TabPage6.ToolTipText = "6"
        '
        'Label104_seq
        '
        Me.Label104_seq.Location = New System.Drawing.Point(7, 104)
        Me.Label104_seq.Name = "Label104_seq"
        Me.Label104_seq.Size = New System.Drawing.Size(25, 19)
        Me.Label104_seq.TabIndex = 644
        Me.Label104_seq.Text = "Label1_ID"
        Me.Label104_seq.Visible = False
        '
        'Label103_seq
        '
        Me.Label103_seq.Location = New System.Drawing.Point(7, 83)
        Me.Label103_seq.Name = "Label103_seq"
        Me.Label103_seq.Size = New System.Drawing.Size(25, 19)
        Me.Label103_seq.TabIndex = 643
        Me.Label103_seq.Text = "Label79"
        Me.Label103_seq.Visible = False
        '
        'Label102_seq
        '
        Me.Label102_seq.Location = New System.Drawing.Point(7, 62)
        Me.Label102_seq.Name = "Label102_seq"
        Me.Label102_seq.Size = New System.Drawing.Size(25, 19)
        Me.Label102_seq.TabIndex = 642
        Me.Label102_seq.Text = "Label1_ID"
        Me.Label102_seq.Visible = False
        '
        'Label101_seq
        '
        Me.Label101_seq.Location = New System.Drawing.Point(7, 42)
        Me.Label101_seq.Name = "Label101_seq"
        Me.Label101_seq.Size = New System.Drawing.Size(25, 19)
        Me.Label101_seq.TabIndex = 641
        Me.Label101_seq.Text = "Label1_ID"
        Me.Label101_seq.Visible = False
        '
        'Label104_ID
        '
        Me.Label104_ID.Location = New System.Drawing.Point(307, 104)
        Me.Label104_ID.Name = "Label104_ID"
        Me.Label104_ID.Size = New System.Drawing.Size(22, 17)
        Me.Label104_ID.TabIndex = 640
        Me.Label104_ID.Text = "Label1_ID"
        Me.Label104_ID.Visible = False
        '
        'Label103_ID
        '
        Me.Label103_ID.Location = New System.Drawing.Point(307, 83)
        Me.Label103_ID.Name = "Label103_ID"
        Me.Label103_ID.Size = New System.Drawing.Size(22, 17)
        Me.Label103_ID.TabIndex = 639
        Me.Label103_ID.Text = "Label79"
        Me.Label103_ID.Visible = False
        '
        'Label102_ID
        '
        Me.Label102_ID.Location = New System.Drawing.Point(307, 62)
        Me.Label102_ID.Name = "Label102_ID"
        Me.Label102_ID.Size = New System.Drawing.Size(22, 16)
        Me.Label102_ID.TabIndex = 638
        Me.Label102_ID.Text = "Label1_ID"
        Me.Label102_ID.Visible = False
        '
        'Label101_ID
        '
        Me.Label101_ID.Location = New System.Drawing.Point(307, 42)
        Me.Label101_ID.Name = "Label101_ID"
        Me.Label101_ID.Size = New System.Drawing.Size(22, 16)
        Me.Label101_ID.TabIndex = 637
        Me.Label101_ID.Text = "Label1_ID"
        Me.Label101_ID.Visible = False
        '
        'ComboBox101
        '
        Me.ComboBox101.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox101.Location = New System.Drawing.Point(247, 42)
        Me.ComboBox101.MaxDropDownItems = 3
        Me.ComboBox101.Name = "ComboBox101"
        Me.ComboBox101.Size = New System.Drawing.Size(56, 21)
        Me.ComboBox101.TabIndex = 636
        '
        'TextBox101
        '
        Me.TextBox101.Enabled = False
        Me.TextBox101.Location = New System.Drawing.Point(167, 42)
        Me.TextBox101.Name = "TextBox101"
        Me.TextBox101.Size = New System.Drawing.Size(70, 20)
        Me.TextBox101.TabIndex = 635
        Me.TextBox101.Text = "TextBox101"
        '
        'Label101
        '
        Me.Label101.Location = New System.Drawing.Point(40, 42)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(125, 19)
        Me.Label101.TabIndex = 625
        Me.Label101.Text = "Label101"
        '
        'ComboBox102
        '
        Me.ComboBox102.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox102.Location = New System.Drawing.Point(247, 62)
        Me.ComboBox102.MaxDropDownItems = 3
        Me.ComboBox102.Name = "ComboBox102"
        Me.ComboBox102.Size = New System.Drawing.Size(56, 21)
        Me.ComboBox102.TabIndex = 634
        '
        'TextBox102
        '
        Me.TextBox102.Enabled = False
        Me.TextBox102.Location = New System.Drawing.Point(167, 62)
        Me.TextBox102.Name = "TextBox102"
        Me.TextBox102.Size = New System.Drawing.Size(70, 20)
        Me.TextBox102.TabIndex = 633
        Me.TextBox102.Text = "TextBox102"
        '
        'Label102
        '
        Me.Label102.Location = New System.Drawing.Point(40, 62)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(125, 19)
        Me.Label102.TabIndex = 626
        Me.Label102.Text = "Label102"
        '
        'ComboBox103
        '
        Me.ComboBox103.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox103.Location = New System.Drawing.Point(247, 83)
        Me.ComboBox103.MaxDropDownItems = 3
        Me.ComboBox103.Name = "ComboBox103"
        Me.ComboBox103.Size = New System.Drawing.Size(56, 21)
        Me.ComboBox103.TabIndex = 632
        '
        'TextBox103
        '
        Me.TextBox103.Enabled = False
        Me.TextBox103.Location = New System.Drawing.Point(167, 83)
        Me.TextBox103.Name = "TextBox103"
        Me.TextBox103.Size = New System.Drawing.Size(70, 20)
        Me.TextBox103.TabIndex = 631
        Me.TextBox103.Text = "TextBox103"
        '
        'Label103
        '
        Me.Label103.Location = New System.Drawing.Point(40, 83)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(125, 19)
        Me.Label103.TabIndex = 627
        Me.Label103.Text = "Label103"
        '
        'ComboBox104
        '
        Me.ComboBox104.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox104.Location = New System.Drawing.Point(247, 104)
        Me.ComboBox104.MaxDropDownItems = 3
        Me.ComboBox104.Name = "ComboBox104"
        Me.ComboBox104.Size = New System.Drawing.Size(56, 21)
        Me.ComboBox104.TabIndex = 630
        '
        'TextBox104
        '
        Me.TextBox104.Enabled = False
        Me.TextBox104.Location = New System.Drawing.Point(167, 104)
        Me.TextBox104.Name = "TextBox104"
        Me.TextBox104.Size = New System.Drawing.Size(70, 20)
        Me.TextBox104.TabIndex = 629
        Me.TextBox104.Text = "TextBox104"
        '
        'Label104
        '
        Me.Label104.Location = New System.Drawing.Point(40, 104)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(125, 19)
        Me.Label104.TabIndex = 628
        Me.Label104.Text = "Label104"
        '
        'Label105_seq
        '
        Me.Label105_seq.Location = New System.Drawing.Point(7, 125)
        Me.Label105_seq.Name = "Label105_seq"
        Me.Label105_seq.Size = New System.Drawing.Size(25, 19)
        Me.Label105_seq.TabIndex = 624
        Me.Label105_seq.Text = "Label1_ID"
        Me.Label105_seq.Visible = False
        '
        'Label105_ID
        '
        Me.Label105_ID.Location = New System.Drawing.Point(307, 125)
        Me.Label105_ID.Name = "Label105_ID"
        Me.Label105_ID.Size = New System.Drawing.Size(23, 16)
        Me.Label105_ID.TabIndex = 623
        Me.Label105_ID.Text = "Label1_ID"
        Me.Label105_ID.Visible = False
        '
        'ComboBox105
        '
        Me.ComboBox105.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox105.Location = New System.Drawing.Point(247, 125)
        Me.ComboBox105.MaxDropDownItems = 3
        Me.ComboBox105.Name = "ComboBox105"
        Me.ComboBox105.Size = New System.Drawing.Size(56, 21)
        Me.ComboBox105.TabIndex = 622
        '
        'TextBox105
        '
        Me.TextBox105.Enabled = False
        Me.TextBox105.Location = New System.Drawing.Point(167, 125)
        Me.TextBox105.Name = "TextBox105"
        Me.TextBox105.Size = New System.Drawing.Size(70, 20)
        Me.TextBox105.TabIndex = 621
        Me.TextBox105.Text = "TextBox105"
        '
        'Label105
        '
        Me.Label105.Location = New System.Drawing.Point(40, 125)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(125, 19)
        Me.Label105.TabIndex = 620
        Me.Label105.Text = "Label105"
        '
        'Label120_seq
        '
        Me.Label120_seq.Location = New System.Drawing.Point(340, 229)
        Me.Label120_seq.Name = "Label120_seq"
        Me.Label120_seq.Size = New System.Drawing.Size(25, 19)
        Me.Label120_seq.TabIndex = 619
        Me.Label120_seq.Text = "Label1_ID"
        Me.Label120_seq.Visible = False
        '
        'Label119_seq
        '
        Me.Label119_seq.Location = New System.Drawing.Point(340, 208)
        Me.Label119_seq.Name = "Label119_seq"
        Me.Label119_seq.Size = New System.Drawing.Size(25, 19)
        Me.Label119_seq.TabIndex = 618
        Me.Label119_seq.Text = "Label1_ID"
        Me.Label119_seq.Visible = False
        '
        'Label118_seq
        '
        Me.Label118_seq.Location = New System.Drawing.Point(340, 187)
        Me.Label118_seq.Name = "Label118_seq"
        Me.Label118_seq.Size = New System.Drawing.Size(25, 19)
        Me.Label118_seq.TabIndex = 617
        Me.Label118_seq.Text = "Label79"
        Me.Label118_seq.Visible = False
        '
        'Label117_seq
        '
        Me.Label117_seq.Location = New System.Drawing.Point(340, 166)
        Me.Label117_seq.Name = "Label117_seq"
        Me.Label117_seq.Size = New System.Drawing.Size(25, 19)
        Me.Label117_seq.TabIndex = 616
        Me.Label117_seq.Text = "Label1_ID"
        Me.Label117_seq.Visible = False
        '
        'Label116_seq
        '
        Me.Label116_seq.Location = New System.Drawing.Point(340, 146)
        Me.Label116_seq.Name = "Label116_seq"
        Me.Label116_seq.Size = New System.Drawing.Size(25, 19)
        Me.Label116_seq.TabIndex = 615
        Me.Label116_seq.Text = "Label1_ID"
        Me.Label116_seq.Visible = False
        '
        'Label115_seq
        '
        Me.Label115_seq.Location = New System.Drawing.Point(340, 125)
        Me.Label115_seq.Name = "Label115_seq"
        Me.Label115_seq.Size = New System.Drawing.Size(25, 19)
        Me.Label115_seq.TabIndex = 614
        Me.Label115_seq.Text = "Label1_ID"
        Me.Label115_seq.Visible = False
        '
        'Label120_ID
        '
        Me.Label120_ID.Location = New System.Drawing.Point(640, 229)
        Me.Label120_ID.Name = "Label120_ID"
        Me.Label120_ID.Size = New System.Drawing.Size(23, NUM_OF_ELEMENTS_PAGE3)
        Me.Label120_ID.TabIndex = 613
        Me.Label120_ID.Text = "Label1_ID"
        Me.Label120_ID.Visible = False
        '
        'Label119_ID
        '
        Me.Label119_ID.Location = New System.Drawing.Point(640, 208)
        Me.Label119_ID.Name = "Label119_ID"
        Me.Label119_ID.Size = New System.Drawing.Size(23, 17)
        Me.Label119_ID.TabIndex = 612
        Me.Label119_ID.Text = "Label1_ID"
        Me.Label119_ID.Visible = False
        '
        'Label118_ID
        '
        Me.Label118_ID.Location = New System.Drawing.Point(640, 187)
        Me.Label118_ID.Name = "Label118_ID"
        Me.Label118_ID.Size = New System.Drawing.Size(23, 16)
        Me.Label118_ID.TabIndex = 611
        Me.Label118_ID.Text = "Label79"
        Me.Label118_ID.Visible = False
        '
        'Label117_ID
        '
        Me.Label117_ID.Location = New System.Drawing.Point(640, 166)
        Me.Label117_ID.Name = "Label117_ID"
        Me.Label117_ID.Size = New System.Drawing.Size(23, 17)
        Me.Label117_ID.TabIndex = 610
        Me.Label117_ID.Text = "Label1_ID"
        Me.Label117_ID.Visible = False
        '
        'Label116_ID
        '
        Me.Label116_ID.Location = New System.Drawing.Point(640, 146)
        Me.Label116_ID.Name = "Label116_ID"
        Me.Label116_ID.Size = New System.Drawing.Size(23, 16)
        Me.Label116_ID.TabIndex = 609
        Me.Label116_ID.Text = "Label1_ID"
        Me.Label116_ID.Visible = False
        '
        'Label115_ID
        '
        Me.Label115_ID.Location = New System.Drawing.Point(640, 125)
        Me.Label115_ID.Name = "Label115_ID"
        Me.Label115_ID.Size = New System.Drawing.Size(23, NUM_OF_ELEMENTS_PAGE3)
        Me.Label115_ID.TabIndex = 608
        Me.Label115_ID.Text = "Label1_ID"
        Me.Label115_ID.Visible = False
        '
        'ComboBox115
        '
        Me.ComboBox115.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox115.Location = New System.Drawing.Point(580, 125)
        Me.ComboBox115.MaxDropDownItems = 3
        Me.ComboBox115.Name = "ComboBox115"
        Me.ComboBox115.Size = New System.Drawing.Size(57, 21)
        Me.ComboBox115.TabIndex = 607
        '
        'TextBox115
        '
        Me.TextBox115.Enabled = False
        Me.TextBox115.Location = New System.Drawing.Point(500, 125)
        Me.TextBox115.Name = "TextBox115"
        Me.TextBox115.Size = New System.Drawing.Size(71, 20)
        Me.TextBox115.TabIndex = 606
        Me.TextBox115.Text = "TextBox115"
        '
        'Label115
        '
        Me.Label115.Location = New System.Drawing.Point(373, 125)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(125, 19)
        Me.Label115.TabIndex = 590
        Me.Label115.Text = "Label115"
        '
        'ComboBox116
        '
        Me.ComboBox116.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox116.Location = New System.Drawing.Point(580, 146)
        Me.ComboBox116.MaxDropDownItems = 3
        Me.ComboBox116.Name = "ComboBox116"
        Me.ComboBox116.Size = New System.Drawing.Size(57, 21)
        Me.ComboBox116.TabIndex = 605
        '
        'TextBox116
        '
        Me.TextBox116.Enabled = False
        Me.TextBox116.Location = New System.Drawing.Point(500, 146)
        Me.TextBox116.Name = "TextBox116"
        Me.TextBox116.Size = New System.Drawing.Size(71, 20)
        Me.TextBox116.TabIndex = 604
        Me.TextBox116.Text = "TextBox116"
        '
        'Label116
        '
        Me.Label116.Location = New System.Drawing.Point(373, 146)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(125, 19)
        Me.Label116.TabIndex = 591
        Me.Label116.Text = "Label116"
        '
        'ComboBox117
        '
        Me.ComboBox117.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox117.Location = New System.Drawing.Point(580, 166)
        Me.ComboBox117.MaxDropDownItems = 3
        Me.ComboBox117.Name = "ComboBox117"
        Me.ComboBox117.Size = New System.Drawing.Size(57, 21)
        Me.ComboBox117.TabIndex = 603
        '
        'TextBox117
        '
        Me.TextBox117.Enabled = False
        Me.TextBox117.Location = New System.Drawing.Point(500, 166)
        Me.TextBox117.Name = "TextBox117"
        Me.TextBox117.Size = New System.Drawing.Size(71, 20)
        Me.TextBox117.TabIndex = 602
        Me.TextBox117.Text = "TextBox117"
        '
        'Label117
        '
        Me.Label117.Location = New System.Drawing.Point(373, 166)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(125, 19)
        Me.Label117.TabIndex = 592
        Me.Label117.Text = "Label117"
        '
        'ComboBox118
        '
        Me.ComboBox118.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox118.Location = New System.Drawing.Point(580, 187)
        Me.ComboBox118.MaxDropDownItems = 3
        Me.ComboBox118.Name = "ComboBox118"
        Me.ComboBox118.Size = New System.Drawing.Size(57, 21)
        Me.ComboBox118.TabIndex = 601
        '
        'TextBox118
        '
        Me.TextBox118.Enabled = False
        Me.TextBox118.Location = New System.Drawing.Point(500, 187)
        Me.TextBox118.Name = "TextBox118"
        Me.TextBox118.Size = New System.Drawing.Size(71, 20)
        Me.TextBox118.TabIndex = 600
        Me.TextBox118.Text = "TextBox118"
        '
        'Label118
        '
        Me.Label118.Location = New System.Drawing.Point(373, 187)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(125, 19)
        Me.Label118.TabIndex = 593
        Me.Label118.Text = "Label118"
        '
        'ComboBox119
        '
        Me.ComboBox119.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox119.Location = New System.Drawing.Point(580, 208)
        Me.ComboBox119.MaxDropDownItems = 3
        Me.ComboBox119.Name = "ComboBox119"
        Me.ComboBox119.Size = New System.Drawing.Size(57, 21)
        Me.ComboBox119.TabIndex = 599
        '
        'TextBox119
        '
        Me.TextBox119.Enabled = False
        Me.TextBox119.Location = New System.Drawing.Point(500, 208)
        Me.TextBox119.Name = "TextBox119"
        Me.TextBox119.Size = New System.Drawing.Size(71, 20)
        Me.TextBox119.TabIndex = 598
        Me.TextBox119.Text = "TextBox119"
        '
        'Label119
        '
        Me.Label119.Location = New System.Drawing.Point(373, 208)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(125, 19)
        Me.Label119.TabIndex = 594
        Me.Label119.Text = "Label119"
        '
        'ComboBox120
        '
        Me.ComboBox120.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox120.Location = New System.Drawing.Point(580, 229)
        Me.ComboBox120.MaxDropDownItems = 3
        Me.ComboBox120.Name = "ComboBox120"
        Me.ComboBox120.Size = New System.Drawing.Size(57, 21)
        Me.ComboBox120.TabIndex = 597
        '
        'TextBox120
        '
        Me.TextBox120.Enabled = False
        Me.TextBox120.Location = New System.Drawing.Point(500, 229)
        Me.TextBox120.Name = "TextBox120"
        Me.TextBox120.Size = New System.Drawing.Size(71, 20)
        Me.TextBox120.TabIndex = 596
        Me.TextBox120.Text = "TextBox120"
        '
        'Label120
        '
        Me.Label120.Location = New System.Drawing.Point(373, 229)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(125, 19)
        Me.Label120.TabIndex = 595
        Me.Label120.Text = "Label120"
        '
        'lblValInd62
        '
        Me.lblValInd62.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblValInd62.Location = New System.Drawing.Point(580, 7)
        Me.lblValInd62.Name = "lblValInd62"
        Me.lblValInd62.Size = New System.Drawing.Size(80, 32)
        Me.lblValInd62.TabIndex = 589
        Me.lblValInd62.Text = "Validation Indicator"
        '
        'lblRepVal62
        '
        Me.lblRepVal62.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRepVal62.Location = New System.Drawing.Point(507, 7)
        Me.lblRepVal62.Name = "lblRepVal62"
        Me.lblRepVal62.Size = New System.Drawing.Size(66, 27)
        Me.lblRepVal62.TabIndex = 588
        Me.lblRepVal62.Text = "Reported Value"
        '
        'lblDataElement62
        '
        Me.lblDataElement62.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDataElement62.Location = New System.Drawing.Point(380, 14)
        Me.lblDataElement62.Name = "lblDataElement62"
        Me.lblDataElement62.Size = New System.Drawing.Size(107, 22)
        Me.lblDataElement62.TabIndex = 587
        Me.lblDataElement62.Text = "Data Element"
        '
        'Label114_seq
        '
        Me.Label114_seq.Location = New System.Drawing.Point(340, 104)
        Me.Label114_seq.Name = "Label114_seq"
        Me.Label114_seq.Size = New System.Drawing.Size(25, 19)
        Me.Label114_seq.TabIndex = 580
        Me.Label114_seq.Text = "Label84"
        Me.Label114_seq.Visible = False
        '
        'Label113_seq
        '
        Me.Label113_seq.Location = New System.Drawing.Point(340, 83)
        Me.Label113_seq.Name = "Label113_seq"
        Me.Label113_seq.Size = New System.Drawing.Size(25, 19)
        Me.Label113_seq.TabIndex = 579
        Me.Label113_seq.Text = "Label1_ID"
        Me.Label113_seq.Visible = False
        '
        'Label112_seq
        '
        Me.Label112_seq.Location = New System.Drawing.Point(340, 62)
        Me.Label112_seq.Name = "Label112_seq"
        Me.Label112_seq.Size = New System.Drawing.Size(25, 19)
        Me.Label112_seq.TabIndex = 578
        Me.Label112_seq.Text = "Label1_ID"
        Me.Label112_seq.Visible = False
        '
        'Label111_seq
        '
        Me.Label111_seq.Location = New System.Drawing.Point(340, 42)
        Me.Label111_seq.Name = "Label111_seq"
        Me.Label111_seq.Size = New System.Drawing.Size(25, 19)
        Me.Label111_seq.TabIndex = 577
        Me.Label111_seq.Text = "Label1_ID"
        Me.Label111_seq.Visible = False
        '
        'Label110_seq
        '
        Me.Label110_seq.Location = New System.Drawing.Point(7, 229)
        Me.Label110_seq.Name = "Label110_seq"
        Me.Label110_seq.Size = New System.Drawing.Size(25, 19)
        Me.Label110_seq.TabIndex = 576
        Me.Label110_seq.Text = "Label86"
        Me.Label110_seq.Visible = False
        '
        'Label109_seq
        '
        Me.Label109_seq.Location = New System.Drawing.Point(7, 208)
        Me.Label109_seq.Name = "Label109_seq"
    End Sub
End Class
