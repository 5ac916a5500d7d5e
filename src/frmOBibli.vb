''' <summary>
''' Shows a fixed white dialog titled with the Czech heading for the books of the Old and New
''' Testament, holding three rich text boxes. Its load handler matches them to the form's colour and
''' borrows the main window's icon.
''' </summary>
Public Class frmOBibli

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' A caller using ShowDialog receives OK as the return value once the form closes.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub frmOBibli_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.BackColor = Color.White
        MyBase.Text = " Knihy Starého a Nového zákona"
        Me.Icon = frmMainMDI.Icon
        Me.BackColor = Color.White
        ' The boxes copy the form's colour, so the form's colour must be set before these lines.
        Me.rtbBible.BackColor = Me.BackColor
        Me.rtbOT.BackColor = Me.BackColor
        Me.rtbNT.BackColor = Me.BackColor
    End Sub

    Private Sub rtbNT_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rtbNT.TextChanged

    End Sub
End Class
