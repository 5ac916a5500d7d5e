''' <summary>
''' Fills a white splash screen with the application title and version from the main MDI form.
''' </summary>
Public NotInheritable Class frmSplashScreen

    Private Sub frmSplashScreen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.BackColor = Color.White
        ' Both labels read shared values from frmMainMDI, which therefore must supply them before
        ' this screen loads.
        Me.lblMyApplicationTitle.Text = frmMainMDI.MyApplicationTitle
        Me.lblMyVersion.Text = frmMainMDI.MyVersion

    End Sub

    Private Sub MainLayoutPanel_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MainLayoutPanel.Paint

    End Sub
End Class
