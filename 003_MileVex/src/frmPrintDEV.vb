Imports CrystalDecisions.CrystalReports.Engine

''' <summary>
''' The printable DEV worksheet of one participant (intPartID; strFSAbbrv names the WIA funding
''' stream): each field with its reported value and answer, the comment and any exceptions, shown
''' in the report viewer.
''' </summary>
Public Class frmPrintDEV
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The caller sets both fields before the form is shown, and Load reads them once; strFSAbbrv
    ''' matters only when the application is WIA.
    ''' </summary>
    Public intPartID As Integer
    Public strFSAbbrv As String

    Friend WithEvents crvDEV As CrystalDecisions.Windows.Forms.CrystalReportViewer

    Public Sub New()
        MyBase.New()
        crvDEV = New CrystalDecisions.Windows.Forms.CrystalReportViewer
        crvDEV.Dock = DockStyle.Fill
        Controls.Add(crvDEV)
        ClientSize = New System.Drawing.Size(640, 560)
        StartPosition = FormStartPosition.CenterParent
        Text = "DEV Worksheet"
    End Sub

    Private Sub frmPrintDEV_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim objUV As UserVariables = clsSerialize.deSerializeUserVariables(System.Configuration.ConfigurationSettings.AppSettings("UserSettingsFileDir") & System.Configuration.ConfigurationSettings.AppSettings("UserSettingsFileName"))
            Dim objDS As DataSet
            ' Only the WIA procedure takes a funding stream, so strFSAbbrv is passed only on this
            ' branch; any other application uses the LX procedure.
            If objUV.ApplicationAbbrv = "WIA" Then
                objDS = clsDEVWorksheet.getDEVDataSet("spWIAGetDEVRows", "@psFundingStreamAbbrv", strFSAbbrv, "@pnParticipantID", intPartID, "@pnUserID", objUV.UserID)
            Else
                objDS = clsDEVWorksheet.getDEVDataSet("spLXGetDEVRows", "@pnParticipantID", intPartID, "@pnUserID", objUV.UserID)
            End If

            ' The participant goes into the table's name, so participant 42 gives "DEV Worksheet -
            ' Participant 42".
            Dim dtSheet As New DataTable("DEV Worksheet - Participant " & intPartID)
            dtSheet.Columns.Add("Data Element")
            dtSheet.Columns.Add("Reported Value")
            dtSheet.Columns.Add("Result")
            For Each objRow As DataRow In objDS.Tables(0).Rows
                ' DEVIndicator "1" shows Pass and "0" shows Fail. Anything else, such as -1 or
                ' DBNull (which Convert.ToString turns into ""), leaves Result blank.
                dtSheet.Rows.Add(objRow("ColumnName"), objRow("ReportedValue"), _
                                 IIf(Convert.ToString(objRow("DEVIndicator")) = "1", "Pass", IIf(Convert.ToString(objRow("DEVIndicator")) = "0", "Fail", "")))
            Next
            ' The exceptions, comment and validated state are read from the first row only. With
            ' no rows, the sheet gets no summary lines at all.
            If objDS.Tables(0).Rows.Count > 0 Then
                Dim objFirst As DataRow = objDS.Tables(0).Rows(0)
                For Each strFlag As String In New String() {"WrongSSN", "UnableToLocate", "InvalidRecord", "MissingRecord"}
                    ' Each flag equal to "1" adds its own Exception line naming the flag. For
                    ' example, WrongSSN and MissingRecord both at 1 give two lines.
                    If Convert.ToString(objFirst(strFlag)) = "1" Then dtSheet.Rows.Add("Exception", strFlag, "")
                Next
                dtSheet.Rows.Add("Comment", objFirst("Comment"), "")
                dtSheet.Rows.Add("Validated", IIf(Convert.ToString(objFirst("IsValidated")) = "1", "Yes", "No"), "")
            End If

            ' A plain ReportDocument is given the one table directly, with no report class loaded
            ' by name.
            Dim rptDEV As New ReportDocument
            rptDEV.SetDataSource(dtSheet)
            crvDEV.ReportSource = rptDEV
        Catch exp As Exception
            ' Any failure, such as a column missing from the returned rows, goes to the handler
            ' rather than out of Load.
            clsExceptionHandler.HandleError(exp, clsEvent.EventImportance.Critical, clsEvent.EventID.GENERAL_ERROR, "Error showing the DEV worksheet.")
        End Try
    End Sub

End Class
