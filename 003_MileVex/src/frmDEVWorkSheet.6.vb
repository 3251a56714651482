Imports System.Web.Services
Imports Microsoft.Practices.EnterpriseLibrary.Data
Imports Atlas.Library.clsSerialize
Imports Atlas.Library.DirFileRoutines
Imports Atlas.Library.clsExceptionHandler
Imports Atlas.Library.clsEvent
Imports Atlas.Library.clsSecurity
Imports Atlas.Library.CAESDO
Imports Atlas.Library.CAESData
Imports Atlas.Library.UserVariables
Imports Atlas.Library.BasicLib
Imports Atlas.Library.clsLinkages
Imports Microsoft.VisualBasic.ControlChars

Partial Public Class frmDEVWorkSheet
     Inherits System.Windows.Forms.Form

#Region " Variables "

#End Region

#Region " Other Functions "

    ''' <summary>
    ''' rowNum is 1-based: rowNum 1 reads and selects grid row 0. Any error is passed to HandleError
    ''' and the function returns Nothing.
    ''' </summary>
    Private Function getSelectedRow(ByVal rowNum As Integer) As DataSet
        Try

            Dim objDS As DataSet
            Dim objRow As DataRow
            Dim intSelParticipantID As Integer
            Dim objUV As UserVariables

            ' The grid's DataSource must be a DataSet whose first table holds the participants
            ' with a ParticipantID column.
            objRow = CType(dgDEVParticipants.DataSource, DataSet).Tables(0).Rows(rowNum - 1)
            intSelParticipantID = CType(objRow("ParticipantID"), Integer)

            ' Unselect the current row first so that only the chosen row stays highlighted.
            dgDEVParticipants.UnSelect(dgDEVParticipants.CurrentRowIndex)
            dgDEVParticipants.Select(rowNum - 1)

            Dim db As Database
            Dim cmdWrapper As DBCommandWrapper
            Dim strSP As String

            'Get the #UserVariables from the binary file.
            objUV = clsSerialize.deSerializeUserVariables(strFileDir & strFileName)

            'The application name is used to get the connectionstring.
            db = DatabaseFactory.CreateDatabase(objUV.ApplicationAbbrv & "DB Instance")

            'This stored procedure retrieves the rows for the selected participant.
            strSP = "spLXGetDEVRows"
            cmdWrapper = db.GetStoredProcCommandWrapper(strSP)

            ' These parameter names must match the ones spLXGetDEVRows declares.
            cmdWrapper.AddInParameter("@pnParticipantID", DbType.Int32, intSelParticipantID)
            cmdWrapper.AddInParameter("@pnUserID", DbType.Int32, objUV.UserID)

            cmdWrapper.CommandTimeout = intCommandTimeout

            Try
                'Executes the query and returns a DataSet
                objDS = db.ExecuteDataSet(cmdWrapper)
                cmdWrapper.Dispose()
            Catch exp As Exception
                HandleError(exp, EventImportance.Critical, EventID.STOREDPROCEDURE_EXECUTION_ERROR, "Error executing the stored procedure: " & strSP)
            End Try

            Dim objNewDS As DataSet

            objNewDS = getNewDS(objDS)

            ' The connection is closed only after getNewDS has finished with the results.
            If Not cmdWrapper.Command.Connection Is Nothing Then
                cmdWrapper.Command.Connection.Close()
            End If

            Return objNewDS

        Catch exp As Exception
            HandleError(exp, EventImportance.Critical, EventID.GENERAL_ERROR, "Error getting selected row.")
        End Try
    End Function

#End Region

#Region " Event Implementations "

#Region " Control Events "

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Try
            Dim objPrintDEV As New frmPrintDEV

            ' The label must hold integer text; blank or non-numeric text makes CType throw, and
            ' the dialog is never shown.
            objPrintDEV.intPartID = CType(lblParticipantID.Text, Integer)
            objPrintDEV.ShowDialog()

        Catch exp As Exception
            HandleError(exp, EventImportance.Critical, EventID.GENERAL_ERROR, "Error printing the record.")
        End Try
    End Sub

    Private Sub btnRefCounts_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefCounts.Click
        Try
            populateValidationCounts()

        Catch exp As Exception
            HandleError(exp, EventImportance.Critical, EventID.GENERAL_ERROR, "Error refreshing the counts.")
        End Try
    End Sub

    Private Sub btnRefreshSample_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshSample.Click
        Try
            ' The Load handler is reused with Nothing for sender and e, so it must not read either
            ' argument.
            frmDEVWorkSheet_Load(Nothing, Nothing)
        Catch exp As Exception
            HandleError(exp, EventImportance.Critical, EventID.GENERAL_ERROR, "Error refreshing the sample.")
        End Try
    End Sub

    Private Sub ComboBox31_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox31.SelectedIndexChanged

    End Sub

    Private Sub ComboBox32_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox32.SelectedIndexChanged

    End Sub

#End Region

#End Region

End Class
