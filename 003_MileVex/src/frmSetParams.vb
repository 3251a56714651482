' Declares part of a Windows Forms dialog, with one field for each of its controls and three
' values read from the application configuration. Construction runs in a fixed order: the base
' Form constructor, then this class's field initializers, then InitializeComponent. Dispose
' releases the designer component container before handing off to the base class. Because every
' control field is declared WithEvents, methods in the partial class can attach to their events
' with Handles clauses.
Imports System.Configuration
Imports Microsoft.Practices.EnterpriseLibrary.Data
Imports MileVex.My.Resources

Partial Public Class frmSetParams
    Inherits System.Windows.Forms.Form

    Public Sub New()
        ' VB runs this class's field initializers right after this base call and before
        ' InitializeComponent, so the three configuration fields already hold their values when
        ' InitializeComponent runs. If the CommandTimeout setting is not numeric, the conversion
        ' throws at this point and no form instance is produced.
        MyBase.New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Owned components are released only when disposing is True, meaning Dispose was called
        ' explicitly. On a finalizer pass (False) the container is left alone, because the objects
        ' it holds may already have been finalized.
        If disposing Then
            ' components stays Nothing unless something assigns it, so this check keeps Dispose
            ' from raising a NullReferenceException on a form whose container was never created.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base call runs whether disposing is True or False, so the Form's own cleanup,
        ' including its window handle, happens on both explicit disposal and finalization.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handler methods bind to these controls through Handles clauses, and rebinds
    ''' them automatically if a field is reassigned. Friend makes the controls reachable from other
    ''' code in the same assembly, not just from this form.
    ''' </summary>
    Friend WithEvents gbReport As System.Windows.Forms.GroupBox
    Friend WithEvents gbPYQtr As System.Windows.Forms.GroupBox
    Friend WithEvents cbProgramYear As System.Windows.Forms.ComboBox
    Friend WithEvents lblProgramYear As System.Windows.Forms.Label
    Friend WithEvents cbRptQtr As System.Windows.Forms.ComboBox
    Friend WithEvents rbAnnual As System.Windows.Forms.RadioButton
    Friend WithEvents rbQtrly As System.Windows.Forms.RadioButton
    Friend WithEvents tcCohorts As System.Windows.Forms.TabControl
    Friend WithEvents tpParticipantCounts As System.Windows.Forms.TabPage
    Friend WithEvents tpYouthExiters As System.Windows.Forms.TabPage
    Friend WithEvents tpEmplEntered As System.Windows.Forms.TabPage
    Friend WithEvents tpRetention As System.Windows.Forms.TabPage
    Friend WithEvents btnSaveRptOptions As System.Windows.Forms.Button
    Friend WithEvents gbPartDef As System.Windows.Forms.GroupBox
    Friend WithEvents gbPartDyn As System.Windows.Forms.GroupBox
    Friend WithEvents lblRptQtr As System.Windows.Forms.Label
    Friend WithEvents lblPartStartDate As System.Windows.Forms.Label
    Friend WithEvents lblPartEndDate As System.Windows.Forms.Label
    Friend WithEvents dtpPartStartDateDyn As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtPartStartDateDyn As System.Windows.Forms.TextBox
    Friend WithEvents txtPartEndDateDyn As System.Windows.Forms.TextBox
    Friend WithEvents dtpPartEndDateDyn As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblErrMsg As System.Windows.Forms.Label
    Friend WithEvents lblState As System.Windows.Forms.Label
    Friend WithEvents btnGo As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtPartEndDateDef As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtPartStartDateDef As System.Windows.Forms.TextBox
    Friend WithEvents lblYouthEndDateDef As System.Windows.Forms.Label
    Friend WithEvents txtYouthEndDateDef As System.Windows.Forms.TextBox
    Friend WithEvents lblYouthStartDateDef As System.Windows.Forms.Label
    Friend WithEvents txtYouthStartDateDef As System.Windows.Forms.TextBox
    Friend WithEvents lblYouthEndDateDyn As System.Windows.Forms.Label
    Friend WithEvents txtYouthEndDateDyn As System.Windows.Forms.TextBox
    Friend WithEvents lblWIBName As System.Windows.Forms.Label
    Friend WithEvents btnRecalc As System.Windows.Forms.Button
    Friend WithEvents cbState As System.Windows.Forms.ComboBox
    Friend WithEvents dtpYouthEndDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblYouthStartDateDyn As System.Windows.Forms.Label
    Friend WithEvents lblCaseManager As System.Windows.Forms.Label
    Friend WithEvents txtYouthStartDateDyn As System.Windows.Forms.TextBox
    Friend WithEvents dtpYouthStartDateDyn As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblUserField2 As System.Windows.Forms.Label
    Friend WithEvents btnYouthReset As System.Windows.Forms.Button
    Friend WithEvents lblUserField1 As System.Windows.Forms.Label
    Friend WithEvents gbYouthDef As System.Windows.Forms.GroupBox
    Friend WithEvents gbYouthDyn As System.Windows.Forms.GroupBox
    Friend WithEvents btnEmployReset As System.Windows.Forms.Button
    Friend WithEvents gbEmployDef As System.Windows.Forms.GroupBox
    Friend WithEvents lblEmployEndDateDef As System.Windows.Forms.Label
    Friend WithEvents txtEmployEndDateDef As System.Windows.Forms.TextBox
    Friend WithEvents lblEmployStartDateDef As System.Windows.Forms.Label
    Friend WithEvents txtEmployStartDateDef As System.Windows.Forms.TextBox
    Friend WithEvents gbEmployDyn As System.Windows.Forms.GroupBox
    Friend WithEvents lblEmployEndDateDyn As System.Windows.Forms.Label
    Friend WithEvents txtEmployEndDateDyn As System.Windows.Forms.TextBox
    Friend WithEvents dtpEmployEndDateDyn As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblEmployStartDateDyn As System.Windows.Forms.Label
    Friend WithEvents txtEmployStartDateDyn As System.Windows.Forms.TextBox
    Friend WithEvents dtpEmployStartDateDyn As System.Windows.Forms.DateTimePicker
    Friend WithEvents btnEarningReset As System.Windows.Forms.Button
    Friend WithEvents gbEarningDef As System.Windows.Forms.GroupBox
    Friend WithEvents lblEarningEndDateDef As System.Windows.Forms.Label
    Friend WithEvents txtEarningEndDateDef As System.Windows.Forms.TextBox
    Friend WithEvents lblEarningStartDateDed As System.Windows.Forms.Label
    Friend WithEvents txtEarningStartDateDef As System.Windows.Forms.TextBox
    Friend WithEvents gbEarningDyn As System.Windows.Forms.GroupBox
    Friend WithEvents lblEarningEndDateDyn As System.Windows.Forms.Label
    Friend WithEvents txtEarningEndDateDyn As System.Windows.Forms.TextBox
    Friend WithEvents dtpEarningEndDateDyn As System.Windows.Forms.DateTimePicker
    Friend WithEvents cbUserField1 As System.Windows.Forms.ComboBox
    Friend WithEvents lblEarningStartDateDyn As System.Windows.Forms.Label
    Friend WithEvents txtEarningStartDateDyn As System.Windows.Forms.TextBox
    Friend WithEvents dtpEarningStartDateDyn As System.Windows.Forms.DateTimePicker
    Friend WithEvents btnPartReset As System.Windows.Forms.Button
    Friend WithEvents tpOther As System.Windows.Forms.TabPage
    Friend WithEvents btnClearAll As System.Windows.Forms.Button
    Friend WithEvents cbUserField2 As System.Windows.Forms.ComboBox
    Friend WithEvents cbOfficeName As System.Windows.Forms.ComboBox
    Friend WithEvents cbWIBName As System.Windows.Forms.ComboBox
    Friend WithEvents cbCaseManager As System.Windows.Forms.ComboBox
    Friend WithEvents lblOfficeName As System.Windows.Forms.Label

    ''' <summary>
    ''' Both path settings are read from the appSettings section once per form instance, when the
    ''' form is constructed. A missing key gives Nothing rather than an error, so either field can
    ''' be Nothing if the configuration lacks its entry.
    ''' </summary>
    Private strFileDir As String = ConfigurationSettings.AppSettings("UserSettingsFileDir")
    Private strFileName As String = ConfigurationSettings.AppSettings("UserSettingsFileName")
    ''' <summary>
    ''' CInt converts the setting's text, and it runs before the constructor body finishes. A
    ''' missing key gives Nothing, which converts to 0. Text such as "30" gives 30, and "30.5"
    ''' rounds to the even value 30. Text that is not numeric throws InvalidCastException, so the
    ''' form cannot be constructed.
    ''' </summary>
    Private intCommandTimeout As Integer = CInt(ConfigurationSettings.AppSettings("CommandTimeout"))

End Class
