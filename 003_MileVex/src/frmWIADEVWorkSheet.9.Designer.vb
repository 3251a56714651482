Partial Class frmWIADEVWorkSheet
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.lblHeading = New System.Windows.Forms.Label
        Me.dgDEVParticipants = New System.Windows.Forms.DataGrid
        Me.btnRefreshSample = New System.Windows.Forms.Button
        Me.lblTotRecords = New System.Windows.Forms.Label
        Me.lblRowsValidated = New System.Windows.Forms.Label
        Me.lblNumSample = New System.Windows.Forms.Label
        Me.lbl25Rows = New System.Windows.Forms.Label
        Me.btnRefCounts = New System.Windows.Forms.Button
        Me.dgFailCounts = New System.Windows.Forms.DataGrid
        Me.pnlDetail = New System.Windows.Forms.Panel
        Me.btnWriteXML = New System.Windows.Forms.Button
        Me.gbxExceptions = New System.Windows.Forms.GroupBox
        Me.ChkBxMsngRec = New System.Windows.Forms.CheckBox
        Me.ChkBxInvRec = New System.Windows.Forms.CheckBox
        Me.chkBxLocate = New System.Windows.Forms.CheckBox
        Me.chkBxSSN = New System.Windows.Forms.CheckBox
        Me.txtUserField2 = New System.Windows.Forms.TextBox
        Me.txtUserField1 = New System.Windows.Forms.TextBox
        Me.lblUserField2 = New System.Windows.Forms.Label
        Me.lblUserField1 = New System.Windows.Forms.Label
        Me.txtCaseManager = New System.Windows.Forms.TextBox
        Me.lblCaseManager = New System.Windows.Forms.Label
        Me.lblValidated = New System.Windows.Forms.Label
        Me.lblIsValidated = New System.Windows.Forms.Label
        Me.btnPrint = New System.Windows.Forms.Button
        Me.lblParticipantID = New System.Windows.Forms.Label
        Me.btnSave = New System.Windows.Forms.Button
        Me.btnLast = New System.Windows.Forms.Button
        Me.btnNext = New System.Windows.Forms.Button
        Me.txtRowNum = New System.Windows.Forms.TextBox
        Me.btnPrev = New System.Windows.Forms.Button
        Me.btnFirst = New System.Windows.Forms.Button
        Me.txtOfficeName = New System.Windows.Forms.TextBox
        Me.txtWIBName = New System.Windows.Forms.TextBox
        Me.lblOfficeName = New System.Windows.Forms.Label
        Me.lblWIBName = New System.Windows.Forms.Label
        Me.txtSSN = New System.Windows.Forms.TextBox
        Me.lblSSN = New System.Windows.Forms.Label
        Me.txtOBS = New System.Windows.Forms.TextBox
        Me.lblOBS = New System.Windows.Forms.Label
        Me.tcElements = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.Label20_seq = New System.Windows.Forms.Label
        Me.Label19_seq = New System.Windows.Forms.Label
        Me.Label18_seq = New System.Windows.Forms.Label
        Me.Label17_seq = New System.Windows.Forms.Label
        Me.Label16_seq = New System.Windows.Forms.Label
        Me.Label15_seq = New System.Windows.Forms.Label
        Me.Label14_seq = New System.Windows.Forms.Label
        Me.Label13_seq = New System.Windows.Forms.Label
        Me.Label12_seq = New System.Windows.Forms.Label
        Me.Label11_seq = New System.Windows.Forms.Label
        Me.Label10_seq = New System.Windows.Forms.Label
        Me.Label9_seq = New System.Windows.Forms.Label
        Me.Label8_seq = New System.Windows.Forms.Label
        Me.Label7_seq = New System.Windows.Forms.Label
        Me.Label6_seq = New System.Windows.Forms.Label
        Me.Label5_seq = New System.Windows.Forms.Label
        Me.Label4_seq = New System.Windows.Forms.Label
        Me.Label3_seq = New System.Windows.Forms.Label
        Me.Label2_seq = New System.Windows.Forms.Label
        Me.Label1_seq = New System.Windows.Forms.Label
        Me.Label20_ID = New System.Windows.Forms.Label
        Me.Label19_ID = New System.Windows.Forms.Label
        Me.Label18_ID = New System.Windows.Forms.Label
        Me.Label17_ID = New System.Windows.Forms.Label
        Me.Label16_ID = New System.Windows.Forms.Label
        Me.Label15_ID = New System.Windows.Forms.Label
        Me.Label14_ID = New System.Windows.Forms.Label
        Me.Label13_ID = New System.Windows.Forms.Label
        Me.Label12_ID = New System.Windows.Forms.Label
        Me.Label11_ID = New System.Windows.Forms.Label
        Me.Label10_ID = New System.Windows.Forms.Label
        Me.Label9_ID = New System.Windows.Forms.Label
        Me.Label8_ID = New System.Windows.Forms.Label
        Me.Label7_ID = New System.Windows.Forms.Label
        Me.Label6_ID = New System.Windows.Forms.Label
        Me.Label5_ID = New System.Windows.Forms.Label
        Me.Label4_ID = New System.Windows.Forms.Label
        Me.Label3_ID = New System.Windows.Forms.Label
        Me.Label2_ID = New System.Windows.Forms.Label
        Me.Label1_ID = New System.Windows.Forms.Label
        Me.ComboBox15 = New System.Windows.Forms.ComboBox
        Me.ComboBox14 = New System.Windows.Forms.ComboBox
        Me.ComboBox13 = New System.Windows.Forms.ComboBox
        Me.ComboBox12 = New System.Windows.Forms.ComboBox
        Me.ComboBox11 = New System.Windows.Forms.ComboBox
        Me.ComboBox10 = New System.Windows.Forms.ComboBox
        Me.ComboBox9 = New System.Windows.Forms.ComboBox
        Me.ComboBox8 = New System.Windows.Forms.ComboBox
        Me.ComboBox7 = New System.Windows.Forms.ComboBox
        Me.ComboBox6 = New System.Windows.Forms.ComboBox
        Me.ComboBox5 = New System.Windows.Forms.ComboBox
        Me.ComboBox4 = New System.Windows.Forms.ComboBox
        Me.ComboBox3 = New System.Windows.Forms.ComboBox
        Me.ComboBox2 = New System.Windows.Forms.ComboBox
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.lblValInd2 = New System.Windows.Forms.Label
        Me.lblRepVal2 = New System.Windows.Forms.Label
        Me.lblDataElem2 = New System.Windows.Forms.Label
        Me.lblRepVal1 = New System.Windows.Forms.Label
        Me.ComboBox16 = New System.Windows.Forms.ComboBox
        Me.TextBox16 = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.ComboBox17 = New System.Windows.Forms.ComboBox
        Me.TextBox17 = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.ComboBox18 = New System.Windows.Forms.ComboBox
        Me.TextBox18 = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.ComboBox19 = New System.Windows.Forms.ComboBox
        Me.TextBox19 = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.ComboBox20 = New System.Windows.Forms.ComboBox
        Me.TextBox20 = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.TextBox15 = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.TextBox14 = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.TextBox13 = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.TextBox12 = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.TextBox11 = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.TextBox10 = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.TextBox9 = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.TextBox8 = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.TextBox7 = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.TextBox6 = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.TextBox5 = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.TextBox4 = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblValInd1 = New System.Windows.Forms.Label
        Me.lblDataElem1 = New System.Windows.Forms.Label
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.lblValInd22 = New System.Windows.Forms.Label
        Me.lblRepVal22 = New System.Windows.Forms.Label
        Me.lblDataElement22 = New System.Windows.Forms.Label
        Me.Label40_seq = New System.Windows.Forms.Label
        Me.Label40_ID = New System.Windows.Forms.Label
        Me.ComboBox40 = New System.Windows.Forms.ComboBox
        Me.TextBox40 = New System.Windows.Forms.TextBox
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label39_seq = New System.Windows.Forms.Label
        Me.Label38_seq = New System.Windows.Forms.Label
        Me.Label37_seq = New System.Windows.Forms.Label
        Me.Label36_seq = New System.Windows.Forms.Label
        Me.Label35_seq = New System.Windows.Forms.Label
        Me.Label34_seq = New System.Windows.Forms.Label
        Me.Label33_seq = New System.Windows.Forms.Label
        Me.Label32_seq = New System.Windows.Forms.Label
        Me.Label31_seq = New System.Windows.Forms.Label
        Me.Label39_ID = New System.Windows.Forms.Label
        Me.Label38_ID = New System.Windows.Forms.Label
        Me.Label37_ID = New System.Windows.Forms.Label
        Me.Label36_ID = New System.Windows.Forms.Label
        Me.Label35_ID = New System.Windows.Forms.Label
        Me.Label34_ID = New System.Windows.Forms.Label
        Me.Label33_ID = New System.Windows.Forms.Label
        Me.Label32_ID = New System.Windows.Forms.Label
        Me.Label31_ID = New System.Windows.Forms.Label
        Me.ComboBox31 = New System.Windows.Forms.ComboBox
        Me.TextBox31 = New System.Windows.Forms.TextBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.ComboBox32 = New System.Windows.Forms.ComboBox
        Me.TextBox32 = New System.Windows.Forms.TextBox
        Me.Label32 = New System.Windows.Forms.Label
        Me.ComboBox33 = New System.Windows.Forms.ComboBox
        Me.TextBox33 = New System.Windows.Forms.TextBox
        Me.Label33 = New System.Windows.Forms.Label
        Me.ComboBox34 = New System.Windows.Forms.ComboBox
        Me.TextBox34 = New System.Windows.Forms.TextBox
        Me.Label34 = New System.Windows.Forms.Label
        Me.ComboBox35 = New System.Windows.Forms.ComboBox
        Me.TextBox35 = New System.Windows.Forms.TextBox
        Me.Label35 = New System.Windows.Forms.Label
        Me.ComboBox36 = New System.Windows.Forms.ComboBox
        Me.TextBox36 = New System.Windows.Forms.TextBox
        Me.Label36 = New System.Windows.Forms.Label
        Me.ComboBox37 = New System.Windows.Forms.ComboBox
        Me.TextBox37 = New System.Windows.Forms.TextBox
        Me.Label37 = New System.Windows.Forms.Label
        Me.ComboBox38 = New System.Windows.Forms.ComboBox
        Me.TextBox38 = New System.Windows.Forms.TextBox
        Me.Label38 = New System.Windows.Forms.Label
        Me.ComboBox39 = New System.Windows.Forms.ComboBox
        Me.TextBox39 = New System.Windows.Forms.TextBox
        Me.Label39 = New System.Windows.Forms.Label
        Me.Label30_seq = New System.Windows.Forms.Label
        Me.Label29_seq = New System.Windows.Forms.Label
        Me.Label28_seq = New System.Windows.Forms.Label
        Me.Label27_seq = New System.Windows.Forms.Label
        Me.Label30_ID = New System.Windows.Forms.Label
        Me.Label29_ID = New System.Windows.Forms.Label
        Me.Label28_ID = New System.Windows.Forms.Label
        Me.Label27_ID = New System.Windows.Forms.Label
        Me.ComboBox27 = New System.Windows.Forms.ComboBox
        Me.TextBox27 = New System.Windows.Forms.TextBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.ComboBox28 = New System.Windows.Forms.ComboBox
        Me.TextBox28 = New System.Windows.Forms.TextBox
        Me.Label28 = New System.Windows.Forms.Label
        Me.ComboBox29 = New System.Windows.Forms.ComboBox
        Me.TextBox29 = New System.Windows.Forms.TextBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.ComboBox30 = New System.Windows.Forms.ComboBox
        Me.TextBox30 = New System.Windows.Forms.TextBox
        Me.Label30 = New System.Windows.Forms.Label
        Me.lblValInd21 = New System.Windows.Forms.Label
        Me.lblRepVal21 = New System.Windows.Forms.Label
        Me.lblDataElement21 = New System.Windows.Forms.Label
        Me.Label26_seq = New System.Windows.Forms.Label
        Me.Label26_ID = New System.Windows.Forms.Label
        Me.ComboBox26 = New System.Windows.Forms.ComboBox
        Me.TextBox26 = New System.Windows.Forms.TextBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label25_seq = New System.Windows.Forms.Label
        Me.Label24_seq = New System.Windows.Forms.Label
        Me.Label23_seq = New System.Windows.Forms.Label
        Me.Label22_seq = New System.Windows.Forms.Label
        Me.Label21_seq = New System.Windows.Forms.Label
        Me.Label25_ID = New System.Windows.Forms.Label
        Me.Label24_ID = New System.Windows.Forms.Label
        Me.Label23_ID = New System.Windows.Forms.Label
        Me.Label22_ID = New System.Windows.Forms.Label
        Me.Label21_ID = New System.Windows.Forms.Label
        Me.ComboBox21 = New System.Windows.Forms.ComboBox
        Me.TextBox21 = New System.Windows.Forms.TextBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.ComboBox22 = New System.Windows.Forms.ComboBox
        Me.TextBox22 = New System.Windows.Forms.TextBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.ComboBox23 = New System.Windows.Forms.ComboBox
        Me.TextBox23 = New System.Windows.Forms.TextBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.ComboBox24 = New System.Windows.Forms.ComboBox
        Me.TextBox24 = New System.Windows.Forms.TextBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.ComboBox25 = New System.Windows.Forms.ComboBox
        Me.TextBox25 = New System.Windows.Forms.TextBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.Label53_seq = New System.Windows.Forms.Label
        Me.Label53_ID = New System.Windows.Forms.Label
        Me.ComboBox53 = New System.Windows.Forms.ComboBox
        Me.TextBox53 = New System.Windows.Forms.TextBox
        Me.Label53 = New System.Windows.Forms.Label
        Me.Label60_seq = New System.Windows.Forms.Label
        Me.Label59_seq = New System.Windows.Forms.Label
        Me.Label58_seq = New System.Windows.Forms.Label
        Me.Label57_seq = New System.Windows.Forms.Label
        Me.Label56_seq = New System.Windows.Forms.Label
        Me.Label55_seq = New System.Windows.Forms.Label
        Me.Label54_seq = New System.Windows.Forms.Label
        Me.Label60_ID = New System.Windows.Forms.Label
        Me.Label59_ID = New System.Windows.Forms.Label
        Me.Label58_ID = New System.Windows.Forms.Label
        Me.Label57_ID = New System.Windows.Forms.Label
        Me.Label56_ID = New System.Windows.Forms.Label
        Me.Label55_ID = New System.Windows.Forms.Label
        Me.Label54_ID = New System.Windows.Forms.Label
        Me.ComboBox54 = New System.Windows.Forms.ComboBox
        Me.TextBox54 = New System.Windows.Forms.TextBox
        Me.Label54 = New System.Windows.Forms.Label
        Me.ComboBox55 = New System.Windows.Forms.ComboBox
        Me.TextBox55 = New System.Windows.Forms.TextBox
        Me.Label55 = New System.Windows.Forms.Label
        Me.ComboBox56 = New System.Windows.Forms.ComboBox
        Me.TextBox56 = New System.Windows.Forms.TextBox
        Me.Label56 = New System.Windows.Forms.Label
        Me.ComboBox57 = New System.Windows.Forms.ComboBox
        Me.TextBox57 = New System.Windows.Forms.TextBox
        Me.Label57 = New System.Windows.Forms.Label
        Me.ComboBox58 = New System.Windows.Forms.ComboBox
        Me.TextBox58 = New System.Windows.Forms.TextBox
        Me.Label58 = New System.Windows.Forms.Label
        Me.ComboBox59 = New System.Windows.Forms.ComboBox
        Me.TextBox59 = New System.Windows.Forms.TextBox
        Me.Label59 = New System.Windows.Forms.Label
        Me.ComboBox60 = New System.Windows.Forms.ComboBox
        Me.TextBox60 = New System.Windows.Forms.TextBox
        Me.Label60 = New System.Windows.Forms.Label
        Me.Label52_seq = New System.Windows.Forms.Label
        Me.Label51_seq = New System.Windows.Forms.Label
        Me.Label50_seq = New System.Windows.Forms.Label
        Me.Label49_seq = New System.Windows.Forms.Label
        Me.Label48_seq = New System.Windows.Forms.Label
        Me.Label47_seq = New System.Windows.Forms.Label
        Me.Label46_seq = New System.Windows.Forms.Label
        Me.Label45_seq = New System.Windows.Forms.Label
        Me.Label44_seq = New System.Windows.Forms.Label
        Me.Label43_seq = New System.Windows.Forms.Label
        Me.Label42_seq = New System.Windows.Forms.Label
        Me.Label41_seq = New System.Windows.Forms.Label
        Me.Label52_ID = New System.Windows.Forms.Label
        Me.Label51_ID = New System.Windows.Forms.Label
        Me.Label50_ID = New System.Windows.Forms.Label
        Me.Label49_ID = New System.Windows.Forms.Label
        Me.Label48_ID = New System.Windows.Forms.Label
        Me.Label47_ID = New System.Windows.Forms.Label
        Me.Label46_ID = New System.Windows.Forms.Label
        Me.Label45_ID = New System.Windows.Forms.Label
        Me.Label44_ID = New System.Windows.Forms.Label
        Me.Label43_ID = New System.Windows.Forms.Label
        Me.Label42_ID = New System.Windows.Forms.Label
        Me.Label41_ID = New System.Windows.Forms.Label
        Me.lblValInd4 = New System.Windows.Forms.Label
        Me.lblRepVal4 = New System.Windows.Forms.Label
        Me.lblDataElem4 = New System.Windows.Forms.Label
        Me.lblValInd3 = New System.Windows.Forms.Label
        Me.lblRepVal3 = New System.Windows.Forms.Label
        Me.lblDataElem3 = New System.Windows.Forms.Label
        Me.ComboBox46 = New System.Windows.Forms.ComboBox
        Me.TextBox46 = New System.Windows.Forms.TextBox
        Me.Label46 = New System.Windows.Forms.Label
        Me.ComboBox47 = New System.Windows.Forms.ComboBox
        Me.TextBox47 = New System.Windows.Forms.TextBox
        Me.Label47 = New System.Windows.Forms.Label
        Me.ComboBox48 = New System.Windows.Forms.ComboBox
        Me.TextBox48 = New System.Windows.Forms.TextBox
        Me.Label48 = New System.Windows.Forms.Label
        Me.ComboBox49 = New System.Windows.Forms.ComboBox
        Me.TextBox49 = New System.Windows.Forms.TextBox
        Me.Label49 = New System.Windows.Forms.Label
        Me.ComboBox50 = New System.Windows.Forms.ComboBox
        Me.TextBox50 = New System.Windows.Forms.TextBox
        Me.Label50 = New System.Windows.Forms.Label
        Me.ComboBox51 = New System.Windows.Forms.ComboBox
        Me.TextBox51 = New System.Windows.Forms.TextBox
        Me.Label51 = New System.Windows.Forms.Label
        Me.ComboBox52 = New System.Windows.Forms.ComboBox
        Me.TextBox52 = New System.Windows.Forms.TextBox
        Me.Label52 = New System.Windows.Forms.Label
        Me.ComboBox41 = New System.Windows.Forms.ComboBox
        Me.TextBox41 = New System.Windows.Forms.TextBox
        Me.Label41 = New System.Windows.Forms.Label
        Me.ComboBox42 = New System.Windows.Forms.ComboBox
        Me.TextBox42 = New System.Windows.Forms.TextBox
        Me.Label42 = New System.Windows.Forms.Label
        Me.ComboBox43 = New System.Windows.Forms.ComboBox
        Me.TextBox43 = New System.Windows.Forms.TextBox
        Me.Label43 = New System.Windows.Forms.Label
        Me.ComboBox44 = New System.Windows.Forms.ComboBox
        Me.TextBox44 = New System.Windows.Forms.TextBox
        Me.Label44 = New System.Windows.Forms.Label
        Me.ComboBox45 = New System.Windows.Forms.ComboBox
        Me.TextBox45 = New System.Windows.Forms.TextBox
        Me.Label45 = New System.Windows.Forms.Label
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.Label79_seq = New System.Windows.Forms.Label
        Me.Label79_ID = New System.Windows.Forms.Label
        Me.ComboBox79 = New System.Windows.Forms.ComboBox
        Me.TextBox79 = New System.Windows.Forms.TextBox
        Me.Label79 = New System.Windows.Forms.Label
        Me.Label80_seq = New System.Windows.Forms.Label
        Me.Label80_ID = New System.Windows.Forms.Label
        Me.ComboBox80 = New System.Windows.Forms.ComboBox
        Me.TextBox80 = New System.Windows.Forms.TextBox
        Me.Label80 = New System.Windows.Forms.Label
        Me.lblValInd = New System.Windows.Forms.Label
        Me.Label78_seq = New System.Windows.Forms.Label
        Me.Label77_seq = New System.Windows.Forms.Label
        Me.Label78_ID = New System.Windows.Forms.Label
        Me.Label77_ID = New System.Windows.Forms.Label
        Me.ComboBox77 = New System.Windows.Forms.ComboBox
        Me.TextBox77 = New System.Windows.Forms.TextBox
        Me.Label77 = New System.Windows.Forms.Label
        Me.ComboBox78 = New System.Windows.Forms.ComboBox
        Me.TextBox78 = New System.Windows.Forms.TextBox
        Me.Label78 = New System.Windows.Forms.Label
        Me.Label76_ID = New System.Windows.Forms.Label
        Me.ComboBox76 = New System.Windows.Forms.ComboBox
        Me.TextBox76 = New System.Windows.Forms.TextBox
        Me.Label76_seq = New System.Windows.Forms.Label
        Me.Label76 = New System.Windows.Forms.Label
        Me.lblValInd6 = New System.Windows.Forms.Label
        Me.lblRepVal6 = New System.Windows.Forms.Label
        Me.lblDataElem6 = New System.Windows.Forms.Label
        Me.Label75_seq = New System.Windows.Forms.Label
        Me.Label74_seq = New System.Windows.Forms.Label
        Me.Label73_seq = New System.Windows.Forms.Label
        Me.Label72_seq = New System.Windows.Forms.Label
        Me.Label71_seq = New System.Windows.Forms.Label
        Me.Label70_seq = New System.Windows.Forms.Label
        Me.Label69_seq = New System.Windows.Forms.Label
        Me.Label68_seq = New System.Windows.Forms.Label
        Me.Label67_seq = New System.Windows.Forms.Label
        Me.Label66_seq = New System.Windows.Forms.Label
        Me.Label65_seq = New System.Windows.Forms.Label
        Me.Label64_seq = New System.Windows.Forms.Label
        Me.Label63_seq = New System.Windows.Forms.Label
        Me.Label62_seq = New System.Windows.Forms.Label
        Me.Label61_seq = New System.Windows.Forms.Label
        Me.Label75_ID = New System.Windows.Forms.Label
        Me.Label74_ID = New System.Windows.Forms.Label
        Me.Label73_ID = New System.Windows.Forms.Label
        Me.Label72_ID = New System.Windows.Forms.Label
        Me.Label71_ID = New System.Windows.Forms.Label
        Me.Label70_ID = New System.Windows.Forms.Label
        Me.Label69_ID = New System.Windows.Forms.Label
        Me.Label68_ID = New System.Windows.Forms.Label
        Me.Label67_ID = New System.Windows.Forms.Label
        Me.Label66_ID = New System.Windows.Forms.Label
        Me.Label65_ID = New System.Windows.Forms.Label
        Me.Label64_ID = New System.Windows.Forms.Label
        Me.Label63_ID = New System.Windows.Forms.Label
        Me.Label62_ID = New System.Windows.Forms.Label
        Me.Label61_ID = New System.Windows.Forms.Label
        Me.lblRepVal5 = New System.Windows.Forms.Label
        Me.lblDataElem5 = New System.Windows.Forms.Label
        Me.ComboBox61 = New System.Windows.Forms.ComboBox
        Me.TextBox61 = New System.Windows.Forms.TextBox
        Me.Label61 = New System.Windows.Forms.Label
        Me.ComboBox62 = New System.Windows.Forms.ComboBox
        Me.TextBox62 = New System.Windows.Forms.TextBox
        Me.Label62 = New System.Windows.Forms.Label
        Me.ComboBox63 = New System.Windows.Forms.ComboBox
        Me.TextBox63 = New System.Windows.Forms.TextBox
        Me.Label63 = New System.Windows.Forms.Label
        Me.ComboBox64 = New System.Windows.Forms.ComboBox
        Me.TextBox64 = New System.Windows.Forms.TextBox
        Me.Label64 = New System.Windows.Forms.Label
        Me.ComboBox65 = New System.Windows.Forms.ComboBox
        Me.TextBox65 = New System.Windows.Forms.TextBox
        Me.Label65 = New System.Windows.Forms.Label
        Me.ComboBox66 = New System.Windows.Forms.ComboBox
        Me.TextBox66 = New System.Windows.Forms.TextBox
        Me.Label66 = New System.Windows.Forms.Label
        Me.ComboBox67 = New System.Windows.Forms.ComboBox
        Me.TextBox67 = New System.Windows.Forms.TextBox
        Me.Label67 = New System.Windows.Forms.Label
        Me.ComboBox68 = New System.Windows.Forms.ComboBox
        Me.TextBox68 = New System.Windows.Forms.TextBox
        Me.Label68 = New System.Windows.Forms.Label
        Me.ComboBox69 = New System.Windows.Forms.ComboBox
        Me.TextBox69 = New System.Windows.Forms.TextBox
        Me.Label69 = New System.Windows.Forms.Label
        Me.ComboBox70 = New System.Windows.Forms.ComboBox
        Me.TextBox70 = New System.Windows.Forms.TextBox
        Me.Label70 = New System.Windows.Forms.Label
        Me.ComboBox71 = New System.Windows.Forms.ComboBox
        Me.TextBox71 = New System.Windows.Forms.TextBox
        Me.Label71 = New System.Windows.Forms.Label
        Me.ComboBox72 = New System.Windows.Forms.ComboBox
        Me.TextBox72 = New System.Windows.Forms.TextBox
        Me.Label72 = New System.Windows.Forms.Label
        Me.ComboBox73 = New System.Windows.Forms.ComboBox
        Me.TextBox73 = New System.Windows.Forms.TextBox
        Me.Label73 = New System.Windows.Forms.Label
        Me.ComboBox74 = New System.Windows.Forms.ComboBox
        Me.TextBox74 = New System.Windows.Forms.TextBox
        Me.Label74 = New System.Windows.Forms.Label
        Me.ComboBox75 = New System.Windows.Forms.ComboBox
        Me.TextBox75 = New System.Windows.Forms.TextBox
        Me.Label75 = New System.Windows.Forms.Label
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.Label81_seq = New System.Windows.Forms.Label
        Me.Label81_ID = New System.Windows.Forms.Label
        Me.ComboBox81 = New System.Windows.Forms.ComboBox
        Me.TextBox81 = New System.Windows.Forms.TextBox
        Me.Label81 = New System.Windows.Forms.Label
        Me.Label90_seq = New System.Windows.Forms.Label
        Me.Label89_seq = New System.Windows.Forms.Label
        Me.Label88_seq = New System.Windows.Forms.Label
        Me.Label87_seq = New System.Windows.Forms.Label
        Me.Label86_seq = New System.Windows.Forms.Label
        Me.Label85_seq = New System.Windows.Forms.Label
        Me.Label84_seq = New System.Windows.Forms.Label
        Me.Label83_seq = New System.Windows.Forms.Label
        Me.Label82_seq = New System.Windows.Forms.Label
        Me.Label90_ID = New System.Windows.Forms.Label
        Me.Label89_ID = New System.Windows.Forms.Label
        Me.Label88_ID = New System.Windows.Forms.Label
        Me.Label87_ID = New System.Windows.Forms.Label
        Me.Label86_ID = New System.Windows.Forms.Label
        Me.Label85_ID = New System.Windows.Forms.Label
        Me.Label84_ID = New System.Windows.Forms.Label
        Me.Label83_ID = New System.Windows.Forms.Label
        Me.Label82_ID = New System.Windows.Forms.Label
        Me.ComboBox82 = New System.Windows.Forms.ComboBox
        Me.TextBox82 = New System.Windows.Forms.TextBox
        Me.Label82 = New System.Windows.Forms.Label
        Me.ComboBox83 = New System.Windows.Forms.ComboBox
        Me.TextBox83 = New System.Windows.Forms.TextBox
        Me.Label83 = New System.Windows.Forms.Label
        Me.ComboBox84 = New System.Windows.Forms.ComboBox
        Me.TextBox84 = New System.Windows.Forms.TextBox
        Me.Label84 = New System.Windows.Forms.Label
        Me.ComboBox85 = New System.Windows.Forms.ComboBox
        Me.TextBox85 = New System.Windows.Forms.TextBox
        Me.Label85 = New System.Windows.Forms.Label
        Me.ComboBox86 = New System.Windows.Forms.ComboBox
        Me.TextBox86 = New System.Windows.Forms.TextBox
        Me.Label86 = New System.Windows.Forms.Label
        Me.ComboBox87 = New System.Windows.Forms.ComboBox
        Me.TextBox87 = New System.Windows.Forms.TextBox
        Me.Label87 = New System.Windows.Forms.Label
        Me.ComboBox88 = New System.Windows.Forms.ComboBox
        Me.TextBox88 = New System.Windows.Forms.TextBox
        Me.Label88 = New System.Windows.Forms.Label
        Me.ComboBox89 = New System.Windows.Forms.ComboBox
        Me.TextBox89 = New System.Windows.Forms.TextBox
        Me.Label89 = New System.Windows.Forms.Label
        Me.ComboBox90 = New System.Windows.Forms.ComboBox
        Me.TextBox90 = New System.Windows.Forms.TextBox
        Me.Label90 = New System.Windows.Forms.Label
        Me.lblValInd52 = New System.Windows.Forms.Label
        Me.lblRepVal52 = New System.Windows.Forms.Label
        Me.lblDataElement52 = New System.Windows.Forms.Label
        Me.Label100_seq = New System.Windows.Forms.Label
        Me.Label99_seq = New System.Windows.Forms.Label
        Me.Label98_seq = New System.Windows.Forms.Label
        Me.Label97_seq = New System.Windows.Forms.Label
        Me.Label96_seq = New System.Windows.Forms.Label
        Me.Label95_seq = New System.Windows.Forms.Label
        Me.Label94_seq = New System.Windows.Forms.Label
        Me.Label93_seq = New System.Windows.Forms.Label
        Me.Label92_seq = New System.Windows.Forms.Label
        Me.Label91_seq = New System.Windows.Forms.Label
        Me.Label100_ID = New System.Windows.Forms.Label
        Me.Label99_ID = New System.Windows.Forms.Label
        Me.Label98_ID = New System.Windows.Forms.Label
        Me.Label97_ID = New System.Windows.Forms.Label
        Me.Label96_ID = New System.Windows.Forms.Label
        Me.Label95_ID = New System.Windows.Forms.Label
        Me.Label94_ID = New System.Windows.Forms.Label
        Me.Label93_ID = New System.Windows.Forms.Label
        Me.Label92_ID = New System.Windows.Forms.Label
        Me.Label91_ID = New System.Windows.Forms.Label
        Me.lblValInd51 = New System.Windows.Forms.Label
        Me.lblRepVal51 = New System.Windows.Forms.Label
        Me.lblDataElement51 = New System.Windows.Forms.Label
        Me.ComboBox91 = New System.Windows.Forms.ComboBox
        Me.TextBox91 = New System.Windows.Forms.TextBox
        Me.Label91 = New System.Windows.Forms.Label
        Me.ComboBox92 = New System.Windows.Forms.ComboBox
        Me.TextBox92 = New System.Windows.Forms.TextBox
        Me.Label92 = New System.Windows.Forms.Label
        Me.ComboBox93 = New System.Windows.Forms.ComboBox
        Me.TextBox93 = New System.Windows.Forms.TextBox
        Me.Label93 = New System.Windows.Forms.Label
        Me.ComboBox94 = New System.Windows.Forms.ComboBox
        Me.TextBox94 = New System.Windows.Forms.TextBox
        Me.Label94 = New System.Windows.Forms.Label
        Me.ComboBox95 = New System.Windows.Forms.ComboBox
        Me.TextBox95 = New System.Windows.Forms.TextBox
        Me.Label95 = New System.Windows.Forms.Label
        Me.ComboBox96 = New System.Windows.Forms.ComboBox
        Me.TextBox96 = New System.Windows.Forms.TextBox
        Me.Label96 = New System.Windows.Forms.Label
        Me.ComboBox97 = New System.Windows.Forms.ComboBox
        Me.TextBox97 = New System.Windows.Forms.TextBox
        Me.Label97 = New System.Windows.Forms.Label
        Me.ComboBox98 = New System.Windows.Forms.ComboBox
        Me.TextBox98 = New System.Windows.Forms.TextBox
        Me.Label98 = New System.Windows.Forms.Label
        Me.ComboBox99 = New System.Windows.Forms.ComboBox
        Me.TextBox99 = New System.Windows.Forms.TextBox
        Me.Label99 = New System.Windows.Forms.Label
        Me.ComboBox100 = New System.Windows.Forms.ComboBox
        Me.TextBox100 = New System.Windows.Forms.TextBox
        Me.Label100 = New System.Windows.Forms.Label
        Me.TabPage6 = New System.Windows.Forms.TabPage
        Me.Label104_seq = New System.Windows.Forms.Label
        Me.Label103_seq = New System.Windows.Forms.Label
        Me.Label102_seq = New System.Windows.Forms.Label
        Me.Label101_seq = New System.Windows.Forms.Label
        Me.Label104_ID = New System.Windows.Forms.Label
        Me.Label103_ID = New System.Windows.Forms.Label
        Me.Label102_ID = New System.Windows.Forms.Label
        Me.Label101_ID = New System.Windows.Forms.Label
        Me.ComboBox101 = New System.Windows.Forms.ComboBox
        Me.TextBox101 = New System.Windows.Forms.TextBox
        Me.Label101 = New System.Windows.Forms.Label
        Me.ComboBox102 = New System.Windows.Forms.ComboBox
        Me.TextBox102 = New System.Windows.Forms.TextBox
        Me.Label102 = New System.Windows.Forms.Label
        Me.ComboBox103 = New System.Windows.Forms.ComboBox
        Me.TextBox103 = New System.Windows.Forms.TextBox
        Me.Label103 = New System.Windows.Forms.Label
        Me.ComboBox104 = New System.Windows.Forms.ComboBox
        Me.TextBox104 = New System.Windows.Forms.TextBox
        Me.Label104 = New System.Windows.Forms.Label
        Me.Label105_seq = New System.Windows.Forms.Label
        Me.Label105_ID = New System.Windows.Forms.Label
        Me.ComboBox105 = New System.Windows.Forms.ComboBox
        Me.TextBox105 = New System.Windows.Forms.TextBox
        Me.Label105 = New System.Windows.Forms.Label
        Me.Label120_seq = New System.Windows.Forms.Label
        Me.Label119_seq = New System.Windows.Forms.Label
        Me.Label118_seq = New System.Windows.Forms.Label
        Me.Label117_seq = New System.Windows.Forms.Label
        Me.Label116_seq = New System.Windows.Forms.Label
        Me.Label115_seq = New System.Windows.Forms.Label
        Me.Label120_ID = New System.Windows.Forms.Label
        Me.Label119_ID = New System.Windows.Forms.Label
        Me.Label118_ID = New System.Windows.Forms.Label
        Me.Label117_ID = New System.Windows.Forms.Label
        Me.Label116_ID = New System.Windows.Forms.Label
        Me.Label115_ID = New System.Windows.Forms.Label
        Me.ComboBox115 = New System.Windows.Forms.ComboBox
        Me.TextBox115 = New System.Windows.Forms.TextBox
        Me.Label115 = New System.Windows.Forms.Label
        Me.ComboBox116 = New System.Windows.Forms.ComboBox
        Me.TextBox116 = New System.Windows.Forms.TextBox
        Me.Label116 = New System.Windows.Forms.Label
        Me.ComboBox117 = New System.Windows.Forms.ComboBox
        Me.TextBox117 = New System.Windows.Forms.TextBox
        Me.Label117 = New System.Windows.Forms.Label
        Me.ComboBox118 = New System.Windows.Forms.ComboBox
        Me.TextBox118 = New System.Windows.Forms.TextBox
        Me.Label118 = New System.Windows.Forms.Label
        Me.ComboBox119 = New System.Windows.Forms.ComboBox
        Me.TextBox119 = New System.Windows.Forms.TextBox
        Me.Label119 = New System.Windows.Forms.Label
        Me.ComboBox120 = New System.Windows.Forms.ComboBox
        Me.TextBox120 = New System.Windows.Forms.TextBox
        Me.Label120 = New System.Windows.Forms.Label
        Me.lblValInd62 = New System.Windows.Forms.Label
        Me.lblRepVal62 = New System.Windows.Forms.Label
        Me.lblDataElement62 = New System.Windows.Forms.Label
        Me.Label114_seq = New System.Windows.Forms.Label
        Me.Label113_seq = New System.Windows.Forms.Label
        Me.Label112_seq = New System.Windows.Forms.Label
        Me.Label111_seq = New System.Windows.Forms.Label
        Me.Label110_seq = New System.Windows.Forms.Label
        Me.Label109_seq = New System.Windows.Forms.Label
        Me.Label108_seq = New System.Windows.Forms.Label
        Me.Label107_seq = New System.Windows.Forms.Label
        Me.Label106_seq = New System.Windows.Forms.Label
        Me.Label114_ID = New System.Windows.Forms.Label
        Me.Label113_ID = New System.Windows.Forms.Label
        Me.Label112_ID = New System.Windows.Forms.Label
        Me.Label111_ID = New System.Windows.Forms.Label
        Me.Label110_ID = New System.Windows.Forms.Label
        Me.Label109_ID = New System.Windows.Forms.Label
        Me.Label108_ID = New System.Windows.Forms.Label
        Me.Label107_ID = New System.Windows.Forms.Label
        Me.Label106_ID = New System.Windows.Forms.Label
        Me.lblValInd61 = New System.Windows.Forms.Label
        Me.lblRepVal61 = New System.Windows.Forms.Label
        Me.lblDataElement61 = New System.Windows.Forms.Label
        Me.ComboBox106 = New System.Windows.Forms.ComboBox
        Me.TextBox106 = New System.Windows.Forms.TextBox
        Me.Label106 = New System.Windows.Forms.Label
        Me.ComboBox107 = New System.Windows.Forms.ComboBox
        Me.TextBox107 = New System.Windows.Forms.TextBox
        Me.Label107 = New System.Windows.Forms.Label
        Me.ComboBox108 = New System.Windows.Forms.ComboBox
        Me.TextBox108 = New System.Windows.Forms.TextBox
        Me.Label108 = New System.Windows.Forms.Label
        Me.ComboBox109 = New System.Windows.Forms.ComboBox
        Me.TextBox109 = New System.Windows.Forms.TextBox
        Me.Label109 = New System.Windows.Forms.Label
        Me.ComboBox110 = New System.Windows.Forms.ComboBox
        Me.TextBox110 = New System.Windows.Forms.TextBox
        Me.Label110 = New System.Windows.Forms.Label
        Me.ComboBox111 = New System.Windows.Forms.ComboBox
        Me.TextBox111 = New System.Windows.Forms.TextBox
        Me.Label111 = New System.Windows.Forms.Label
        Me.ComboBox112 = New System.Windows.Forms.ComboBox
        Me.TextBox112 = New System.Windows.Forms.TextBox
        Me.Label112 = New System.Windows.Forms.Label
        Me.ComboBox113 = New System.Windows.Forms.ComboBox
        Me.TextBox113 = New System.Windows.Forms.TextBox
        Me.Label113 = New System.Windows.Forms.Label
        Me.ComboBox114 = New System.Windows.Forms.ComboBox
        Me.TextBox114 = New System.Windows.Forms.TextBox
        Me.Label114 = New System.Windows.Forms.Label
        Me.TabPage7 = New System.Windows.Forms.TabPage
        Me.Label124_seq = New System.Windows.Forms.Label
        Me.Label123_seq = New System.Windows.Forms.Label
        Me.Label122_seq = New System.Windows.Forms.Label
        Me.Label121_seq = New System.Windows.Forms.Label
        Me.Label124_ID = New System.Windows.Forms.Label
        Me.Label123_ID = New System.Windows.Forms.Label
        Me.Label122_ID = New System.Windows.Forms.Label
        Me.Label121_ID = New System.Windows.Forms.Label
        Me.ComboBox121 = New System.Windows.Forms.ComboBox
        Me.TextBox121 = New System.Windows.Forms.TextBox
        Me.Label121 = New System.Windows.Forms.Label
        Me.ComboBox122 = New System.Windows.Forms.ComboBox
        Me.TextBox122 = New System.Windows.Forms.TextBox
        Me.Label122 = New System.Windows.Forms.Label
        Me.ComboBox123 = New System.Windows.Forms.ComboBox
        Me.TextBox123 = New System.Windows.Forms.TextBox
        Me.Label123 = New System.Windows.Forms.Label
        Me.ComboBox124 = New System.Windows.Forms.ComboBox
        Me.TextBox124 = New System.Windows.Forms.TextBox
        Me.Label124 = New System.Windows.Forms.Label
        Me.Label125_seq = New System.Windows.Forms.Label
        Me.Label125_ID = New System.Windows.Forms.Label
        Me.ComboBox125 = New System.Windows.Forms.ComboBox
        Me.TextBox125 = New System.Windows.Forms.TextBox
        Me.Label125 = New System.Windows.Forms.Label
        Me.Label140_seq = New System.Windows.Forms.Label
        Me.Label139_seq = New System.Windows.Forms.Label
        Me.Label138_seq = New System.Windows.Forms.Label
        Me.Label137_seq = New System.Windows.Forms.Label
        Me.Label136_seq = New System.Windows.Forms.Label
        Me.Label135_seq = New System.Windows.Forms.Label
        Me.Label140_ID = New System.Windows.Forms.Label
        Me.Label139_ID = New System.Windows.Forms.Label
        Me.Label138_ID = New System.Windows.Forms.Label
        Me.Label137_ID = New System.Windows.Forms.Label
        Me.Label136_ID = New System.Windows.Forms.Label
        Me.Label135_ID = New System.Windows.Forms.Label
        Me.ComboBox135 = New System.Windows.Forms.ComboBox
        Me.TextBox135 = New System.Windows.Forms.TextBox
        Me.Label135 = New System.Windows.Forms.Label
        Me.ComboBox136 = New System.Windows.Forms.ComboBox
        Me.TextBox136 = New System.Windows.Forms.TextBox
        Me.Label136 = New System.Windows.Forms.Label
        Me.ComboBox137 = New System.Windows.Forms.ComboBox
        Me.TextBox137 = New System.Windows.Forms.TextBox
        Me.Label137 = New System.Windows.Forms.Label
        Me.ComboBox138 = New System.Windows.Forms.ComboBox
        Me.TextBox138 = New System.Windows.Forms.TextBox
        Me.Label138 = New System.Windows.Forms.Label
        Me.ComboBox139 = New System.Windows.Forms.ComboBox
        Me.TextBox139 = New System.Windows.Forms.TextBox
        Me.Label139 = New System.Windows.Forms.Label
        Me.ComboBox140 = New System.Windows.Forms.ComboBox
        Me.TextBox140 = New System.Windows.Forms.TextBox
        Me.Label140 = New System.Windows.Forms.Label
        Me.lblValInd72 = New System.Windows.Forms.Label
        Me.lblRepVal72 = New System.Windows.Forms.Label
        Me.lblDataElement72 = New System.Windows.Forms.Label
        Me.Label134_seq = New System.Windows.Forms.Label
        Me.Label133_seq = New System.Windows.Forms.Label
        Me.Label132_seq = New System.Windows.Forms.Label
        Me.Label131_seq = New System.Windows.Forms.Label
        Me.Label130_seq = New System.Windows.Forms.Label
        Me.Label129_seq = New System.Windows.Forms.Label
        Me.Label128_seq = New System.Windows.Forms.Label
        Me.Label127_seq = New System.Windows.Forms.Label
        Me.Label126_seq = New System.Windows.Forms.Label
        Me.Label134_ID = New System.Windows.Forms.Label
        Me.Label133_ID = New System.Windows.Forms.Label
        Me.Label132_ID = New System.Windows.Forms.Label
        Me.Label131_ID = New System.Windows.Forms.Label
        Me.Label130_ID = New System.Windows.Forms.Label
        Me.Label129_ID = New System.Windows.Forms.Label
        Me.Label128_ID = New System.Windows.Forms.Label
        Me.Label127_ID = New System.Windows.Forms.Label
        Me.Label126_ID = New System.Windows.Forms.Label
        Me.lblValInd71 = New System.Windows.Forms.Label
        Me.lblRepVal71 = New System.Windows.Forms.Label
        Me.lblDataElement71 = New System.Windows.Forms.Label
        Me.ComboBox126 = New System.Windows.Forms.ComboBox
        Me.TextBox126 = New System.Windows.Forms.TextBox
        Me.Label126 = New System.Windows.Forms.Label
        Me.ComboBox127 = New System.Windows.Forms.ComboBox
        Me.TextBox127 = New System.Windows.Forms.TextBox
        Me.Label127 = New System.Windows.Forms.Label
        Me.ComboBox128 = New System.Windows.Forms.ComboBox
        Me.TextBox128 = New System.Windows.Forms.TextBox
        Me.Label128 = New System.Windows.Forms.Label
        Me.ComboBox129 = New System.Windows.Forms.ComboBox
        Me.TextBox129 = New System.Windows.Forms.TextBox
        Me.Label129 = New System.Windows.Forms.Label
        Me.ComboBox130 = New System.Windows.Forms.ComboBox
        Me.TextBox130 = New System.Windows.Forms.TextBox
        Me.Label130 = New System.Windows.Forms.Label
        Me.ComboBox131 = New System.Windows.Forms.ComboBox
        Me.TextBox131 = New System.Windows.Forms.TextBox
        Me.Label131 = New System.Windows.Forms.Label
        Me.ComboBox132 = New System.Windows.Forms.ComboBox
        Me.TextBox132 = New System.Windows.Forms.TextBox
        Me.Label132 = New System.Windows.Forms.Label
        Me.ComboBox133 = New System.Windows.Forms.ComboBox
        Me.TextBox133 = New System.Windows.Forms.TextBox
        Me.Label133 = New System.Windows.Forms.Label
        Me.ComboBox134 = New System.Windows.Forms.ComboBox
        Me.TextBox134 = New System.Windows.Forms.TextBox
        Me.Label134 = New System.Windows.Forms.Label
        Me.TabPage8 = New System.Windows.Forms.TabPage
        Me.lblComments = New System.Windows.Forms.Label
        Me.txtRecordComments = New System.Windows.Forms.TextBox
        Me.btnExit = New System.Windows.Forms.Button
        Me.Panel1.SuspendLayout()
        CType(Me.dgDEVParticipants, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgFailCounts, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlDetail.SuspendLayout()
        Me.gbxExceptions.SuspendLayout()
        Me.tcElements.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.TabPage8.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.lblHeading)
        Me.Panel1.Controls.Add(Me.dgDEVParticipants)
        Me.Panel1.Controls.Add(Me.btnRefreshSample)
        Me.Panel1.Controls.Add(Me.lblTotRecords)
        Me.Panel1.Controls.Add(Me.lblRowsValidated)
        Me.Panel1.Controls.Add(Me.lblNumSample)
        Me.Panel1.Controls.Add(Me.lbl25Rows)
        Me.Panel1.Controls.Add(Me.btnRefCounts)
        Me.Panel1.Controls.Add(Me.dgFailCounts)
        Me.Panel1.Location = New System.Drawing.Point(7, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(706, 520)
        Me.Panel1.TabIndex = 0
        '
        'lblHeading
        '
        Me.lblHeading.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeading.Location = New System.Drawing.Point(147, 14)
        Me.lblHeading.Name = "lblHeading"
        Me.lblHeading.Size = New System.Drawing.Size(406, 28)
        Me.lblHeading.TabIndex = 8
        Me.lblHeading.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'dgDEVParticipants
        '
        Me.dgDEVParticipants.DataMember = ""
        Me.dgDEVParticipants.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.dgDEVParticipants.Location = New System.Drawing.Point(0, 69)
        Me.dgDEVParticipants.Name = "dgDEVParticipants"
        Me.dgDEVParticipants.ReadOnly = True
        Me.dgDEVParticipants.Size = New System.Drawing.Size(700, 347)
        Me.dgDEVParticipants.TabIndex = 0
        '
        'btnRefreshSample
        '
        Me.btnRefreshSample.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnRefreshSample.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnRefreshSample.Location = New System.Drawing.Point(600, 49)
        Me.btnRefreshSample.Name = "btnRefreshSample"
        Me.btnRefreshSample.Size = New System.Drawing.Size(93, 19)
        Me.btnRefreshSample.TabIndex = 7
        Me.btnRefreshSample.Text = "Refresh Sample"
        Me.btnRefreshSample.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTotRecords
        '
        Me.lblTotRecords.Location = New System.Drawing.Point(247, 55)
        Me.lblTotRecords.Name = "lblTotRecords"
        Me.lblTotRecords.Size = New System.Drawing.Size(40, 17)
        Me.lblTotRecords.TabIndex = 6
        Me.lblTotRecords.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblRowsValidated
        '
        Me.lblRowsValidated.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRowsValidated.Location = New System.Drawing.Point(312, 55)
        Me.lblRowsValidated.Name = "lblRowsValidated"
        Me.lblRowsValidated.Size = New System.Drawing.Size(48, 17)
        Me.lblRowsValidated.TabIndex = 5
        Me.lblRowsValidated.Text = "0"
        Me.lblRowsValidated.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblNumSample
        '
        Me.lblNumSample.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNumSample.Location = New System.Drawing.Point(7, 55)
        Me.lblNumSample.Name = "lblNumSample"
        Me.lblNumSample.Size = New System.Drawing.Size(247, 17)
        Me.lblNumSample.TabIndex = 4
        Me.lblNumSample.Text = "Number of Records in Sample: "
        Me.lblNumSample.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl25Rows
        '
        Me.lbl25Rows.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl25Rows.Location = New System.Drawing.Point(360, 55)
        Me.lbl25Rows.Name = "lbl25Rows"
        Me.lbl25Rows.Size = New System.Drawing.Size(176, 17)
        Me.lbl25Rows.TabIndex = 3
        Me.lbl25Rows.Text = "of 25 Records Validated"
        Me.lbl25Rows.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnRefCounts
        '
        Me.btnRefCounts.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnRefCounts.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRefCounts.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnRefCounts.Location = New System.Drawing.Point(648, 424)
        Me.btnRefCounts.Name = "btnRefCounts"
        Me.btnRefCounts.Size = New System.Drawing.Size(55, 48)
        Me.btnRefCounts.TabIndex = 2
        Me.btnRefCounts.Text = "Refresh  Counts"
        Me.btnRefCounts.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dgFailCounts
        '
        Me.dgFailCounts.DataMember = ""
        Me.dgFailCounts.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.dgFailCounts.Location = New System.Drawing.Point(0, 424)
        Me.dgFailCounts.Name = "dgFailCounts"
        Me.dgFailCounts.ReadOnly = True
        Me.dgFailCounts.Size = New System.Drawing.Size(640, 87)
        Me.dgFailCounts.TabIndex = 1
        '
        'pnlDetail
        '
        Me.pnlDetail.Controls.Add(Me.btnWriteXML)
        Me.pnlDetail.Controls.Add(Me.gbxExceptions)
        Me.pnlDetail.Controls.Add(Me.txtUserField2)
        Me.pnlDetail.Controls.Add(Me.txtUserField1)
        Me.pnlDetail.Controls.Add(Me.lblUserField2)
        Me.pnlDetail.Controls.Add(Me.lblUserField1)
        Me.pnlDetail.Controls.Add(Me.txtCaseManager)
        Me.pnlDetail.Controls.Add(Me.lblCaseManager)
        Me.pnlDetail.Controls.Add(Me.lblValidated)
        Me.pnlDetail.Controls.Add(Me.lblIsValidated)
        Me.pnlDetail.Controls.Add(Me.btnPrint)
        Me.pnlDetail.Controls.Add(Me.lblParticipantID)
        Me.pnlDetail.Controls.Add(Me.btnSave)
        Me.pnlDetail.Controls.Add(Me.btnLast)
        Me.pnlDetail.Controls.Add(Me.btnNext)
        Me.pnlDetail.Controls.Add(Me.txtRowNum)
        Me.pnlDetail.Controls.Add(Me.btnPrev)
        Me.pnlDetail.Controls.Add(Me.btnFirst)
        Me.pnlDetail.Controls.Add(Me.txtOfficeName)
        Me.pnlDetail.Controls.Add(Me.txtWIBName)
        Me.pnlDetail.Controls.Add(Me.lblOfficeName)
        Me.pnlDetail.Controls.Add(Me.lblWIBName)
        Me.pnlDetail.Controls.Add(Me.txtSSN)
        Me.pnlDetail.Controls.Add(Me.lblSSN)
        Me.pnlDetail.Controls.Add(Me.txtOBS)
        Me.pnlDetail.Controls.Add(Me.lblOBS)
        Me.pnlDetail.Controls.Add(Me.tcElements)
        Me.pnlDetail.Controls.Add(Me.btnExit)
        Me.pnlDetail.Location = New System.Drawing.Point(8, 16)
        Me.pnlDetail.Name = "pnlDetail"
        Me.pnlDetail.Size = New System.Drawing.Size(688, 480)
        Me.pnlDetail.TabIndex = 1
        '
        'btnWriteXML
        '
        Me.btnWriteXML.BackColor = System.Drawing.SystemColors.ControlLight
        Me.btnWriteXML.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnWriteXML.Location = New System.Drawing.Point(7, 444)
        Me.btnWriteXML.Name = "btnWriteXML"
        Me.btnWriteXML.Size = New System.Drawing.Size(87, 30)
        Me.btnWriteXML.TabIndex = 28
        Me.btnWriteXML.Text = "Write XML"
        Me.btnWriteXML.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'gbxExceptions
        '
        Me.gbxExceptions.Controls.Add(Me.ChkBxMsngRec)
        Me.gbxExceptions.Controls.Add(Me.ChkBxInvRec)
        Me.gbxExceptions.Controls.Add(Me.chkBxLocate)
        Me.gbxExceptions.Controls.Add(Me.chkBxSSN)
        Me.gbxExceptions.Location = New System.Drawing.Point(527, 7)
        Me.gbxExceptions.Name = "gbxExceptions"
        Me.gbxExceptions.Size = New System.Drawing.Size(153, 90)
        Me.gbxExceptions.TabIndex = 27
        Me.gbxExceptions.TabStop = False
        Me.gbxExceptions.Text = "Exceptions"
        '
        'ChkBxMsngRec
        '
        Me.ChkBxMsngRec.Location = New System.Drawing.Point(80, 56)
        Me.ChkBxMsngRec.Name = "ChkBxMsngRec"
        Me.ChkBxMsngRec.Size = New System.Drawing.Size(64, 32)
        Me.ChkBxMsngRec.TabIndex = 3
        Me.ChkBxMsngRec.Text = "Missing Record"
        '
        'ChkBxInvRec
        '
        Me.ChkBxInvRec.Location = New System.Drawing.Point(7, 56)
        Me.ChkBxInvRec.Name = "ChkBxInvRec"
        Me.ChkBxInvRec.Size = New System.Drawing.Size(73, 32)
        Me.ChkBxInvRec.TabIndex = 2
        Me.ChkBxInvRec.Text = "Invalid Record"
        '
        'chkBxLocate
        '
        Me.chkBxLocate.Location = New System.Drawing.Point(80, 16)
        Me.chkBxLocate.Name = "chkBxLocate"
        Me.chkBxLocate.Size = New System.Drawing.Size(72, 32)
        Me.chkBxLocate.TabIndex = 1
        Me.chkBxLocate.Text = "Unable to locate"
        '
        'chkBxSSN
        '
        Me.chkBxSSN.Location = New System.Drawing.Point(7, 16)
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()
        Me.InitializeComponentPart6()
        Me.InitializeComponentPart7()
        Me.InitializeComponentPart8()
        Me.InitializeComponentPart9()
        Me.InitializeComponentPart10()
    End Sub

End Class
