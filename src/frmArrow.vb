''' <summary>
''' Validates six arrow inputs and simulates a level shot: quadratic air drag and gravity are
''' stepped forward in time until the arrow has travelled 300 feet. One menu fills a new frmAT table
''' with drop, speed and energy for each 30-foot band. Another fills the mpts array of a new frmAC
''' with drop values before showing it. CalculateArrowTable and graphdrop repeat the same
''' integration with the same constants, so a change to the physics must be made in both. A help
''' menu builds a text description and hands it to frmBulHelp.
''' </summary>
Public Class frmArrow

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Checks the fields in a fixed order and stops at the first one out of range, showing one
    ''' message and returning False. Bounds are inclusive, so 1 and 1000 pass. Val reads only a
    ''' leading number, so text such as "abc" becomes 0 and fails every lower bound.
    ''' </summary>
    Private Function verifyfields() As Boolean
        If Val(txtAS.Text) < 1 Or Val(txtAS.Text) > 1000 Then
            MsgBox("Speed must be between 1 and 1000", , "Invalid Speed")
            verifyfields = False
            Exit Function
        End If
        If Val(txtAW.Text) < 1 Or Val(txtAW.Text) > 1000 Then
            MsgBox("Weight must be between 1 and 1000", , "Invalid Weight")
            verifyfields = False
            Exit Function
        End If
        If Val(txtFL.Text) < 1 Or Val(txtFL.Text) > 10 Then
            MsgBox("Fletch Length must be between 1 and 10", , "Invalid Fletch Length")
            verifyfields = False
            Exit Function
        End If
        ' The fractional bounds admit values such as 0.1 and 1 but reject 0.05.
        If Val(txtFH.Text) < 0.1 Or Val(txtFH.Text) > 1 Then
            MsgBox("Fletch Height must be between .1 and 1", , "Invalid Fletch Height")
            verifyfields = False
            Exit Function
        End If
        If Val(txtSL.Text) < 1 Or Val(txtSL.Text) > 50 Then
            MsgBox("Arrow Length must be between 1 and 50", , "Invalid Arrow Length")
            verifyfields = False
            Exit Function
        End If
        If Val(txtSD.Text) < 0.1 Or Val(txtSD.Text) > 1 Then
            MsgBox("Arrow Diameter must be between .1 and 1", , "Invalid Arrow Diameter")
            verifyfields = False
            Exit Function
        End If
        verifyfields = True

    End Function
    ''' <summary>
    ''' Runs validation itself, so callers need not. It then opens the results form and writes into
    ''' its numbered text boxes while integrating.
    ''' </summary>
    Private Sub CalculateArrowTable()
        If verifyfields() = False Then Exit Sub
        Dim cdShaft, diam, diamSq, rho, fletchArea As Double
        Dim frmResults As frmAT
        Dim grav As Double
        Dim dt
        Dim fletchHt, k1, k2, k3, shaftLen, fletchLen, W As Double
        'unit definitions and conversions
        Dim pi As Double = Math.PI
        ' Gravity is in ft/s², which matches the speed input in feet per second.
        grav = 32.22
        'calculations based on a GNUPLOT file of airfoil aerodynamics
        rho = 0.00233 'Mass Density of Air
        Dim radius, dragForce, dragConst, t, numFletch, V As Double
        Dim Aw As Double = 0.000164
        dt = 0.01
        Dim V0, Vx, Vy, weightLbs, X As Double
        Dim maxRange As Double = 300
        V0 = Val(txtAS.Text)
        ' Converts grains to pounds (divide by 7000) and then to slugs (divide by g). For example,
        ' 400 grains gives 0.0571 lb and 0.001774 slug. This mass is the W used in both the drag
        ' terms and the energy terms.
        W = Val(txtAW.Text) / 7000 / grav
        weightLbs = Val(txtAW.Text) / 7000
        shaftLen = Val(txtSL.Text)
        radius = Val(txtSD.Text) / 2
        diam = Val(txtSD.Text)
        fletchLen = Val(txtFL.Text)
        fletchHt = Val(txtFH.Text)
        t = 0
        V = V0
        Vx = V0
        Vy = 0
        X = 0
        Dim Drop As Double = 0
        ' The form is shown before the loop, so the row 0 boxes hold launch values. For 400 grains
        ' at 300 ft/s, the energy is 0.5 × 0.001774 × 90000, which rounds to 80 ft-lb.
        frmResults = New frmAT
        frmResults.Show()
        frmResults.txtADrop0.Text = Str(Drop)
        frmResults.txtASpeed0.Text = Str(V)
        frmResults.txtAEnergy0.Text = Str(Math.Round(0.5 * W * V * V))
        numFletch = 1
        diamSq = diam * diam
        fletchArea = 3 * fletchLen * fletchHt * numFletch
        cdShaft = 1
        k1 = 0.0000013
        k2 = 0.000000035
        k3 = 0.000000077
        ' Sums shaft frontal, shaft side and fletch terms into one coefficient, and drag force is
        ' this times V². For diameter 0.3, length 30 and fletch 4 × 0.5: 1.17e-7 + 3.15e-7 +
        ' 4.62e-7 = 8.94e-7, which gives about 0.080 lb of drag at 300 ft/s.
        dragConst = k1 * cdShaft * diamSq + k2 * shaftLen * diam + k3 * fletchArea
        ' Uses explicit Euler steps of 0.01 s. Drag opposes the velocity, so each component loses
        ' drag × (component / V) / mass, and gravity also lowers Vy. Validation keeps V0 at least
        ' 1, so the first division by V is nonzero. Drop goes negative, in feet.
        Do While X < maxRange
            t = t + dt
            dragForce = dragConst * V * V
            Vx = Vx - dt * dragForce * Vx / V / W
            Vy = Vy - dt * (grav + dragForce * Vy / V / W)
            X = X + dt * Vx
            Drop = Drop + dt * Vy
            V = Math.Sqrt(Vx * Vx + Vy * Vy) 'pythagorow theory
            ' Each 30-foot band overwrites its row on every step inside it, so a row ends with the
            ' last value before X crosses the band edge. For example, X = 29.97 writes row 1 and
            ' the next step at 30.1 writes row 2. Drop × 12 reports inches, shown negative.
            If X < 30 Then
                frmResults.txtADrop1.Text = Str(Math.Round(Drop * 12)) & " "
                frmResults.txtASpeed1.Text = Str(Math.Round(V))
                frmResults.txtAEnergy1.Text = Str(Math.Round(0.5 * W * V * V))
            ElseIf X < 60 Then
                frmResults.txtADrop2.Text = Str(Math.Round(Drop * 12)) & " "
                frmResults.txtASpeed2.Text = Str(Math.Round(V))
                frmResults.txtAEnergy2.Text = Str(Math.Round(0.5 * W * V * V))
            ElseIf X < 90 Then
                frmResults.txtADrop3.Text = Str(Math.Round(Drop * 12)) & " "
                frmResults.txtASpeed3.Text = Str(Math.Round(V))
                frmResults.txtAEnergy3.Text = Str(Math.Round(0.5 * W * V * V))
            ElseIf X < 120 Then
                frmResults.txtADrop4.Text = Str(Math.Round(Drop * 12)) & " "
                frmResults.txtASpeed4.Text = Str(Math.Round(V))
                frmResults.txtAEnergy4.Text = Str(Math.Round(0.5 * W * V * V))
            ElseIf X < 150 Then
                frmResults.txtADrop5.Text = Str(Math.Round(Drop * 12)) & " "
                frmResults.txtASpeed5.Text = Str(Math.Round(V))
                frmResults.txtAEnergy5.Text = Str(Math.Round(0.5 * W * V * V))
            ElseIf X < 180 Then
                frmResults.txtADrop6.Text = Str(Math.Round(Drop * 12)) & " "
                frmResults.txtASpeed6.Text = Str(Math.Round(V))
                frmResults.txtAEnergy6.Text = Str(Math.Round(0.5 * W * V * V))
            ElseIf X < 210 Then
                frmResults.txtADrop7.Text = Str(Math.Round(Drop * 12)) & " "
                frmResults.txtASpeed7.Text = Str(Math.Round(V))
                frmResults.txtAEnergy7.Text = Str(Math.Round(0.5 * W * V * V))
            ElseIf X < 240 Then
                frmResults.txtADrop8.Text = Str(Math.Round(Drop * 12)) & " "
                frmResults.txtASpeed8.Text = Str(Math.Round(V))
                frmResults.txtAEnergy8.Text = Str(Math.Round(0.5 * W * V * V))
            ElseIf X < 270 Then
                frmResults.txtADrop9.Text = Str(Math.Round(Drop * 12)) & " "
                frmResults.txtASpeed9.Text = Str(Math.Round(V))
                frmResults.txtAEnergy9.Text = Str(Math.Round(0.5 * W * V * V))
            ElseIf X < 300 Then
                frmResults.txtADrop10.Text = Str(Math.Round(Drop * 12)) & " "
                frmResults.txtASpeed10.Text = Str(Math.Round(V))
                frmResults.txtAEnergy10.Text = Str(Math.Round(0.5 * W * V * V))
            End If
        Loop
        ' Repaints the table once the loop ends, after all rows have been written.
        frmResults.Refresh()

    End Sub
    ''' <summary>
    ''' Uses the same integration as CalculateArrowTable but fills frmRes.mpts(0) through mpts(10)
    ''' instead of text boxes. It does not validate, so its caller must. On Error Resume Next makes
    ''' any runtime error continue at the next statement, leaving that value unchanged.
    ''' </summary>
    Private Sub graphdrop(ByRef frmRes As frmAC)
        On Error Resume Next
        Dim cdShaft, diam, diamSq, rho, fletchArea, grav As Double
        Dim dt
        Dim fletchHt, k1, k2, k3, shaftLen, fletchLen, W As Double
        'unit definitions and conversions
        Dim pi As Double = Math.PI
        grav = 32.22
        'calculations based on a GNUPLOT file of airfoil aerodynamics
        rho = 0.00233 'Mass Density of Air
        Dim radius, dragForce, dragConst, t, numFletch, V As Double
        Dim Aw As Double = 0.000164
        dt = 0.01
        Dim V0, Vx, Vy, weightLbs, X As Double
        Dim maxRange As Double = 300
        V0 = Val(txtAS.Text)
        W = Val(txtAW.Text) / 7000 / grav
        weightLbs = Val(txtAW.Text) / 7000
        shaftLen = Val(txtSL.Text)
        radius = Val(txtSD.Text) / 2
        diam = Val(txtSD.Text)
        fletchLen = Val(txtFL.Text)
        fletchHt = Val(txtFH.Text)
        t = 0
        V = V0
        Vx = V0
        Vy = 0
        X = 0
        Dim Drop As Double = 0
        ' Slot 0 is the launch point, with zero drop.
        frmRes.mpts(0) = Drop
        numFletch = 1
        diamSq = diam * diam
        fletchArea = 3 * fletchLen * fletchHt * numFletch
        cdShaft = 1
        k1 = 0.0000013
        k2 = 0.000000035
        k3 = 0.000000077
        dragConst = k1 * cdShaft * diamSq + k2 * shaftLen * diam + k3 * fletchArea
        Do While X < maxRange
            t = t + dt
            dragForce = dragConst * V * V
            Vx = Vx - dt * dragForce * Vx / V / W
            Vy = Vy - dt * (grav + dragForce * Vy / V / W)
            X = X + dt * Vx
            Drop = Drop + dt * Vy
            V = Math.Sqrt(Vx * Vx + Vy * Vy) 'pythagorow theory
            If X < 30 Then
                ' Stores the magnitude of the drop in inches, so the graph receives positive
                ' values below the line of flight.
                frmRes.mpts(1) = Math.Abs(Math.Round(Drop * 12))
            ElseIf X < 60 Then
                frmRes.mpts(2) = Math.Abs(Math.Round(Drop * 12))
            ElseIf X < 90 Then
                frmRes.mpts(3) = Math.Abs(Math.Round(Drop * 12))
            ElseIf X < 120 Then
                frmRes.mpts(4) = Math.Abs(Math.Round(Drop * 12))
            ElseIf X < 150 Then
                frmRes.mpts(5) = Math.Abs(Math.Round(Drop * 12))
            ElseIf X < 180 Then
                frmRes.mpts(6) = Math.Abs(Math.Round(Drop * 12))
            ElseIf X < 210 Then
                frmRes.mpts(7) = Math.Abs(Math.Round(Drop * 12))
            ElseIf X < 240 Then
                frmRes.mpts(8) = Math.Abs(Math.Round(Drop * 12))
            ElseIf X < 270 Then
                frmRes.mpts(9) = Math.Abs(Math.Round(Drop * 12))
            ElseIf X < 300 Then
                frmRes.mpts(10) = Math.Abs(Math.Round(Drop * 12))
            End If
        Loop
        ' Redraws the graph form with the filled points.
        frmRes.Refresh()

    End Sub


    ''' <summary>
    ''' The table path relies on the validation inside CalculateArrowTable.
    ''' </summary>
    Private Sub mnuCalcArrow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCalcArrow.Click
        CalculateArrowTable()
    End Sub

    ''' <summary>
    ''' Validates first, then creates the graph form. The eye height and mpts are set before Show,
    ''' so the first paint already has its data.
    ''' </summary>
    Private Sub mnuGraphArrow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuGraphArrow.Click
        If verifyfields() = False Then Exit Sub
        Dim frmGraph As New frmAC
        ' The eye height in inches: mpts holds inches and the graph draws one pixel an inch.
        frmGraph.mdEyeLevel = 60
        graphdrop(frmGraph)
        frmGraph.Show()
    End Sub

    ''' <summary>
    ''' Hides rather than closes, so this form instance and its entered values remain for the next
    ''' time it is shown.
    ''' </summary>
    Private Sub mnuMain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuMain.Click
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Builds the help text as one vbCrLf-separated string and passes it to a new help form on each
    ''' click.
    ''' </summary>
    Private Sub mnuHelpArrow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuHelpArrow.Click
        Dim frm As New frmBulHelp
        Dim buf As String
        buf = "Arrow Trajectory  Description" & vbCrLf & _
            "------------------------------" & vbCrLf & vbCrLf & _
            "Calculates Arrow Trajectory as if shot level to earth - No angle or elevation is considered. Though this program is pretty accurate . This program is for informational use only and may or may not be accurate. No calcuations are guaranteed nor implied." & vbCrLf & vbCrLf & vbCrLf & _
            "Input Descriptions" & vbCrLf & _
            "------------" & vbCrLf & vbCrLf & _
            "Fletching Length:" & vbCrLf & _
            "------------" & vbCrLf & _
            "The length of fletching in inches. Program only calculates plastic fletching" & vbCrLf & vbCrLf & _
            "Fletching Height:" & vbCrLf & _
            "------------" & vbCrLf & _
            "Height of Fletching in inches" & vbCrLf & vbCrLf & _
            "Arrow Diameter:" & vbCrLf & _
            "------------" & vbCrLf & _
            "Diameter of arrow shaft in inches" & vbCrLf & vbCrLf & _
            "Arrow Length:" & vbCrLf & _
            "------------" & vbCrLf & _
            "The length of the Arrow in inches" & vbCrLf & vbCrLf & _
            "Arrow Speed:" & vbCrLf & _
            "------------" & vbCrLf & _
            "The speed of the Arrow in feet per second" & vbCrLf & vbCrLf & _
            "Arrow Weight:" & vbCrLf & _
            "------------" & vbCrLf & _
            "The Arrows weight in grains." & vbCrLf & vbCrLf

        frm.FillHelp(buf)
        frm.Show()
    End Sub
End Class
