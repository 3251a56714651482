Imports System.Data.SqlClient
Imports Microsoft.Practices.EnterpriseLibrary
Imports Microsoft.Practices.EnterpriseLibrary.Configuration
Imports Microsoft.Practices.EnterpriseLibrary.Common
Imports Microsoft.Practices.EnterpriseLibrary.Data
Imports Microsoft.Practices.EnterpriseLibrary.Data.Sql
Imports CrystalDecisions.CrystalReports.Engine

Partial Public Class frmDEVWorkSheet
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each control field is declared Friend WithEvents. Code anywhere in the same assembly can
    ''' reach it, and any method in this class that names it in a Handles clause is wired to its
    ''' events automatically. Assigning a different object to the field moves those handlers to the
    ''' new object, and assigning Nothing detaches them.
    ''' </summary>
    Friend WithEvents TextBox60 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' The numbers in these field names do not follow declaration order. A control's place on
    ''' screen or in the tab order cannot be read from where its field sits in this list.
    ''' </summary>
    Friend WithEvents TextBox30 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Label fields are declared WithEvents too. A Label never takes keyboard focus, but an
    ''' ampersand in its Text marks a mnemonic key that moves focus to the next control in tab
    ''' order.
    ''' </summary>
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents TextBox29 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox31 As System.Windows.Forms.TextBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents TextBox28 As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents TextBox27 As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents TextBox26 As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents TextBox25 As System.Windows.Forms.TextBox
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents TextBox24 As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents TextBox23 As System.Windows.Forms.TextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents TextBox22 As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents TextBox21 As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents TextBox20 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox59 As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents TextBox19 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox61 As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents TextBox18 As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents TextBox32 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox17 As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents TextBox16 As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents TextBox15 As System.Windows.Forms.TextBox
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents TextBox14 As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents TextBox13 As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TextBox12 As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents TextBox11 As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox58 As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox62 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TextBox33 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' A ComboBox's Text can differ from its selected item when its style allows typing, so code
    ''' reading it must choose between SelectedItem, SelectedIndex and Text. SelectedIndex is -1
    ''' when nothing is selected.
    ''' </summary>
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' A TabPage shows its contents only while it is selected in its TabControl. The text boxes on
    ''' unselected pages still exist and keep their values, so code can read or write them whichever
    ''' page is showing.
    ''' </summary>
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    ''' <summary>
    ''' TextBox.Text returns an empty string rather than Nothing when the box is empty, so emptiness
    ''' checks on these boxes should test length, not Nothing.
    ''' </summary>
    Friend WithEvents txtOfficeName As System.Windows.Forms.TextBox
    Friend WithEvents TextBox57 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Three tab pages are declared, one for each page-size constant; adding or removing a page
    ''' means adding or removing a constant and keeping TOTAL_ELEMENTS equal to their sum.
    ''' </summary>
    Friend WithEvents tcElements As System.Windows.Forms.TabControl
    ''' <summary>
    ''' Child controls follow their parent Panel's Enabled and Visible state. Disabling or hiding
    ''' this panel therefore affects every control placed inside it at once.
    ''' </summary>
    Friend WithEvents pnlDetail As System.Windows.Forms.Panel
    ''' <summary>
    ''' Setting Text from code raises TextChanged just as typing does. Any handler on these boxes
    ''' also runs when values are loaded programmatically, not only when the user types.
    ''' </summary>
    Friend WithEvents txtWIBName As System.Windows.Forms.TextBox
    Friend WithEvents lblOfficeName As System.Windows.Forms.Label
    Friend WithEvents lblWIBName As System.Windows.Forms.Label
    ''' <summary>
    ''' A plain TextBox applies no input mask, so any format rule on the entered value has to be
    ''' enforced in code. Its MaxLength defaults to 32767 characters.
    ''' </summary>
    Friend WithEvents txtSSN As System.Windows.Forms.TextBox
    Friend WithEvents TextBox63 As System.Windows.Forms.TextBox
    Friend WithEvents lblSSN As System.Windows.Forms.Label
    Friend WithEvents txtOBS As System.Windows.Forms.TextBox
    Friend WithEvents TextBox34 As System.Windows.Forms.TextBox
    Friend WithEvents lblOBS As System.Windows.Forms.Label
    ''' <summary>
    ''' DataGrid is the older Windows Forms grid, not DataGridView; the two have different APIs, so
    ''' code written for one does not work on the other.
    ''' </summary>
    Friend WithEvents dgDEVParticipants As System.Windows.Forms.DataGrid
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents TextBox56 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox64 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox35 As System.Windows.Forms.TextBox
    Friend WithEvents Label55 As System.Windows.Forms.Label
    ''' <summary>
    ''' This name uses the designer's default numbering, like the other numbered controls. Renaming
    ''' the field means changing every Handles clause that refers to it, or the project will not
    ''' compile.
    ''' </summary>
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents TextBox55 As System.Windows.Forms.TextBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents TextBox65 As System.Windows.Forms.TextBox
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents TextBox36 As System.Windows.Forms.TextBox
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents TextBox54 As System.Windows.Forms.TextBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents TextBox66 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox37 As System.Windows.Forms.TextBox
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents TextBox53 As System.Windows.Forms.TextBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents TextBox67 As System.Windows.Forms.TextBox
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents TextBox38 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox52 As System.Windows.Forms.TextBox
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents TextBox68 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox51 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox39 As System.Windows.Forms.TextBox
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents TextBox69 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox50 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox40 As System.Windows.Forms.TextBox
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents TextBox70 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox41 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox49 As System.Windows.Forms.TextBox
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents TextBox71 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox48 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox42 As System.Windows.Forms.TextBox
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TextBox72 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox47 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox43 As System.Windows.Forms.TextBox
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents TextBox73 As System.Windows.Forms.TextBox
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents TextBox74 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox46 As System.Windows.Forms.TextBox
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents TextBox45 As System.Windows.Forms.TextBox
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents TextBox44 As System.Windows.Forms.TextBox
    Friend WithEvents Label43 As System.Windows.Forms.Label

    ''' <summary>
    ''' This field is Nothing until it is assigned. Code that disposes through it must test for
    ''' Nothing first, because calling Dispose on a Nothing reference throws a
    ''' NullReferenceException.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

