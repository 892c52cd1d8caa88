Partial Class frmArrow
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents txtAW As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Private WithEvents mnuArrowMenu As System.Windows.Forms.MainMenu

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents mnuMain As System.Windows.Forms.MenuItem
    Friend WithEvents mnuCalcArrow As System.Windows.Forms.MenuItem
    Friend WithEvents mnuHelpArrow As System.Windows.Forms.MenuItem
    Friend WithEvents mnuGraphArrow As System.Windows.Forms.MenuItem
    Private Sub InitializeComponent()
        Me.txtFL = New System.Windows.Forms.TextBox
        Me.txtFH = New System.Windows.Forms.TextBox
        Me.txtSD = New System.Windows.Forms.TextBox
        Me.txtSL = New System.Windows.Forms.TextBox
        Me.txtAS = New System.Windows.Forms.TextBox
        Me.txtAW = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.mnuArrowMenu = New System.Windows.Forms.MainMenu
        Me.mnuMain = New System.Windows.Forms.MenuItem
        Me.mnuCalcArrow = New System.Windows.Forms.MenuItem
        Me.mnuHelpArrow = New System.Windows.Forms.MenuItem
        Me.mnuGraphArrow = New System.Windows.Forms.MenuItem
        '
        'txtFL
        '
        Me.txtFL.Location = New System.Drawing.Point(168, 16)
        Me.txtFL.Size = New System.Drawing.Size(32, 22)
        Me.txtFL.Text = ""
        '
        'txtFH
        '
        Me.txtFH.Location = New System.Drawing.Point(168, 40)
        Me.txtFH.Size = New System.Drawing.Size(32, 22)
        Me.txtFH.Text = ""
        '
        'txtSD
        '
        Me.txtSD.Location = New System.Drawing.Point(168, 64)
        Me.txtSD.Size = New System.Drawing.Size(32, 22)
        Me.txtSD.Text = ""
        '
        'txtSL
        '
        Me.txtSL.Location = New System.Drawing.Point(168, 88)
        Me.txtSL.Size = New System.Drawing.Size(32, 22)
        Me.txtSL.Text = ""
        '
        'txtAS
        '
        Me.txtAS.Location = New System.Drawing.Point(168, 112)
        Me.txtAS.Size = New System.Drawing.Size(32, 22)
        Me.txtAS.Text = ""
        '
        'txtAW
        '
        Me.txtAW.Location = New System.Drawing.Point(168, 136)
        Me.txtAW.Size = New System.Drawing.Size(32, 22)
        Me.txtAW.Text = ""
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 16)
        Me.Label1.Size = New System.Drawing.Size(128, 16)
        Me.Label1.Text = "Fletching Length (in.)"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(8, 40)
        Me.Label2.Size = New System.Drawing.Size(128, 16)
        Me.Label2.Text = "Fletching Height (in.)"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(8, 64)
        Me.Label3.Size = New System.Drawing.Size(128, 16)
        Me.Label3.Text = "Arrow Diameter (in.)"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(8, 88)
        Me.Label4.Size = New System.Drawing.Size(128, 16)
        Me.Label4.Text = "Arrow Length (in.)"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(8, 112)
        Me.Label5.Size = New System.Drawing.Size(128, 16)
        Me.Label5.Text = "Arrow Speed (fps)"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(8, 136)
        Me.Label6.Size = New System.Drawing.Size(128, 16)
        Me.Label6.Text = "Arrow Weight (grains)"
        '
        'mnuArrowMenu
        '
        Me.mnuArrowMenu.MenuItems.Add(Me.mnuMain)
        Me.mnuArrowMenu.MenuItems.Add(Me.mnuCalcArrow)
        Me.mnuArrowMenu.MenuItems.Add(Me.mnuGraphArrow)
        Me.mnuArrowMenu.MenuItems.Add(Me.mnuHelpArrow)
        '
        'mnuMain
        '
        Me.mnuMain.Text = "Back to Main"
        '
        'mnuCalcArrow
        '
        Me.mnuCalcArrow.Text = "Calculate"
        '
        'mnuGraphArrow
        '
        Me.mnuGraphArrow.Text = "Graph"
        '
        'mnuHelpArrow
        '
        Me.mnuHelpArrow.Text = "Help"
        '
        'frmArrow
        '
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtAW)
        Me.Controls.Add(Me.txtAS)
        Me.Controls.Add(Me.txtSL)
        Me.Controls.Add(Me.txtSD)
        Me.Controls.Add(Me.txtFH)
        Me.Controls.Add(Me.txtFL)
        Me.Menu = Me.mnuArrowMenu
        Me.Text = "Arrow Info"

    End Sub
    Friend WithEvents txtFL As System.Windows.Forms.TextBox
    Friend WithEvents txtFH As System.Windows.Forms.TextBox
    Friend WithEvents txtSD As System.Windows.Forms.TextBox
    Friend WithEvents txtSL As System.Windows.Forms.TextBox
    Friend WithEvents txtAS As System.Windows.Forms.TextBox

End Class
