Imports MileVex
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Configuration

''' <summary>
'''     The viewer that a REPORT menu item opens (MenuItemProcs.getNewForm, by the menu item's
'''     FormName/ViewerName). MenuItemProcs.loadReport writes the report's name and menu item to
'''     the serReportParam file only after this form is built, so the report is loaded when the
'''     form is shown.
''' </summary>
Public Class frmReportViewer
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    ''' <summary>
    '''     Reads the report named in the serReportParam file, gets its data through clsReports and
    '''     shows the report class of that name in the viewer.
    ''' </summary>
    Private Sub frmReportViewer_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim strSerReportParam As String = System.AppDomain.CurrentDomain.BaseDirectory.ToString & ConfigurationSettings.AppSettings("serReportParam")
            Dim strReportName As String = clsSerialize.deSerializeReportParams(strSerReportParam).ReportName

            Dim objReports As New clsReports(strReportName)
            objReports.fetchStoredProc()
            Dim objDS As DataSet = objReports.fetchReportDS()

            ' The report classes live in this assembly under its root namespace.
            Dim objReport As ReportClass = CType(Activator.CreateInstance(Me.GetType.Assembly.GetType("TalleTia." & strReportName, True, True)), ReportClass)
            If Not objDS Is Nothing Then
                objReport.SetDataSource(objDS)
            End If
            Me.Text = strReportName
            crvReport.ReportSource = objReport
        Catch objException As Exception
            clsExceptionHandler.HandleError(objException, clsEvent.EventImportance.High, clsEvent.EventID.Data, _
                                            "Error in loading the report")
        End Try
    End Sub

End Class
