Partial Public Class frmDEVWorkSheet
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart4()
        '
        'Label45_seq
        '
        Me.Label45_seq.Size = New System.Drawing.Size(24, 16)
        Me.Label45_seq.TabIndex = 352
        Me.Label45_seq.Text = "Label1_ID"
        Me.Label45_seq.Visible = False
        '
        'Label44_seq
        '
        Me.Label44_seq.Location = New System.Drawing.Point(8, 360)
        Me.Label44_seq.Name = "Label44_seq"
        Me.Label44_seq.Size = New System.Drawing.Size(24, 16)
        Me.Label44_seq.TabIndex = 351
        Me.Label44_seq.Text = "Label1_ID"
        Me.Label44_seq.Visible = False
        '
        'Label43_seq
        '
        Me.Label43_seq.Location = New System.Drawing.Point(8, 336)
        Me.Label43_seq.Name = "Label43_seq"
        Me.Label43_seq.Size = New System.Drawing.Size(24, 16)
        Me.Label43_seq.TabIndex = 350
        Me.Label43_seq.Text = "Label79"
        Me.Label43_seq.Visible = False
        '
        'Label42_seq
        '
        Me.Label42_seq.Location = New System.Drawing.Point(8, 312)
        Me.Label42_seq.Name = "Label42_seq"
        Me.Label42_seq.Size = New System.Drawing.Size(24, 16)
        Me.Label42_seq.TabIndex = 349
        Me.Label42_seq.Text = "Label1_ID"
        Me.Label42_seq.Visible = False
        '
        'Label41_seq
        '
        Me.Label41_seq.Location = New System.Drawing.Point(8, 288)
        Me.Label41_seq.Name = "Label41_seq"
        Me.Label41_seq.Size = New System.Drawing.Size(24, 16)
        Me.Label41_seq.TabIndex = 348
        Me.Label41_seq.Text = "Label1_ID"
        Me.Label41_seq.Visible = False
        '
        'Label40_seq
        '
        Me.Label40_seq.Location = New System.Drawing.Point(8, 264)
        Me.Label40_seq.Name = "Label40_seq"
        Me.Label40_seq.Size = New System.Drawing.Size(24, 16)
        Me.Label40_seq.TabIndex = 347
        Me.Label40_seq.Text = "Label1_ID"
        Me.Label40_seq.Visible = False
        '
        'Label39_seq
        '
        Me.Label39_seq.Location = New System.Drawing.Point(8, 240)
        Me.Label39_seq.Name = "Label39_seq"
        Me.Label39_seq.Size = New System.Drawing.Size(24, 16)
        Me.Label39_seq.TabIndex = 346
        Me.Label39_seq.Text = "Label84"
        Me.Label39_seq.Visible = False
        '
        'Label38_seq
        '
        Me.Label38_seq.Location = New System.Drawing.Point(8, 216)
        Me.Label38_seq.Name = "Label38_seq"
        Me.Label38_seq.Size = New System.Drawing.Size(24, 16)
        Me.Label38_seq.TabIndex = 345
        Me.Label38_seq.Text = "Label1_ID"
        Me.Label38_seq.Visible = False
        '
        'Label37_seq
        '
        Me.Label37_seq.Location = New System.Drawing.Point(8, 192)
        Me.Label37_seq.Name = "Label37_seq"
        Me.Label37_seq.Size = New System.Drawing.Size(24, 16)
        Me.Label37_seq.TabIndex = 344
        Me.Label37_seq.Text = "Label1_ID"
        Me.Label37_seq.Visible = False
        '
        'Label36_seq
        '
        Me.Label36_seq.Location = New System.Drawing.Point(8, 168)
        Me.Label36_seq.Name = "Label36_seq"
        Me.Label36_seq.Size = New System.Drawing.Size(24, 16)
        Me.Label36_seq.TabIndex = 343
        Me.Label36_seq.Text = "Label1_ID"
        Me.Label36_seq.Visible = False
        '
        'Label35_seq
        '
        Me.Label35_seq.Location = New System.Drawing.Point(8, 144)
        Me.Label35_seq.Name = "Label35_seq"
        Me.Label35_seq.Size = New System.Drawing.Size(24, 16)
        Me.Label35_seq.TabIndex = 342
        Me.Label35_seq.Text = "Label86"
        Me.Label35_seq.Visible = False
        '
        'Label34_seq
        '
        Me.Label34_seq.Location = New System.Drawing.Point(8, 120)
        Me.Label34_seq.Name = "Label34_seq"
        Me.Label34_seq.Size = New System.Drawing.Size(24, 16)
        Me.Label34_seq.TabIndex = 341
        Me.Label34_seq.Text = "Label1_ID"
        Me.Label34_seq.Visible = False
        '
        'Label33_seq
        '
        Me.Label33_seq.Location = New System.Drawing.Point(8, 96)
        Me.Label33_seq.Name = "Label33_seq"
        Me.Label33_seq.Size = New System.Drawing.Size(24, 16)
        Me.Label33_seq.TabIndex = 340
        Me.Label33_seq.Text = "Label1_ID"
        Me.Label33_seq.Visible = False
        '
        'Label32_seq
        '
        Me.Label32_seq.Location = New System.Drawing.Point(8, 72)
        Me.Label32_seq.Name = "Label32_seq"
        Me.Label32_seq.Size = New System.Drawing.Size(24, 16)
        Me.Label32_seq.TabIndex = 339
        Me.Label32_seq.Text = "Label1_ID"
        Me.Label32_seq.Visible = False
        '
        'Label31_seq
        '
        Me.Label31_seq.Location = New System.Drawing.Point(8, 48)
        Me.Label31_seq.Name = "Label31_seq"
        Me.Label31_seq.Size = New System.Drawing.Size(24, 16)
        Me.Label31_seq.TabIndex = 338
        Me.Label31_seq.Visible = False
        '
        'Label60_ID
        '
        Me.Label60_ID.Location = New System.Drawing.Point(776, 384)
        Me.Label60_ID.Name = "Label60_ID"
        Me.Label60_ID.Size = New System.Drawing.Size(24, 16)
        Me.Label60_ID.TabIndex = 337
        Me.Label60_ID.Text = "Label1_ID"
        Me.Label60_ID.Visible = False
        '
        'Label59_ID
        '
        Me.Label59_ID.Location = New System.Drawing.Point(776, 360)
        Me.Label59_ID.Name = "Label59_ID"
        Me.Label59_ID.Size = New System.Drawing.Size(24, 16)
        Me.Label59_ID.TabIndex = 336
        Me.Label59_ID.Text = "Label1_ID"
        Me.Label59_ID.Visible = False
        '
        'Label58_ID
        '
        Me.Label58_ID.Location = New System.Drawing.Point(776, 336)
        Me.Label58_ID.Name = "Label58_ID"
        Me.Label58_ID.Size = New System.Drawing.Size(24, 16)
        Me.Label58_ID.TabIndex = 335
        Me.Label58_ID.Text = "Label79"
        Me.Label58_ID.Visible = False
        '
        'Label57_ID
        '
        Me.Label57_ID.Location = New System.Drawing.Point(776, 320)
        Me.Label57_ID.Name = "Label57_ID"
        Me.Label57_ID.Size = New System.Drawing.Size(24, 16)
        Me.Label57_ID.TabIndex = 334
        Me.Label57_ID.Text = "Label1_ID"
        Me.Label57_ID.Visible = False
        '
        'Label56_ID
        '
        Me.Label56_ID.Location = New System.Drawing.Point(776, 288)
        Me.Label56_ID.Name = "Label56_ID"
        Me.Label56_ID.Size = New System.Drawing.Size(24, 16)
        Me.Label56_ID.TabIndex = 333
        Me.Label56_ID.Text = "Label1_ID"
        Me.Label56_ID.Visible = False
        '
        'Label55_ID
        '
        Me.Label55_ID.Location = New System.Drawing.Point(776, 264)
        Me.Label55_ID.Name = "Label55_ID"
        Me.Label55_ID.Size = New System.Drawing.Size(24, 16)
        Me.Label55_ID.TabIndex = 332
        Me.Label55_ID.Text = "Label1_ID"
        Me.Label55_ID.Visible = False
        '
        'Label54_ID
        '
        Me.Label54_ID.Location = New System.Drawing.Point(776, 240)
        Me.Label54_ID.Name = "Label54_ID"
        Me.Label54_ID.Size = New System.Drawing.Size(24, 16)
        Me.Label54_ID.TabIndex = 331
        Me.Label54_ID.Text = "Label84"
        Me.Label54_ID.Visible = False
        '
        'Label53_ID
        '
        Me.Label53_ID.Location = New System.Drawing.Point(776, 216)
        Me.Label53_ID.Name = "Label53_ID"
        Me.Label53_ID.Size = New System.Drawing.Size(24, 16)
        Me.Label53_ID.TabIndex = 330
        Me.Label53_ID.Text = "Label1_ID"
        Me.Label53_ID.Visible = False
        '
        'Label52_ID
        '
        Me.Label52_ID.Location = New System.Drawing.Point(776, 192)
        Me.Label52_ID.Name = "Label52_ID"
        Me.Label52_ID.Size = New System.Drawing.Size(24, 16)
        Me.Label52_ID.TabIndex = 329
        Me.Label52_ID.Text = "Label1_ID"
        Me.Label52_ID.Visible = False
        '
        'Label51_ID
        '
        Me.Label51_ID.Location = New System.Drawing.Point(776, 168)
        Me.Label51_ID.Name = "Label51_ID"
        Me.Label51_ID.Size = New System.Drawing.Size(24, 16)
        Me.Label51_ID.TabIndex = 328
        Me.Label51_ID.Text = "Label1_ID"
        Me.Label51_ID.Visible = False
        '
        'Label50_ID
        '
        Me.Label50_ID.Location = New System.Drawing.Point(776, 152)
        Me.Label50_ID.Name = "Label50_ID"
        Me.Label50_ID.Size = New System.Drawing.Size(24, 16)
        Me.Label50_ID.TabIndex = 327
        Me.Label50_ID.Text = "Label87"
        Me.Label50_ID.Visible = False
        '
        'Label49_ID
        '
        Me.Label49_ID.Location = New System.Drawing.Point(776, 128)
        Me.Label49_ID.Name = "Label49_ID"
        Me.Label49_ID.Size = New System.Drawing.Size(24, 16)
        Me.Label49_ID.TabIndex = 326
        Me.Label49_ID.Text = "Label1_ID"
        Me.Label49_ID.Visible = False
        '
        'Label48_ID
        '
        Me.Label48_ID.Location = New System.Drawing.Point(776, 96)
        Me.Label48_ID.Name = "Label48_ID"
        Me.Label48_ID.Size = New System.Drawing.Size(24, 16)
        Me.Label48_ID.TabIndex = 325
        Me.Label48_ID.Text = "Label1_ID"
        Me.Label48_ID.Visible = False
        '
        'Label47_ID
        '
        Me.Label47_ID.Location = New System.Drawing.Point(776, 72)
        Me.Label47_ID.Name = "Label47_ID"
        Me.Label47_ID.Size = New System.Drawing.Size(24, 16)
        Me.Label47_ID.TabIndex = 324
        Me.Label47_ID.Text = "Label1_ID"
        Me.Label47_ID.Visible = False
        '
        'Label46_ID
        '
        Me.Label46_ID.Location = New System.Drawing.Point(776, 48)
        Me.Label46_ID.Name = "Label46_ID"
        Me.Label46_ID.Size = New System.Drawing.Size(24, 16)
        Me.Label46_ID.TabIndex = 323
        Me.Label46_ID.Text = "Label31_ID"
        Me.Label46_ID.Visible = False
        '
        'Label45_ID
        '
        Me.Label45_ID.Location = New System.Drawing.Point(384, 384)
        Me.Label45_ID.Name = "Label45_ID"
        Me.Label45_ID.Size = New System.Drawing.Size(24, 16)
        Me.Label45_ID.TabIndex = 322
        Me.Label45_ID.Text = "Label1_ID"
        Me.Label45_ID.Visible = False
        '
        'Label44_ID
        '
        Me.Label44_ID.Location = New System.Drawing.Point(384, 360)
        Me.Label44_ID.Name = "Label44_ID"
        Me.Label44_ID.Size = New System.Drawing.Size(24, 16)
        Me.Label44_ID.TabIndex = 321
        Me.Label44_ID.Text = "Label1_ID"
        Me.Label44_ID.Visible = False
        '
        'Label43_ID
        '
        Me.Label43_ID.Location = New System.Drawing.Point(384, 336)
        Me.Label43_ID.Name = "Label43_ID"
        Me.Label43_ID.Size = New System.Drawing.Size(24, 16)
        Me.Label43_ID.TabIndex = 320
        Me.Label43_ID.Text = "Label79"
        Me.Label43_ID.Visible = False
        '
        'Label42_ID
        '
        Me.Label42_ID.Location = New System.Drawing.Point(384, 320)
        Me.Label42_ID.Name = "Label42_ID"
        Me.Label42_ID.Size = New System.Drawing.Size(24, 16)
        Me.Label42_ID.TabIndex = 319
        Me.Label42_ID.Text = "Label1_ID"
        Me.Label42_ID.Visible = False
        '
        'Label41_ID
        '
        Me.Label41_ID.Location = New System.Drawing.Point(384, 288)
        Me.Label41_ID.Name = "Label41_ID"
        Me.Label41_ID.Size = New System.Drawing.Size(24, 16)
        Me.Label41_ID.TabIndex = 318
        Me.Label41_ID.Text = "Label1_ID"
        Me.Label41_ID.Visible = False
        '
        'Label40_ID
        '
        Me.Label40_ID.Location = New System.Drawing.Point(384, 264)
        Me.Label40_ID.Name = "Label40_ID"
        Me.Label40_ID.Size = New System.Drawing.Size(24, 16)
        Me.Label40_ID.TabIndex = 317
        Me.Label40_ID.Text = "Label1_ID"
        Me.Label40_ID.Visible = False
        '
        'Label39_ID
        '
        Me.Label39_ID.Location = New System.Drawing.Point(384, 240)
        Me.Label39_ID.Name = "Label39_ID"
        Me.Label39_ID.Size = New System.Drawing.Size(24, 16)
        Me.Label39_ID.TabIndex = 316
        Me.Label39_ID.Text = "Label84"
        Me.Label39_ID.Visible = False
        '
        'Label38_ID
        '
        Me.Label38_ID.Location = New System.Drawing.Point(384, 216)
        Me.Label38_ID.Name = "Label38_ID"
        Me.Label38_ID.Size = New System.Drawing.Size(24, 16)
        Me.Label38_ID.TabIndex = 315
        Me.Label38_ID.Text = "Label1_ID"
        Me.Label38_ID.Visible = False
        '
        'Label37_ID
        '
        Me.Label37_ID.Location = New System.Drawing.Point(384, 192)
        Me.Label37_ID.Name = "Label37_ID"
        Me.Label37_ID.Size = New System.Drawing.Size(24, 16)
        Me.Label37_ID.TabIndex = 314
        Me.Label37_ID.Text = "Label1_ID"
        Me.Label37_ID.Visible = False
        '
        'Label36_ID
        '
        Me.Label36_ID.Location = New System.Drawing.Point(384, 168)
        Me.Label36_ID.Name = "Label36_ID"
        Me.Label36_ID.Size = New System.Drawing.Size(24, 16)
        Me.Label36_ID.TabIndex = 313
        Me.Label36_ID.Text = "Label1_ID"
        Me.Label36_ID.Visible = False
        '
        'Label35_ID
        '
        Me.Label35_ID.Location = New System.Drawing.Point(384, 152)
        Me.Label35_ID.Name = "Label35_ID"
        Me.Label35_ID.Size = New System.Drawing.Size(24, 16)
        Me.Label35_ID.TabIndex = 312
        Me.Label35_ID.Text = "Label87"
        Me.Label35_ID.Visible = False
        '
        'Label34_ID
        '
        Me.Label34_ID.Location = New System.Drawing.Point(384, 128)
        Me.Label34_ID.Name = "Label34_ID"
        Me.Label34_ID.Size = New System.Drawing.Size(24, 16)
        Me.Label34_ID.TabIndex = 311
        Me.Label34_ID.Text = "Label1_ID"
        Me.Label34_ID.Visible = False
        '
        'Label33_ID
        '
        Me.Label33_ID.Location = New System.Drawing.Point(384, 96)
        Me.Label33_ID.Name = "Label33_ID"
        Me.Label33_ID.Size = New System.Drawing.Size(24, 16)
        Me.Label33_ID.TabIndex = 310
        Me.Label33_ID.Text = "Label1_ID"
        Me.Label33_ID.Visible = False
        '
        'Label32_ID
        '
        Me.Label32_ID.Location = New System.Drawing.Point(384, 72)
        Me.Label32_ID.Name = "Label32_ID"
        Me.Label32_ID.Size = New System.Drawing.Size(24, 16)
        Me.Label32_ID.TabIndex = 309
        Me.Label32_ID.Text = "Label1_ID"
        Me.Label32_ID.Visible = False
        '
        'Label31_ID
        '
        Me.Label31_ID.Location = New System.Drawing.Point(384, 48)
        Me.Label31_ID.Name = "Label31_ID"
        Me.Label31_ID.Size = New System.Drawing.Size(24, 16)
        Me.Label31_ID.TabIndex = 308
        Me.Label31_ID.Text = "Label31_ID"
        Me.Label31_ID.Visible = False
        '
        'lblValInd4
        '
        Me.lblValInd4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblValInd4.Location = New System.Drawing.Point(696, 8)
        Me.lblValInd4.Name = "lblValInd4"
        Me.lblValInd4.Size = New System.Drawing.Size(64, 32)
        Me.lblValInd4.TabIndex = 307
        Me.lblValInd4.Text = "Validation Indicator"
        '
        'lblRepVal4
        '
        Me.lblRepVal4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRepVal4.Location = New System.Drawing.Point(624, 8)
        Me.lblRepVal4.Name = "lblRepVal4"
        Me.lblRepVal4.Size = New System.Drawing.Size(64, 32)
        Me.lblRepVal4.TabIndex = 306
        Me.lblRepVal4.Text = "Reported Value"
        '
        'lblDataElem4
        '
        Me.lblDataElem4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDataElem4.Location = New System.Drawing.Point(464, 8)
        Me.lblDataElem4.Name = "lblDataElem4"
        Me.lblDataElem4.TabIndex = 305
        Me.lblDataElem4.Text = "Data Element"
        '
        'lblValInd3
        '
        Me.lblValInd3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblValInd3.Location = New System.Drawing.Point(304, 8)
        Me.lblValInd3.Name = "lblValInd3"
        Me.lblValInd3.Size = New System.Drawing.Size(80, 32)
        Me.lblValInd3.TabIndex = 303
        Me.lblValInd3.Text = "Validation Indicator"
        '
        'lblRepVal3
        '
        Me.lblRepVal3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRepVal3.Location = New System.Drawing.Point(224, 8)
        Me.lblRepVal3.Name = "lblRepVal3"
        Me.lblRepVal3.Size = New System.Drawing.Size(80, 24)
        Me.lblRepVal3.TabIndex = 301
        Me.lblRepVal3.Text = "Reported Value"
        '
        'lblDataElem3
        '
        Me.lblDataElem3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDataElem3.Location = New System.Drawing.Point(40, 16)
        Me.lblDataElem3.Name = "lblDataElem3"
        Me.lblDataElem3.TabIndex = 300
        Me.lblDataElem3.Text = "Data Element"
        '
        'ComboBox46
        '
        Me.ComboBox46.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox46.Location = New System.Drawing.Point(704, 48)
        Me.ComboBox46.MaxDropDownItems = 3
        Me.ComboBox46.Name = "ComboBox46"
        Me.ComboBox46.Size = New System.Drawing.Size(64, 21)
        Me.ComboBox46.TabIndex = 242
        '
        'TextBox46
        '
        Me.TextBox46.Enabled = False
        Me.TextBox46.Location = New System.Drawing.Point(624, 48)
        Me.TextBox46.Name = "TextBox46"
        Me.TextBox46.Size = New System.Drawing.Size(72, 20)
        Me.TextBox46.TabIndex = 297
        Me.TextBox46.Text = "TextBox46"
        '
        'Label46
        '
        Me.Label46.Location = New System.Drawing.Point(464, 48)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(160, 23)
        Me.Label46.TabIndex = 45
        Me.Label46.Text = "Label46"
        '
        'ComboBox47
        '
        Me.ComboBox47.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox47.Location = New System.Drawing.Point(704, 72)
        Me.ComboBox47.MaxDropDownItems = 3
        Me.ComboBox47.Name = "ComboBox47"
        Me.ComboBox47.Size = New System.Drawing.Size(64, 21)
        Me.ComboBox47.TabIndex = 246
        '
        'TextBox47
        '
        Me.TextBox47.Enabled = False
        Me.TextBox47.Location = New System.Drawing.Point(624, 72)
        Me.TextBox47.Name = "TextBox47"
        Me.TextBox47.Size = New System.Drawing.Size(72, 20)
        Me.TextBox47.TabIndex = 293
        Me.TextBox47.Text = "TextBox47"
        '
        'Label47
        '
        Me.Label47.Location = New System.Drawing.Point(464, 72)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(160, 23)
        Me.Label47.TabIndex = 46
        Me.Label47.Text = "Label47"
        '
        'ComboBox48
        '
        Me.ComboBox48.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox48.Location = New System.Drawing.Point(704, 96)
        Me.ComboBox48.MaxDropDownItems = 3
        Me.ComboBox48.Name = "ComboBox48"
        Me.ComboBox48.Size = New System.Drawing.Size(64, 21)
        Me.ComboBox48.TabIndex = 250
        '
        'TextBox48
        '
        Me.TextBox48.Enabled = False
        Me.TextBox48.Location = New System.Drawing.Point(624, 96)
        Me.TextBox48.Name = "TextBox48"
        Me.TextBox48.Size = New System.Drawing.Size(72, 20)
        Me.TextBox48.TabIndex = 289
        Me.TextBox48.Text = "TextBox48"
        '
        'Label48
        '
        Me.Label48.Location = New System.Drawing.Point(464, 96)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(160, 23)
        Me.Label48.TabIndex = 47
        Me.Label48.Text = "Label48"
        '
        'ComboBox49
        '
        Me.ComboBox49.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox49.Location = New System.Drawing.Point(704, 120)
        Me.ComboBox49.MaxDropDownItems = 3
        Me.ComboBox49.Name = "ComboBox49"
        Me.ComboBox49.Size = New System.Drawing.Size(64, 21)
        Me.ComboBox49.TabIndex = 254
        '
        'TextBox49
        '
        Me.TextBox49.Enabled = False
        Me.TextBox49.Location = New System.Drawing.Point(624, 120)
        Me.TextBox49.Name = "TextBox49"
        Me.TextBox49.Size = New System.Drawing.Size(72, 20)
        Me.TextBox49.TabIndex = 285
        Me.TextBox49.Text = "TextBox49"
        '
        'Label49
        '
        Me.Label49.Location = New System.Drawing.Point(464, 120)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(160, 23)
        Me.Label49.TabIndex = 48
        Me.Label49.Text = "Label49"
        '
        'ComboBox50
        '
        Me.ComboBox50.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox50.Location = New System.Drawing.Point(704, 144)
        Me.ComboBox50.MaxDropDownItems = 3
        Me.ComboBox50.Name = "ComboBox50"
        Me.ComboBox50.Size = New System.Drawing.Size(64, 21)
        Me.ComboBox50.TabIndex = 258
        '
        'TextBox50
        '
        Me.TextBox50.Enabled = False
        Me.TextBox50.Location = New System.Drawing.Point(624, 144)
        Me.TextBox50.Name = "TextBox50"
        Me.TextBox50.Size = New System.Drawing.Size(72, 20)
        Me.TextBox50.TabIndex = 281
        Me.TextBox50.Text = "TextBox50"
        '
        'Label50
        '
        Me.Label50.Location = New System.Drawing.Point(464, 144)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(160, 23)
        Me.Label50.TabIndex = 49
        Me.Label50.Text = "Label50"
        '
        'ComboBox51
        '
        Me.ComboBox51.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox51.Location = New System.Drawing.Point(704, 168)
        Me.ComboBox51.MaxDropDownItems = 3
        Me.ComboBox51.Name = "ComboBox51"
        Me.ComboBox51.Size = New System.Drawing.Size(64, 21)
        Me.ComboBox51.TabIndex = 262
        '
        'TextBox51
        '
        Me.TextBox51.Enabled = False
        Me.TextBox51.Location = New System.Drawing.Point(624, 168)
        Me.TextBox51.Name = "TextBox51"
        Me.TextBox51.Size = New System.Drawing.Size(72, 20)
        Me.TextBox51.TabIndex = 277
        Me.TextBox51.Text = "TextBox51"
        '
        'Label51
        '
        Me.Label51.Location = New System.Drawing.Point(464, 168)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(160, 23)
        Me.Label51.TabIndex = 50
        Me.Label51.Text = "Label51"
        '
        'ComboBox52
        '
        Me.ComboBox52.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox52.Location = New System.Drawing.Point(704, 192)
        Me.ComboBox52.MaxDropDownItems = 3
        Me.ComboBox52.Name = "ComboBox52"
        Me.ComboBox52.Size = New System.Drawing.Size(64, 21)
        Me.ComboBox52.TabIndex = 266
        '
        'TextBox52
        '
        Me.TextBox52.Enabled = False
        Me.TextBox52.Location = New System.Drawing.Point(624, 192)
        Me.TextBox52.Name = "TextBox52"
        Me.TextBox52.Size = New System.Drawing.Size(72, 20)
        Me.TextBox52.TabIndex = 273
        Me.TextBox52.Text = "TextBox52"
        '
        'Label52
        '
        Me.Label52.Location = New System.Drawing.Point(464, 192)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(160, 23)
        Me.Label52.TabIndex = 51
        Me.Label52.Text = "Label52"
        '
        'ComboBox53
        '
        Me.ComboBox53.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox53.Location = New System.Drawing.Point(704, 216)
        Me.ComboBox53.MaxDropDownItems = 3
        Me.ComboBox53.Name = "ComboBox53"
        Me.ComboBox53.Size = New System.Drawing.Size(64, 21)
        Me.ComboBox53.TabIndex = 270
        '
        'TextBox53
        '
        Me.TextBox53.Enabled = False
        Me.TextBox53.Location = New System.Drawing.Point(624, 216)
        Me.TextBox53.Name = "TextBox53"
        Me.TextBox53.Size = New System.Drawing.Size(72, 20)
        Me.TextBox53.TabIndex = 269
        Me.TextBox53.Text = "TextBox53"
        '
        'Label53
        '
        Me.Label53.Location = New System.Drawing.Point(464, 216)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(160, 23)
        Me.Label53.TabIndex = 52
        Me.Label53.Text = "Label53"
        '
        'ComboBox54
        '
        Me.ComboBox54.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox54.Location = New System.Drawing.Point(704, 240)
        Me.ComboBox54.MaxDropDownItems = 3
        Me.ComboBox54.Name = "ComboBox54"
        Me.ComboBox54.Size = New System.Drawing.Size(64, 21)
        Me.ComboBox54.TabIndex = 274
        '
        'TextBox54
        '
        Me.TextBox54.Enabled = False
        Me.TextBox54.Location = New System.Drawing.Point(624, 240)
        Me.TextBox54.Name = "TextBox54"
        Me.TextBox54.Size = New System.Drawing.Size(72, 20)
        Me.TextBox54.TabIndex = 265
        Me.TextBox54.Text = "TextBox54"
        '
        'Label54
        '
        Me.Label54.Location = New System.Drawing.Point(464, 240)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(160, 23)
        Me.Label54.TabIndex = 53
        Me.Label54.Text = "Label54"
        '
        'ComboBox55
        '
        Me.ComboBox55.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox55.Location = New System.Drawing.Point(704, 264)
        Me.ComboBox55.MaxDropDownItems = 3
        Me.ComboBox55.Name = "ComboBox55"
        Me.ComboBox55.Size = New System.Drawing.Size(64, 21)
        Me.ComboBox55.TabIndex = 278
        '
        'TextBox55
        '
        Me.TextBox55.Enabled = False
        Me.TextBox55.Location = New System.Drawing.Point(624, 264)
        Me.TextBox55.Name = "TextBox55"
        Me.TextBox55.Size = New System.Drawing.Size(72, 20)
        Me.TextBox55.TabIndex = 261
        Me.TextBox55.Text = "TextBox55"
        '
        'Label55
        '
        Me.Label55.Location = New System.Drawing.Point(464, 264)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(160, 23)
        Me.Label55.TabIndex = 54
        Me.Label55.Text = "Label55"
        '
        'ComboBox56
        '
        Me.ComboBox56.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox56.Location = New System.Drawing.Point(704, 288)
        Me.ComboBox56.MaxDropDownItems = 3
        Me.ComboBox56.Name = "ComboBox56"
        Me.ComboBox56.Size = New System.Drawing.Size(64, 21)
        Me.ComboBox56.TabIndex = 282
        '
        'TextBox56
        '
        Me.TextBox56.Enabled = False
        Me.TextBox56.Location = New System.Drawing.Point(624, 288)
        Me.TextBox56.Name = "TextBox56"
        Me.TextBox56.Size = New System.Drawing.Size(72, 20)
        Me.TextBox56.TabIndex = 257
        Me.TextBox56.Text = "TextBox56"
        '
        'Label56
        '
        Me.Label56.Location = New System.Drawing.Point(464, 288)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(160, 23)
        Me.Label56.TabIndex = 55
        Me.Label56.Text = "Label56"
        '
        'ComboBox57
        '
        Me.ComboBox57.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox57.Location = New System.Drawing.Point(704, 312)
        Me.ComboBox57.MaxDropDownItems = 3
        Me.ComboBox57.Name = "ComboBox57"
        Me.ComboBox57.Size = New System.Drawing.Size(64, 21)
        Me.ComboBox57.TabIndex = 286
        '
        'TextBox57
        '
        Me.TextBox57.Enabled = False
        Me.TextBox57.Location = New System.Drawing.Point(624, 312)
        Me.TextBox57.Name = "TextBox57"
        Me.TextBox57.Size = New System.Drawing.Size(72, 20)
        Me.TextBox57.TabIndex = 253
        Me.TextBox57.Text = "TextBox57"
        '
        'Label57
        '
        Me.Label57.Location = New System.Drawing.Point(464, 312)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(160, 23)
        Me.Label57.TabIndex = 56
        Me.Label57.Text = "Label57"
        '
        'ComboBox58
        '
        Me.ComboBox58.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox58.Location = New System.Drawing.Point(704, 336)
        Me.ComboBox58.MaxDropDownItems = 3
        Me.ComboBox58.Name = "ComboBox58"
        Me.ComboBox58.Size = New System.Drawing.Size(64, 21)
        Me.ComboBox58.TabIndex = 290
        '
        'TextBox58
        '
        Me.TextBox58.Enabled = False
        Me.TextBox58.Location = New System.Drawing.Point(624, 336)
        Me.TextBox58.Name = "TextBox58"
        Me.TextBox58.Size = New System.Drawing.Size(72, 20)
        Me.TextBox58.TabIndex = 249
        Me.TextBox58.Text = "TextBox58"
        '
        'Label58
        '
        Me.Label58.Location = New System.Drawing.Point(464, 336)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(160, 23)
        Me.Label58.TabIndex = 57
        Me.Label58.Text = "Label58"
        '
        'ComboBox59
        '
        Me.ComboBox59.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox59.Location = New System.Drawing.Point(704, 360)
        Me.ComboBox59.MaxDropDownItems = 3
        Me.ComboBox59.Name = "ComboBox59"
        Me.ComboBox59.Size = New System.Drawing.Size(64, 21)
        Me.ComboBox59.TabIndex = 294
        '
        'TextBox59
        '
        Me.TextBox59.Enabled = False
        Me.TextBox59.Location = New System.Drawing.Point(624, 360)
        Me.TextBox59.Name = "TextBox59"
        Me.TextBox59.Size = New System.Drawing.Size(72, 20)
        Me.TextBox59.TabIndex = 245
        Me.TextBox59.Text = "TextBox59"
        '
        'Label59
        '
        Me.Label59.Location = New System.Drawing.Point(464, 360)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(160, 23)
        Me.Label59.TabIndex = 58
        Me.Label59.Text = "Label59"
        '
        'ComboBox60
        '
        Me.ComboBox60.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox60.Location = New System.Drawing.Point(704, 384)
        Me.ComboBox60.MaxDropDownItems = 3
        Me.ComboBox60.Name = "ComboBox60"
        Me.ComboBox60.Size = New System.Drawing.Size(64, 21)
        Me.ComboBox60.TabIndex = 298
        '
        'TextBox60
        '
        Me.TextBox60.Enabled = False
        Me.TextBox60.Location = New System.Drawing.Point(624, 384)
        Me.TextBox60.Name = "TextBox60"
        Me.TextBox60.Size = New System.Drawing.Size(72, 20)
        Me.TextBox60.TabIndex = 241
        Me.TextBox60.Text = "TextBox60"
        '
        'Label60
        '
        Me.Label60.Location = New System.Drawing.Point(464, 384)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(160, 23)
        Me.Label60.TabIndex = 59
        Me.Label60.Text = "Label60"
        '
        'ComboBox31
        '
        Me.ComboBox31.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox31.Location = New System.Drawing.Point(304, 48)
        Me.ComboBox31.MaxDropDownItems = 3
        Me.ComboBox31.Name = "ComboBox31"
        Me.ComboBox31.Size = New System.Drawing.Size(80, 21)
        Me.ComboBox31.TabIndex = 182
        '
        'TextBox31
        '
        Me.TextBox31.Enabled = False
        Me.TextBox31.Location = New System.Drawing.Point(224, 48)
        Me.TextBox31.Name = "TextBox31"
        Me.TextBox31.Size = New System.Drawing.Size(72, 20)
        Me.TextBox31.TabIndex = 237
        Me.TextBox31.Text = "TextBox31"
        '
        'Label31
        '
        Me.Label31.Location = New System.Drawing.Point(40, 48)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(184, 23)
        Me.Label31.TabIndex = 30
        Me.Label31.Text = "Label31"
        '
        'ComboBox32
        '
        Me.ComboBox32.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox32.Location = New System.Drawing.Point(304, 72)
        Me.ComboBox32.MaxDropDownItems = 3
        Me.ComboBox32.Name = "ComboBox32"
        Me.ComboBox32.Size = New System.Drawing.Size(80, 21)
        Me.ComboBox32.TabIndex = 186
        '
        'TextBox32
        '
        Me.TextBox32.Enabled = False
        Me.TextBox32.Location = New System.Drawing.Point(224, 72)
        Me.TextBox32.Name = "TextBox32"
        Me.TextBox32.Size = New System.Drawing.Size(72, 20)
        Me.TextBox32.TabIndex = 233
        Me.TextBox32.Text = "TextBox32"
        '
        'Label32
        '
        Me.Label32.Location = New System.Drawing.Point(40, 72)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(184, 23)
        Me.Label32.TabIndex = 31
        Me.Label32.Text = "Label32"
        '
        'ComboBox33
        '
        Me.ComboBox33.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox33.Location = New System.Drawing.Point(304, 96)
        Me.ComboBox33.MaxDropDownItems = 3
        Me.ComboBox33.Name = "ComboBox33"
        Me.ComboBox33.Size = New System.Drawing.Size(80, 21)
        Me.ComboBox33.TabIndex = 190
        '
        'TextBox33
        '
        Me.TextBox33.Enabled = False
        Me.TextBox33.Location = New System.Drawing.Point(224, 96)
        Me.TextBox33.Name = "TextBox33"
        Me.TextBox33.Size = New System.Drawing.Size(72, 20)
        Me.TextBox33.TabIndex = 229
        Me.TextBox33.Text = "TextBox33"
        '
        'Label33
        '
        Me.Label33.Location = New System.Drawing.Point(40, 96)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(184, 23)
        Me.Label33.TabIndex = 32
        Me.Label33.Text = "Label33"
        '
        'ComboBox34
        '
        Me.ComboBox34.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox34.Location = New System.Drawing.Point(304, 120)
        Me.ComboBox34.MaxDropDownItems = 3
        Me.ComboBox34.Name = "ComboBox34"
        Me.ComboBox34.Size = New System.Drawing.Size(80, 21)
        Me.ComboBox34.TabIndex = 194
        '
        'TextBox34
        '
        Me.TextBox34.Enabled = False
        Me.TextBox34.Location = New System.Drawing.Point(224, 120)
        Me.TextBox34.Name = "TextBox34"
        Me.TextBox34.Size = New System.Drawing.Size(72, 20)
        Me.TextBox34.TabIndex = 225
        Me.TextBox34.Text = "TextBox34"
        '
    End Sub

#End Region

End Class
