Partial Class frmAC
#Region "Windows Form Designer generated code "
	'Form overrides dispose to clean up the component list.
	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		MyBase.Dispose(Disposing)
	End Sub
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	Friend WithEvents lblDes As System.Windows.Forms.Label
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.txtDistance = New System.Windows.Forms.TextBox
		Me.Label1 = New System.Windows.Forms.Label
		Me.lblDes = New System.Windows.Forms.Label
		Me.txtDistance.Location = New System.Drawing.Point(144, 216)
		Me.txtDistance.Size = New System.Drawing.Size(48, 22)
		Me.txtDistance.Text = ""
		Me.Label1.Location = New System.Drawing.Point(0, 216)
		Me.Label1.Size = New System.Drawing.Size(136, 16)
		Me.Label1.Text = "Distance Taveled (yds)"
		Me.lblDes.Location = New System.Drawing.Point(8, 152)
		Me.lblDes.Size = New System.Drawing.Size(216, 48)
		Me.lblDes.Text = "The above graph shows the trajectory of the arrow as a level shot. No angle nor w" & _
		"ind resistance is calculated."
		Me.Controls.Add(Me.lblDes)
		Me.Controls.Add(Me.Label1)
		Me.Controls.Add(Me.txtDistance)
		Me.MinimizeBox = False
		Me.Text = "Arrow Trajectory"
	End Sub
	Friend WithEvents txtDistance As System.Windows.Forms.TextBox
	Friend WithEvents Label1 As System.Windows.Forms.Label
#End Region
End Class
