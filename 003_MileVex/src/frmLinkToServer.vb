' Points every named database connection string at one server the user types in, then saves the
' data configuration section. A blank entry shows an error and keeps the dialog open. A successful
' save closes it with OK, and the close button closes it with Cancel, so the caller can tell the
' two apart.
Imports System.Data.SqlClient

Imports Microsoft.Practices.EnterpriseLibrary.Common
Imports Microsoft.Practices.EnterpriseLibrary.Configuration
Imports Microsoft.Practices.EnterpriseLibrary.Data
Imports Microsoft.Practices.EnterpriseLibrary.Data.Configuration

Public Class frmLinkToServer

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub btnLnkServer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLnkServer.Click

        Dim strFileDir As String = System.Configuration.ConfigurationSettings.AppSettings("UserSettingsFileDir")
        Dim strFileName As String = System.Configuration.ConfigurationSettings.AppSettings("UserSettingsFileName")
        Try

            ' Clears any message left over from an earlier attempt.
            Me.lblErrMsg.Text = ""

            If Me.txtServer.Text.Trim = "" Then
                Me.lblErrMsg.Text = "Please enter the name of a server to link to."
                ' Setting None stops the click from closing the modal dialog, so the user can
                ' enter a server.
                Me.DialogResult = Windows.Forms.DialogResult.None
                Exit Try
            End If
            Dim UserVar As UserVariables
            UserVar = clsSerialize.deSerializeUserVariables(strFileDir & strFileName)
            Dim dataConfig As DatabaseSettings
            dataConfig = New DatabaseSettings
            ' Every connection string named below must exist in this section. Any exception here
            ' leaves DialogResult unchanged, so the dialog stays open and the error is shown.
            dataConfig = ConfigurationManager.GetConfiguration("dataConfiguration")

            ' All six entries get the same trimmed name, and a missing entry throws before
            ' anything is written.
            dataConfig.ConnectionStrings("WIADB Sql Connection String").Parameters("server").Value = txtServer.Text.Trim
            dataConfig.ConnectionStrings("WIATempDB Sql Connection String").Parameters("server").Value = txtServer.Text.Trim
            dataConfig.ConnectionStrings("LXDB Sql Connection String").Parameters("server").Value = txtServer.Text.Trim
            dataConfig.ConnectionStrings("LXTempDB Sql Connection String").Parameters("server").Value = txtServer.Text.Trim
            dataConfig.ConnectionStrings("WIALXSystem SQL Connection String").Parameters("server").Value = txtServer.Text.Trim
            dataConfig.ConnectionStrings("ZalleTiaData Sql Connection String").Parameters("server").Value = txtServer.Text.Trim
            ' The section is written back as a whole, so none of the edits persist unless this
            ' call succeeds.
            ConfigurationManager.WriteConfiguration("dataConfiguration", dataConfig)
            ' OK closes the dialog only after the write succeeded.
            Me.DialogResult = Windows.Forms.DialogResult.OK

        Catch ex As Exception
            clsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Critical, clsEvent.EventID.CONFIGURATION_PARAMETER_ERROR, "Error linking to the server.")
        End Try
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click

        Try
            ' Cancel closes the dialog and tells the caller that nothing was changed.
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Catch ex As Exception
        End Try

    End Sub

End Class
