<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOBibli
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOBibli))
        Me.btnOK = New System.Windows.Forms.Button
        Me.rtbOT = New System.Windows.Forms.RichTextBox
        Me.rtbNT = New System.Windows.Forms.RichTextBox
        Me.rtbBible = New System.Windows.Forms.RichTextBox
        Me.SuspendLayout()
        '
        'btnOK
        '
        Me.btnOK.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnOK.BackColor = System.Drawing.SystemColors.Control
        Me.btnOK.Location = New System.Drawing.Point(139, 632)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(67, 23)
        Me.btnOK.TabIndex = 0
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = False
        '
        'rtbOT
        '
        Me.rtbOT.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.rtbOT.Location = New System.Drawing.Point(12, 62)
        Me.rtbOT.Name = "rtbOT"
        Me.rtbOT.ReadOnly = True
        Me.rtbOT.Size = New System.Drawing.Size(156, 559)
        Me.rtbOT.TabIndex = 3
        Me.rtbOT.Text = resources.GetString("rtbOT.Text")
        '
        'rtbNT
        '
        Me.rtbNT.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.rtbNT.Location = New System.Drawing.Point(183, 62)
        Me.rtbNT.Name = "rtbNT"
        Me.rtbNT.ReadOnly = True
        Me.rtbNT.Size = New System.Drawing.Size(156, 382)
        Me.rtbNT.TabIndex = 4
        Me.rtbNT.Text = resources.GetString("rtbNT.Text")
        '
        'rtbBible
        '
        Me.rtbBible.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.rtbBible.Location = New System.Drawing.Point(79, 30)
        Me.rtbBible.Name = "rtbBible"
        Me.rtbBible.ReadOnly = True
        Me.rtbBible.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbBible.Size = New System.Drawing.Size(175, 26)
        Me.rtbBible.TabIndex = 5
        Me.rtbBible.Text = "BIBLE - knihovna 66 menších knih" & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(10) & "  "
        '
        'frmOBibli
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(340, 667)
        Me.Controls.Add(Me.rtbBible)
        Me.Controls.Add(Me.rtbNT)
        Me.Controls.Add(Me.rtbOT)
        Me.Controls.Add(Me.btnOK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmOBibli"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "frmOBibli"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents rtbOT As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbNT As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbBible As System.Windows.Forms.RichTextBox

End Class
