Partial Public Class frmNegVal
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.tcTableAtoO = New System.Windows.Forms.TabControl
        Me.tpTableA = New System.Windows.Forms.TabPage
        Me.Label25 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.txtEMPRESPRATE = New System.Windows.Forms.TextBox
        Me.txtPARTRESPRATE = New System.Windows.Forms.TextBox
        Me.txtEMPSAMP = New System.Windows.Forms.TextBox
        Me.txtPARTSAMP = New System.Windows.Forms.TextBox
        Me.txtEMPSURV = New System.Windows.Forms.TextBox
        Me.txtPARTSURV = New System.Windows.Forms.TextBox
        Me.txtEMPSURVCOMP = New System.Windows.Forms.TextBox
        Me.txtPARTSURVCOMP = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtEMPNPL = New System.Windows.Forms.TextBox
        Me.txtPARTAPL = New System.Windows.Forms.TextBox
        Me.txtPARTNPL = New System.Windows.Forms.TextBox
        Me.txtEMPAPL = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.tpTableN = New System.Windows.Forms.TabPage
        Me.Label153 = New System.Windows.Forms.Label
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.Label83 = New System.Windows.Forms.Label
        Me.txtN8 = New System.Windows.Forms.TextBox
        Me.txtN26 = New System.Windows.Forms.TextBox
        Me.txtN24 = New System.Windows.Forms.TextBox
        Me.txtN22 = New System.Windows.Forms.TextBox
        Me.txtN20 = New System.Windows.Forms.TextBox
        Me.txtN18 = New System.Windows.Forms.TextBox
        Me.txtN16 = New System.Windows.Forms.TextBox
        Me.txtN12 = New System.Windows.Forms.TextBox
        Me.txtN14 = New System.Windows.Forms.TextBox
        Me.txtN10 = New System.Windows.Forms.TextBox
        Me.txtN6 = New System.Windows.Forms.TextBox
        Me.Label101 = New System.Windows.Forms.Label
        Me.Label84 = New System.Windows.Forms.Label
        Me.Label82 = New System.Windows.Forms.Label
        Me.txtN13 = New System.Windows.Forms.TextBox
        Me.txtN23 = New System.Windows.Forms.TextBox
        Me.txtN15 = New System.Windows.Forms.TextBox
        Me.txtN27 = New System.Windows.Forms.TextBox
        Me.txtN21 = New System.Windows.Forms.TextBox
        Me.txtN17 = New System.Windows.Forms.TextBox
        Me.txtN19 = New System.Windows.Forms.TextBox
        Me.txtN28 = New System.Windows.Forms.TextBox
        Me.txtN3 = New System.Windows.Forms.TextBox
        Me.txtN25 = New System.Windows.Forms.TextBox
        Me.txtN11 = New System.Windows.Forms.TextBox
        Me.txtN9 = New System.Windows.Forms.TextBox
        Me.txtN7 = New System.Windows.Forms.TextBox
        Me.TextBox71 = New System.Windows.Forms.TextBox
        Me.txtN5 = New System.Windows.Forms.TextBox
        Me.txtN4 = New System.Windows.Forms.TextBox
        Me.txtN2 = New System.Windows.Forms.TextBox
        Me.Label98 = New System.Windows.Forms.Label
        Me.Label99 = New System.Windows.Forms.Label
        Me.Label100 = New System.Windows.Forms.Label
        Me.Label102 = New System.Windows.Forms.Label
        Me.Label103 = New System.Windows.Forms.Label
        Me.Label104 = New System.Windows.Forms.Label
        Me.txtN1 = New System.Windows.Forms.TextBox
        Me.tpTableJ = New System.Windows.Forms.TabPage
        Me.Label152 = New System.Windows.Forms.Label
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.lblYNGYTHATTNUMERATOR = New System.Windows.Forms.Label
        Me.lblYNGYTHATTDENOMINATOR = New System.Windows.Forms.Label
        Me.Label71 = New System.Windows.Forms.Label
        Me.Label65 = New System.Windows.Forms.Label
        Me.Label66 = New System.Windows.Forms.Label
        Me.lblYNGYTHRETDENOMINATOR = New System.Windows.Forms.Label
        Me.lblYNGYTHRETNUMERATOR = New System.Windows.Forms.Label
        Me.lblYNGYTHDIPDENOMINATOR = New System.Windows.Forms.Label
        Me.lblYNGYTHDIPNUMERATOR = New System.Windows.Forms.Label
        Me.lblYNGYTHRETRATE = New System.Windows.Forms.Label
        Me.lblYNGYTHDIPRATE = New System.Windows.Forms.Label
        Me.lblYNGYTHATTRATE = New System.Windows.Forms.Label
        Me.Label75 = New System.Windows.Forms.Label
        Me.Label77 = New System.Windows.Forms.Label
        Me.Label78 = New System.Windows.Forms.Label
        Me.Label79 = New System.Windows.Forms.Label
        Me.Label80 = New System.Windows.Forms.Label
        Me.Label81 = New System.Windows.Forms.Label
        Me.txtYTHATTAINNPLPRATE = New System.Windows.Forms.TextBox
        Me.txtYTHDIPLOMANPL = New System.Windows.Forms.TextBox
        Me.txtYTHRETNPLRATE = New System.Windows.Forms.TextBox
        Me.tpTableH2 = New System.Windows.Forms.TabPage
        Me.Label155 = New System.Windows.Forms.Label
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.lblOLDYTHCREDDENOMINATOR = New System.Windows.Forms.Label
        Me.Label132 = New System.Windows.Forms.Label
        Me.lblOLDYTHCREDNUMERATOR = New System.Windows.Forms.Label
        Me.Label134 = New System.Windows.Forms.Label
        Me.Label135 = New System.Windows.Forms.Label
        Me.lblOLDYTH6DENOMINATOR = New System.Windows.Forms.Label
        Me.lblOLDYTH6DNUMERATOR = New System.Windows.Forms.Label
        Me.lblOLDYTHRRDENOMINATOR = New System.Windows.Forms.Label
        Me.lblOLDYTHRRNUMERATOR = New System.Windows.Forms.Label
        Me.lblOLDYTHCREDRATE = New System.Windows.Forms.Label
        Me.lblOLDYTH6RATE = New System.Windows.Forms.Label
        Me.lblOLDYTHRRRATE = New System.Windows.Forms.Label
        Me.lblOLDYTHEERNUMERATOR = New System.Windows.Forms.Label
        Me.lblOLDYTHEERDENOMINATOR = New System.Windows.Forms.Label
        Me.Label140 = New System.Windows.Forms.Label
        Me.lblOLDYTHEERATE = New System.Windows.Forms.Label
        Me.Label144 = New System.Windows.Forms.Label
        Me.txtYTHCREDNPLPRATE = New System.Windows.Forms.TextBox
        Me.Label145 = New System.Windows.Forms.Label
        Me.Label146 = New System.Windows.Forms.Label
        Me.Label147 = New System.Windows.Forms.Label
        Me.Label148 = New System.Windows.Forms.Label
        Me.Label149 = New System.Windows.Forms.Label
        Me.Label150 = New System.Windows.Forms.Label
        Me.txtYTHEERNPLPRATE = New System.Windows.Forms.TextBox
        Me.txtYTHERRNPLPRATE = New System.Windows.Forms.TextBox
        Me.txtYTH6EARNNPL = New System.Windows.Forms.TextBox
        Me.tpTableH1 = New System.Windows.Forms.TabPage
        Me.Label151 = New System.Windows.Forms.Label
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.lblANNUALYTHLITGAINSDENOMINATOR = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.lblANNUALYTHPLACEEMPNUMERATOR = New System.Windows.Forms.Label
        Me.lblANNUALYTHLITGAINSNUMERATOR = New System.Windows.Forms.Label
        Me.lblANNUALYTHPLACEEMPDENOMINATOR = New System.Windows.Forms.Label
        Me.Label48 = New System.Windows.Forms.Label
        Me.lblANNUALYTHATTAINDENOMINATOR = New System.Windows.Forms.Label
        Me.lblANNUALYTHATTAINNUMERATOR = New System.Windows.Forms.Label
        Me.lblANNUALYTHLITGAINSRATE = New System.Windows.Forms.Label
        Me.lblANNUALYTHATTAINRATE = New System.Windows.Forms.Label
        Me.lblANNUALYTHPLACEEMPRATE = New System.Windows.Forms.Label
        Me.Label52 = New System.Windows.Forms.Label
        Me.Label54 = New System.Windows.Forms.Label
        Me.Label55 = New System.Windows.Forms.Label
        Me.Label56 = New System.Windows.Forms.Label
        Me.Label57 = New System.Windows.Forms.Label
        Me.Label58 = New System.Windows.Forms.Label
        Me.txtYTHPLACENPL = New System.Windows.Forms.TextBox
        Me.txtYTHATTAINNPL = New System.Windows.Forms.TextBox
        Me.txtYTHLITNUMGAINNPL = New System.Windows.Forms.TextBox
        Me.tpTableE = New System.Windows.Forms.TabPage
        Me.Label16 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.lblDWCREDRATE = New System.Windows.Forms.Label
        Me.lblANNUALDWAVGRATE = New System.Windows.Forms.Label
        Me.lblANNUALDWRETRATE = New System.Windows.Forms.Label
        Me.lblDWCREDRATEDENOMINATOR = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.lblDWCREDRATENUMERATOR = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.lblANNUALDWEERNUMERATOR = New System.Windows.Forms.Label
        Me.lblANNUALDWAVGEARNDENOM = New System.Windows.Forms.Label
        Me.lblANNUALDWAVGEARNNUM = New System.Windows.Forms.Label
        Me.lblANNUALDWEERDENOMINATOR = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.lblRETDWRATEDENOMINATOR = New System.Windows.Forms.Label
        Me.lblRETDWRATENUMERATOR = New System.Windows.Forms.Label
        Me.lblANNUALDWEERATE = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.txtDWEMPCREDNPLPRATE = New System.Windows.Forms.TextBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.txtDWEERNPLPRATE = New System.Windows.Forms.TextBox
        Me.txtDWERRNPLPRATE = New System.Windows.Forms.TextBox
        Me.txtDWAVGEARNNPLPRATE = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.TextBox16 = New System.Windows.Forms.TextBox
        Me.tpTableB = New System.Windows.Forms.TabPage
        Me.Label154 = New System.Windows.Forms.Label
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.Label113 = New System.Windows.Forms.Label
        Me.lblANNUALADULTEERNUMERATOR = New System.Windows.Forms.Label
        Me.lblANNUALADULTEERDENOMINATOR = New System.Windows.Forms.Label
        Me.Label111 = New System.Windows.Forms.Label
        Me.lblANNUALADULTEMPDENOMINATOR = New System.Windows.Forms.Label
        Me.lblANNUALADULTEMPNUMERATOR = New System.Windows.Forms.Label
        Me.Label115 = New System.Windows.Forms.Label
        Me.Label116 = New System.Windows.Forms.Label
        Me.lblANNUALADULTAVGEARNDENOM = New System.Windows.Forms.Label
        Me.lblANNUALADULTAVGEARN = New System.Windows.Forms.Label
        Me.lblANNUALADULTRRDENOMINATOR = New System.Windows.Forms.Label
        Me.lblANNUALADULTRRNUMERATOR = New System.Windows.Forms.Label
        Me.lblANNUALADULTEMPRATE = New System.Windows.Forms.Label
        Me.lblANNUALADULTAVGRATE = New System.Windows.Forms.Label
        Me.lblANNUALADULTRRATE = New System.Windows.Forms.Label
        Me.lblANNUALADULTEERATE = New System.Windows.Forms.Label
        Me.Label121 = New System.Windows.Forms.Label
        Me.txtADULTEMPCREDNPLPRATE = New System.Windows.Forms.TextBox
        Me.Label122 = New System.Windows.Forms.Label
        Me.Label123 = New System.Windows.Forms.Label
        Me.Label124 = New System.Windows.Forms.Label
        Me.Label125 = New System.Windows.Forms.Label
        Me.Label126 = New System.Windows.Forms.Label
        Me.Label127 = New System.Windows.Forms.Label
        Me.txtADULTEERNPLPRATE = New System.Windows.Forms.TextBox
        Me.txtADULTERRNPLPRATE = New System.Windows.Forms.TextBox
        Me.txtADULTAVGEARNNPLPRATE = New System.Windows.Forms.TextBox
        Me.tpTableO = New System.Windows.Forms.TabPage
        Me.btnReset1 = New System.Windows.Forms.Button
        Me.Label181 = New System.Windows.Forms.Label
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.btnFirst = New System.Windows.Forms.Button
        Me.btnNext = New System.Windows.Forms.Button
        Me.txtRowNum = New System.Windows.Forms.TextBox
        Me.btnPrev = New System.Windows.Forms.Button
        Me.btnLast = New System.Windows.Forms.Button
        Me.txtO1 = New System.Windows.Forms.TextBox
        Me.txtO8 = New System.Windows.Forms.TextBox
        Me.txtO7 = New System.Windows.Forms.TextBox
        Me.txtO6 = New System.Windows.Forms.TextBox
        Me.txtO5 = New System.Windows.Forms.TextBox
        Me.txtO3 = New System.Windows.Forms.TextBox
        Me.txtO2 = New System.Windows.Forms.TextBox
        Me.txtO4 = New System.Windows.Forms.TextBox
        Me.txtO23 = New System.Windows.Forms.TextBox
        Me.txtO21 = New System.Windows.Forms.TextBox
        Me.txtO25 = New System.Windows.Forms.TextBox
        Me.txtO27 = New System.Windows.Forms.TextBox
        Me.TextBox11 = New System.Windows.Forms.TextBox
        Me.txtO50 = New System.Windows.Forms.TextBox
        Me.txtO52 = New System.Windows.Forms.TextBox
        Me.txtO48 = New System.Windows.Forms.TextBox
        Me.txtO55 = New System.Windows.Forms.TextBox
        Me.txtO43 = New System.Windows.Forms.TextBox
        Me.txtO47 = New System.Windows.Forms.TextBox
        Me.Label68 = New System.Windows.Forms.Label
        Me.Label67 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label106 = New System.Windows.Forms.Label
        Me.cbETA = New System.Windows.Forms.ComboBox
        Me.Label73 = New System.Windows.Forms.Label
        Me.Label85 = New System.Windows.Forms.Label
        Me.Label92 = New System.Windows.Forms.Label
        Me.Label97 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label62 = New System.Windows.Forms.Label
        Me.Label64 = New System.Windows.Forms.Label
        Me.txtO44 = New System.Windows.Forms.TextBox
        Me.Label117 = New System.Windows.Forms.Label
        Me.Label114 = New System.Windows.Forms.Label
        Me.Label108 = New System.Windows.Forms.Label
        Me.Label72 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.txtO10 = New System.Windows.Forms.TextBox
        Me.txtO24 = New System.Windows.Forms.TextBox
        Me.txtO22 = New System.Windows.Forms.TextBox
        Me.txtO20 = New System.Windows.Forms.TextBox
        Me.txtO18 = New System.Windows.Forms.TextBox
        Me.txtO14 = New System.Windows.Forms.TextBox
        Me.txtO12 = New System.Windows.Forms.TextBox
        Me.txtO17 = New System.Windows.Forms.TextBox
        Me.txtO15 = New System.Windows.Forms.TextBox
        Me.txtO13 = New System.Windows.Forms.TextBox
        Me.txtO11 = New System.Windows.Forms.TextBox
        Me.txtO9 = New System.Windows.Forms.TextBox
        Me.Label50 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label94 = New System.Windows.Forms.Label
        Me.Label95 = New System.Windows.Forms.Label
        Me.Label96 = New System.Windows.Forms.Label
        Me.Label91 = New System.Windows.Forms.Label
        Me.Label93 = New System.Windows.Forms.Label
        Me.Label88 = New System.Windows.Forms.Label
        Me.Label87 = New System.Windows.Forms.Label
        Me.txtO19 = New System.Windows.Forms.TextBox
        Me.txtO45 = New System.Windows.Forms.TextBox
        Me.txtO42 = New System.Windows.Forms.TextBox
        Me.txtO40 = New System.Windows.Forms.TextBox
        Me.txtO41 = New System.Windows.Forms.TextBox
        Me.txtO38 = New System.Windows.Forms.TextBox
        Me.txtO36 = New System.Windows.Forms.TextBox
        Me.txtO39 = New System.Windows.Forms.TextBox
        Me.txtO34 = New System.Windows.Forms.TextBox
        Me.txtO37 = New System.Windows.Forms.TextBox
        Me.txtO32 = New System.Windows.Forms.TextBox
        Me.txtO33 = New System.Windows.Forms.TextBox
        Me.txtO30 = New System.Windows.Forms.TextBox
        Me.txtO31 = New System.Windows.Forms.TextBox
        Me.txtO26 = New System.Windows.Forms.TextBox
        Me.Label168 = New System.Windows.Forms.Label
        Me.Label159 = New System.Windows.Forms.Label
        Me.Label158 = New System.Windows.Forms.Label
        Me.Label156 = New System.Windows.Forms.Label
        Me.Label182 = New System.Windows.Forms.Label
        Me.txtO28 = New System.Windows.Forms.TextBox
        Me.Label191 = New System.Windows.Forms.Label
        Me.Label194 = New System.Windows.Forms.Label
        Me.Label195 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.Label43 = New System.Windows.Forms.Label
        Me.txtO35 = New System.Windows.Forms.TextBox
        Me.txtO29 = New System.Windows.Forms.TextBox
        Me.txtO46 = New System.Windows.Forms.TextBox
        Me.txtO16 = New System.Windows.Forms.TextBox
        Me.Label86 = New System.Windows.Forms.Label
        Me.Label157 = New System.Windows.Forms.Label
        Me.Label118 = New System.Windows.Forms.Label
        Me.Label119 = New System.Windows.Forms.Label
        Me.Label120 = New System.Windows.Forms.Label
        Me.Label128 = New System.Windows.Forms.Label
        Me.Label171 = New System.Windows.Forms.Label
        Me.TextBox62 = New System.Windows.Forms.TextBox
        Me.txtO56 = New System.Windows.Forms.TextBox
        Me.txtO57 = New System.Windows.Forms.TextBox
        Me.txtO49 = New System.Windows.Forms.TextBox
        Me.txtO51 = New System.Windows.Forms.TextBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.txtO53 = New System.Windows.Forms.TextBox
        Me.txtO54 = New System.Windows.Forms.TextBox
        Me.Label188 = New System.Windows.Forms.Label
        Me.TextBox70 = New System.Windows.Forms.TextBox
        Me.TextBox98 = New System.Windows.Forms.TextBox
        Me.btnSave = New System.Windows.Forms.Button
        Me.btnSaveTableO = New System.Windows.Forms.Button
        Me.tcTableAtoO.SuspendLayout()
        Me.tpTableA.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.tpTableN.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.tpTableJ.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.tpTableH2.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.tpTableH1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.tpTableE.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.tpTableB.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.tpTableO.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.SuspendLayout()
        '
        'tcTableAtoO
        '
        Me.tcTableAtoO.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tcTableAtoO.Controls.Add(Me.tpTableA)
        Me.tcTableAtoO.Controls.Add(Me.tpTableN)
        Me.tcTableAtoO.Controls.Add(Me.tpTableJ)
        Me.tcTableAtoO.Controls.Add(Me.tpTableH2)
        Me.tcTableAtoO.Controls.Add(Me.tpTableH1)
        Me.tcTableAtoO.Controls.Add(Me.tpTableE)
        Me.tcTableAtoO.Controls.Add(Me.tpTableB)
        Me.tcTableAtoO.Controls.Add(Me.tpTableO)
        Me.tcTableAtoO.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tcTableAtoO.Location = New System.Drawing.Point(19, 6)
        Me.tcTableAtoO.Name = "tcTableAtoO"
        Me.tcTableAtoO.SelectedIndex = 0
        Me.tcTableAtoO.Size = New System.Drawing.Size(594, 446)
        Me.tcTableAtoO.TabIndex = 0
        '
        'tpTableA
        '
        Me.tpTableA.AutoScroll = True
        Me.tpTableA.Controls.Add(Me.Label25)
        Me.tpTableA.Controls.Add(Me.Panel1)
        Me.tpTableA.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tpTableA.Location = New System.Drawing.Point(4, 22)
        Me.tpTableA.Name = "tpTableA"
        Me.tpTableA.Size = New System.Drawing.Size(586, 420)
        Me.tpTableA.TabIndex = 0
        Me.tpTableA.Text = "Table A"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(192, 24)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(351, 16)
        Me.Label25.TabIndex = 8
        Me.Label25.Text = "Table A - Workforce Investment Act Customer Satisfaction Results"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.txtEMPRESPRATE)
        Me.Panel1.Controls.Add(Me.txtPARTRESPRATE)
        Me.Panel1.Controls.Add(Me.txtEMPSAMP)
        Me.Panel1.Controls.Add(Me.txtPARTSAMP)
        Me.Panel1.Controls.Add(Me.txtEMPSURV)
        Me.Panel1.Controls.Add(Me.txtPARTSURV)
        Me.Panel1.Controls.Add(Me.txtEMPSURVCOMP)
        Me.Panel1.Controls.Add(Me.txtPARTSURVCOMP)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.txtEMPNPL)
        Me.Panel1.Controls.Add(Me.txtPARTAPL)
        Me.Panel1.Controls.Add(Me.txtPARTNPL)
        Me.Panel1.Controls.Add(Me.txtEMPAPL)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel1.Location = New System.Drawing.Point(8, 48)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(560, 120)
        Me.Panel1.TabIndex = 7
        '
        'txtEMPRESPRATE
        '
        Me.txtEMPRESPRATE.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtEMPRESPRATE.Location = New System.Drawing.Point(480, 88)
        Me.txtEMPRESPRATE.Multiline = True
        Me.txtEMPRESPRATE.Name = "txtEMPRESPRATE"
        Me.txtEMPRESPRATE.Size = New System.Drawing.Size(80, 32)
        Me.txtEMPRESPRATE.TabIndex = 12
        Me.txtEMPRESPRATE.Text = ""
        Me.txtEMPRESPRATE.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtPARTRESPRATE
        '
        Me.txtPARTRESPRATE.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPARTRESPRATE.Location = New System.Drawing.Point(480, 56)
        Me.txtPARTRESPRATE.Multiline = True
        Me.txtPARTRESPRATE.Name = "txtPARTRESPRATE"
        Me.txtPARTRESPRATE.Size = New System.Drawing.Size(80, 32)
        Me.txtPARTRESPRATE.TabIndex = 6
        Me.txtPARTRESPRATE.Text = ""
        Me.txtPARTRESPRATE.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtEMPSAMP
        '
        Me.txtEMPSAMP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtEMPSAMP.Location = New System.Drawing.Point(400, 88)
        Me.txtEMPSAMP.Multiline = True
        Me.txtEMPSAMP.Name = "txtEMPSAMP"
        Me.txtEMPSAMP.Size = New System.Drawing.Size(80, 32)
        Me.txtEMPSAMP.TabIndex = 11
        Me.txtEMPSAMP.Text = ""
        Me.txtEMPSAMP.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtPARTSAMP
        '
        Me.txtPARTSAMP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPARTSAMP.Location = New System.Drawing.Point(400, 56)
        Me.txtPARTSAMP.Multiline = True
        Me.txtPARTSAMP.Name = "txtPARTSAMP"
        Me.txtPARTSAMP.Size = New System.Drawing.Size(80, 32)
        Me.txtPARTSAMP.TabIndex = 5
        Me.txtPARTSAMP.Text = ""
        Me.txtPARTSAMP.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtEMPSURV
        '
        Me.txtEMPSURV.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtEMPSURV.Location = New System.Drawing.Point(328, 88)
        Me.txtEMPSURV.Multiline = True
        Me.txtEMPSURV.Name = "txtEMPSURV"
        Me.txtEMPSURV.Size = New System.Drawing.Size(72, 32)
        Me.txtEMPSURV.TabIndex = 10
        Me.txtEMPSURV.Text = ""
        Me.txtEMPSURV.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtPARTSURV
        '
        Me.txtPARTSURV.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPARTSURV.Location = New System.Drawing.Point(328, 56)
        Me.txtPARTSURV.Multiline = True
        Me.txtPARTSURV.Name = "txtPARTSURV"
        Me.txtPARTSURV.Size = New System.Drawing.Size(72, 32)
        Me.txtPARTSURV.TabIndex = 4
        Me.txtPARTSURV.Text = ""
        Me.txtPARTSURV.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtEMPSURVCOMP
        '
        Me.txtEMPSURVCOMP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtEMPSURVCOMP.Location = New System.Drawing.Point(264, 88)
        Me.txtEMPSURVCOMP.Multiline = True
        Me.txtEMPSURVCOMP.Name = "txtEMPSURVCOMP"
        Me.txtEMPSURVCOMP.Size = New System.Drawing.Size(64, 32)
        Me.txtEMPSURVCOMP.TabIndex = 9
        Me.txtEMPSURVCOMP.Text = ""
        Me.txtEMPSURVCOMP.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtPARTSURVCOMP
        '
        Me.txtPARTSURVCOMP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPARTSURVCOMP.Location = New System.Drawing.Point(264, 56)
        Me.txtPARTSURVCOMP.Multiline = True
        Me.txtPARTSURVCOMP.Name = "txtPARTSURVCOMP"
        Me.txtPARTSURVCOMP.Size = New System.Drawing.Size(64, 32)
        Me.txtPARTSURVCOMP.TabIndex = 3
        Me.txtPARTSURVCOMP.Text = ""
        Me.txtPARTSURVCOMP.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label8
        '
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label8.Location = New System.Drawing.Point(0, 56)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(72, 32)
        Me.Label8.TabIndex = 11
        Me.Label8.Text = "Participants"
        '
        'Label7
        '
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label7.Location = New System.Drawing.Point(480, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(80, 56)
        Me.Label7.TabIndex = 10
        Me.Label7.Text = "Response Rate"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6.Location = New System.Drawing.Point(400, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(80, 56)
        Me.Label6.TabIndex = 9
        Me.Label6.Text = "No. of Customers Included in the Sample"
        '
        'Label5
        '
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.Location = New System.Drawing.Point(328, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(72, 56)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "No. of Customers Eligible for the Survey"
        '
        'Label4
        '
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.Location = New System.Drawing.Point(264, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(64, 56)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "No. of Surveys Completed"
        '
        'Label1
        '
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 56)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Customer Satisfaction"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Location = New System.Drawing.Point(72, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 56)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Negotiated Performance Level"
        '
        'txtEMPNPL
        '
        Me.txtEMPNPL.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtEMPNPL.Location = New System.Drawing.Point(72, 88)
        Me.txtEMPNPL.Multiline = True
        Me.txtEMPNPL.Name = "txtEMPNPL"
        Me.txtEMPNPL.Size = New System.Drawing.Size(72, 32)
        Me.txtEMPNPL.TabIndex = 7
        Me.txtEMPNPL.Text = ""
        Me.txtEMPNPL.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtPARTAPL
        '
        Me.txtPARTAPL.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPARTAPL.Location = New System.Drawing.Point(144, 56)
        Me.txtPARTAPL.Multiline = True
        Me.txtPARTAPL.Name = "txtPARTAPL"
        Me.txtPARTAPL.Size = New System.Drawing.Size(120, 32)
        Me.txtPARTAPL.TabIndex = 2
        Me.txtPARTAPL.Text = ""
        Me.txtPARTAPL.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtPARTNPL
        '
        Me.txtPARTNPL.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPARTNPL.Location = New System.Drawing.Point(72, 56)
        Me.txtPARTNPL.Multiline = True
        Me.txtPARTNPL.Name = "txtPARTNPL"
        Me.txtPARTNPL.Size = New System.Drawing.Size(72, 32)
        Me.txtPARTNPL.TabIndex = 1
        Me.txtPARTNPL.Text = ""
        Me.txtPARTNPL.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtEMPAPL
        '
        Me.txtEMPAPL.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtEMPAPL.Location = New System.Drawing.Point(144, 88)
        Me.txtEMPAPL.Multiline = True
        Me.txtEMPAPL.Name = "txtEMPAPL"
        Me.txtEMPAPL.Size = New System.Drawing.Size(120, 32)
        Me.txtEMPAPL.TabIndex = 8
        Me.txtEMPAPL.Text = ""
        Me.txtEMPAPL.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label3
        '
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Location = New System.Drawing.Point(144, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(120, 56)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Actual Performance Level - American Customer Satisfaction Index"
        '
        'Label9
        '
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label9.Location = New System.Drawing.Point(0, 88)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(72, 32)
        Me.Label9.TabIndex = 12
        Me.Label9.Text = "Employers"
        '
        'tpTableN
        '
        Me.tpTableN.Controls.Add(Me.Label153)
        Me.tpTableN.Controls.Add(Me.Panel5)
        Me.tpTableN.Location = New System.Drawing.Point(4, 22)
        Me.tpTableN.Name = "tpTableN"
        Me.tpTableN.Size = New System.Drawing.Size(586, 420)
        Me.tpTableN.TabIndex = 5
        Me.tpTableN.Text = "Table N"
        '
        'Label153
        '
        Me.Label153.Location = New System.Drawing.Point(127, 2)
        Me.Label153.Name = "Label153"
        Me.Label153.Size = New System.Drawing.Size(192, 20)
        Me.Label153.TabIndex = 13
        Me.Label153.Text = "Table N - Cost of Program Activities"
        Me.Label153.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel5
        '
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.Label83)
        Me.Panel5.Controls.Add(Me.txtN8)
        Me.Panel5.Controls.Add(Me.txtN26)
        Me.Panel5.Controls.Add(Me.txtN24)
        Me.Panel5.Controls.Add(Me.txtN22)
        Me.Panel5.Controls.Add(Me.txtN20)
        Me.Panel5.Controls.Add(Me.txtN18)
        Me.Panel5.Controls.Add(Me.txtN16)
        Me.Panel5.Controls.Add(Me.txtN12)
        Me.Panel5.Controls.Add(Me.txtN14)
        Me.Panel5.Controls.Add(Me.txtN10)
        Me.Panel5.Controls.Add(Me.txtN6)
        Me.Panel5.Controls.Add(Me.Label101)
        Me.Panel5.Controls.Add(Me.Label84)
        Me.Panel5.Controls.Add(Me.Label82)
        Me.Panel5.Controls.Add(Me.txtN13)
        Me.Panel5.Controls.Add(Me.txtN23)
        Me.Panel5.Controls.Add(Me.txtN15)
        Me.Panel5.Controls.Add(Me.txtN27)
        Me.Panel5.Controls.Add(Me.txtN21)
        Me.Panel5.Controls.Add(Me.txtN17)
        Me.Panel5.Controls.Add(Me.txtN19)
        Me.Panel5.Controls.Add(Me.txtN28)
        Me.Panel5.Controls.Add(Me.txtN3)
        Me.Panel5.Controls.Add(Me.txtN25)
        Me.Panel5.Controls.Add(Me.txtN11)
        Me.Panel5.Controls.Add(Me.txtN9)
        Me.Panel5.Controls.Add(Me.txtN7)
        Me.Panel5.Controls.Add(Me.TextBox71)
        Me.Panel5.Controls.Add(Me.txtN5)
        Me.Panel5.Controls.Add(Me.txtN4)
        Me.Panel5.Controls.Add(Me.txtN2)
        Me.Panel5.Controls.Add(Me.Label98)
        Me.Panel5.Controls.Add(Me.Label99)
        Me.Panel5.Controls.Add(Me.Label100)
        Me.Panel5.Controls.Add(Me.Label102)
        Me.Panel5.Controls.Add(Me.Label103)
        Me.Panel5.Controls.Add(Me.Label104)
        Me.Panel5.Controls.Add(Me.txtN1)
        Me.Panel5.Location = New System.Drawing.Point(32, 24)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(506, 306)
        Me.Panel5.TabIndex = 11
        '
        'Label83
        '
        Me.Label83.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label83.Location = New System.Drawing.Point(0, 288)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(353, 16)
        Me.Label83.TabIndex = 62
        Me.Label83.Text = "Total of All Federal Spending Listed Above"
        '
        'txtN8
        '
        Me.txtN8.AcceptsReturn = True
        Me.txtN8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtN8.Location = New System.Drawing.Point(98, 128)
        Me.txtN8.Multiline = True
        Me.txtN8.Name = "txtN8"
        Me.txtN8.Size = New System.Drawing.Size(255, 16)
        Me.txtN8.TabIndex = 8
        Me.txtN8.Text = ""
        '
        'txtN26
        '
        Me.txtN26.AcceptsReturn = True
        Me.txtN26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtN26.Location = New System.Drawing.Point(98, 272)
        Me.txtN26.Multiline = True
        Me.txtN26.Name = "txtN26"
        Me.txtN26.Size = New System.Drawing.Size(255, 16)
        Me.txtN26.TabIndex = 26
        Me.txtN26.Text = ""
        '
        'txtN24
        '
        Me.txtN24.AcceptsReturn = True
        Me.txtN24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtN24.Location = New System.Drawing.Point(98, 256)
        Me.txtN24.Multiline = True
        Me.txtN24.Name = "txtN24"
        Me.txtN24.Size = New System.Drawing.Size(255, 16)
        Me.txtN24.TabIndex = 24
        Me.txtN24.Text = ""
        '
        'txtN22
        '
        Me.txtN22.AcceptsReturn = True
        Me.txtN22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtN22.Location = New System.Drawing.Point(98, 240)
        Me.txtN22.Multiline = True
        Me.txtN22.Name = "txtN22"
        Me.txtN22.Size = New System.Drawing.Size(255, 16)
        Me.txtN22.TabIndex = 22
        Me.txtN22.Text = ""
        '
        'txtN20
        '
        Me.txtN20.AcceptsReturn = True
        Me.txtN20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtN20.Location = New System.Drawing.Point(98, 224)
        Me.txtN20.Multiline = True
        Me.txtN20.Name = "txtN20"
        Me.txtN20.Size = New System.Drawing.Size(255, 16)
        Me.txtN20.TabIndex = 20
        Me.txtN20.Text = ""
        '
        'txtN18
        '
        Me.txtN18.AcceptsReturn = True
        Me.txtN18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtN18.Location = New System.Drawing.Point(98, 208)
        Me.txtN18.Multiline = True
        Me.txtN18.Name = "txtN18"
        Me.txtN18.Size = New System.Drawing.Size(255, 16)
        Me.txtN18.TabIndex = 18
        Me.txtN18.Text = ""
        '
        'txtN16
        '
        Me.txtN16.AcceptsReturn = True
        Me.txtN16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtN16.Location = New System.Drawing.Point(98, 192)
        Me.txtN16.Multiline = True
        Me.txtN16.Name = "txtN16"
        Me.txtN16.Size = New System.Drawing.Size(255, 16)
        Me.txtN16.TabIndex = 16
        Me.txtN16.Text = ""
        '
        'txtN12
        '
        Me.txtN12.AcceptsReturn = True
        Me.txtN12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtN12.Location = New System.Drawing.Point(98, 160)
        Me.txtN12.Multiline = True
        Me.txtN12.Name = "txtN12"
        Me.txtN12.Size = New System.Drawing.Size(255, 16)
        Me.txtN12.TabIndex = 12
        Me.txtN12.Text = ""
        '
        'txtN14
        '
        Me.txtN14.AcceptsReturn = True
        Me.txtN14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtN14.Location = New System.Drawing.Point(98, 176)
        Me.txtN14.Multiline = True
        Me.txtN14.Name = "txtN14"
        Me.txtN14.Size = New System.Drawing.Size(255, 16)
        Me.txtN14.TabIndex = 14
        Me.txtN14.Text = ""
        '
        'txtN10
        '
        Me.txtN10.AcceptsReturn = True
        Me.txtN10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtN10.Location = New System.Drawing.Point(98, 144)
        Me.txtN10.Multiline = True
        Me.txtN10.Name = "txtN10"
        Me.txtN10.Size = New System.Drawing.Size(255, 16)
        Me.txtN10.TabIndex = 10
        Me.txtN10.Text = ""
        '
        'txtN6
        '
        Me.txtN6.AcceptsReturn = True
        Me.txtN6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtN6.Location = New System.Drawing.Point(98, 112)
        Me.txtN6.Multiline = True
        Me.txtN6.Name = "txtN6"
        Me.txtN6.Size = New System.Drawing.Size(255, 16)
        Me.txtN6.TabIndex = 6
        Me.txtN6.Text = ""
        '
        'Label101
        '
        Me.Label101.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label101.Location = New System.Drawing.Point(0, 96)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(98, 192)
        Me.Label101.TabIndex = 47
        Me.Label101.Text = "Statewide Allowable Activities WIA Section 134(a)(3)"
        Me.Label101.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label84
        '
        Me.Label84.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label84.Location = New System.Drawing.Point(98, 96)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(255, 16)
        Me.Label84.TabIndex = 33
        Me.Label84.Text = "Program Activity Description"
        '
        'Label82
        '
        Me.Label82.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label82.Location = New System.Drawing.Point(0, 80)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(353, 16)
        Me.Label82.TabIndex = 31
        Me.Label82.Text = "Statewide Required Activities (up to 15%) WIA Section 134(a)(2)(B)"
        '
        'txtN13
        '
        Me.txtN13.AcceptsReturn = True
        Me.txtN13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtN13.Location = New System.Drawing.Point(353, 160)
        Me.txtN13.Multiline = True
        Me.txtN13.Name = "txtN13"
        Me.txtN13.Size = New System.Drawing.Size(151, 16)
        Me.txtN13.TabIndex = 13
        Me.txtN13.Text = ""
        Me.txtN13.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtN23
        '
        Me.txtN23.AcceptsReturn = True
        Me.txtN23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtN23.Location = New System.Drawing.Point(353, 240)
        Me.txtN23.Multiline = True
        Me.txtN23.Name = "txtN23"
        Me.txtN23.Size = New System.Drawing.Size(151, 16)
        Me.txtN23.TabIndex = 23
        Me.txtN23.Text = ""
        Me.txtN23.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtN15
        '
        Me.txtN15.AcceptsReturn = True
        Me.txtN15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtN15.Location = New System.Drawing.Point(353, 176)
        Me.txtN15.Multiline = True
        Me.txtN15.Name = "txtN15"
        Me.txtN15.Size = New System.Drawing.Size(151, 16)
        Me.txtN15.TabIndex = 15
        Me.txtN15.Text = ""
        Me.txtN15.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtN27
        '
        Me.txtN27.AcceptsReturn = True
        Me.txtN27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()
End Sub 'InitializeComponent
End Class
