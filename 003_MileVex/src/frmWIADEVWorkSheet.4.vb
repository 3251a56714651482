Option Strict Off
Option Explicit On

Imports System.Drawing.Printing
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Imports Microsoft.VisualBasic.DateAndTime
Imports System.Data.SqlClient
Imports DRVSeLib
Imports CrystalDecisions.CrystalReports.Engine

Partial Public Class frmWIADEVWorkSheet
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart5()
        '
        'Label55_ID
        '
        Me.Label55_ID.TabIndex = 525
        Me.Label55_ID.Text = "Label1_ID"
        Me.Label55_ID.Visible = False
        '
        'Label54_ID
        '
        Me.Label54_ID.Location = New System.Drawing.Point(640, 104)
        Me.Label54_ID.Name = "Label54_ID"
        Me.Label54_ID.Size = New System.Drawing.Size(23, 16)
        Me.Label54_ID.TabIndex = 524
        Me.Label54_ID.Text = "Label84"
        Me.Label54_ID.Visible = False
        '
        'ComboBox54
        '
        Me.ComboBox54.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox54.ItemHeight = 13
        Me.ComboBox54.Location = New System.Drawing.Point(580, 104)
        Me.ComboBox54.MaxDropDownItems = 3
        Me.ComboBox54.Name = "ComboBox54"
        Me.ComboBox54.Size = New System.Drawing.Size(57, 21)
        Me.ComboBox54.TabIndex = 523
        '
        'TextBox54
        '
        Me.TextBox54.Enabled = False
        Me.TextBox54.Location = New System.Drawing.Point(507, 104)
        Me.TextBox54.Name = "TextBox54"
        Me.TextBox54.Size = New System.Drawing.Size(70, 20)
        Me.TextBox54.TabIndex = 522
        Me.TextBox54.Text = "TextBox54"
        '
        'Label54
        '
        Me.Label54.Location = New System.Drawing.Point(380, 104)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(125, 19)
        Me.Label54.TabIndex = 503
        Me.Label54.Text = "Label54"
        '
        'ComboBox55
        '
        Me.ComboBox55.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox55.ItemHeight = 13
        Me.ComboBox55.Location = New System.Drawing.Point(580, 125)
        Me.ComboBox55.MaxDropDownItems = 3
        Me.ComboBox55.Name = "ComboBox55"
        Me.ComboBox55.Size = New System.Drawing.Size(57, 21)
        Me.ComboBox55.TabIndex = 521
        '
        'TextBox55
        '
        Me.TextBox55.Enabled = False
        Me.TextBox55.Location = New System.Drawing.Point(507, 125)
        Me.TextBox55.Name = "TextBox55"
        Me.TextBox55.Size = New System.Drawing.Size(70, 20)
        Me.TextBox55.TabIndex = 520
        Me.TextBox55.Text = "TextBox55"
        '
        'Label55
        '
        Me.Label55.Location = New System.Drawing.Point(380, 125)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(125, 19)
        Me.Label55.TabIndex = 504
        Me.Label55.Text = "Label55"
        '
        'ComboBox56
        '
        Me.ComboBox56.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox56.ItemHeight = 13
        Me.ComboBox56.Location = New System.Drawing.Point(580, 146)
        Me.ComboBox56.MaxDropDownItems = 3
        Me.ComboBox56.Name = "ComboBox56"
        Me.ComboBox56.Size = New System.Drawing.Size(57, 21)
        Me.ComboBox56.TabIndex = 519
        '
        'TextBox56
        '
        Me.TextBox56.Enabled = False
        Me.TextBox56.Location = New System.Drawing.Point(507, 146)
        Me.TextBox56.Name = "TextBox56"
        Me.TextBox56.Size = New System.Drawing.Size(70, 20)
        Me.TextBox56.TabIndex = 518
        Me.TextBox56.Text = "TextBox56"
        '
        'Label56
        '
        Me.Label56.Location = New System.Drawing.Point(380, 146)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(125, 19)
        Me.Label56.TabIndex = 505
        Me.Label56.Text = "Label56"
        '
        'ComboBox57
        '
        Me.ComboBox57.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox57.ItemHeight = 13
        Me.ComboBox57.Location = New System.Drawing.Point(580, 166)
        Me.ComboBox57.MaxDropDownItems = 3
        Me.ComboBox57.Name = "ComboBox57"
        Me.ComboBox57.Size = New System.Drawing.Size(57, 21)
        Me.ComboBox57.TabIndex = 517
        '
        'TextBox57
        '
        Me.TextBox57.Enabled = False
        Me.TextBox57.Location = New System.Drawing.Point(507, 166)
        Me.TextBox57.Name = "TextBox57"
        Me.TextBox57.Size = New System.Drawing.Size(70, 20)
        Me.TextBox57.TabIndex = 516
        Me.TextBox57.Text = "TextBox57"
        '
        'Label57
        '
        Me.Label57.Location = New System.Drawing.Point(380, 166)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(125, 19)
        Me.Label57.TabIndex = 506
        Me.Label57.Text = "Label57"
        '
        'ComboBox58
        '
        Me.ComboBox58.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox58.ItemHeight = 13
        Me.ComboBox58.Location = New System.Drawing.Point(580, 187)
        Me.ComboBox58.MaxDropDownItems = 3
        Me.ComboBox58.Name = "ComboBox58"
        Me.ComboBox58.Size = New System.Drawing.Size(57, 21)
        Me.ComboBox58.TabIndex = 515
        '
        'TextBox58
        '
        Me.TextBox58.Enabled = False
        Me.TextBox58.Location = New System.Drawing.Point(507, 187)
        Me.TextBox58.Name = "TextBox58"
        Me.TextBox58.Size = New System.Drawing.Size(70, 20)
        Me.TextBox58.TabIndex = 514
        Me.TextBox58.Text = "TextBox58"
        '
        'Label58
        '
        Me.Label58.Location = New System.Drawing.Point(380, 187)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(125, 19)
        Me.Label58.TabIndex = 507
        Me.Label58.Text = "Label58"
        '
        'ComboBox59
        '
        Me.ComboBox59.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox59.ItemHeight = 13
        Me.ComboBox59.Location = New System.Drawing.Point(580, 208)
        Me.ComboBox59.MaxDropDownItems = 3
        Me.ComboBox59.Name = "ComboBox59"
        Me.ComboBox59.Size = New System.Drawing.Size(57, 21)
        Me.ComboBox59.TabIndex = 513
        '
        'TextBox59
        '
        Me.TextBox59.Enabled = False
        Me.TextBox59.Location = New System.Drawing.Point(507, 208)
        Me.TextBox59.Name = "TextBox59"
        Me.TextBox59.Size = New System.Drawing.Size(70, 20)
        Me.TextBox59.TabIndex = 512
        Me.TextBox59.Text = "TextBox59"
        '
        'Label59
        '
        Me.Label59.Location = New System.Drawing.Point(380, 208)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(125, 19)
        Me.Label59.TabIndex = 508
        Me.Label59.Text = "Label59"
        '
        'ComboBox60
        '
        Me.ComboBox60.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox60.ItemHeight = 13
        Me.ComboBox60.Location = New System.Drawing.Point(580, 229)
        Me.ComboBox60.MaxDropDownItems = 3
        Me.ComboBox60.Name = "ComboBox60"
        Me.ComboBox60.Size = New System.Drawing.Size(57, 21)
        Me.ComboBox60.TabIndex = 511
        '
        'TextBox60
        '
        Me.TextBox60.Enabled = False
        Me.TextBox60.Location = New System.Drawing.Point(507, 229)
        Me.TextBox60.Name = "TextBox60"
        Me.TextBox60.Size = New System.Drawing.Size(70, 20)
        Me.TextBox60.TabIndex = 510
        Me.TextBox60.Text = "TextBox60"
        '
        'Label60
        '
        Me.Label60.Location = New System.Drawing.Point(380, 229)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(125, 19)
        Me.Label60.TabIndex = 509
        Me.Label60.Text = "Label60"
        '
        'Label52_seq
        '
        Me.Label52_seq.Location = New System.Drawing.Point(353, 62)
        Me.Label52_seq.Name = "Label52_seq"
        Me.Label52_seq.Size = New System.Drawing.Size(25, 19)
        Me.Label52_seq.TabIndex = 359
        Me.Label52_seq.Text = "Label1_ID"
        Me.Label52_seq.Visible = False
        '
        'Label51_seq
        '
        Me.Label51_seq.Location = New System.Drawing.Point(353, 42)
        Me.Label51_seq.Name = "Label51_seq"
        Me.Label51_seq.Size = New System.Drawing.Size(25, 19)
        Me.Label51_seq.TabIndex = 358
        Me.Label51_seq.Text = "Label1_ID"
        Me.Label51_seq.Visible = False
        '
        'Label50_seq
        '
        Me.Label50_seq.Location = New System.Drawing.Point(7, 229)
        Me.Label50_seq.Name = "Label50_seq"
        Me.Label50_seq.Size = New System.Drawing.Size(25, 19)
        Me.Label50_seq.TabIndex = 357
        Me.Label50_seq.Text = "Label86"
        Me.Label50_seq.Visible = False
        '
        'Label49_seq
        '
        Me.Label49_seq.Location = New System.Drawing.Point(7, 208)
        Me.Label49_seq.Name = "Label49_seq"
        Me.Label49_seq.Size = New System.Drawing.Size(25, 19)
        Me.Label49_seq.TabIndex = 356
        Me.Label49_seq.Text = "Label1_ID"
        Me.Label49_seq.Visible = False
        '
        'Label48_seq
        '
        Me.Label48_seq.Location = New System.Drawing.Point(7, 187)
        Me.Label48_seq.Name = "Label48_seq"
        Me.Label48_seq.Size = New System.Drawing.Size(25, 19)
        Me.Label48_seq.TabIndex = 355
        Me.Label48_seq.Text = "Label1_ID"
        Me.Label48_seq.Visible = False
        '
        'Label47_seq
        '
        Me.Label47_seq.Location = New System.Drawing.Point(7, 166)
        Me.Label47_seq.Name = "Label47_seq"
        Me.Label47_seq.Size = New System.Drawing.Size(25, 19)
        Me.Label47_seq.TabIndex = 354
        Me.Label47_seq.Text = "Label1_ID"
        Me.Label47_seq.Visible = False
        '
        'Label46_seq
        '
        Me.Label46_seq.Location = New System.Drawing.Point(7, 146)
        Me.Label46_seq.Name = "Label46_seq"
        Me.Label46_seq.Size = New System.Drawing.Size(25, 19)
        Me.Label46_seq.TabIndex = 353
        Me.Label46_seq.Text = "Label46_Seq"
        Me.Label46_seq.Visible = False
        '
        'Label45_seq
        '
        Me.Label45_seq.Location = New System.Drawing.Point(7, 125)
        Me.Label45_seq.Name = "Label45_seq"
        Me.Label45_seq.Size = New System.Drawing.Size(25, 19)
        Me.Label45_seq.TabIndex = 352
        Me.Label45_seq.Text = "Label1_ID"
        Me.Label45_seq.Visible = False
        '
        'Label44_seq
        '
        Me.Label44_seq.Location = New System.Drawing.Point(7, 104)
        Me.Label44_seq.Name = "Label44_seq"
        Me.Label44_seq.Size = New System.Drawing.Size(25, 19)
        Me.Label44_seq.TabIndex = 351
        Me.Label44_seq.Text = "Label1_ID"
        Me.Label44_seq.Visible = False
        '
        'Label43_seq
        '
        Me.Label43_seq.Location = New System.Drawing.Point(7, 83)
        Me.Label43_seq.Name = "Label43_seq"
        Me.Label43_seq.Size = New System.Drawing.Size(25, 19)
        Me.Label43_seq.TabIndex = 350
        Me.Label43_seq.Text = "Label79"
        Me.Label43_seq.Visible = False
        '
        'Label42_seq
        '
        Me.Label42_seq.Location = New System.Drawing.Point(7, 62)
        Me.Label42_seq.Name = "Label42_seq"
        Me.Label42_seq.Size = New System.Drawing.Size(25, 19)
        Me.Label42_seq.TabIndex = 349
        Me.Label42_seq.Text = "Label1_ID"
        Me.Label42_seq.Visible = False
        '
        'Label41_seq
        '
        Me.Label41_seq.Location = New System.Drawing.Point(7, 42)
        Me.Label41_seq.Name = "Label41_seq"
        Me.Label41_seq.Size = New System.Drawing.Size(25, 19)
        Me.Label41_seq.TabIndex = 348
        Me.Label41_seq.Text = "Label1_ID"
        Me.Label41_seq.Visible = False
        '
        'Label52_ID
        '
        Me.Label52_ID.Location = New System.Drawing.Point(640, 62)
        Me.Label52_ID.Name = "Label52_ID"
        Me.Label52_ID.Size = New System.Drawing.Size(20, 14)
        Me.Label52_ID.TabIndex = 329
        Me.Label52_ID.Text = "Label1_ID"
        Me.Label52_ID.Visible = False
        '
        'Label51_ID
        '
        Me.Label51_ID.Location = New System.Drawing.Point(640, 42)
        Me.Label51_ID.Name = "Label51_ID"
        Me.Label51_ID.Size = New System.Drawing.Size(27, 13)
        Me.Label51_ID.TabIndex = 328
        Me.Label51_ID.Text = "Label1_ID"
        Me.Label51_ID.Visible = False
        '
        'Label50_ID
        '
        Me.Label50_ID.Location = New System.Drawing.Point(300, 229)
        Me.Label50_ID.Name = "Label50_ID"
        Me.Label50_ID.Size = New System.Drawing.Size(24, NUM_OF_ELEMENTS_PAGE3)
        Me.Label50_ID.TabIndex = 327
        Me.Label50_ID.Text = "Label87"
        Me.Label50_ID.Visible = False
        '
        'Label49_ID
        '
        Me.Label49_ID.Location = New System.Drawing.Point(300, 208)
        Me.Label49_ID.Name = "Label49_ID"
        Me.Label49_ID.Size = New System.Drawing.Size(24, 16)
        Me.Label49_ID.TabIndex = 326
        Me.Label49_ID.Text = "Label1_ID"
        Me.Label49_ID.Visible = False
        '
        'Label48_ID
        '
        Me.Label48_ID.Location = New System.Drawing.Point(300, 187)
        Me.Label48_ID.Name = "Label48_ID"
        Me.Label48_ID.Size = New System.Drawing.Size(24, 16)
        Me.Label48_ID.TabIndex = 325
        Me.Label48_ID.Text = "Label1_ID"
        Me.Label48_ID.Visible = False
        '
        'Label47_ID
        '
        Me.Label47_ID.Location = New System.Drawing.Point(300, 166)
        Me.Label47_ID.Name = "Label47_ID"
        Me.Label47_ID.Size = New System.Drawing.Size(24, 18)
        Me.Label47_ID.TabIndex = 324
        Me.Label47_ID.Text = "Label1_ID"
        Me.Label47_ID.Visible = False
        '
        'Label46_ID
        '
        Me.Label46_ID.Location = New System.Drawing.Point(300, 146)
        Me.Label46_ID.Name = "Label46_ID"
        Me.Label46_ID.Size = New System.Drawing.Size(24, 17)
        Me.Label46_ID.TabIndex = 323
        Me.Label46_ID.Text = "Label31_ID"
        Me.Label46_ID.Visible = False
        '
        'Label45_ID
        '
        Me.Label45_ID.Location = New System.Drawing.Point(300, 125)
        Me.Label45_ID.Name = "Label45_ID"
        Me.Label45_ID.Size = New System.Drawing.Size(24, NUM_OF_ELEMENTS_PAGE3)
        Me.Label45_ID.TabIndex = 322
        Me.Label45_ID.Text = "Label1_ID"
        Me.Label45_ID.Visible = False
        '
        'Label44_ID
        '
        Me.Label44_ID.Location = New System.Drawing.Point(300, 104)
        Me.Label44_ID.Name = "Label44_ID"
        Me.Label44_ID.Size = New System.Drawing.Size(24, 16)
        Me.Label44_ID.TabIndex = 321
        Me.Label44_ID.Text = "Label1_ID"
        Me.Label44_ID.Visible = False
        '
        'Label43_ID
        '
        Me.Label43_ID.Location = New System.Drawing.Point(300, 83)
        Me.Label43_ID.Name = "Label43_ID"
        Me.Label43_ID.Size = New System.Drawing.Size(24, 16)
        Me.Label43_ID.TabIndex = 320
        Me.Label43_ID.Text = "Label79"
        Me.Label43_ID.Visible = False
        '
        'Label42_ID
        '
        Me.Label42_ID.Location = New System.Drawing.Point(300, 62)
        Me.Label42_ID.Name = "Label42_ID"
        Me.Label42_ID.Size = New System.Drawing.Size(24, 18)
        Me.Label42_ID.TabIndex = 319
        Me.Label42_ID.Text = "Label1_ID"
        Me.Label42_ID.Visible = False
        '
        'Label41_ID
        '
        Me.Label41_ID.Location = New System.Drawing.Point(300, 42)
        Me.Label41_ID.Name = "Label41_ID"
        Me.Label41_ID.Size = New System.Drawing.Size(24, 17)
        Me.Label41_ID.TabIndex = 318
        Me.Label41_ID.Text = "Label1_ID"
        Me.Label41_ID.Visible = False
        '
        'lblValInd4
        '
        Me.lblValInd4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblValInd4.Location = New System.Drawing.Point(580, 7)
        Me.lblValInd4.Name = "lblValInd4"
        Me.lblValInd4.Size = New System.Drawing.Size(63, 32)
        Me.lblValInd4.TabIndex = 307
        Me.lblValInd4.Text = "Validation Indicator"
        '
        'lblRepVal4
        '
        Me.lblRepVal4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRepVal4.Location = New System.Drawing.Point(507, 7)
        Me.lblRepVal4.Name = "lblRepVal4"
        Me.lblRepVal4.Size = New System.Drawing.Size(64, 32)
        Me.lblRepVal4.TabIndex = 306
        Me.lblRepVal4.Text = "Reported Value"
        '
        'lblDataElem4
        '
        Me.lblDataElem4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDataElem4.Location = New System.Drawing.Point(380, 7)
        Me.lblDataElem4.Name = "lblDataElem4"
        Me.lblDataElem4.Size = New System.Drawing.Size(107, 23)
        Me.lblDataElem4.TabIndex = 305
        Me.lblDataElem4.Text = "Data Element"
        '
        'lblValInd3
        '
        Me.lblValInd3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblValInd3.Location = New System.Drawing.Point(240, 7)
        Me.lblValInd3.Name = "lblValInd3"
        Me.lblValInd3.Size = New System.Drawing.Size(87, 32)
        Me.lblValInd3.TabIndex = 303
        Me.lblValInd3.Text = "Validation Indicator"
        '
        'lblRepVal3
        '
        Me.lblRepVal3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRepVal3.Location = New System.Drawing.Point(167, 7)
        Me.lblRepVal3.Name = "lblRepVal3"
        Me.lblRepVal3.Size = New System.Drawing.Size(66, 28)
        Me.lblRepVal3.TabIndex = 301
        Me.lblRepVal3.Text = "Reported Value"
        '
        'lblDataElem3
        '
        Me.lblDataElem3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDataElem3.Location = New System.Drawing.Point(40, 14)
        Me.lblDataElem3.Name = "lblDataElem3"
        Me.lblDataElem3.Size = New System.Drawing.Size(87, 23)
        Me.lblDataElem3.TabIndex = 300
        Me.lblDataElem3.Text = "Data Element"
        '
        'ComboBox46
        '
        Me.ComboBox46.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox46.ItemHeight = 13
        Me.ComboBox46.Location = New System.Drawing.Point(240, 146)
        Me.ComboBox46.MaxDropDownItems = 3
        Me.ComboBox46.Name = "ComboBox46"
        Me.ComboBox46.Size = New System.Drawing.Size(57, 21)
        Me.ComboBox46.TabIndex = 298
        '
        'TextBox46
        '
        Me.TextBox46.Enabled = False
        Me.TextBox46.Location = New System.Drawing.Point(167, 146)
        Me.TextBox46.Name = "TextBox46"
        Me.TextBox46.Size = New System.Drawing.Size(70, 20)
        Me.TextBox46.TabIndex = 297
        Me.TextBox46.Text = "TextBox46"
        '
        'Label46
        '
        Me.Label46.Location = New System.Drawing.Point(40, 146)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(125, 19)
        Me.Label46.TabIndex = 45
        Me.Label46.Text = "Label46"
        '
        'ComboBox47
        '
        Me.ComboBox47.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox47.ItemHeight = 13
        Me.ComboBox47.Location = New System.Drawing.Point(240, 166)
        Me.ComboBox47.MaxDropDownItems = 3
        Me.ComboBox47.Name = "ComboBox47"
        Me.ComboBox47.Size = New System.Drawing.Size(57, 21)
        Me.ComboBox47.TabIndex = 294
        '
        'TextBox47
        '
        Me.TextBox47.Enabled = False
        Me.TextBox47.Location = New System.Drawing.Point(167, 166)
        Me.TextBox47.Name = "TextBox47"
        Me.TextBox47.Size = New System.Drawing.Size(70, 20)
        Me.TextBox47.TabIndex = 293
        Me.TextBox47.Text = "TextBox47"
        '
        'Label47
        '
        Me.Label47.Location = New System.Drawing.Point(40, 166)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(125, 19)
        Me.Label47.TabIndex = 46
        Me.Label47.Text = "Label47"
        '
        'ComboBox48
        '
        Me.ComboBox48.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox48.ItemHeight = 13
        Me.ComboBox48.Location = New System.Drawing.Point(240, 187)
        Me.ComboBox48.MaxDropDownItems = 3
        Me.ComboBox48.Name = "ComboBox48"
        Me.ComboBox48.Size = New System.Drawing.Size(57, 21)
        Me.ComboBox48.TabIndex = 290
        '
        'TextBox48
        '
        Me.TextBox48.Enabled = False
        Me.TextBox48.Location = New System.Drawing.Point(167, 187)
        Me.TextBox48.Name = "TextBox48"
        Me.TextBox48.Size = New System.Drawing.Size(70, 20)
        Me.TextBox48.TabIndex = 289
        Me.TextBox48.Text = "TextBox48"
        '
        'Label48
        '
        Me.Label48.Location = New System.Drawing.Point(40, 187)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(125, 19)
        Me.Label48.TabIndex = 47
        Me.Label48.Text = "Label48"
        '
        'ComboBox49
        '
        Me.ComboBox49.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox49.ItemHeight = 13
        Me.ComboBox49.Location = New System.Drawing.Point(240, 208)
        Me.ComboBox49.MaxDropDownItems = 3
        Me.ComboBox49.Name = "ComboBox49"
        Me.ComboBox49.Size = New System.Drawing.Size(57, 21)
        Me.ComboBox49.TabIndex = 286
        '
        'TextBox49
        '
        Me.TextBox49.Enabled = False
        Me.TextBox49.Location = New System.Drawing.Point(167, 208)
        Me.TextBox49.Name = "TextBox49"
        Me.TextBox49.Size = New System.Drawing.Size(70, 20)
        Me.TextBox49.TabIndex = 285
        Me.TextBox49.Text = "TextBox49"
        '
        'Label49
        '
        Me.Label49.Location = New System.Drawing.Point(40, 208)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(125, 19)
        Me.Label49.TabIndex = 48
        Me.Label49.Text = "Label49"
        '
        'ComboBox50
        '
        Me.ComboBox50.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox50.ItemHeight = 13
        Me.ComboBox50.Location = New System.Drawing.Point(240, 229)
        Me.ComboBox50.MaxDropDownItems = 3
        Me.ComboBox50.Name = "ComboBox50"
        Me.ComboBox50.Size = New System.Drawing.Size(57, 21)
        Me.ComboBox50.TabIndex = 282
        '
        'TextBox50
        '
        Me.TextBox50.Enabled = False
        Me.TextBox50.Location = New System.Drawing.Point(167, 229)
        Me.TextBox50.Name = "TextBox50"
        Me.TextBox50.Size = New System.Drawing.Size(70, 20)
        Me.TextBox50.TabIndex = 281
        Me.TextBox50.Text = "TextBox50"
        '
        'Label50
        '
        Me.Label50.Location = New System.Drawing.Point(40, 229)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(125, 19)
        Me.Label50.TabIndex = 49
        Me.Label50.Text = "Label50"
        '
        'ComboBox51
        '
        Me.ComboBox51.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox51.Location = New System.Drawing.Point(580, 42)
        Me.ComboBox51.MaxDropDownItems = 3
        Me.ComboBox51.Name = "ComboBox51"
        Me.ComboBox51.Size = New System.Drawing.Size(57, 21)
        Me.ComboBox51.TabIndex = 278
        '
        'TextBox51
        '
        Me.TextBox51.Enabled = False
        Me.TextBox51.Location = New System.Drawing.Point(507, 42)
        Me.TextBox51.Name = "TextBox51"
        Me.TextBox51.Size = New System.Drawing.Size(70, 20)
        Me.TextBox51.TabIndex = 277
        Me.TextBox51.Text = "TextBox51"
        '
        'Label51
        '
        Me.Label51.Location = New System.Drawing.Point(380, 42)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(125, 19)
        Me.Label51.TabIndex = 50
        Me.Label51.Text = "Label51"
        '
        'ComboBox52
        '
        Me.ComboBox52.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox52.Location = New System.Drawing.Point(580, 62)
        Me.ComboBox52.MaxDropDownItems = 3
        Me.ComboBox52.Name = "ComboBox52"
        Me.ComboBox52.Size = New System.Drawing.Size(57, 21)
        Me.ComboBox52.TabIndex = 274
        '
        'TextBox52
        '
        Me.TextBox52.Enabled = False
        Me.TextBox52.Location = New System.Drawing.Point(507, 62)
        Me.TextBox52.Name = "TextBox52"
        Me.TextBox52.Size = New System.Drawing.Size(70, 20)
        Me.TextBox52.TabIndex = 273
        Me.TextBox52.Text = "TextBox52"
        '
        'Label52
        '
        Me.Label52.Location = New System.Drawing.Point(380, 62)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(125, 19)
        Me.Label52.TabIndex = 51
        Me.Label52.Text = "Label52"
        '
        'ComboBox41
        '
        Me.ComboBox41.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox41.ItemHeight = 13
        Me.ComboBox41.Location = New System.Drawing.Point(240, 42)
        Me.ComboBox41.MaxDropDownItems = 3
        Me.ComboBox41.Name = "ComboBox41"
        Me.ComboBox41.Size = New System.Drawing.Size(57, 21)
        Me.ComboBox41.TabIndex = 198
        '
        'TextBox41
        '
        Me.TextBox41.Enabled = False
        Me.TextBox41.Location = New System.Drawing.Point(167, 42)
        Me.TextBox41.Name = "TextBox41"
        Me.TextBox41.Size = New System.Drawing.Size(70, 20)
        Me.TextBox41.TabIndex = 197
        Me.TextBox41.Text = "TextBox41"
        '
        'Label41
        '
        Me.Label41.Location = New System.Drawing.Point(40, 42)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(125, 19)
        Me.Label41.TabIndex = 40
        Me.Label41.Text = "Label41"
        '
        'ComboBox42
        '
        Me.ComboBox42.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox42.ItemHeight = 13
        Me.ComboBox42.Location = New System.Drawing.Point(240, 62)
        Me.ComboBox42.MaxDropDownItems = 3
        Me.ComboBox42.Name = "ComboBox42"
        Me.ComboBox42.Size = New System.Drawing.Size(57, 21)
        Me.ComboBox42.TabIndex = 194
        '
        'TextBox42
        '
        Me.TextBox42.Enabled = False
        Me.TextBox42.Location = New System.Drawing.Point(167, 62)
        Me.TextBox42.Name = "TextBox42"
        Me.TextBox42.Size = New System.Drawing.Size(70, 20)
        Me.TextBox42.TabIndex = 193
        Me.TextBox42.Text = "TextBox42"
        '
        'Label42
        '
        Me.Label42.Location = New System.Drawing.Point(40, 62)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(125, 19)
        Me.Label42.TabIndex = 41
        Me.Label42.Text = "Label42"
        '
        'ComboBox43
        '
        Me.ComboBox43.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox43.ItemHeight = 13
        Me.ComboBox43.Location = New System.Drawing.Point(240, 83)
        Me.ComboBox43.MaxDropDownItems = 3
        Me.ComboBox43.Name = "ComboBox43"
        Me.ComboBox43.Size = New System.Drawing.Size(57, 21)
        Me.ComboBox43.TabIndex = 190
        '
        'TextBox43
        '
        Me.TextBox43.Enabled = False
        Me.TextBox43.Location = New System.Drawing.Point(167, 83)
        Me.TextBox43.Name = "TextBox43"
        Me.TextBox43.Size = New System.Drawing.Size(70, 20)
        Me.TextBox43.TabIndex = 189
        Me.TextBox43.Text = "TextBox43"
        '
        'Label43
        '
        Me.Label43.Location = New System.Drawing.Point(40, 83)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(125, 19)
        Me.Label43.TabIndex = 42
        Me.Label43.Text = "Label43"
        '
        'ComboBox44
        '
        Me.ComboBox44.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox44.ItemHeight = 13
        Me.ComboBox44.Location = New System.Drawing.Point(240, 104)
        Me.ComboBox44.MaxDropDownItems = 3
        Me.ComboBox44.Name = "ComboBox44"
        Me.ComboBox44.Size = New System.Drawing.Size(57, 21)
        Me.ComboBox44.TabIndex = 186
        '
        'TextBox44
        '
        Me.TextBox44.Enabled = False
        Me.TextBox44.Location = New System.Drawing.Point(167, 104)
        Me.TextBox44.Name = "TextBox44"
        Me.TextBox44.Size = New System.Drawing.Size(70, 20)
        Me.TextBox44.TabIndex = 185
        Me.TextBox44.Text = "TextBox44"
        '
        'Label44
        '
        Me.Label44.Location = New System.Drawing.Point(40, 104)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(125, 19)
        Me.Label44.TabIndex = 43
        Me.Label44.Text = "Label44"
        '
        'ComboBox45
        '
        Me.ComboBox45.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox45.ItemHeight = 13
        Me.ComboBox45.Location = New System.Drawing.Point(240, 125)
        Me.ComboBox45.MaxDropDownItems = 3
        Me.ComboBox45.Name = "ComboBox45"
        Me.ComboBox45.Size = New System.Drawing.Size(57, 21)
        Me.ComboBox45.TabIndex = 182
        '
        'TextBox45
        '
        Me.TextBox45.Enabled = False
        Me.TextBox45.Location = New System.Drawing.Point(167, 125)
        Me.TextBox45.Name = "TextBox45"
        Me.TextBox45.Size = New System.Drawing.Size(70, 20)
        Me.TextBox45.TabIndex = 181
        Me.TextBox45.Text = "TextBox45"
        '
        'Label45
        '
        Me.Label45.Location = New System.Drawing.Point(40, 125)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(125, 19)
        Me.Label45.TabIndex = 44
        Me.Label45.Text = "Label45"
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.Label79_seq)
        Me.TabPage4.Controls.Add(Me.Label79_ID)
        Me.TabPage4.Controls.Add(Me.ComboBox79)
        Me.TabPage4.Controls.Add(Me.TextBox79)
        Me.TabPage4.Controls.Add(Me.Label79)
        Me.TabPage4.Controls.Add(Me.Label80_seq)
        Me.TabPage4.Controls.Add(Me.Label80_ID)
        Me.TabPage4.Controls.Add(Me.ComboBox80)
        Me.TabPage4.Controls.Add(Me.TextBox80)
        Me.TabPage4.Controls.Add(Me.Label80)
        Me.TabPage4.Controls.Add(Me.lblValInd)
        Me.TabPage4.Controls.Add(Me.Label78_seq)
        Me.TabPage4.Controls.Add(Me.Label77_seq)
        Me.TabPage4.Controls.Add(Me.Label78_ID)
        Me.TabPage4.Controls.Add(Me.Label77_ID)
        Me.TabPage4.Controls.Add(Me.ComboBox77)
        Me.TabPage4.Controls.Add(Me.TextBox77)
        Me.TabPage4.Controls.Add(Me.Label77)
        Me.TabPage4.Controls.Add(Me.ComboBox78)
        Me.TabPage4.Controls.Add(Me.TextBox78)
        Me.TabPage4.Controls.Add(Me.Label78)
        Me.TabPage4.Controls.Add(Me.Label76_ID)
        Me.TabPage4.Controls.Add(Me.ComboBox76)
        Me.TabPage4.Controls.Add(Me.TextBox76)
        Me.TabPage4.Controls.Add(Me.Label76_seq)
        Me.TabPage4.Controls.Add(Me.Label76)
        Me.TabPage4.Controls.Add(Me.lblValInd6)
        Me.TabPage4.Controls.Add(Me.lblRepVal6)
        Me.TabPage4.Controls.Add(Me.lblDataElem6)
        Me.TabPage4.Controls.Add(Me.Label75_seq)
        Me.TabPage4.Controls.Add(Me.Label74_seq)
        Me.TabPage4.Controls.Add(Me.Label73_seq)
        Me.TabPage4.Controls.Add(Me.Label72_seq)
        Me.TabPage4.Controls.Add(Me.Label71_seq)
        Me.TabPage4.Controls.Add(Me.Label70_seq)
        Me.TabPage4.Controls.Add(Me.Label69_seq)
        Me.TabPage4.Controls.Add(Me.Label68_seq)
        Me.TabPage4.Controls.Add(Me.Label67_seq)
        Me.TabPage4.Controls.Add(Me.Label66_seq)
        Me.TabPage4.Controls.Add(Me.Label65_seq)
        Me.TabPage4.Controls.Add(Me.Label64_seq)
        Me.TabPage4.Controls.Add(Me.Label63_seq)
        Me.TabPage4.Controls.Add(Me.Label62_seq)
        Me.TabPage4.Controls.Add(Me.Label61_seq)
        Me.TabPage4.Controls.Add(Me.Label75_ID)
        Me.TabPage4.Controls.Add(Me.Label74_ID)
        Me.TabPage4.Controls.Add(Me.Label73_ID)
        Me.TabPage4.Controls.Add(Me.Label72_ID)
        Me.TabPage4.Controls.Add(Me.Label71_ID)
        Me.TabPage4.Controls.Add(Me.Label70_ID)
        Me.TabPage4.Controls.Add(Me.Label69_ID)
        Me.TabPage4.Controls.Add(Me.Label68_ID)
        Me.TabPage4.Controls.Add(Me.Label67_ID)
        Me.TabPage4.Controls.Add(Me.Label66_ID)
        Me.TabPage4.Controls.Add(Me.Label65_ID)
        Me.TabPage4.Controls.Add(Me.Label64_ID)
        Me.TabPage4.Controls.Add(Me.Label63_ID)
        Me.TabPage4.Controls.Add(Me.Label62_ID)
        Me.TabPage4.Controls.Add(Me.Label61_ID)
        Me.TabPage4.Controls.Add(Me.lblRepVal5)
        Me.TabPage4.Controls.Add(Me.lblDataElem5)
        Me.TabPage4.Controls.Add(Me.ComboBox61)
        Me.TabPage4.Controls.Add(Me.TextBox61)
        Me.TabPage4.Controls.Add(Me.Label61)
        Me.TabPage4.Controls.Add(Me.ComboBox62)
        Me.TabPage4.Controls.Add(Me.TextBox62)
        Me.TabPage4.Controls.Add(Me.Label62)
        Me.TabPage4.Controls.Add(Me.ComboBox63)
        Me.TabPage4.Controls.Add(Me.TextBox63)
        Me.TabPage4.Controls.Add(Me.Label63)
        Me.TabPage4.Controls.Add(Me.ComboBox64)
        Me.TabPage4.Controls.Add(Me.TextBox64)
        Me.TabPage4.Controls.Add(Me.Label64)
        Me.TabPage4.Controls.Add(Me.ComboBox65)
        Me.TabPage4.Controls.Add(Me.TextBox65)
        Me.TabPage4.Controls.Add(Me.Label65)
        Me.TabPage4.Controls.Add(Me.ComboBox66)
        Me.TabPage4.Controls.Add(Me.TextBox66)
        Me.TabPage4.Controls.Add(Me.Label66)
        Me.TabPage4.Controls.Add(Me.ComboBox67)
        Me.TabPage4.Controls.Add(Me.TextBox67)
        Me.TabPage4.Controls.Add(Me.Label67)
        Me.TabPage4.Controls.Add(Me.ComboBox68)
        Me.TabPage4.Controls.Add(Me.TextBox68)
        Me.TabPage4.Controls.Add(Me.Label68)
        Me.TabPage4.Controls.Add(Me.ComboBox69)
        Me.TabPage4.Controls.Add(Me.TextBox69)
        Me.TabPage4.Controls.Add(Me.Label69)
        Me.TabPage4.Controls.Add(Me.ComboBox70)
        Me.TabPage4.Controls.Add(Me.TextBox70)
        Me.TabPage4.Controls.Add(Me.Label70)
        Me.TabPage4.Controls.Add(Me.ComboBox71)
        Me.TabPage4.Controls.Add(Me.TextBox71)
        Me.TabPage4.Controls.Add(Me.Label71)
        Me.TabPage4.Controls.Add(Me.ComboBox72)
        Me.TabPage4.Controls.Add(Me.TextBox72)
        Me.TabPage4.Controls.Add(Me.Label72)
        Me.TabPage4.Controls.Add(Me.ComboBox73)
    End Sub

End Class
