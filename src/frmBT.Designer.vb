Partial Class frmBT
	Inherits System.Windows.Forms.Form

	Friend WithEvents txtB As System.Windows.Forms.TextBox
	
	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		MyBase.Dispose(disposing)
	End Sub

	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.	
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.txtB = New System.Windows.Forms.TextBox
        '
        'txtB
        '
        Me.txtB.AcceptsReturn = True
        Me.txtB.AcceptsTab = True
        Me.txtB.Location = New System.Drawing.Point(8, 16)
        Me.txtB.Multiline = True
        Me.txtB.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtB.Size = New System.Drawing.Size(216, 232)
        Me.txtB.Text = ""
        Me.txtB.WordWrap = False
        '
        'frmBT
        '
        Me.Controls.Add(Me.txtB)
        Me.MinimizeBox = False
        Me.Text = "Bullet Trajectory"

    End Sub

End Class
