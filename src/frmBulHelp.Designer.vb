Partial Class frmBulHelp
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.txtBHelp = New System.Windows.Forms.TextBox
        Me.mnuBulHelp = New System.Windows.Forms.MainMenu
        Me.mnuback = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.Label1 = New System.Windows.Forms.Label
        '
        'txtBHelp
        '
        Me.txtBHelp.AcceptsReturn = True
        Me.txtBHelp.AcceptsTab = True
        Me.txtBHelp.Location = New System.Drawing.Point(16, 40)
        Me.txtBHelp.Multiline = True
        Me.txtBHelp.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtBHelp.Size = New System.Drawing.Size(200, 216)
        Me.txtBHelp.Text = ""
        '
        'mnuBulHelp
        '
        Me.mnuBulHelp.MenuItems.Add(Me.mnuback)
        Me.mnuBulHelp.MenuItems.Add(Me.MenuItem2)
        '
        'mnuback
        '
        Me.mnuback.Text = "<- Back"
        '
        'MenuItem2
        '
        Me.MenuItem2.Text = ""
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(16, 0)
        Me.Label1.Size = New System.Drawing.Size(184, 32)
        Me.Label1.Text = "Created by Example Works  www.exampleworks.example"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'frmBulHelp
        '
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtBHelp)
        Me.Menu = Me.mnuBulHelp
        Me.MinimizeBox = False
        Me.Text = "Help"

    End Sub
    Friend WithEvents txtBHelp As System.Windows.Forms.TextBox
    Friend WithEvents mnuBulHelp As System.Windows.Forms.MainMenu
    Friend WithEvents mnuback As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem

End Class
