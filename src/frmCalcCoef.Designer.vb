Partial Class frmCalcCoef
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents lblShape As System.Windows.Forms.Label

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.optShapeRound = New System.Windows.Forms.RadioButton
        Me.lblShape = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.optShapeSpitzer = New System.Windows.Forms.RadioButton
        Me.optShapeSWC = New System.Windows.Forms.RadioButton
        Me.optShapeBoat = New System.Windows.Forms.RadioButton
        Me.lblDia = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtDia = New System.Windows.Forms.TextBox
        Me.txtW = New System.Windows.Forms.TextBox
        Me.btnCalc = New System.Windows.Forms.Button
        Me.txtCoef = New System.Windows.Forms.TextBox
        Me.lblCoef = New System.Windows.Forms.Label
        Me.mnuCalcCoef = New System.Windows.Forms.MainMenu
        Me.mnuBack = New System.Windows.Forms.MenuItem
        '
        'optShapeRound
        '
        Me.optShapeRound.Checked = True
        Me.optShapeRound.Location = New System.Drawing.Point(16, 8)
        Me.optShapeRound.Size = New System.Drawing.Size(88, 16)
        Me.optShapeRound.Text = "Round Nose"
        '
        'lblShape
        '
        Me.lblShape.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblShape.Location = New System.Drawing.Point(16, 16)
        Me.lblShape.Size = New System.Drawing.Size(112, 20)
        Me.lblShape.Text = "Bullet Shape"
        Me.lblShape.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.Controls.Add(Me.optShapeSpitzer)
        Me.Panel1.Controls.Add(Me.optShapeSWC)
        Me.Panel1.Controls.Add(Me.optShapeBoat)
        Me.Panel1.Controls.Add(Me.optShapeRound)
        Me.Panel1.Location = New System.Drawing.Point(16, 40)
        Me.Panel1.Size = New System.Drawing.Size(144, 104)
        '
        'optShapeSpitzer
        '
        Me.optShapeSpitzer.Location = New System.Drawing.Point(16, 80)
        Me.optShapeSpitzer.Size = New System.Drawing.Size(80, 16)
        Me.optShapeSpitzer.Text = "Spitzer"
        '
        'optShapeSWC
        '
        Me.optShapeSWC.Location = New System.Drawing.Point(16, 56)
        Me.optShapeSWC.Size = New System.Drawing.Size(80, 16)
        Me.optShapeSWC.Text = "SWC/HP"
        '
        'optShapeBoat
        '
        Me.optShapeBoat.Location = New System.Drawing.Point(16, 32)
        Me.optShapeBoat.Size = New System.Drawing.Size(80, 16)
        Me.optShapeBoat.Text = "Boat Tail"
        '
        'lblDia
        '
        Me.lblDia.Location = New System.Drawing.Point(16, 152)
        Me.lblDia.Size = New System.Drawing.Size(96, 16)
        Me.lblDia.Text = "Diameter (inch)"
        Me.lblDia.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(16, 176)
        Me.Label1.Size = New System.Drawing.Size(96, 16)
        Me.Label1.Text = "Weight (grains)"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtDia
        '
        Me.txtDia.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.txtDia.Location = New System.Drawing.Point(120, 152)
        Me.txtDia.Size = New System.Drawing.Size(40, 20)
        Me.txtDia.Text = ""
        '
        'txtW
        '
        Me.txtW.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.txtW.Location = New System.Drawing.Point(120, 176)
        Me.txtW.Size = New System.Drawing.Size(40, 20)
        Me.txtW.Text = ""
        '
        'btnCalc
        '
        Me.btnCalc.Location = New System.Drawing.Point(24, 224)
        Me.btnCalc.Size = New System.Drawing.Size(136, 24)
        Me.btnCalc.Text = "Calculate Coef"
        '
        'txtCoef
        '
        Me.txtCoef.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.txtCoef.Location = New System.Drawing.Point(120, 200)
        Me.txtCoef.Size = New System.Drawing.Size(40, 20)
        Me.txtCoef.Text = ""
        '
        'lblCoef
        '
        Me.lblCoef.Location = New System.Drawing.Point(16, 200)
        Me.lblCoef.Size = New System.Drawing.Size(96, 16)
        Me.lblCoef.Text = "Coef"
        Me.lblCoef.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'mnuCalcCoef
        '
        Me.mnuCalcCoef.MenuItems.Add(Me.mnuBack)
        '
        'mnuBack
        '
        Me.mnuBack.Text = "<- Back"
        '
        'frmCalcCoef
        '
        Me.ClientSize = New System.Drawing.Size(210, 270)
        Me.Controls.Add(Me.txtCoef)
        Me.Controls.Add(Me.lblCoef)
        Me.Controls.Add(Me.btnCalc)
        Me.Controls.Add(Me.txtW)
        Me.Controls.Add(Me.txtDia)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblDia)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.lblShape)
        Me.MaximizeBox = False
        Me.Menu = Me.mnuCalcCoef
        Me.MinimizeBox = False
        Me.Text = "Calculate Coef"

    End Sub
    Friend WithEvents optShapeRound As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents mnuBack As System.Windows.Forms.MenuItem
    Friend WithEvents optShapeSpitzer As System.Windows.Forms.RadioButton
    Friend WithEvents optShapeSWC As System.Windows.Forms.RadioButton
    Friend WithEvents txtCoef As System.Windows.Forms.TextBox
    Friend WithEvents lblCoef As System.Windows.Forms.Label
    Friend WithEvents txtW As System.Windows.Forms.TextBox
    Friend WithEvents mnuCalcCoef As System.Windows.Forms.MainMenu
    Friend WithEvents txtDia As System.Windows.Forms.TextBox
    Friend WithEvents lblDia As System.Windows.Forms.Label
    Friend WithEvents optShapeBoat As System.Windows.Forms.RadioButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnCalc As System.Windows.Forms.Button

End Class
