Option Strict Off
Option Explicit On 
Imports System.Data.OleDb
Imports Microsoft.Practices.EnterpriseLibrary.Data
Imports Microsoft.Practices.EnterpriseLibrary.Common
Partial Public Class frmDEVWorkSheet
    Inherits System.Windows.Forms.Form
#Region " Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmDEVWorkSheet))
		Me.Panel1 = New System.Windows.Forms.Panel
		Me.btnRefreshSample = New System.Windows.Forms.Button
		Me.lblTotRecords = New System.Windows.Forms.Label
		Me.lblRowsValidated = New System.Windows.Forms.Label
		Me.lblNumSample = New System.Windows.Forms.Label
		Me.lbl25Rows = New System.Windows.Forms.Label
		Me.btnRefCounts = New System.Windows.Forms.Button
		Me.dgFailCounts = New System.Windows.Forms.DataGrid
		Me.dgDEVParticipants = New System.Windows.Forms.DataGrid
		Me.pnlDetail = New System.Windows.Forms.Panel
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
		Me.Label30_seq = New System.Windows.Forms.Label
		Me.Label29_seq = New System.Windows.Forms.Label
		Me.Label28_seq = New System.Windows.Forms.Label
		Me.Label27_seq = New System.Windows.Forms.Label
		Me.Label26_seq = New System.Windows.Forms.Label
		Me.Label25_seq = New System.Windows.Forms.Label
		Me.Label24_seq = New System.Windows.Forms.Label
		Me.Label23_seq = New System.Windows.Forms.Label
		Me.Label22_seq = New System.Windows.Forms.Label
		Me.Label21_seq = New System.Windows.Forms.Label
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
		Me.Label30_ID = New System.Windows.Forms.Label
		Me.Label29_ID = New System.Windows.Forms.Label
		Me.Label28_ID = New System.Windows.Forms.Label
		Me.Label27_ID = New System.Windows.Forms.Label
		Me.Label26_ID = New System.Windows.Forms.Label
		Me.Label25_ID = New System.Windows.Forms.Label
		Me.Label24_ID = New System.Windows.Forms.Label
		Me.Label23_ID = New System.Windows.Forms.Label
		Me.Label22_ID = New System.Windows.Forms.Label
		Me.Label21_ID = New System.Windows.Forms.Label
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
		Me.ComboBox26 = New System.Windows.Forms.ComboBox
		Me.TextBox26 = New System.Windows.Forms.TextBox
		Me.Label26 = New System.Windows.Forms.Label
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
		Me.Label60_seq = New System.Windows.Forms.Label
		Me.Label59_seq = New System.Windows.Forms.Label
		Me.Label58_seq = New System.Windows.Forms.Label
		Me.Label57_seq = New System.Windows.Forms.Label
		Me.Label56_seq = New System.Windows.Forms.Label
		Me.Label55_seq = New System.Windows.Forms.Label
		Me.Label54_seq = New System.Windows.Forms.Label
		Me.Label53_seq = New System.Windows.Forms.Label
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
		Me.Label40_seq = New System.Windows.Forms.Label
		Me.Label39_seq = New System.Windows.Forms.Label
		Me.Label38_seq = New System.Windows.Forms.Label
		Me.Label37_seq = New System.Windows.Forms.Label
		Me.Label36_seq = New System.Windows.Forms.Label
		Me.Label35_seq = New System.Windows.Forms.Label
		Me.Label34_seq = New System.Windows.Forms.Label
		Me.Label33_seq = New System.Windows.Forms.Label
		Me.Label32_seq = New System.Windows.Forms.Label
		Me.Label31_seq = New System.Windows.Forms.Label
		Me.Label60_ID = New System.Windows.Forms.Label
		Me.Label59_ID = New System.Windows.Forms.Label
		Me.Label58_ID = New System.Windows.Forms.Label
		Me.Label57_ID = New System.Windows.Forms.Label
		Me.Label56_ID = New System.Windows.Forms.Label
		Me.Label55_ID = New System.Windows.Forms.Label
		Me.Label54_ID = New System.Windows.Forms.Label
		Me.Label53_ID = New System.Windows.Forms.Label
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
		Me.Label40_ID = New System.Windows.Forms.Label
		Me.Label39_ID = New System.Windows.Forms.Label
		Me.Label38_ID = New System.Windows.Forms.Label
		Me.Label37_ID = New System.Windows.Forms.Label
		Me.Label36_ID = New System.Windows.Forms.Label
		Me.Label35_ID = New System.Windows.Forms.Label
		Me.Label34_ID = New System.Windows.Forms.Label
		Me.Label33_ID = New System.Windows.Forms.Label
		Me.Label32_ID = New System.Windows.Forms.Label
		Me.Label31_ID = New System.Windows.Forms.Label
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
		Me.ComboBox53 = New System.Windows.Forms.ComboBox
		Me.TextBox53 = New System.Windows.Forms.TextBox
		Me.Label53 = New System.Windows.Forms.Label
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
		Me.ComboBox40 = New System.Windows.Forms.ComboBox
		Me.TextBox40 = New System.Windows.Forms.TextBox
		Me.Label40 = New System.Windows.Forms.Label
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
		Me.TabPage3 = New System.Windows.Forms.TabPage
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
		Me.lblComments = New System.Windows.Forms.Label
		Me.lblValInd = New System.Windows.Forms.Label
		Me.lblRepVal5 = New System.Windows.Forms.Label
		Me.lblDataElem5 = New System.Windows.Forms.Label
		Me.txtRecordComments = New System.Windows.Forms.TextBox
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
		Me.btnExit = New System.Windows.Forms.Button
		Me.Panel1.SuspendLayout()
		CType(Me.dgFailCounts, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.dgDEVParticipants, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.pnlDetail.SuspendLayout()
		Me.tcElements.SuspendLayout()
		Me.TabPage1.SuspendLayout()
		Me.TabPage2.SuspendLayout()
		Me.TabPage3.SuspendLayout()
		Me.SuspendLayout()
		'
		'Panel1
		'
		Me.Panel1.Controls.Add(Me.btnRefreshSample)
		Me.Panel1.Controls.Add(Me.lblTotRecords)
		Me.Panel1.Controls.Add(Me.lblRowsValidated)
		Me.Panel1.Controls.Add(Me.lblNumSample)
		Me.Panel1.Controls.Add(Me.lbl25Rows)
		Me.Panel1.Controls.Add(Me.btnRefCounts)
		Me.Panel1.Controls.Add(Me.dgFailCounts)
		Me.Panel1.Controls.Add(Me.dgDEVParticipants)
		Me.Panel1.Location = New System.Drawing.Point(16, 0)
		Me.Panel1.Name = "Panel1"
		Me.Panel1.Size = New System.Drawing.Size(800, 592)
		Me.Panel1.TabIndex = 0
		'
		'btnRefreshSample
		'
		Me.btnRefreshSample.FlatStyle = System.Windows.Forms.FlatStyle.Popup
		Me.btnRefreshSample.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.btnRefreshSample.Location = New System.Drawing.Point(688, 0)
		Me.btnRefreshSample.Name = "btnRefreshSample"
		Me.btnRefreshSample.Size = New System.Drawing.Size(112, 32)
		Me.btnRefreshSample.TabIndex = 7
		Me.btnRefreshSample.Text = "Refresh Sample"
		Me.btnRefreshSample.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'lblTotRecords
		'
		Me.lblTotRecords.Location = New System.Drawing.Point(256, 8)
		Me.lblTotRecords.Name = "lblTotRecords"
		Me.lblTotRecords.Size = New System.Drawing.Size(40, 16)
		Me.lblTotRecords.TabIndex = 6
		Me.lblTotRecords.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'lblRowsValidated
		'
		Me.lblRowsValidated.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblRowsValidated.Location = New System.Drawing.Point(400, 8)
		Me.lblRowsValidated.Name = "lblRowsValidated"
		Me.lblRowsValidated.Size = New System.Drawing.Size(24, 16)
		Me.lblRowsValidated.TabIndex = 5
		Me.lblRowsValidated.Text = "0"
		Me.lblRowsValidated.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'lblNumSample
		'
		Me.lblNumSample.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblNumSample.Location = New System.Drawing.Point(8, 8)
		Me.lblNumSample.Name = "lblNumSample"
		Me.lblNumSample.Size = New System.Drawing.Size(248, 16)
		Me.lblNumSample.TabIndex = 4
		Me.lblNumSample.Text = "Number of Records in Sample: "
		Me.lblNumSample.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'lbl25Rows
		'
		Me.lbl25Rows.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lbl25Rows.Location = New System.Drawing.Point(424, 8)
		Me.lbl25Rows.Name = "lbl25Rows"
		Me.lbl25Rows.Size = New System.Drawing.Size(176, 16)
		Me.lbl25Rows.TabIndex = 3
		Me.lbl25Rows.Text = "of 25 Records Validated"
		Me.lbl25Rows.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'btnRefCounts
		'
		Me.btnRefCounts.FlatStyle = System.Windows.Forms.FlatStyle.Popup
		Me.btnRefCounts.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.btnRefCounts.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.btnRefCounts.Location = New System.Drawing.Point(712, 504)
		Me.btnRefCounts.Name = "btnRefCounts"
		Me.btnRefCounts.Size = New System.Drawing.Size(88, 48)
		Me.btnRefCounts.TabIndex = 2
		Me.btnRefCounts.Text = "Refresh  Counts"
		Me.btnRefCounts.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'dgFailCounts
		'
		Me.dgFailCounts.DataMember = ""
		Me.dgFailCounts.HeaderForeColor = System.Drawing.SystemColors.ControlText
		Me.dgFailCounts.Location = New System.Drawing.Point(0, 480)
		Me.dgFailCounts.Name = "dgFailCounts"
		Me.dgFailCounts.Size = New System.Drawing.Size(704, 88)
		Me.dgFailCounts.TabIndex = 1
		'
		'dgDEVParticipants
		'
		Me.dgDEVParticipants.DataMember = ""
		Me.dgDEVParticipants.HeaderForeColor = System.Drawing.SystemColors.ControlText
		Me.dgDEVParticipants.Location = New System.Drawing.Point(0, 32)
		Me.dgDEVParticipants.Name = "dgDEVParticipants"
		Me.dgDEVParticipants.ReadOnly = True
		Me.dgDEVParticipants.Size = New System.Drawing.Size(808, 448)
		Me.dgDEVParticipants.TabIndex = 0
		'
		'pnlDetail
		'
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
		Me.pnlDetail.Size = New System.Drawing.Size(808, 568)
		Me.pnlDetail.TabIndex = 1
		'
		'txtUserField2
		'
		Me.txtUserField2.Enabled = False
		Me.txtUserField2.Location = New System.Drawing.Point(632, 32)
		Me.txtUserField2.MaxLength = 100
		Me.txtUserField2.Name = "txtUserField2"
		Me.txtUserField2.Size = New System.Drawing.Size(168, 20)
		Me.txtUserField2.TabIndex = 26
		Me.txtUserField2.Text = ""
		'
		'txtUserField1
		'
		Me.txtUserField1.Enabled = False
		Me.txtUserField1.Location = New System.Drawing.Point(632, 8)
		Me.txtUserField1.MaxLength = 100
		Me.txtUserField1.Name = "txtUserField1"
		Me.txtUserField1.Size = New System.Drawing.Size(168, 20)
		Me.txtUserField1.TabIndex = 25
		Me.txtUserField1.Text = ""
		'
		'lblUserField2
		'
		Me.lblUserField2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblUserField2.Location = New System.Drawing.Point(536, 32)
		Me.lblUserField2.Name = "lblUserField2"
		Me.lblUserField2.Size = New System.Drawing.Size(88, 23)
		Me.lblUserField2.TabIndex = 24
		Me.lblUserField2.Text = "User Field 2"
		'
		'lblUserField1
		'
		Me.lblUserField1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblUserField1.Location = New System.Drawing.Point(536, 8)
		Me.lblUserField1.Name = "lblUserField1"
		Me.lblUserField1.Size = New System.Drawing.Size(88, 23)
		Me.lblUserField1.TabIndex = 23
		Me.lblUserField1.Text = "User Field 1"
		'
		'txtCaseManager
		'
		Me.txtCaseManager.Enabled = False
		Me.txtCaseManager.Location = New System.Drawing.Point(88, 32)
		Me.txtCaseManager.MaxLength = 100
		Me.txtCaseManager.Name = "txtCaseManager"
		Me.txtCaseManager.Size = New System.Drawing.Size(136, 20)
		Me.txtCaseManager.TabIndex = 22
		Me.txtCaseManager.Text = ""
		'
		'lblCaseManager
		'
		Me.lblCaseManager.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblCaseManager.Location = New System.Drawing.Point(8, 32)
		Me.lblCaseManager.Name = "lblCaseManager"
		Me.lblCaseManager.Size = New System.Drawing.Size(64, 32)
		Me.lblCaseManager.TabIndex = 21
		Me.lblCaseManager.Text = "Case Manager"
		'
		'lblValidated
		'
		Me.lblValidated.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblValidated.ForeColor = System.Drawing.Color.Blue
		Me.lblValidated.Location = New System.Drawing.Point(616, 64)
		Me.lblValidated.Name = "lblValidated"
		Me.lblValidated.Size = New System.Drawing.Size(184, 16)
		Me.lblValidated.TabIndex = 20
		Me.lblValidated.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'lblIsValidated
		'
		Me.lblIsValidated.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblIsValidated.Location = New System.Drawing.Point(80, 64)
		Me.lblIsValidated.Name = "lblIsValidated"
		Me.lblIsValidated.Size = New System.Drawing.Size(56, 16)
		Me.lblIsValidated.TabIndex = 19
		Me.lblIsValidated.Text = "IsValidated"
		Me.lblIsValidated.Visible = False
		'
		'btnPrint
		'
		Me.btnPrint.BackColor = System.Drawing.SystemColors.ControlLight
		Me.btnPrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.btnPrint.Image = CType(resources.GetObject("btnPrint.Image"), System.Drawing.Image)
		Me.btnPrint.Location = New System.Drawing.Point(280, 536)
		Me.btnPrint.Name = "btnPrint"
		Me.btnPrint.Size = New System.Drawing.Size(96, 32)
		Me.btnPrint.TabIndex = 18
		'
		'lblParticipantID
		'
		Me.lblParticipantID.Location = New System.Drawing.Point(136, 64)
		Me.lblParticipantID.Name = "lblParticipantID"
		Me.lblParticipantID.Size = New System.Drawing.Size(40, 16)
		Me.lblParticipantID.TabIndex = 17
		Me.lblParticipantID.Text = "ParticipantID"
		Me.lblParticipantID.Visible = False
		'
		'btnSave
		'
		Me.btnSave.BackColor = System.Drawing.SystemColors.ControlLight
		Me.btnSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.btnSave.Image = CType(resources.GetObject("btnSave.Image"), System.Drawing.Image)
		Me.btnSave.Location = New System.Drawing.Point(184, 536)
		Me.btnSave.Name = "btnSave"
		Me.btnSave.Size = New System.Drawing.Size(96, 32)
		Me.btnSave.TabIndex = 16
		'
		'btnLast
		'
		Me.btnLast.BackColor = System.Drawing.SystemColors.ControlLightLight
		Me.btnLast.Image = CType(resources.GetObject("btnLast.Image"), System.Drawing.Image)
		Me.btnLast.Location = New System.Drawing.Point(744, 544)
		Me.btnLast.Name = "btnLast"
		Me.btnLast.Size = New System.Drawing.Size(32, 24)
		Me.btnLast.TabIndex = NUM_OF_ELEMENTS_PAGE3
		'
		'btnNext
		'
		Me.btnNext.BackColor = System.Drawing.SystemColors.ControlLightLight
		Me.btnNext.Image = CType(resources.GetObject("btnNext.Image"), System.Drawing.Image)
		Me.btnNext.Location = New System.Drawing.Point(712, 544)
		Me.btnNext.Name = "btnNext"
		Me.btnNext.Size = New System.Drawing.Size(32, 24)
		Me.btnNext.TabIndex = 14
		'
		'txtRowNum
		'
		Me.txtRowNum.Location = New System.Drawing.Point(608, 544)
		Me.txtRowNum.Name = "txtRowNum"
		Me.txtRowNum.Size = New System.Drawing.Size(104, 20)
		Me.txtRowNum.TabIndex = 13
		Me.txtRowNum.Text = ""
		'
		'btnPrev
		'
		Me.btnPrev.BackColor = System.Drawing.SystemColors.ControlLightLight
		Me.btnPrev.Image = CType(resources.GetObject("btnPrev.Image"), System.Drawing.Image)
		Me.btnPrev.Location = New System.Drawing.Point(576, 544)
		Me.btnPrev.Name = "btnPrev"
		Me.btnPrev.Size = New System.Drawing.Size(32, 24)
		Me.btnPrev.TabIndex = 12
		'
		'btnFirst
		'
		Me.btnFirst.BackColor = System.Drawing.SystemColors.ControlLightLight
		Me.btnFirst.Image = CType(resources.GetObject("btnFirst.Image"), System.Drawing.Image)
		Me.btnFirst.Location = New System.Drawing.Point(544, 544)
		Me.btnFirst.Name = "btnFirst"
		Me.btnFirst.Size = New System.Drawing.Size(32, 24)
		Me.btnFirst.TabIndex = 11
		'
		'txtOfficeName
		'
		Me.txtOfficeName.Enabled = False
		Me.txtOfficeName.Location = New System.Drawing.Point(352, 32)
		Me.txtOfficeName.MaxLength = 100
		Me.txtOfficeName.Name = "txtOfficeName"
		Me.txtOfficeName.Size = New System.Drawing.Size(176, 20)
		Me.txtOfficeName.TabIndex = 10
		Me.txtOfficeName.Text = ""
		'
		'txtWIBName
		'
		Me.txtWIBName.Enabled = False
		Me.txtWIBName.Location = New System.Drawing.Point(352, 8)
		Me.txtWIBName.MaxLength = 100
		Me.txtWIBName.Name = "txtWIBName"
		Me.txtWIBName.Size = New System.Drawing.Size(176, 20)
		Me.txtWIBName.TabIndex = 9
		Me.txtWIBName.Text = ""
		'
		'lblOfficeName
		'
		Me.lblOfficeName.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblOfficeName.Location = New System.Drawing.Point(232, 32)
		Me.lblOfficeName.Name = "lblOfficeName"
		Me.lblOfficeName.TabIndex = 8
		Me.lblOfficeName.Text = "Office Name"
		'
		'lblWIBName
		'
		Me.lblWIBName.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblWIBName.Location = New System.Drawing.Point(232, 8)
		Me.lblWIBName.Name = "lblWIBName"
		Me.lblWIBName.TabIndex = 7
		Me.lblWIBName.Text = "WIB Name"
		'
		'txtSSN
		'
		Me.txtSSN.Enabled = False
		Me.txtSSN.Location = New System.Drawing.Point(272, 56)
		Me.txtSSN.Name = "txtSSN"
		Me.txtSSN.Size = New System.Drawing.Size(96, 20)
		Me.txtSSN.TabIndex = 6
		Me.txtSSN.Text = ""
		Me.txtSSN.Visible = False
		'
		'lblSSN
		'
		Me.lblSSN.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblSSN.Location = New System.Drawing.Point(192, 56)
		Me.lblSSN.Name = "lblSSN"
		Me.lblSSN.Size = New System.Drawing.Size(80, 32)
		Me.lblSSN.TabIndex = 5
		Me.lblSSN.Text = "Individual Identifier"
		Me.lblSSN.Visible = False
		'
		'txtOBS
		'
		Me.txtOBS.Enabled = False
		Me.txtOBS.Location = New System.Drawing.Point(88, 8)
		Me.txtOBS.Name = "txtOBS"
		Me.txtOBS.Size = New System.Drawing.Size(136, 20)
		Me.txtOBS.TabIndex = 4
		Me.txtOBS.Text = ""
		'
		'lblOBS
		'
		Me.lblOBS.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblOBS.Location = New System.Drawing.Point(8, 8)
		Me.lblOBS.Name = "lblOBS"
		Me.lblOBS.Size = New System.Drawing.Size(48, 23)
		Me.lblOBS.TabIndex = 3
		Me.lblOBS.Text = "OBS"
		'
		'tcElements
		'
		Me.tcElements.Controls.Add(Me.TabPage1)
		Me.tcElements.Controls.Add(Me.TabPage2)
		Me.tcElements.Controls.Add(Me.TabPage3)
		Me.tcElements.Location = New System.Drawing.Point(0, 88)
		Me.tcElements.Name = "tcElements"
		Me.tcElements.SelectedIndex = 0
		Me.tcElements.Size = New System.Drawing.Size(808, 440)
		Me.tcElements.TabIndex = 2
		'
		'TabPage1
		'
		Me.TabPage1.Controls.Add(Me.Label30_seq)
		Me.TabPage1.Controls.Add(Me.Label29_seq)
		Me.TabPage1.Controls.Add(Me.Label28_seq)
		Me.TabPage1.Controls.Add(Me.Label27_seq)
		Me.TabPage1.Controls.Add(Me.Label26_seq)
		Me.TabPage1.Controls.Add(Me.Label25_seq)
		Me.TabPage1.Controls.Add(Me.Label24_seq)
		Me.TabPage1.Controls.Add(Me.Label23_seq)
		Me.TabPage1.Controls.Add(Me.Label22_seq)
		Me.TabPage1.Controls.Add(Me.Label21_seq)
		Me.TabPage1.Controls.Add(Me.Label20_seq)
		Me.TabPage1.Controls.Add(Me.Label19_seq)
		Me.TabPage1.Controls.Add(Me.Label18_seq)
		Me.TabPage1.Controls.Add(Me.Label17_seq)
		Me.TabPage1.Controls.Add(Me.Label16_seq)
		Me.TabPage1.Controls.Add(Me.Label15_seq)
		Me.TabPage1.Controls.Add(Me.Label14_seq)
		Me.TabPage1.Controls.Add(Me.Label13_seq)
		Me.TabPage1.Controls.Add(Me.Label12_seq)
		Me.TabPage1.Controls.Add(Me.Label11_seq)
		Me.TabPage1.Controls.Add(Me.Label10_seq)
		Me.TabPage1.Controls.Add(Me.Label9_seq)
		Me.TabPage1.Controls.Add(Me.Label8_seq)
		Me.TabPage1.Controls.Add(Me.Label7_seq)
		Me.TabPage1.Controls.Add(Me.Label6_seq)
		Me.TabPage1.Controls.Add(Me.Label5_seq)
		Me.TabPage1.Controls.Add(Me.Label4_seq)
		Me.TabPage1.Controls.Add(Me.Label3_seq)
		Me.TabPage1.Controls.Add(Me.Label2_seq)
		Me.TabPage1.Controls.Add(Me.Label1_seq)
		Me.TabPage1.Controls.Add(Me.Label30_ID)
		Me.TabPage1.Controls.Add(Me.Label29_ID)
		Me.TabPage1.Controls.Add(Me.Label28_ID)
		Me.TabPage1.Controls.Add(Me.Label27_ID)
		Me.TabPage1.Controls.Add(Me.Label26_ID)
		Me.TabPage1.Controls.Add(Me.Label25_ID)
		Me.TabPage1.Controls.Add(Me.Label24_ID)
		Me.TabPage1.Controls.Add(Me.Label23_ID)
		Me.TabPage1.Controls.Add(Me.Label22_ID)
		Me.TabPage1.Controls.Add(Me.Label21_ID)
		Me.TabPage1.Controls.Add(Me.Label20_ID)
		Me.TabPage1.Controls.Add(Me.Label19_ID)
		Me.TabPage1.Controls.Add(Me.Label18_ID)
		Me.TabPage1.Controls.Add(Me.Label17_ID)
		Me.TabPage1.Controls.Add(Me.Label16_ID)
		Me.TabPage1.Controls.Add(Me.Label15_ID)
		Me.TabPage1.Controls.Add(Me.Label14_ID)
		Me.TabPage1.Controls.Add(Me.Label13_ID)
		Me.TabPage1.Controls.Add(Me.Label12_ID)
		Me.TabPage1.Controls.Add(Me.Label11_ID)
		Me.TabPage1.Controls.Add(Me.Label10_ID)
		Me.TabPage1.Controls.Add(Me.Label9_ID)
		Me.TabPage1.Controls.Add(Me.Label8_ID)
		Me.TabPage1.Controls.Add(Me.Label7_ID)
		Me.TabPage1.Controls.Add(Me.Label6_ID)
		Me.TabPage1.Controls.Add(Me.Label5_ID)
		Me.TabPage1.Controls.Add(Me.Label4_ID)
		Me.TabPage1.Controls.Add(Me.Label3_ID)
		Me.TabPage1.Controls.Add(Me.Label2_ID)
		Me.TabPage1.Controls.Add(Me.Label1_ID)
		Me.TabPage1.Controls.Add(Me.ComboBox15)
		Me.TabPage1.Controls.Add(Me.ComboBox14)
		Me.TabPage1.Controls.Add(Me.ComboBox13)
		Me.TabPage1.Controls.Add(Me.ComboBox12)
		Me.TabPage1.Controls.Add(Me.ComboBox11)
		Me.TabPage1.Controls.Add(Me.ComboBox10)
		Me.TabPage1.Controls.Add(Me.ComboBox9)
		Me.TabPage1.Controls.Add(Me.ComboBox8)
		Me.TabPage1.Controls.Add(Me.ComboBox7)
		Me.TabPage1.Controls.Add(Me.ComboBox6)
		Me.TabPage1.Controls.Add(Me.ComboBox5)
		Me.TabPage1.Controls.Add(Me.ComboBox4)
		Me.TabPage1.Controls.Add(Me.ComboBox3)
		Me.TabPage1.Controls.Add(Me.ComboBox2)
		Me.TabPage1.Controls.Add(Me.ComboBox1)
		Me.TabPage1.Controls.Add(Me.lblValInd2)
		Me.TabPage1.Controls.Add(Me.lblRepVal2)
		Me.TabPage1.Controls.Add(Me.lblDataElem2)
		Me.TabPage1.Controls.Add(Me.lblRepVal1)
		Me.TabPage1.Controls.Add(Me.ComboBox16)
		InitializeComponentPart2()
		InitializeComponentPart3()
		InitializeComponentPart4()
		InitializeComponentPart5()
		InitializeComponentPart6()
	End Sub

#End Region

End Class
