''' <summary>
''' Runs the about dialog: on load it whitens the background, sets the caption and copies the icon,
''' application title and version from frmMainMDI; OK closes it with DialogResult.OK.
''' </summary>
Public Class frmAbout

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub frmAbout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.BackColor = Color.White
        MyBase.Text = " O programu"
        Me.Icon = frmMainMDI.Icon
        Me.lblMyApplicationTitle.Text = frmMainMDI.MyApplicationTitle
        Me.lblMyVersion.Text = frmMainMDI.MyVersion
    End Sub
End Class