#Region "Member Declarations"


    ' ******************************************************************
    ' * Declarations
    ' *
    ' ******************************************************************


    Dim strFileDir As String
    ''' <summary>
    ''' This field and strFileDir start as Nothing; Visual Basic string comparison and &amp;
    ''' concatenation treat Nothing as an empty string.
    ''' </summary>
    Dim strFileName As String

    ''' <summary>
    ''' The three page sizes must add up to this total: 30 + 30 + 15 = 75. Changing any page count
    ''' without changing this one leaves the pages and the total out of step.
    ''' </summary>
    Const TOTAL_ELEMENTS As Integer = 75        'Total number of elements on the Data entry form
    ''' <summary>
    ''' If elements run consecutively across the pages, page 1 holds elements 1 to 30, page 2 holds
    ''' 31 to 60 and page 3 holds 61 to 75.
    ''' </summary>
    Const NUM_OF_ELEMENTS_PAGE1 As Integer = 30    'Total number of elements displayed on page 1
    ''' <summary>
    ''' Page 2 happens to have the same size as page 1. A change meant for only one of the two pages
    ''' must edit its own constant and must not reuse NUM_OF_ELEMENTS_PAGE1.
    ''' </summary>
    Const NUM_OF_ELEMENTS_PAGE2 As Integer = 30    'Total number of elements displayed on page 2
    ''' <summary>
    ''' As a Const, this value is inlined at every use when the code is compiled. Only the last page
    ''' is smaller (75 − 30 − 30 = 15), so a loop over page 3 that used the page 1 size would run 15
    ''' places too far.
    ''' </summary>
    Const NUM_OF_ELEMENTS_PAGE3 As Integer = 15    'Total number of elements displayed on page 3

    ''' <summary>
    ''' Class-level Dim fields are Private and start at 0, so the row position and row count both
    ''' read 0 until they are set.
    ''' </summary>
    Dim intCurrRow As Integer
    ''' <summary>
    ''' Every partial part of this class shares this field. A method in one part can change the
    ''' count between two reads made in another part.
    ''' </summary>
    Dim intTotalRows As Integer


    ''' <summary>
    ''' Stays 0 until assigned; on a SqlCommand a CommandTimeout of 0 means waiting without limit
    ''' rather than failing at once.
    ''' </summary>
    Dim intCommandTimeout As Integer
#End Region


End Class
