' Stand-in for the Crystal report viewer control (CrystalDecisions.Windows.Forms): it shows the
' tables its report was given, one at a time in a grid, with a picker when there are several.
Imports CrystalDecisions.CrystalReports.Engine

Namespace CrystalDecisions.Windows.Forms

    Public Class CrystalReportViewer
        Inherits UserControl

        Private ReadOnly cboTables As New ComboBox
        Private ReadOnly grdData As New DataGridView
        Private pvtReportSource As Object

        Public Sub New()
            cboTables.Dock = DockStyle.Top
            cboTables.DropDownStyle = ComboBoxStyle.DropDownList
            cboTables.Visible = False
            grdData.Dock = DockStyle.Fill
            grdData.ReadOnly = True
            grdData.AllowUserToAddRows = False
            grdData.AllowUserToDeleteRows = False
            Controls.Add(grdData)
            Controls.Add(cboTables)
            AddHandler cboTables.SelectedIndexChanged, AddressOf ShowSelectedTable
        End Sub

        ''' <summary>The report to show (a ReportDocument); Nothing clears the viewer.</summary>
        Public Property ReportSource() As Object
            Get
                Return pvtReportSource
            End Get
            Set(ByVal value As Object)
                pvtReportSource = value
                cboTables.Items.Clear()
                grdData.DataSource = Nothing
                Dim report As ReportDocument = TryCast(value, ReportDocument)
                If report Is Nothing Then
                    cboTables.Visible = False
                    Return
                End If
                For Each table As DataTable In report.Tables
                    cboTables.Items.Add(table)
                Next
                cboTables.DisplayMember = "TableName"
                cboTables.Visible = cboTables.Items.Count > 1
                If cboTables.Items.Count > 0 Then cboTables.SelectedIndex = 0
            End Set
        End Property

        Private Sub ShowSelectedTable(ByVal sender As Object, ByVal e As EventArgs)
            grdData.DataSource = cboTables.SelectedItem
        End Sub
    End Class

End Namespace
