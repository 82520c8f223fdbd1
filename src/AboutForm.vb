''' <summary>
''' Shows an about box that reports the application version and registration status, closing when
''' its button is clicked.
''' </summary>
Public Class AboutForm

    Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
    Private Sub AboutForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Icon = My.Forms.TaskCanvasMainFrm.Icon
        lblVersion.Text = "version " + CStr(My.Application.Info.Version.Major) + "." + CStr(My.Application.Info.Version.Minor) + "." + CStr(My.Application.Info.Version.Revision)

        ' Only exactly 499 counts as registered; any other value shows the evaluation text.
        If AppData.LicenseCode = 499 Then
            RegLbl.Text = "Registered Canvas "
        Else
            RegLbl.Text = "Unregistered Evaluation Version"
        End If

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
