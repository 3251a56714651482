''' <summary>
''' About dialog whose designer-built controls are set up by InitializeComponent in the constructor;
''' clicking the picture box shows an information message.
''' </summary>
Public Class frmAbout
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

#End Region

#Region "Form Event Handlers"
    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        MsgBox("Educating and Training America's Work Force", MsgBoxStyle.Information, "Example Agency")
    End Sub
#End Region

End Class
