''' <summary>
''' Drives the arrow calculator through its menu items and checks the trajectory table, the
''' ground-hit graph, the range messages and the help form. Each test fills the six fields through
''' Arrow and clicks a menu item. It then finds the opened form with Newest and collects message
''' boxes with MessagesOf, closing the forms it opened when it ends.
''' </summary>
Public Class ArrowTests

    ''' <summary>
    ''' Opens the calculator from a fresh main window's label and returns gfrmArrow, so it relies on
    ''' that click leaving the global pointing at the form it shows. The six strings go in unparsed,
    ''' which lets tests pass out-of-range text.
    ''' </summary>
    Private Function Arrow(ByVal fletchLength As String, ByVal fletchHeight As String, ByVal diameter As String, ByVal length As String, ByVal speed As String, ByVal weight As String) As frmArrow
        Click(New frmMain().lblArrow)
        gfrmArrow.txtFL.Text = fletchLength
        gfrmArrow.txtFH.Text = fletchHeight
        gfrmArrow.txtSD.Text = diameter
        gfrmArrow.txtSL.Text = length
        gfrmArrow.txtAS.Text = speed
        gfrmArrow.txtAW.Text = weight
        Return gfrmArrow
    End Function

    <Fact>
    Public Sub CalculateFillsTheTableFromTheFlight()
        Arrow("4", "0.5", "0.3", "30", "300", "400").mnuCalcArrow.PerformClick()
        Dim table As frmAT = Newest(Of frmAT)()
        ' Row 0 is the launch point: no drop, the entered speed of 300 and an energy of 80. The
        ' leading spaces are part of the expected text.
        Assert.Equal({" 0", " 300", " 80"}, {table.txtADrop0.Text, table.txtASpeed0.Text, table.txtAEnergy0.Text})
        Dim drops = {table.txtADrop1, table.txtADrop2, table.txtADrop3, table.txtADrop4, table.txtADrop5, table.txtADrop6, table.txtADrop7, table.txtADrop8, table.txtADrop9, table.txtADrop10}
        Dim speeds = {table.txtASpeed1, table.txtASpeed2, table.txtASpeed3, table.txtASpeed4, table.txtASpeed5, table.txtASpeed6, table.txtASpeed7, table.txtASpeed8, table.txtASpeed9, table.txtASpeed10}
        Dim lastDrop As Double = 0, lastSpeed As Double = 300
        For row As Integer = 1 To 10
            Dim drop As Double = Val(drops(row - 1).Text)
            Dim speed As Double = Val(speeds(row - 1).Text)
            ' Starting from 0 and 300, each of rows 1 to 10 must drop strictly further and fly
            ' strictly slower than the row before, yet stay above 200.
            Assert.True(drop < lastDrop AndAlso speed < lastSpeed AndAlso speed > 200, "row " & row)
            lastDrop = drop
            lastSpeed = speed
        Next
        ' Drag slows the fall as well as the flight.
        Assert.Equal("-217 ", table.txtADrop10.Text)
        table.Close()
    End Sub

    <Fact>
    Public Sub AFieldOutOfRangeShowsOnlyItsMessage()
        ' This may be Nothing when no table is open; Assert.Same below still checks that no new
        ' table appeared.
        Dim before As frmAT = Newest(Of frmAT)()
        ' A fletch height of 2 is above the limit of 1, so only that message shows, and neither
        ' the calculate item nor the graph item opens a form.
        Dim shown = MessagesOf(Sub() Arrow("4", "2", "0.3", "30", "300", "400").mnuCalcArrow.PerformClick())
        Assert.Equal({"Fletch Height must be between .1 and 1"}, shown)
        Assert.Same(before, Newest(Of frmAT)())
        Dim graphBefore As frmAC = Newest(Of frmAC)()
        Assert.Equal({"Fletch Height must be between .1 and 1"}, MessagesOf(Sub() gfrmArrow.mnuGraphArrow.PerformClick()))
        Assert.Same(graphBefore, Newest(Of frmAC)())
    End Sub

    <Theory>
    <InlineData("1", "0.1", "0.1", "10", "500", "1000", 92.1)>
    <InlineData("4", "0.5", "0.3", "30", "300", "400", 54.3)>
    Public Sub GraphShowsWhereTheArrowReachesTheGround(ByVal fletchLength As String, ByVal fletchHeight As String, ByVal diameter As String, ByVal length As String, ByVal speed As String, ByVal weight As String, ByVal distance As Double)
        ' No message may appear, which rules out the beyond-100-yards case tested further down.
        Assert.Empty(MessagesOf(Sub() Arrow(fletchLength, fletchHeight, diameter, length, speed, weight).mnuGraphArrow.PerformClick()))
        Dim graph As frmAC = Newest(Of frmAC)()
        ' The precision argument of 1 compares both values rounded to one decimal, so 92.1 accepts
        ' a reading between about 92.05 and 92.15.
        Assert.Equal(distance, Val(graph.txtDistance.Text), 1)
        ' The red trajectory passes point 3 (30 yards, plotted at x = 72) of the graph it keeps.
        Dim image As New Bitmap(graph.BackgroundImage)
        ' Both pixel coordinates are fixed numbers, so this check depends on the graph's exact
        ' scale and vertical offset.
        Assert.Equal(Color.Red.ToArgb(), image.GetPixel(72, CInt(graph.mpts(3) + 126 - 60)).ToArgb())
        graph.Close()
    End Sub

    <Fact>
    Public Sub GraphOfAnArrowAboveTheGroundTo100YardsSaysSoOnce()
        ' This is the same arrow as the first graph case, but at 600 instead of 500, which keeps
        ' it above the ground to 100 yards. Exactly one message is expected, and the distance box
        ' then holds text rather than a number.
        Dim shown = MessagesOf(Sub() Arrow("1", "0.1", "0.1", "10", "600", "1000").mnuGraphArrow.PerformClick())
        Assert.Equal({"Arrow does not hit ground within 100 yrds"}, shown)
        Assert.Equal("> 100 yrds", Newest(Of frmAC)().txtDistance.Text)
        Newest(Of frmAC)().Close()
    End Sub

    <Fact>
    Public Sub HelpShowsEachCalculatorsTextAndBackClosesIt()
        Click(New frmMain().lblArrow)
        gfrmArrow.mnuHelpArrow.PerformClick()
        Dim help As frmBulHelp = Newest(Of frmBulHelp)()
        ' Both calculators open the same help form type, told apart only by the start of its text,
        ' and Back must dispose the form, not just hide it.
        Assert.StartsWith("Arrow Trajectory  Description", help.txtBHelp.Text)
        help.mnuback.PerformClick()
        Assert.True(help.IsDisposed)

        Click(New frmMain().lblBullet)
        gfrmBul.mnuHelpBullet.PerformClick()
        help = Newest(Of frmBulHelp)()
        Assert.StartsWith("Bullet Trajectory  Description", help.txtBHelp.Text)
        help.mnuback.PerformClick()
        Assert.True(help.IsDisposed)
    End Sub

End Class
