''' <summary>
''' Drives the bullet calculator: each test fills its fields through Bullet, clicks a menu item or
''' button, and reads either the trajectory table or the message boxes. Bullet holds the weight,
''' sight height, elevation, temperature, altitude and a wind of 10 at 90 fixed, so only range,
''' velocity, coefficient, sight-in range and interval vary. Table splits the newest table's text
''' into lines and closes that form, so each call must follow a calculation that opened one.
''' </summary>
Public Class BulletTests

    Private Function Bullet(ByVal range As String, ByVal velocity As String, ByVal coef As String, ByVal sightsSet As String, ByVal intervals As String) As frmBul
        Click(New frmMain().lblBullet)
        gfrmBul.txtRange.Text = range
        gfrmBul.txtV.Text = velocity
        gfrmBul.txtW.Text = "150"
        gfrmBul.txtC.Text = coef
        gfrmBul.txtSS.Text = sightsSet
        gfrmBul.txtSH.Text = "1.5"
        gfrmBul.txtI.Text = intervals
        gfrmBul.txtAE.Text = "0"
        gfrmBul.txtT.Text = "59"
        gfrmBul.txtA.Text = "0"
        gfrmBul.txtWS.Text = "10"
        gfrmBul.txtWD.Text = "90"
        Return gfrmBul
    End Function

    Private Function Table() As String()
        ' Lines are split on CR LF with empty ones dropped, and columns within a line are
        ' tab-separated.
        Dim rows As String() = Newest(Of frmBT)().txtB.Text.Split({vbCrLf}, StringSplitOptions.RemoveEmptyEntries)
        Newest(Of frmBT)().Close()
        Return rows
    End Function

    <Fact>
    Public Sub CalculateOpensTheTrajectoryTable()
        Bullet("300", "2700", "0.4", "100", "50").mnuCalcBullet.PerformClick()
        Dim rows As String() = Table()
        ' A 300-yard range at 50-yard intervals gives rows for 0, 50 and so on up to 300, seven in
        ' all, plus the header, for 8 lines.
        Assert.Equal(8, rows.Length)
        Assert.Equal("Range|Velocity|Impact|Drop|ToF|Energy|Drift", rows(0).Replace(vbTab, "|"))
        ' At range 0 the impact equals minus the sight height of 1.5.
        Assert.Equal(" 0| 2700|-1.5| 0| 0| 2428| 0", rows(1).Replace(vbTab, "|"))
        Assert.Equal(" 50", rows(2).Split(vbTab)(0))
        Assert.Equal(" 300| 2061|-15.26| 26.2| .38| 1415| 8.23", rows(7).Replace(vbTab, "|"))
    End Sub

    <Fact>
    Public Sub TheSightInRowComesToZero()
        Bullet("600", "3000", "0.2", "300", "50").mnuCalcBullet.PerformClick()
        ' Row 7 is the seventh range row, at 6 x 50 = 300 yards, which is the sight-in range, so
        ' its impact column (index 2) must read 0.
        Dim sightIn As String() = Table()(7).Split(vbTab)
        Assert.Equal({" 300", " 0"}, {sightIn(0), sightIn(2)})
    End Sub

    <Fact>
    Public Sub CalculateTwiceGivesTheSameTable()
        Bullet("300", "2700", "0.4", "100", "50").mnuCalcBullet.PerformClick()
        Dim first As String() = Table()
        gfrmBul.mnuCalcBullet.PerformClick()
        Dim second As String() = Table()
        ' Drift at range 0 must still be 0 on the second run, and the whole table must match the
        ' first one, so nothing carries over between calculations.
        Assert.Equal(" 0", second(1).Split(vbTab)(6))
        Assert.Equal(first, second)
    End Sub

    <Theory>
    <InlineData("300", "0.001", "50", "The BC you entered is too small, please enter a BC greater than .005")>
    <InlineData("300", "0.4", "4", "Please enter an interval of at least 5 yards.")>
    <InlineData("300", "0.4", "5", "You cannot have more than 50 intervals, please enter a larger value for Intervals or a smaller value for Max range")>
    <InlineData("1100", "0.4", "50", "Max Range cannot be greater than 1000 yards, please enter new maximum Range")>
    Public Sub InputOutOfRangeShowsItsMessageAndNoTable(ByVal range As String, ByVal coef As String, ByVal intervals As String, ByVal message As String)
        ' The third case fails on the count, not the size: 300 / 5 = 60 intervals, which exceeds
        ' 50. Each bad input shows one message and opens no table.
        Dim before As frmBT = Newest(Of frmBT)()
        Dim shown = MessagesOf(Sub() Bullet(range, "2700", coef, "100", intervals).mnuCalcBullet.PerformClick())
        Assert.Equal({message}, shown)
        Assert.Same(before, Newest(Of frmBT)())
    End Sub

    <Fact>
    Public Sub CalcCoefWritesTheCoefficientIntoBothBoxes()
        Click(New frmMain().lblBullet)
        gfrmBul.btnCalcCoef.PerformClick()
        Dim coef As frmCalcCoef = Newest(Of frmCalcCoef)()
        coef.optShapeSpitzer.Checked = True
        coef.txtDia.Text = "0.308"
        coef.txtW.Text = "150"
        coef.btnCalc.PerformClick()
        ' A spitzer bullet of 0.308 diameter and 150 grains gives .371, which is written to both
        ' the coefficient form and the bullet form.
        Assert.Equal(" .371", coef.txtCoef.Text)
        Assert.Equal(" .371", gfrmBul.txtC.Text)

        coef.txtDia.Text = "1"
        ' Each rejected input shows a single message and leaves both boxes at .371, and an empty
        ' diameter is reported as not greater than 0.
        Assert.Equal({"Diameter must be less than 1."}, MessagesOf(Sub() coef.btnCalc.PerformClick()))
        coef.txtDia.Text = ""
        Assert.Equal({"Diameter must be greater than 0."}, MessagesOf(Sub() coef.btnCalc.PerformClick()))
        coef.txtDia.Text = "0.308"
        coef.txtW.Text = "5"
        Assert.Equal({"Bullet weight must be greater than 10 grains"}, MessagesOf(Sub() coef.btnCalc.PerformClick()))
        Assert.Equal(" .371", coef.txtCoef.Text)
        Assert.Equal(" .371", gfrmBul.txtC.Text)
        coef.mnuBack.PerformClick()
    End Sub

End Class
