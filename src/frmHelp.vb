''' <summary>
''' Runs the help dialog on a white background, with the help text box repainted to match it and the
''' icon taken from frmMainMDI; OK closes it with DialogResult.OK.
''' </summary>
Public Class frmHelp

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub frmHelp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.BackColor = Color.White
        MyBase.Text = " Nápověda"
        Me.Icon = frmMainMDI.Icon
        Me.rtbHelp.BackColor = Me.BackColor
    End Sub
End Class
