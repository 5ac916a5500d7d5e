<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAbout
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
        Me.btnOK = New System.Windows.Forms.Button
        Me.lblMyApplicationTitle = New System.Windows.Forms.Label
        Me.lblMyVersion = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'btnOK
        '
        Me.btnOK.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnOK.BackColor = System.Drawing.SystemColors.Control
        Me.btnOK.Location = New System.Drawing.Point(117, 110)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(67, 23)
        Me.btnOK.TabIndex = 0
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = False
        '
        'lblMyApplicationTitle
        '
        Me.lblMyApplicationTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblMyApplicationTitle.Location = New System.Drawing.Point(12, 20)
        Me.lblMyApplicationTitle.Name = "lblMyApplicationTitle"
        Me.lblMyApplicationTitle.Size = New System.Drawing.Size(276, 30)
        Me.lblMyApplicationTitle.TabIndex = 1
        Me.lblMyApplicationTitle.Text = "MyApplicationTitle"
        Me.lblMyApplicationTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblMyVersion
        '
        Me.lblMyVersion.Location = New System.Drawing.Point(12, 60)
        Me.lblMyVersion.Name = "lblMyVersion"
        Me.lblMyVersion.Size = New System.Drawing.Size(276, 20)
        Me.lblMyVersion.TabIndex = 2
        Me.lblMyVersion.Text = "MyVersion"
        Me.lblMyVersion.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmAbout
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(300, 145)
        Me.Controls.Add(Me.lblMyVersion)
        Me.Controls.Add(Me.lblMyApplicationTitle)
        Me.Controls.Add(Me.btnOK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAbout"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "frmAbout"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents lblMyApplicationTitle As System.Windows.Forms.Label
    Friend WithEvents lblMyVersion As System.Windows.Forms.Label

End Class
