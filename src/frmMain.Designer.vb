Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents picArrow As System.Windows.Forms.PictureBox
    Friend WithEvents picBullet As System.Windows.Forms.PictureBox
    Friend WithEvents lblArrow As System.Windows.Forms.Label
    Friend WithEvents lblBullet As System.Windows.Forms.Label
    Friend WithEvents lblWeb As System.Windows.Forms.Label
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmMain))
        Me.picArrow = New System.Windows.Forms.PictureBox
        Me.picBullet = New System.Windows.Forms.PictureBox
        Me.lblArrow = New System.Windows.Forms.Label
        Me.lblBullet = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.lblWeb = New System.Windows.Forms.Label
        '
        'picArrow
        '
        Me.picArrow.Image = CType(resources.GetObject("picArrow.Image"), System.Drawing.Image)
        Me.picArrow.Location = New System.Drawing.Point(32, 120)
        Me.picArrow.Size = New System.Drawing.Size(40, 32)
        '
        'picBullet
        '
        Me.picBullet.Image = CType(resources.GetObject("picBullet.Image"), System.Drawing.Image)
        Me.picBullet.Location = New System.Drawing.Point(136, 112)
        Me.picBullet.Size = New System.Drawing.Size(40, 32)
        '
        'lblArrow
        '
        Me.lblArrow.Location = New System.Drawing.Point(24, 152)
        Me.lblArrow.Size = New System.Drawing.Size(72, 40)
        Me.lblArrow.Text = "Arrow Trajectory"
        '
        'lblBullet
        '
        Me.lblBullet.Location = New System.Drawing.Point(128, 152)
        Me.lblBullet.Size = New System.Drawing.Size(72, 40)
        Me.lblBullet.Text = "Ballistic Trajectory"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular)
        Me.Label3.Location = New System.Drawing.Point(8, 32)
        Me.Label3.Size = New System.Drawing.Size(208, 24)
        Me.Label3.Text = "Welcome to Trajectory Calc"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(16, 64)
        Me.Label4.Size = New System.Drawing.Size(176, 32)
        Me.Label4.Text = "Choose the type of calculation you which to perform"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblWeb
        '
        Me.lblWeb.Location = New System.Drawing.Point(16, 200)
        Me.lblWeb.Size = New System.Drawing.Size(176, 16)
        Me.lblWeb.Text = "www.vendor-site.example"
        Me.lblWeb.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'frmMain
        '
        Me.Controls.Add(Me.lblWeb)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.lblBullet)
        Me.Controls.Add(Me.lblArrow)
        Me.Controls.Add(Me.picBullet)
        Me.Controls.Add(Me.picArrow)
        Me.MinimizeBox = False
        Me.Text = "Trajectory Calc"

    End Sub
End Class
