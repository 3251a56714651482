Partial Public Class frmWIADEVWorkSheet
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents TextBox52 As System.Windows.Forms.TextBox
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents TextBox51 As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents TextBox15 As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents TextBox14 As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents TextBox13 As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TextBox12 As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TextBox11 As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox61 As System.Windows.Forms.TextBox
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents TextBox62 As System.Windows.Forms.TextBox
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents TextBox63 As System.Windows.Forms.TextBox
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents TextBox64 As System.Windows.Forms.TextBox
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents TextBox65 As System.Windows.Forms.TextBox
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents TextBox66 As System.Windows.Forms.TextBox
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents TextBox67 As System.Windows.Forms.TextBox
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents TextBox68 As System.Windows.Forms.TextBox
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents TextBox69 As System.Windows.Forms.TextBox
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents TextBox70 As System.Windows.Forms.TextBox
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents TextBox71 As System.Windows.Forms.TextBox
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents TextBox72 As System.Windows.Forms.TextBox
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents TextBox73 As System.Windows.Forms.TextBox
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents TextBox74 As System.Windows.Forms.TextBox
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents TextBox75 As System.Windows.Forms.TextBox
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents ComboBox15 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox14 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox13 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox12 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox11 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox10 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox9 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox8 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox7 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox6 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox5 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox51 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox52 As System.Windows.Forms.ComboBox
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents txtOfficeName As System.Windows.Forms.TextBox
    ''' <summary>
    ''' The declaration order of the TabPage fields has no effect on the tabs; TabPage3 is declared
    ''' before TabPage2. Tab order comes only from the order in which pages sit in
    ''' tcElements.TabPages.
    ''' </summary>
    Friend WithEvents tcElements As System.Windows.Forms.TabControl
    Friend WithEvents ComboBox61 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox62 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox63 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox64 As System.Windows.Forms.ComboBox
    Friend WithEvents pnlDetail As System.Windows.Forms.Panel
    Friend WithEvents ComboBox65 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox66 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox67 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox68 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox69 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox70 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox71 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox72 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox73 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox74 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox75 As System.Windows.Forms.ComboBox
    Friend WithEvents txtWIBName As System.Windows.Forms.TextBox
    Friend WithEvents lblRepVal1 As System.Windows.Forms.Label
    Friend WithEvents lblValInd1 As System.Windows.Forms.Label
    Friend WithEvents lblDataElem1 As System.Windows.Forms.Label
    Friend WithEvents lblValInd4 As System.Windows.Forms.Label
    Friend WithEvents lblRepVal4 As System.Windows.Forms.Label
    Friend WithEvents lblDataElem4 As System.Windows.Forms.Label
    Friend WithEvents lblValInd3 As System.Windows.Forms.Label
    Friend WithEvents lblRepVal3 As System.Windows.Forms.Label
    Friend WithEvents lblOfficeName As System.Windows.Forms.Label
    Friend WithEvents lblDataElem3 As System.Windows.Forms.Label
    Friend WithEvents lblRepVal5 As System.Windows.Forms.Label
    Friend WithEvents lblDataElem5 As System.Windows.Forms.Label
    Friend WithEvents btnFirst As System.Windows.Forms.Button
    Friend WithEvents btnPrev As System.Windows.Forms.Button
    ''' <summary>
    ''' Text is a string, so turning it into a row number has to cope with empty, non-numeric and
    ''' out-of-range entries. Integer.TryParse returns False on "" and on "abc" instead of throwing.
    ''' </summary>
    Friend WithEvents txtRowNum As System.Windows.Forms.TextBox
    Friend WithEvents btnNext As System.Windows.Forms.Button
    Friend WithEvents btnLast As System.Windows.Forms.Button
    Friend WithEvents lblWIBName As System.Windows.Forms.Label
    Friend WithEvents Label1_ID As System.Windows.Forms.Label
    Friend WithEvents Label2_ID As System.Windows.Forms.Label
    Friend WithEvents Label3_ID As System.Windows.Forms.Label
    Friend WithEvents Label4_ID As System.Windows.Forms.Label
    Friend WithEvents Label8_ID As System.Windows.Forms.Label
    Friend WithEvents Label7_ID As System.Windows.Forms.Label
    Friend WithEvents txtSSN As System.Windows.Forms.TextBox
    Friend WithEvents Label6_ID As System.Windows.Forms.Label
    Friend WithEvents Label5_ID As System.Windows.Forms.Label
    Friend WithEvents Label15_ID As System.Windows.Forms.Label
    Friend WithEvents Label14_ID As System.Windows.Forms.Label
    Friend WithEvents Label13_ID As System.Windows.Forms.Label
    Friend WithEvents Label12_ID As System.Windows.Forms.Label
    Friend WithEvents lblSSN As System.Windows.Forms.Label
    Friend WithEvents Label11_ID As System.Windows.Forms.Label
    Friend WithEvents Label10_ID As System.Windows.Forms.Label
    Friend WithEvents Label9_ID As System.Windows.Forms.Label
    Friend WithEvents txtOBS As System.Windows.Forms.TextBox
    Friend WithEvents lblOBS As System.Windows.Forms.Label
    ''' <summary>
    ''' This is the older DataGrid control, not DataGridView. Its position is read through
    ''' CurrentRowIndex and the form's BindingContext, and it has no CurrentRow or SelectedRows
    ''' members.
    ''' </summary>
    Friend WithEvents dgDEVParticipants As System.Windows.Forms.DataGrid
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents Label51_ID As System.Windows.Forms.Label
    Friend WithEvents Label52_ID As System.Windows.Forms.Label
    Friend WithEvents Label75_ID As System.Windows.Forms.Label
    Friend WithEvents Label74_ID As System.Windows.Forms.Label
    Friend WithEvents Label73_ID As System.Windows.Forms.Label
    Friend WithEvents Label72_ID As System.Windows.Forms.Label
    Friend WithEvents Label71_ID As System.Windows.Forms.Label
    Friend WithEvents Label70_ID As System.Windows.Forms.Label
    Friend WithEvents Label69_ID As System.Windows.Forms.Label
    Friend WithEvents Label68_ID As System.Windows.Forms.Label
    Friend WithEvents Label67_ID As System.Windows.Forms.Label
    Friend WithEvents Label66_ID As System.Windows.Forms.Label
    Friend WithEvents Label65_ID As System.Windows.Forms.Label
    Friend WithEvents Label64_ID As System.Windows.Forms.Label
    Friend WithEvents Label63_ID As System.Windows.Forms.Label
    Friend WithEvents Label62_ID As System.Windows.Forms.Label
    Friend WithEvents Label61_ID As System.Windows.Forms.Label
    Friend WithEvents lblParticipantID As System.Windows.Forms.Label
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents lblIsValidated As System.Windows.Forms.Label
    Friend WithEvents btnRefCounts As System.Windows.Forms.Button
    ''' <summary>
    ''' Same legacy DataGrid type as dgDEVParticipants, so the same CurrentRowIndex and
    ''' BindingContext rules apply.
    ''' </summary>
    Friend WithEvents dgFailCounts As System.Windows.Forms.DataGrid
    Friend WithEvents lblValidated As System.Windows.Forms.Label
    Friend WithEvents lblNumSample As System.Windows.Forms.Label
    Friend WithEvents lbl25Rows As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnSave As System.Windows.Forms.Button

    ''' <summary>
    ''' This field is Nothing until something assigns it. A Dispose override that calls
    ''' components.Dispose() must test for Nothing first.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' String fields start as Nothing. VB's = operator treats Nothing and "" as equal, but calling
    ''' .Length or .Trim on Nothing throws NullReferenceException.
    ''' </summary>
    Private strFileDir As String
    Private strFileName As String
    ''' <summary>
    ''' 30 + 30 + 15 = 75, so the three page sizes below add up to TOTAL_ELEMENTS. Change one of the
    ''' four constants and the others must change with it, or the pages will no longer account for
    ''' every element.
    ''' </summary>
    Private Const TOTAL_ELEMENTS As Integer = 75
    ''' <summary>
    ''' If the pages are filled in order, they start at element offsets 0, 30 and 60: 0 + 30 = 30,
    ''' 30 + 30 = 60, 60 + 15 = 75. Resizing page 1 moves the start of both later pages.
    ''' </summary>
    Private Const NUM_OF_ELEMENTS_PAGE1 As Integer = 30
    Private Const NUM_OF_ELEMENTS_PAGE2 As Integer = 30
    ''' <summary>
    ''' Page 3 holds the remainder. With 75 elements and 30 on each of the first two pages, 75 - 30
    ''' - 30 = 15.
    ''' </summary>
    Private Const NUM_OF_ELEMENTS_PAGE3 As Integer = 15
    ''' <summary>
    ''' Both counters start at 0 until they are loaded. With intCurrRow = 0 and intTotalRows = 0, a
    ''' bound test such as intCurrRow &lt; intTotalRows is False, so a range check written that way
    ''' lets no row through.
    ''' </summary>
    Private intCurrRow As Integer
    Private intTotalRows As Integer
    ''' <summary>
    ''' Starts at 0. If it reaches an ADO.NET command's CommandTimeout unchanged, 0 means wait with
    ''' no limit, and a negative value throws ArgumentException.
    ''' </summary>
    Private intCommandTimeout As Integer
    Private strFSAbbrv As String
    ''' <summary>
    ''' Boolean fields start as False. VB identifiers ignore case, so a local or parameter named
    ''' isValidate would hide this field inside its method.
    ''' </summary>
    Private IsValidate As Boolean
    ''' <summary>
    ''' Starts as Nothing. File.Create and XmlWriter.Create throw ArgumentNullException when given a
    ''' Nothing path, so this must be set before any write.
    ''' </summary>
    Private strXMLFileName As String
    Private isSummary As Boolean
    ''' <summary>
    ''' TabPage is a reference type, so this field points at a live page object rather than holding
    ''' a copy of it. It is Nothing until assigned, and reading members through it before then
    ''' throws NullReferenceException.
    ''' </summary>
    Private currTP As System.Windows.Forms.TabPage
    ''' <summary>
    ''' Starts as False, like the other Boolean fields here.
    ''' </summary>
    Private blnExit As Boolean
    Private buttonPress As Boolean
    ''' <summary>
    ''' Starts as Nothing. Because VB's = treats Nothing and "" as equal, a test like sortColName =
    ''' "" cannot tell an unset column from one that was cleared.
    ''' </summary>
    Private sortColName As String

End Class
