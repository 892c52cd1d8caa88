Partial Class frmBul
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtV As System.Windows.Forms.TextBox
    Friend WithEvents txtW As System.Windows.Forms.TextBox
    Friend WithEvents txtC As System.Windows.Forms.TextBox
    Friend WithEvents txtSS As System.Windows.Forms.TextBox
    Friend WithEvents txtT As System.Windows.Forms.TextBox
    Friend WithEvents txtAE As System.Windows.Forms.TextBox
    Friend WithEvents txtI As System.Windows.Forms.TextBox
    Friend WithEvents txtSH As System.Windows.Forms.TextBox
    Friend WithEvents txtWD As System.Windows.Forms.TextBox
    Friend WithEvents txtWS As System.Windows.Forms.TextBox
    Friend WithEvents txtA As System.Windows.Forms.TextBox
    Friend WithEvents mnuMain As System.Windows.Forms.MenuItem
    Friend WithEvents mnuCalcBullet As System.Windows.Forms.MenuItem
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtRange As System.Windows.Forms.TextBox
    Friend WithEvents mnuHelpBullet As System.Windows.Forms.MenuItem
    Friend WithEvents mnuBulletMenu As System.Windows.Forms.MainMenu
    Friend WithEvents btnCalcCoef As System.Windows.Forms.Button

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.txtV = New System.Windows.Forms.TextBox
        Me.txtW = New System.Windows.Forms.TextBox
        Me.txtC = New System.Windows.Forms.TextBox
        Me.txtSS = New System.Windows.Forms.TextBox
        Me.txtT = New System.Windows.Forms.TextBox
        Me.txtAE = New System.Windows.Forms.TextBox
        Me.txtI = New System.Windows.Forms.TextBox
        Me.txtSH = New System.Windows.Forms.TextBox
        Me.txtWD = New System.Windows.Forms.TextBox
        Me.txtWS = New System.Windows.Forms.TextBox
        Me.txtA = New System.Windows.Forms.TextBox
        Me.txtRange = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.mnuBulletMenu = New System.Windows.Forms.MainMenu
        Me.mnuMain = New System.Windows.Forms.MenuItem
        Me.mnuCalcBullet = New System.Windows.Forms.MenuItem
        Me.mnuHelpBullet = New System.Windows.Forms.MenuItem
        Me.btnCalcCoef = New System.Windows.Forms.Button
        '
        'Label1
        '

        With Me.Label1
            .Location = New System.Drawing.Point(8, 32)
            .Size = New System.Drawing.Size(80, 16)
            .Text = "Velocity (fps)"
            .TextAlign = System.Drawing.ContentAlignment.TopRight
        End With
        '
        'Label2
        '

        With Me.Label2
            .Location = New System.Drawing.Point(24, 56)
            .Size = New System.Drawing.Size(96, 16)
            .Text = "Weight (grains)"
            .TextAlign = System.Drawing.ContentAlignment.TopRight
        End With
        '
        'Label3
        '

        With Me.Label3
            .Location = New System.Drawing.Point(144, 32)
            .Size = New System.Drawing.Size(32, 16)
            .Text = "Coef"
            .TextAlign = System.Drawing.ContentAlignment.TopRight
        End With
        '
        'Label4
        '

        With Me.Label4
            .Location = New System.Drawing.Point(8, 80)
            .Size = New System.Drawing.Size(112, 16)
            .Text = "Sights Set @ (yrds)"
            .TextAlign = System.Drawing.ContentAlignment.TopRight
        End With
        '
        'Label5
        '

        With Me.Label5
            .Location = New System.Drawing.Point(-8, 176)
            .Size = New System.Drawing.Size(128, 16)
            .Text = "Temperature (deg F)"
            .TextAlign = System.Drawing.ContentAlignment.TopRight
        End With
        '
        'Label6
        '

        With Me.Label6
            .Location = New System.Drawing.Point(0, 152)
            .Size = New System.Drawing.Size(112, 16)
            .Text = "Muzzle Angle (deg)"
            .TextAlign = System.Drawing.ContentAlignment.TopRight
        End With
        '
        'Label7
        '

        With Me.Label7
            .Location = New System.Drawing.Point(24, 128)
            .Size = New System.Drawing.Size(88, 16)
            .Text = "Intervals (yrds)"
            .TextAlign = System.Drawing.ContentAlignment.TopRight
        End With
        '
        'Label8
        '

        With Me.Label8
            .Location = New System.Drawing.Point(16, 104)
            .Size = New System.Drawing.Size(104, 16)
            .Text = "Sight Height (in)"
            .TextAlign = System.Drawing.ContentAlignment.TopRight
        End With
        '
        'Label9
        '

        With Me.Label9
            .Location = New System.Drawing.Point(-8, 248)
            .Size = New System.Drawing.Size(128, 16)
            .Text = "Wind Direction (deg)"
            .TextAlign = System.Drawing.ContentAlignment.TopRight
        End With
        '
        'Label10
        '

        With Me.Label10
            .Location = New System.Drawing.Point(0, 224)
            .Size = New System.Drawing.Size(112, 16)
            .Text = "Wind Speed (mph)"
            .TextAlign = System.Drawing.ContentAlignment.TopRight
        End With
        '
        'Label11
        '

        With Me.Label11
            .Location = New System.Drawing.Point(32, 200)
            .Size = New System.Drawing.Size(80, 16)
            .Text = "Altitude (ft)"
            .TextAlign = System.Drawing.ContentAlignment.TopRight
        End With
        '
        'txtV
        '
        Me.txtV.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular)

        With Me.txtV
            .Location = New System.Drawing.Point(96, 32)
            .Size = New System.Drawing.Size(32, 20)
            .Text = ""
        End With
        '
        'txtW
        '
        Me.txtW.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular)

        With Me.txtW
            .Location = New System.Drawing.Point(128, 56)
            .Size = New System.Drawing.Size(32, 20)
            .Text = ""
        End With
        '
        'txtC
        '
        Me.txtC.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular)

        With Me.txtC
            .Location = New System.Drawing.Point(184, 32)
            .Size = New System.Drawing.Size(32, 20)
            .Text = ""
        End With
        '
        'txtSS
        '
        Me.txtSS.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular)

        With Me.txtSS
            .Location = New System.Drawing.Point(128, 80)
            .Size = New System.Drawing.Size(32, 20)
            .Text = ""
        End With
        '
        'txtT
        '
        Me.txtT.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular)

        With Me.txtT
            .Location = New System.Drawing.Point(128, 176)
            .Size = New System.Drawing.Size(32, 20)
            .Text = ""
        End With
        '
        'txtAE
        '
        Me.txtAE.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular)

        With Me.txtAE
            .Location = New System.Drawing.Point(128, 152)
            .Size = New System.Drawing.Size(32, 20)
            .Text = ""
        End With
        '
        'txtI
        '
        Me.txtI.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular)

        With Me.txtI
            .Location = New System.Drawing.Point(128, 128)
            .Size = New System.Drawing.Size(32, 20)
            .Text = ""
        End With
        '
        'txtSH
        '
        Me.txtSH.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular)

        With Me.txtSH
            .Location = New System.Drawing.Point(128, 104)
            .Size = New System.Drawing.Size(32, 20)
            .Text = ""
        End With
        '
        'txtWD
        '
        Me.txtWD.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular)

        With Me.txtWD
            .Location = New System.Drawing.Point(128, 248)
            .Size = New System.Drawing.Size(32, 20)
            .Text = ""
        End With
        '
        'txtWS
        '
        Me.txtWS.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular)

        With Me.txtWS
            .Location = New System.Drawing.Point(128, 224)
            .Size = New System.Drawing.Size(32, 20)
            .Text = ""
        End With
        '
        'txtA
        '
        Me.txtA.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular)

        With Me.txtA
            .Location = New System.Drawing.Point(128, 200)
            .Size = New System.Drawing.Size(32, 20)
            .Text = ""
        End With
        '
        'txtRange
        '
        Me.txtRange.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular)

        With Me.txtRange
            .Location = New System.Drawing.Point(144, 8)
            .Size = New System.Drawing.Size(32, 20)
            .Text = ""
        End With
        '
        'Label12
        '

        With Me.Label12
            .Location = New System.Drawing.Point(0, 8)
            .Size = New System.Drawing.Size(128, 16)
            .Text = "Table Range (yrds)"
            .TextAlign = System.Drawing.ContentAlignment.TopRight
        End With
        '
        'mnuBulletMenu
        '
        Me.mnuBulletMenu.MenuItems.Add(Me.mnuMain)
        Me.mnuBulletMenu.MenuItems.Add(Me.mnuCalcBullet)
        Me.mnuBulletMenu.MenuItems.Add(Me.mnuHelpBullet)
        '
        'mnuMain
        '
        Me.mnuMain.Text = "Back to Main"
        '
        'mnuCalcBullet
        '
        Me.mnuCalcBullet.Text = "Calculate"
        '
        'mnuHelpBullet
        '
        Me.mnuHelpBullet.Text = "Help"
        '
        'btnCalcCoef
        '
        Me.btnCalcCoef.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)

        With Me.btnCalcCoef
            .Location = New System.Drawing.Point(168, 56)
            .Size = New System.Drawing.Size(64, 24)
            .Text = "Calc Coef"
        End With
        '
        'frmBul
        '

        With Me
            .ClientSize = New System.Drawing.Size(240, 303)
            .Controls.Add(Me.btnCalcCoef)
            .Controls.Add(Me.Label12)
            .Controls.Add(Me.txtRange)
            .Controls.Add(Me.txtWD)
            .Controls.Add(Me.txtWS)
            .Controls.Add(Me.txtA)
            .Controls.Add(Me.txtT)
            .Controls.Add(Me.txtAE)
            .Controls.Add(Me.txtI)
            .Controls.Add(Me.txtSH)
            .Controls.Add(Me.txtC)
            .Controls.Add(Me.txtSS)
            .Controls.Add(Me.txtW)
            .Controls.Add(Me.txtV)
            .Controls.Add(Me.Label9)
            .Controls.Add(Me.Label10)
            .Controls.Add(Me.Label11)
            .Controls.Add(Me.Label5)
            .Controls.Add(Me.Label6)
            .Controls.Add(Me.Label7)
            .Controls.Add(Me.Label8)
            .Controls.Add(Me.Label3)
            .Controls.Add(Me.Label4)
            .Controls.Add(Me.Label2)
            .Controls.Add(Me.Label1)
            .Menu = Me.mnuBulletMenu
            .Text = "Ballistic Info"
        End With

    End Sub
End Class
