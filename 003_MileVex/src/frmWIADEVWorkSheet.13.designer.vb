Partial Public Class frmWIADEVWorkSheet
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart7()
        '
        'TextBox75
        '
        Me.TextBox75.Enabled = False
        Me.TextBox75.Location = New System.Drawing.Point(487, 132)
        Me.TextBox75.Name = "TextBox75"
        Me.TextBox75.Size = New System.Drawing.Size(70, 20)
        Me.TextBox75.TabIndex = 301
        Me.TextBox75.Text = "TextBox75"
        '
        'Label75
        '
        Me.Label75.Location = New System.Drawing.Point(360, 132)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(125, 19)
        Me.Label75.TabIndex = 74
        Me.Label75.Text = "Label75"
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.Label81_seq)
        Me.TabPage5.Controls.Add(Me.Label81_ID)
        Me.TabPage5.Controls.Add(Me.ComboBox81)
        Me.TabPage5.Controls.Add(Me.TextBox81)
        Me.TabPage5.Controls.Add(Me.Label81)
        Me.TabPage5.Controls.Add(Me.Label90_seq)
        Me.TabPage5.Controls.Add(Me.Label89_seq)
        Me.TabPage5.Controls.Add(Me.Label88_seq)
        Me.TabPage5.Controls.Add(Me.Label87_seq)
        Me.TabPage5.Controls.Add(Me.Label86_seq)
        Me.TabPage5.Controls.Add(Me.Label85_seq)
        Me.TabPage5.Controls.Add(Me.Label84_seq)
        Me.TabPage5.Controls.Add(Me.Label83_seq)
        Me.TabPage5.Controls.Add(Me.Label82_seq)
        Me.TabPage5.Controls.Add(Me.Label90_ID)
        Me.TabPage5.Controls.Add(Me.Label89_ID)
        Me.TabPage5.Controls.Add(Me.Label88_ID)
        Me.TabPage5.Controls.Add(Me.Label87_ID)
        Me.TabPage5.Controls.Add(Me.Label86_ID)
        Me.TabPage5.Controls.Add(Me.Label85_ID)
        Me.TabPage5.Controls.Add(Me.Label84_ID)
        Me.TabPage5.Controls.Add(Me.Label83_ID)
        Me.TabPage5.Controls.Add(Me.Label82_ID)
        Me.TabPage5.Controls.Add(Me.ComboBox82)
        Me.TabPage5.Controls.Add(Me.TextBox82)
        Me.TabPage5.Controls.Add(Me.Label82)
        Me.TabPage5.Controls.Add(Me.ComboBox83)
        Me.TabPage5.Controls.Add(Me.TextBox83)
        Me.TabPage5.Controls.Add(Me.Label83)
        Me.TabPage5.Controls.Add(Me.ComboBox84)
        Me.TabPage5.Controls.Add(Me.TextBox84)
        Me.TabPage5.Controls.Add(Me.Label84)
        Me.TabPage5.Controls.Add(Me.ComboBox85)
        Me.TabPage5.Controls.Add(Me.TextBox85)
        Me.TabPage5.Controls.Add(Me.Label85)
        Me.TabPage5.Controls.Add(Me.ComboBox86)
        Me.TabPage5.Controls.Add(Me.TextBox86)
        Me.TabPage5.Controls.Add(Me.Label86)
        Me.TabPage5.Controls.Add(Me.ComboBox87)
        Me.TabPage5.Controls.Add(Me.TextBox87)
        Me.TabPage5.Controls.Add(Me.Label87)
        Me.TabPage5.Controls.Add(Me.ComboBox88)
        Me.TabPage5.Controls.Add(Me.TextBox88)
        Me.TabPage5.Controls.Add(Me.Label88)
        Me.TabPage5.Controls.Add(Me.ComboBox89)
        Me.TabPage5.Controls.Add(Me.TextBox89)
        Me.TabPage5.Controls.Add(Me.Label89)
        Me.TabPage5.Controls.Add(Me.ComboBox90)
        Me.TabPage5.Controls.Add(Me.TextBox90)
        Me.TabPage5.Controls.Add(Me.Label90)
        Me.TabPage5.Controls.Add(Me.lblValInd52)
        Me.TabPage5.Controls.Add(Me.lblRepVal52)
        Me.TabPage5.Controls.Add(Me.lblDataElement52)
        Me.TabPage5.Controls.Add(Me.Label100_seq)
        Me.TabPage5.Controls.Add(Me.Label99_seq)
        Me.TabPage5.Controls.Add(Me.Label98_seq)
        Me.TabPage5.Controls.Add(Me.Label97_seq)
        Me.TabPage5.Controls.Add(Me.Label96_seq)
        Me.TabPage5.Controls.Add(Me.Label95_seq)
        Me.TabPage5.Controls.Add(Me.Label94_seq)
        Me.TabPage5.Controls.Add(Me.Label93_seq)
        Me.TabPage5.Controls.Add(Me.Label92_seq)
        Me.TabPage5.Controls.Add(Me.Label91_seq)
        Me.TabPage5.Controls.Add(Me.Label100_ID)
        Me.TabPage5.Controls.Add(Me.Label99_ID)
        Me.TabPage5.Controls.Add(Me.Label98_ID)
        Me.TabPage5.Controls.Add(Me.Label97_ID)
        Me.TabPage5.Controls.Add(Me.Label96_ID)
        Me.TabPage5.Controls.Add(Me.Label95_ID)
        Me.TabPage5.Controls.Add(Me.Label94_ID)
        Me.TabPage5.Controls.Add(Me.Label93_ID)
        Me.TabPage5.Controls.Add(Me.Label92_ID)
        Me.TabPage5.Controls.Add(Me.Label91_ID)
        Me.TabPage5.Controls.Add(Me.lblValInd51)
        Me.TabPage5.Controls.Add(Me.lblRepVal51)
        Me.TabPage5.Controls.Add(Me.lblDataElement51)
        Me.TabPage5.Controls.Add(Me.ComboBox91)
        Me.TabPage5.Controls.Add(Me.TextBox91)
        Me.TabPage5.Controls.Add(Me.Label91)
        Me.TabPage5.Controls.Add(Me.ComboBox92)
        Me.TabPage5.Controls.Add(Me.TextBox92)
        Me.TabPage5.Controls.Add(Me.Label92)
        Me.TabPage5.Controls.Add(Me.ComboBox93)
        Me.TabPage5.Controls.Add(Me.TextBox93)
        Me.TabPage5.Controls.Add(Me.Label93)
        Me.TabPage5.Controls.Add(Me.ComboBox94)
        Me.TabPage5.Controls.Add(Me.TextBox94)
        Me.TabPage5.Controls.Add(Me.Label94)
        Me.TabPage5.Controls.Add(Me.ComboBox95)
        Me.TabPage5.Controls.Add(Me.TextBox95)
        Me.TabPage5.Controls.Add(Me.Label95)
        Me.TabPage5.Controls.Add(Me.ComboBox96)
        Me.TabPage5.Controls.Add(Me.TextBox96)
        Me.TabPage5.Controls.Add(Me.Label96)
        Me.TabPage5.Controls.Add(Me.ComboBox97)
        Me.TabPage5.Controls.Add(Me.TextBox97)
        Me.TabPage5.Controls.Add(Me.Label97)
        Me.TabPage5.Controls.Add(Me.ComboBox98)
        Me.TabPage5.Controls.Add(Me.TextBox98)
        Me.TabPage5.Controls.Add(Me.Label98)
        Me.TabPage5.Controls.Add(Me.ComboBox99)
        Me.TabPage5.Controls.Add(Me.TextBox99)
        Me.TabPage5.Controls.Add(Me.Label99)
        Me.TabPage5.Controls.Add(Me.ComboBox100)
        Me.TabPage5.Controls.Add(Me.TextBox100)
        Me.TabPage5.Controls.Add(Me.Label100)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(672, 300)
        Me.TabPage5.TabIndex = 3
        Me.TabPage5.Text = "81 - 100"
        Me.TabPage5.ToolTipText = "5"
        '
        'Label81_seq
        '
        Me.Label81_seq.Location = New System.Drawing.Point(7, 42)
        Me.Label81_seq.Name = "Label81_seq"
        Me.Label81_seq.Size = New System.Drawing.Size(25, 19)
        Me.Label81_seq.TabIndex = 527
        Me.Label81_seq.Text = "Label1_ID"
        Me.Label81_seq.Visible = False
        '
        'Label81_ID
        '
        Me.Label81_ID.Location = New System.Drawing.Point(300, 42)
        Me.Label81_ID.Name = "Label81_ID"
        Me.Label81_ID.Size = New System.Drawing.Size(22, 17)
        Me.Label81_ID.TabIndex = 525
        Me.Label81_ID.Text = "Label1_ID"
        Me.Label81_ID.Visible = False
        '
        'ComboBox81
        '
        Me.ComboBox81.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox81.Location = New System.Drawing.Point(240, 42)
        Me.ComboBox81.MaxDropDownItems = 3
        Me.ComboBox81.Name = "ComboBox81"
        Me.ComboBox81.Size = New System.Drawing.Size(57, 21)
        Me.ComboBox81.TabIndex = 521
        '
        'TextBox81
        '
        Me.TextBox81.Enabled = False
        Me.TextBox81.Location = New System.Drawing.Point(167, 42)
        Me.TextBox81.Name = "TextBox81"
        Me.TextBox81.Size = New System.Drawing.Size(70, 20)
        Me.TextBox81.TabIndex = 520
        Me.TextBox81.Text = "TextBox81"
        '
        'Label81
        '
        Me.Label81.Location = New System.Drawing.Point(40, 42)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(125, 19)
        Me.Label81.TabIndex = 519
        Me.Label81.Text = "Label81"
        '
        'Label90_seq
        '
        Me.Label90_seq.Location = New System.Drawing.Point(7, 229)
        Me.Label90_seq.Name = "Label90_seq"
        Me.Label90_seq.Size = New System.Drawing.Size(25, 19)
        Me.Label90_seq.TabIndex = 517
        Me.Label90_seq.Text = "Label1_ID"
        Me.Label90_seq.Visible = False
        '
        'Label89_seq
        '
        Me.Label89_seq.Location = New System.Drawing.Point(7, 208)
        Me.Label89_seq.Name = "Label89_seq"
        Me.Label89_seq.Size = New System.Drawing.Size(25, 19)
        Me.Label89_seq.TabIndex = 516
        Me.Label89_seq.Text = "Label1_ID"
        Me.Label89_seq.Visible = False
        '
        'Label88_seq
        '
        Me.Label88_seq.Location = New System.Drawing.Point(7, 187)
        Me.Label88_seq.Name = "Label88_seq"
        Me.Label88_seq.Size = New System.Drawing.Size(25, 19)
        Me.Label88_seq.TabIndex = 515
        Me.Label88_seq.Text = "Label79"
        Me.Label88_seq.Visible = False
        '
        'Label87_seq
        '
        Me.Label87_seq.Location = New System.Drawing.Point(7, 166)
        Me.Label87_seq.Name = "Label87_seq"
        Me.Label87_seq.Size = New System.Drawing.Size(25, 19)
        Me.Label87_seq.TabIndex = 514
        Me.Label87_seq.Text = "Label1_ID"
        Me.Label87_seq.Visible = False
        '
        'Label86_seq
        '
        Me.Label86_seq.Location = New System.Drawing.Point(7, 146)
        Me.Label86_seq.Name = "Label86_seq"
        Me.Label86_seq.Size = New System.Drawing.Size(25, 19)
        Me.Label86_seq.TabIndex = 513
        Me.Label86_seq.Text = "Label1_ID"
        Me.Label86_seq.Visible = False
        '
        'Label85_seq
        '
        Me.Label85_seq.Location = New System.Drawing.Point(7, 125)
        Me.Label85_seq.Name = "Label85_seq"
        Me.Label85_seq.Size = New System.Drawing.Size(25, 19)
        Me.Label85_seq.TabIndex = 512
        Me.Label85_seq.Text = "Label1_ID"
        Me.Label85_seq.Visible = False
        '
        'Label84_seq
        '
        Me.Label84_seq.Location = New System.Drawing.Point(7, 104)
        Me.Label84_seq.Name = "Label84_seq"
        Me.Label84_seq.Size = New System.Drawing.Size(25, 19)
        Me.Label84_seq.TabIndex = 511
        Me.Label84_seq.Text = "Label84"
        Me.Label84_seq.Visible = False
        '
        'Label83_seq
        '
        Me.Label83_seq.Location = New System.Drawing.Point(7, 83)
        Me.Label83_seq.Name = "Label83_seq"
        Me.Label83_seq.Size = New System.Drawing.Size(25, 19)
        Me.Label83_seq.TabIndex = 510
        Me.Label83_seq.Text = "Label1_ID"
        Me.Label83_seq.Visible = False
        '
        'Label82_seq
        '
        Me.Label82_seq.Location = New System.Drawing.Point(7, 62)
        Me.Label82_seq.Name = "Label82_seq"
        Me.Label82_seq.Size = New System.Drawing.Size(25, 19)
        Me.Label82_seq.TabIndex = 509
        Me.Label82_seq.Text = "Label1_ID"
        Me.Label82_seq.Visible = False
        '
        'Label90_ID
        '
        Me.Label90_ID.Location = New System.Drawing.Point(300, 229)
        Me.Label90_ID.Name = "Label90_ID"
        Me.Label90_ID.Size = New System.Drawing.Size(22, 16)
        Me.Label90_ID.TabIndex = 508
        Me.Label90_ID.Text = "Label1_ID"
        Me.Label90_ID.Visible = False
        '
        'Label89_ID
        '
        Me.Label89_ID.Location = New System.Drawing.Point(300, 208)
        Me.Label89_ID.Name = "Label89_ID"
        Me.Label89_ID.Size = New System.Drawing.Size(22, NUM_OF_ELEMENTS_PAGE3)
        Me.Label89_ID.TabIndex = 507
        Me.Label89_ID.Text = "Label1_ID"
        Me.Label89_ID.Visible = False
        '
        'Label88_ID
        '
        Me.Label88_ID.Location = New System.Drawing.Point(300, 187)
        Me.Label88_ID.Name = "Label88_ID"
        Me.Label88_ID.Size = New System.Drawing.Size(22, 17)
        Me.Label88_ID.TabIndex = 506
        Me.Label88_ID.Text = "Label79"
        Me.Label88_ID.Visible = False
        '
        'Label87_ID
        '
        Me.Label87_ID.Location = New System.Drawing.Point(300, 166)
        Me.Label87_ID.Name = "Label87_ID"
        Me.Label87_ID.Size = New System.Drawing.Size(22, 16)
        Me.Label87_ID.TabIndex = 505
        Me.Label87_ID.Text = "Label1_ID"
        Me.Label87_ID.Visible = False
        '
        'Label86_ID
        '
        Me.Label86_ID.Location = New System.Drawing.Point(300, 146)
        Me.Label86_ID.Name = "Label86_ID"
        Me.Label86_ID.Size = New System.Drawing.Size(22, 16)
        Me.Label86_ID.TabIndex = 504
        Me.Label86_ID.Text = "Label1_ID"
        Me.Label86_ID.Visible = False
        '
        'Label85_ID
        '
        Me.Label85_ID.Location = New System.Drawing.Point(300, 125)
        Me.Label85_ID.Name = "Label85_ID"
        Me.Label85_ID.Size = New System.Drawing.Size(22, 17)
        Me.Label85_ID.TabIndex = 503
        Me.Label85_ID.Text = "Label1_ID"
        Me.Label85_ID.Visible = False
        '
        'Label84_ID
        '
        Me.Label84_ID.Location = New System.Drawing.Point(300, 104)
        Me.Label84_ID.Name = "Label84_ID"
        Me.Label84_ID.Size = New System.Drawing.Size(22, NUM_OF_ELEMENTS_PAGE3)
        Me.Label84_ID.TabIndex = 502
        Me.Label84_ID.Text = "Label84"
        Me.Label84_ID.Visible = False
        '
        'Label83_ID
        '
        Me.Label83_ID.Location = New System.Drawing.Point(300, 83)
        Me.Label83_ID.Name = "Label83_ID"
        Me.Label83_ID.Size = New System.Drawing.Size(22, 16)
        Me.Label83_ID.TabIndex = 501
        Me.Label83_ID.Text = "Label1_ID"
        Me.Label83_ID.Visible = False
        '
        'Label82_ID
        '
        Me.Label82_ID.Location = New System.Drawing.Point(300, 62)
        Me.Label82_ID.Name = "Label82_ID"
        Me.Label82_ID.Size = New System.Drawing.Size(22, 16)
        Me.Label82_ID.TabIndex = 500
        Me.Label82_ID.Text = "Label1_ID"
        Me.Label82_ID.Visible = False
        '
        'ComboBox82
        '
        Me.ComboBox82.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox82.Location = New System.Drawing.Point(240, 62)
        Me.ComboBox82.MaxDropDownItems = 3
        Me.ComboBox82.Name = "ComboBox82"
        Me.ComboBox82.Size = New System.Drawing.Size(57, 21)
        Me.ComboBox82.TabIndex = 499
        '
        'TextBox82
        '
        Me.TextBox82.Enabled = False
        Me.TextBox82.Location = New System.Drawing.Point(167, 62)
        Me.TextBox82.Name = "TextBox82"
        Me.TextBox82.Size = New System.Drawing.Size(70, 20)
        Me.TextBox82.TabIndex = 498
        Me.TextBox82.Text = "TextBox82"
        '
        'Label82
        '
        Me.Label82.Location = New System.Drawing.Point(40, 62)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(125, 19)
        Me.Label82.TabIndex = 473
        Me.Label82.Text = "Label82"
        '
        'ComboBox83
        '
        Me.ComboBox83.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox83.Location = New System.Drawing.Point(240, 83)
        Me.ComboBox83.MaxDropDownItems = 3
        Me.ComboBox83.Name = "ComboBox83"
        Me.ComboBox83.Size = New System.Drawing.Size(57, 21)
        Me.ComboBox83.TabIndex = 497
        '
        'TextBox83
        '
        Me.TextBox83.Enabled = False
        Me.TextBox83.Location = New System.Drawing.Point(167, 83)
        Me.TextBox83.Name = "TextBox83"
        Me.TextBox83.Size = New System.Drawing.Size(70, 20)
        Me.TextBox83.TabIndex = 496
        Me.TextBox83.Text = "TextBox83"
        '
        'Label83
        '
        Me.Label83.Location = New System.Drawing.Point(40, 83)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(125, 19)
        Me.Label83.TabIndex = 474
        Me.Label83.Text = "Label83"
        '
        'ComboBox84
        '
        Me.ComboBox84.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox84.Location = New System.Drawing.Point(240, 104)
        Me.ComboBox84.MaxDropDownItems = 3
        Me.ComboBox84.Name = "ComboBox84"
        Me.ComboBox84.Size = New System.Drawing.Size(57, 21)
        Me.ComboBox84.TabIndex = 495
        '
        'TextBox84
        '
        Me.TextBox84.Enabled = False
        Me.TextBox84.Location = New System.Drawing.Point(167, 104)
        Me.TextBox84.Name = "TextBox84"
        Me.TextBox84.Size = New System.Drawing.Size(70, 20)
        Me.TextBox84.TabIndex = 494
        Me.TextBox84.Text = "TextBox84"
        '
        'Label84
        '
        Me.Label84.Location = New System.Drawing.Point(40, 104)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(125, 19)
        Me.Label84.TabIndex = 475
        Me.Label84.Text = "Label84"
        '
        'ComboBox85
        '
        Me.ComboBox85.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox85.Location = New System.Drawing.Point(240, 125)
        Me.ComboBox85.MaxDropDownItems = 3
        Me.ComboBox85.Name = "ComboBox85"
        Me.ComboBox85.Size = New System.Drawing.Size(57, 21)
        Me.ComboBox85.TabIndex = 493
        '
        'TextBox85
        '
        Me.TextBox85.Enabled = False
        Me.TextBox85.Location = New System.Drawing.Point(167, 125)
        Me.TextBox85.Name = "TextBox85"
        Me.TextBox85.Size = New System.Drawing.Size(70, 20)
        Me.TextBox85.TabIndex = 492
        Me.TextBox85.Text = "TextBox85"
        '
        'Label85
        '
        Me.Label85.Location = New System.Drawing.Point(40, 125)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(125, 19)
        Me.Label85.TabIndex = 476
        Me.Label85.Text = "Label85"
        '
        'ComboBox86
        '
        Me.ComboBox86.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox86.Location = New System.Drawing.Point(240, 146)
        Me.ComboBox86.MaxDropDownItems = 3
        Me.ComboBox86.Name = "ComboBox86"
        Me.ComboBox86.Size = New System.Drawing.Size(57, 21)
        Me.ComboBox86.TabIndex = 491
        '
        'TextBox86
        '
        Me.TextBox86.Enabled = False
        Me.TextBox86.Location = New System.Drawing.Point(167, 146)
        Me.TextBox86.Name = "TextBox86"
        Me.TextBox86.Size = New System.Drawing.Size(70, 20)
        Me.TextBox86.TabIndex = 490
        Me.TextBox86.Text = "TextBox86"
        '
        'Label86
        '
        Me.Label86.Location = New System.Drawing.Point(40, 146)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(125, 19)
        Me.Label86.TabIndex = 477
        Me.Label86.Text = "Label86"
        '
        'ComboBox87
        '
        Me.ComboBox87.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox87.Location = New System.Drawing.Point(240, 166)
        Me.ComboBox87.MaxDropDownItems = 3
        Me.ComboBox87.Name = "ComboBox87"
        Me.ComboBox87.Size = New System.Drawing.Size(57, 21)
        Me.ComboBox87.TabIndex = 489
        '
        'TextBox87
        '
        Me.TextBox87.Enabled = False
        Me.TextBox87.Location = New System.Drawing.Point(167, 166)
        Me.TextBox87.Name = "TextBox87"
        Me.TextBox87.Size = New System.Drawing.Size(70, 20)
        Me.TextBox87.TabIndex = 488
        Me.TextBox87.Text = "TextBox87"
        '
        'Label87
        '
        Me.Label87.Location = New System.Drawing.Point(40, 166)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(125, 19)
        Me.Label87.TabIndex = 478
        Me.Label87.Text = "Label87"
        '
        'ComboBox88
        '
        Me.ComboBox88.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox88.Location = New System.Drawing.Point(240, 187)
        Me.ComboBox88.MaxDropDownItems = 3
        Me.ComboBox88.Name = "ComboBox88"
        Me.ComboBox88.Size = New System.Drawing.Size(57, 21)
        Me.ComboBox88.TabIndex = 487
        '
        'TextBox88
        '
        Me.TextBox88.Enabled = False
        Me.TextBox88.Location = New System.Drawing.Point(167, 187)
        Me.TextBox88.Name = "TextBox88"
        Me.TextBox88.Size = New System.Drawing.Size(70, 20)
        Me.TextBox88.TabIndex = 486
        Me.TextBox88.Text = "TextBox88"
        '
        'Label88
        '
        Me.Label88.Location = New System.Drawing.Point(40, 187)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(125, 19)
        Me.Label88.TabIndex = 479
        Me.Label88.Text = "Label88"
        '
        'ComboBox89
        '
        Me.ComboBox89.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox89.Location = New System.Drawing.Point(240, 208)
        Me.ComboBox89.MaxDropDownItems = 3
        Me.ComboBox89.Name = "ComboBox89"
        Me.ComboBox89.Size = New System.Drawing.Size(57, 21)
        Me.ComboBox89.TabIndex = 485
        '
        'TextBox89
        '
        Me.TextBox89.Enabled = False
        Me.TextBox89.Location = New System.Drawing.Point(167, 208)
        Me.TextBox89.Name = "TextBox89"
        Me.TextBox89.Size = New System.Drawing.Size(70, 20)
        Me.TextBox89.TabIndex = 484
        Me.TextBox89.Text = "TextBox89"
        '
        'Label89
        '
        Me.Label89.Location = New System.Drawing.Point(40, 208)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(125, 19)
        Me.Label89.TabIndex = 480
        Me.Label89.Text = "Label89"
        '
        'ComboBox90
        '
        Me.ComboBox90.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox90.Location = New System.Drawing.Point(240, 229)
        Me.ComboBox90.MaxDropDownItems = 3
        Me.ComboBox90.Name = "ComboBox90"
        Me.ComboBox90.Size = New System.Drawing.Size(57, 21)
        Me.ComboBox90.TabIndex = 483
        '
        'TextBox90
        '
        Me.TextBox90.Enabled = False
        Me.TextBox90.Location = New System.Drawing.Point(167, 229)
        Me.TextBox90.Name = "TextBox90"
        Me.TextBox90.Size = New System.Drawing.Size(70, 20)
        Me.TextBox90.TabIndex = 482
        Me.TextBox90.Text = "TextBox90"
        '
        'Label90
        '
        Me.Label90.Location = New System.Drawing.Point(40, 229)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(125, 19)
        Me.Label90.TabIndex = 481
        Me.Label90.Text = "Label90"
        '
        'lblValInd52
        '
        Me.lblValInd52.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblValInd52.Location = New System.Drawing.Point(584, 8)
        Me.lblValInd52.Name = "lblValInd52"
        Me.lblValInd52.Size = New System.Drawing.Size(80, 27)
        Me.lblValInd52.TabIndex = 433
        Me.lblValInd52.Text = "Validation Indicator"
        '
        'lblRepVal52
        '
        Me.lblRepVal52.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRepVal52.Location = New System.Drawing.Point(504, 7)
        Me.lblRepVal52.Name = "lblRepVal52"
        Me.lblRepVal52.Size = New System.Drawing.Size(80, 28)
        Me.lblRepVal52.TabIndex = 432
        Me.lblRepVal52.Text = "Reported Value"
        '
        'lblDataElement52
        '
        Me.lblDataElement52.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDataElement52.Location = New System.Drawing.Point(376, 7)
        Me.lblDataElement52.Name = "lblDataElement52"
        Me.lblDataElement52.Size = New System.Drawing.Size(100, 22)
        Me.lblDataElement52.TabIndex = 431
        Me.lblDataElement52.Text = "Data Element"
        '
        'Label100_seq
        '
        Me.Label100_seq.Location = New System.Drawing.Point(347, 229)
        Me.Label100_seq.Name = "Label100_seq"
        Me.Label100_seq.Size = New System.Drawing.Size(25, 19)
        Me.Label100_seq.TabIndex = 425
        Me.Label100_seq.Text = "Label1_ID"
        Me.Label100_seq.Visible = False
        '
        'Label99_seq
        '
        Me.Label99_seq.Location = New System.Drawing.Point(347, 208)
        Me.Label99_seq.Name = "Label99_seq"
        Me.Label99_seq.Size = New System.Drawing.Size(25, 19)
        Me.Label99_seq.TabIndex = 424
        Me.Label99_seq.Text = "Label84"
        Me.Label99_seq.Visible = False
        '
        'Label98_seq
        '
        Me.Label98_seq.Location = New System.Drawing.Point(347, 187)
        Me.Label98_seq.Name = "Label98_seq"
        Me.Label98_seq.Size = New System.Drawing.Size(25, 19)
        Me.Label98_seq.TabIndex = 423
        Me.Label98_seq.Text = "Label1_ID"
        Me.Label98_seq.Visible = False
        '
        'Label97_seq
        '
        Me.Label97_seq.Location = New System.Drawing.Point(347, 166)
        Me.Label97_seq.Name = "Label97_seq"
        Me.Label97_seq.Size = New System.Drawing.Size(25, 19)
        Me.Label97_seq.TabIndex = 422
        Me.Label97_seq.Text = "Label1_ID"
        Me.Label97_seq.Visible = False
        '
        'Label96_seq
        '
        Me.Label96_seq.Location = New System.Drawing.Point(347, 146)
        Me.Label96_seq.Name = "Label96_seq"
        Me.Label96_seq.Size = New System.Drawing.Size(25, 19)
        Me.Label96_seq.TabIndex = 421
        Me.Label96_seq.Text = "Label1_ID"
        Me.Label96_seq.Visible = False
        '
        'Label95_seq
        '
        Me.Label95_seq.Location = New System.Drawing.Point(347, 125)
        Me.Label95_seq.Name = "Label95_seq"
        Me.Label95_seq.Size = New System.Drawing.Size(25, 19)
        Me.Label95_seq.TabIndex = 420
        Me.Label95_seq.Text = "Label86"
        Me.Label95_seq.Visible = False
        '
        'Label94_seq
        '
        Me.Label94_seq.Location = New System.Drawing.Point(347, 104)
        Me.Label94_seq.Name = "Label94_seq"
        Me.Label94_seq.Size = New System.Drawing.Size(25, 19)
        Me.Label94_seq.TabIndex = 419
        Me.Label94_seq.Text = "Label1_ID"
        Me.Label94_seq.Visible = False
        '
        'Label93_seq
        '
        Me.Label93_seq.Location = New System.Drawing.Point(347, 83)
        Me.Label93_seq.Name = "Label93_seq"
        Me.Label93_seq.Size = New System.Drawing.Size(25, 19)
        Me.Label93_seq.TabIndex = 418
        Me.Label93_seq.Text = "Label1_ID"
        Me.Label93_seq.Visible = False
        '
        'Label92_seq
        '
        Me.Label92_seq.Location = New System.Drawing.Point(347, 62)
        Me.Label92_seq.Name = "Label92_seq"
        Me.Label92_seq.Size = New System.Drawing.Size(25, 19)
        Me.Label92_seq.TabIndex = 417
        Me.Label92_seq.Text = "Label1_ID"
        Me.Label92_seq.Visible = False
        '
        'Label91_seq
        '
        Me.Label91_seq.Location = New System.Drawing.Point(347, 42)
        Me.Label91_seq.Name = "Label91_seq"
        Me.Label91_seq.Size = New System.Drawing.Size(25, 19)
        Me.Label91_seq.TabIndex = 416
        Me.Label91_seq.Visible = False
        '
        'Label100_ID
        '
        Me.Label100_ID.Location = New System.Drawing.Point(647, 229)
        Me.Label100_ID.Name = "Label100_ID"
        Me.Label100_ID.Size = New System.Drawing.Size(22, 16)
        Me.Label100_ID.TabIndex = 410
        Me.Label100_ID.Text = "Label1_ID"
        Me.Label100_ID.Visible = False
        '
        'Label99_ID
        '
        Me.Label99_ID.Location = New System.Drawing.Point(647, 208)
        Me.Label99_ID.Name = "Label99_ID"
        Me.Label99_ID.Size = New System.Drawing.Size(22, 16)
        Me.Label99_ID.TabIndex = 409
        Me.Label99_ID.Text = "Label84"
        Me.Label99_ID.Visible = False
        '
        'Label98_ID
        '
        Me.Label98_ID.Location = New System.Drawing.Point(647, 187)
        Me.Label98_ID.Name = "Label98_ID"
        Me.Label98_ID.Size = New System.Drawing.Size(22, 18)
        Me.Label98_ID.TabIndex = 408
        Me.Label98_ID.Text = "Label1_ID"
        Me.Label98_ID.Visible = False
        '
        'Label97_ID
        '
        Me.Label97_ID.Location = New System.Drawing.Point(647, 166)
        Me.Label97_ID.Name = "Label97_ID"
        Me.Label97_ID.Size = New System.Drawing.Size(22, NUM_OF_ELEMENTS_PAGE3)
        Me.Label97_ID.TabIndex = 407
        Me.Label97_ID.Text = "Label1_ID"
        Me.Label97_ID.Visible = False
        '
        'Label96_ID
        '
        Me.Label96_ID.Location = New System.Drawing.Point(647, 146)
        Me.Label96_ID.Name = "Label96_ID"
        Me.Label96_ID.Size = New System.Drawing.Size(22, 14)
        Me.Label96_ID.TabIndex = 406
        Me.Label96_ID.Text = "Label1_ID"
        Me.Label96_ID.Visible = False
        '
        'Label95_ID
        '
        Me.Label95_ID.Location = New System.Drawing.Point(647, 125)
        Me.Label95_ID.Name = "Label95_ID"
        Me.Label95_ID.Size = New System.Drawing.Size(22, 16)
        Me.Label95_ID.TabIndex = 405
        Me.Label95_ID.Text = "Label87"
        Me.Label95_ID.Visible = False
        '
        'Label94_ID
        '
        Me.Label94_ID.Location = New System.Drawing.Point(647, 104)
        Me.Label94_ID.Name = "Label94_ID"
        Me.Label94_ID.Size = New System.Drawing.Size(22, 16)
        Me.Label94_ID.TabIndex = 404
        Me.Label94_ID.Text = "Label1_ID"
        Me.Label94_ID.Visible = False
        '
        'Label93_ID
        '
        Me.Label93_ID.Location = New System.Drawing.Point(647, 83)
        Me.Label93_ID.Name = "Label93_ID"
        Me.Label93_ID.Size = New System.Drawing.Size(22, 16)
        Me.Label93_ID.TabIndex = 403
        Me.Label93_ID.Text = "Label1_ID"
        Me.Label93_ID.Visible = False
        '
        'Label92_ID
        '
        Me.Label92_ID.Location = New System.Drawing.Point(647, 62)
        Me.Label92_ID.Name = "Label92_ID"
        Me.Label92_ID.Size = New System.Drawing.Size(22, 16)
        Me.Label92_ID.TabIndex = 402
        Me.Label92_ID.Text = "Label1_ID"
        Me.Label92_ID.Visible = False
        '
        'Label91_ID
        '
        Me.Label91_ID.Location = New System.Drawing.Point(647, 42)
        Me.Label91_ID.Name = "Label91_ID"
        Me.Label91_ID.Size = New System.Drawing.Size(23, 17)
        Me.Label91_ID.TabIndex = 401
        Me.Label91_ID.Text = "Label120"
        Me.Label91_ID.Visible = False
        '
        'lblValInd51
        '
        Me.lblValInd51.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblValInd51.Location = New System.Drawing.Point(247, 7)
        Me.lblValInd51.Name = "lblValInd51"
        Me.lblValInd51.Size = New System.Drawing.Size(66, 32)
        Me.lblValInd51.TabIndex = 400
        Me.lblValInd51.Text = "Validation Indicator"
        '
        'lblRepVal51
        '
        Me.lblRepVal51.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRepVal51.Location = New System.Drawing.Point(167, 7)
        Me.lblRepVal51.Name = "lblRepVal51"
        Me.lblRepVal51.Size = New System.Drawing.Size(66, 28)
        Me.lblRepVal51.TabIndex = 399
        Me.lblRepVal51.Text = "Reported Value"
        '
        'lblDataElement51
        '
        Me.lblDataElement51.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDataElement51.Location = New System.Drawing.Point(47, 7)
        Me.lblDataElement51.Name = "lblDataElement51"
        Me.lblDataElement51.Size = New System.Drawing.Size(86, 22)
        Me.lblDataElement51.TabIndex = 398
        Me.lblDataElement51.Text = "Data Element"
        '
        'ComboBox91
        '
        Me.ComboBox91.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox91.Location = New System.Drawing.Point(587, 42)
        Me.ComboBox91.MaxDropDownItems = 3
        Me.ComboBox91.Name = "ComboBox91"
        Me.ComboBox91.Size = New System.Drawing.Size(56, 21)
        Me.ComboBox91.TabIndex = 397
        '
        'TextBox91
        '
        Me.TextBox91.Enabled = False
        Me.TextBox91.Location = New System.Drawing.Point(507, 42)
        Me.TextBox91.Name = "TextBox91"
        Me.TextBox91.Size = New System.Drawing.Size(70, 20)
        Me.TextBox91.TabIndex = 396
        Me.TextBox91.Text = "TextBox91"
        '
        'Label91
        '
        Me.Label91.Location = New System.Drawing.Point(380, 42)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(125, 19)
        Me.Label91.TabIndex = 353
        Me.Label91.Text = "Label91"
        '
        'ComboBox92
        '
        Me.ComboBox92.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox92.Location = New System.Drawing.Point(587, 62)
        Me.ComboBox92.MaxDropDownItems = 3
        Me.ComboBox92.Name = "ComboBox92"
        Me.ComboBox92.Size = New System.Drawing.Size(56, 21)
        Me.ComboBox92.TabIndex = 395
        '
        'TextBox92
        '
        Me.TextBox92.Enabled = False
        Me.TextBox92.Location = New System.Drawing.Point(507, 62)
        Me.TextBox92.Name = "TextBox92"
        Me.TextBox92.Size = New System.Drawing.Size(70, 20)
        Me.TextBox92.TabIndex = 394
        Me.TextBox92.Text = "TextBox92"
        '
        'Label92
        '
        Me.Label92.Location = New System.Drawing.Point(380, 62)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(125, 19)
        Me.Label92.TabIndex = 354
        Me.Label92.Text = "Label92"
        '
        'ComboBox93
        '
        Me.ComboBox93.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox93.Location = New System.Drawing.Point(587, 83)
        Me.ComboBox93.MaxDropDownItems = 3
        Me.ComboBox93.Name = "ComboBox93"
        Me.ComboBox93.Size = New System.Drawing.Size(56, 21)
        Me.ComboBox93.TabIndex = 393
        '
        'TextBox93
        '
        Me.TextBox93.Enabled = False
    End Sub

End Class
