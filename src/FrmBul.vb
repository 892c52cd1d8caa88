''' <summary>
''' Computes a bullet trajectory table from the form's text inputs and shows it in a new frmBT
''' window. A menu click reads the inputs and check validates them. press1 then sets an air factor,
''' findslope steps a shot out to the sight-in range to get the sight-line slope, and velocity steps
''' again out to the table range, appending one tab-separated row per interval to body1. Both
''' stepping loops share form-level fields (distances, times, fall rates, correct, pressure), so
''' redo must clear them after every run. The help and coefficient handlers only open other forms.
''' </summary>
Public Class frmBul
    ''' <summary>
    ''' Lookup table of 89 entries indexed by velocity / 50, read with linear interpolation between
    ''' neighbouring entries in both stepping loops.
    ''' </summary>
    Dim g(88) As Double
    Dim dist As Double
    Dim dist1 As Double
    Dim dist2 As Double
    Dim dist3 As Double
    Dim t As Double
    Dim t1 As Double
    Dim Rate As Double
    Dim Rate1 As Double
    Dim Rate2 As Double
    Dim Rate3 As Double
    Dim slope As Double
    Dim correct As Double
    Dim drop As Double
    Dim v2 As Double
    Dim Time1 As Double
    Dim d As Double
    ''' <summary>
    ''' Row counter for velocity: row i ends at i * intervals yards; redo puts it back to 1.
    ''' </summary>
    Dim i As Double
    Dim pressure As Double
    Dim drift As Double
    ''' <summary>
    ''' Accumulated table text; maketable starts it with a header and body appends rows, so it stays
    ''' empty when check rejects the input.
    ''' </summary>
    Dim body1 As String

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub calcbullet()

        ' Any runtime error is skipped and execution continues at the next statement, so bad input
        ' never stops the method and redo still runs.
        On Error Resume Next
        Dim newbullet As frmBT
        Dim coef, sightsset, mv, temp, angle, intervals, alt, windspeed, winddir, bulletwt As Double

        Dim sightheight As Decimal

        Dim range As Double
        ' Val turns non-numeric text into 0, which check then rejects for the coefficient,
        ' interval and sight-in range.
        coef = Val(txtC.Text)
        intervals = Val(txtI.Text)
        range = Val(txtRange.Text)
        mv = Val(txtV.Text)
        temp = Val(txtT.Text)
        alt = Val(txtA.Text)
        windspeed = Val(txtWS.Text)
        angle = Val(txtAE.Text)
        sightheight = Val(txtSH.Text)
        sightsset = Val(txtSS.Text)
        winddir = Val(txtWD.Text)
        bulletwt = Val(txtW.Text)
        check(coef, intervals, range, mv, temp, alt, windspeed, angle, sightheight, sightsset, winddir, bulletwt)
        ' Only a header plus rows is long enough to pass, so nothing is shown after a rejected
        ' input.
        If Len(body1) > 10 Then

            newbullet = New frmBT
            newbullet.txtB.Text = body1
            newbullet.Show()
        End If
        ' Clears the shared fields only after the run, so the first run relies on the values from
        ' Load and the field defaults.
        redo()
    End Sub
    Private Sub frmBul_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' Fills the table once; redo never touches g or pressure, and pressure is recomputed on
        ' each run by press1.
        assignGValues()
        Rate = 32
        Rate2 = 32
        i = 1
        pressure = 1
    End Sub
    Private Sub findslope(ByRef mv As Double, ByRef distv As Double, ByRef bc As Double, ByRef sights As Decimal)

        Dim g1, g2 As Double
        Dim incr1, incr2, index As Double
        Dim newdist2 As Double
        Dim newdist3 As Double
        Dim newV As Double = mv
        Dim oldV As Double = mv
        ' Steps 0.005 s at a time until the horizontal distance in feet reaches three times the
        ' sight-in range in yards.
        While dist2 < distv * 3

            ' Example: at 2675 ft/s the index is 53.5, giving g(53) + 0.5 * (g(54) - g(53)) =
            ' 0.3058 + 0.00185 = 0.30765.
            index = newV / 50

            g1 = index Mod 1
            g2 = index - g1

            incr2 = g2 + 1

            incr1 = g(incr2) - g(g2)

            g1 = g(g2) + incr1 * g1
            ' Keeps the values from before this step so the overshoot past the target can be
            ' interpolated back.
            newdist2 = dist2
            newdist3 = dist3
            oldV = newV
            newV = newV / Math.Exp(g1 / bc * 0.005 * pressure) + 0.08
            dist2 = dist2 + ((newV + oldV) / 2 * 0.005)
            t1 = t1 + 0.005
            ' Rate3 is the downward speed: it gains a fixed amount each step and is then reduced
            ' by the same drag factor as the forward speed; dist3 integrates it.
            Rate3 = Rate3 + 0.162
            Rate3 = Rate3 / Math.Exp(g1 / bc * 0.005 * pressure)
            dist3 = dist3 + Rate3 * 0.005

        End While


        ' Also sets correct, the fraction of the last step needed to reach the target, which the
        ' next line uses to interpolate the fall.
        dist2 = interpolate(newdist2, dist2, distv * 3)
        drop = (newdist3 + (dist3 - newdist3) * correct) * 12
        ' The fall is converted to inches, so slope is inches of sight-line rise per yard, chosen
        ' so the line of sight meets the path at the sight-in range.
        slope = (drop + sights) / (dist2 / 3)
    End Sub
    Function round2(ByRef places As Integer, ByRef num As Decimal) As Double

        round2 = Math.Round(num, places)
    End Function
    ''' <summary>
    ''' Returns length itself and leaves the step fraction in the field correct. Example: old 2995,
    ''' newd 3008, length 3000 give correct = 5/13 ≈ 0.385.
    ''' </summary>
    Function interpolate(ByRef old As Double, ByRef newd As Double, ByRef length As Double) As Double

        Dim olddist As Double
        Dim newdist As Double
        olddist = length - old

        newdist = newd - old
        correct = olddist / newdist
        ' Interpolates between the last two steps, so the returned value always equals length.
        interpolate = old + (olddist / newdist) * newdist
    End Function
    Function velocity(ByRef mv As Double, ByRef maxrange As Double, ByRef intervals As Double, ByRef bc As Double, ByRef windspeed As Double, ByRef sights As Double, ByRef angle As Double, ByRef winddir As Double, ByRef weight As Double) As Double

        Dim dist0 As Double
        Dim g1, g2 As Double
        Dim incr1, incr2, index As Double
        Dim newdist1 As Double
        Dim lastdist As Double
        Dim lastV As Double
        Dim oldV As Double = mv


        ' Writes the muzzle row first; t and drift are still 0 here after redo.
        body(0, mv, 0, t, sights, angle, weight)
        ' Rows end at the first multiple of intervals at or past maxrange. Example: maxrange 250
        ' and intervals 100 give rows at 100, 200 and 300.
        While dist < maxrange * 3

            While dist < intervals * i * 3

                index = v2 / 50

                g1 = index Mod 1
                g2 = index - g1

                incr2 = g2 + 1

                incr1 = g(incr2) - g(g2)
                g1 = g(g2) + incr1 * g1

                lastV = v2
                newdist1 = dist1
                lastdist = dist
                oldV = v2
                ' Same drag step as findslope, but on the shared fields v2, dist, t, Rate1 and
                ' dist1, which carry over from one row to the next.
                v2 = v2 / Math.Exp(g1 / bc * 0.005 * pressure) + 0.08
                dist = dist + ((v2 + oldV) / 2 * 0.005)
                dist0 = round2(2, dist / 3)
                t = t + 0.005
                Time1 = t
                Rate1 = Rate1 + 0.162
                Rate1 = Rate1 / Math.Exp(g1 / bc * 0.005 * pressure)
                dist1 = dist1 + Rate1 * 0.005


            End While
            dist0 = interpolate(lastdist, dist, intervals * 3 * i) / 3

            ' Uses the correct value just set by interpolate to place velocity, fall and time
            ' exactly at the row's range instead of at the overshooting step.
            Dim newV1 As Double = round2(0, lastV - (lastV - v2) * correct)
            Dim newdist As Decimal = (newdist1 + (dist1 - newdist1) * correct) * 12
            d = round2(2, newdist)
            Time1 = t - 0.005 + 0.005 * correct
            ' 57.296 converts degrees to radians, so direction 0 gives no drift and 90 gives the
            ' most. The time term subtracts the flight time the shot would need at constant muzzle
            ' velocity.
            drift = Math.Sin(winddir / 57.296) * windspeed * 17.01 * (Time1 - (dist0 * 3 / mv))
            body(dist0, newV1, d, Time1, sights, angle, weight)
            i = i + 1
        End While
    End Function
    Function energy(ByRef speed As Double, ByRef weight As Double) As Double
        ' KE = (weight of bullet * velocity of bullet^2)/450337 
        energy = (speed * speed * weight) / 450337
    End Function

    Function impact(ByRef drop As Double, ByRef distance As Double, ByRef sights As Decimal, ByRef angle As Double) As Double

        ' Height of the line of sight above the bore at this distance. At distance 0 the result is
        ' minus the sight height, and at the sight-in range with angle 0 it cancels the drop to
        ' give 0.
        Dim slope1 As Double = (sights - slope * distance) * -1
        impact = slope1 - Math.Cos(angle / 57.296) * drop
    End Function
    Function maketable() As Double

        body1 = "Range" & vbTab & "Velocity" & vbTab & "Impact" & vbTab & "Drop" & vbTab & "ToF" & vbTab & "Energy" & vbTab & "Drift" & vbCrLf
    End Function
    Sub body(ByRef distance As Double, ByRef speed As Double, ByRef drop As Double, ByRef tof As Double, ByRef sights As Double, ByRef angle As Double, ByRef weight As Double)

        ' Str adds a leading space to non-negative numbers; round2 uses Math.Round on Decimal, so
        ' a midpoint goes to the even digit.
        body1 += Str(round2(0, distance)) & vbTab & Str(round2(0, speed)) & vbTab & Str(round2(2, impact(drop, distance, sights, angle))) & vbTab & Str(round2(2, drop)) & vbTab & Str(round2(2, tof)) & vbTab & Str(round2(0, energy(speed, weight))) & vbTab & Str(round2(2, drift)) & vbCrLf

    End Sub

    Function press1(ByRef temp As Decimal, ByRef alt As Double) As Double

        Dim press As Double
        Dim temp1 As Double
        Dim temp2 As Double

        ' Sets the shared pressure multiplier used in every drag step. Example: temp 59 and alt 0
        ' give 519 / 518.4 ≈ 1.0012.
        press = 519 / (temp + 459.4)
        pressure = Math.Exp(-alt / 32608.69565) * press

        ' Lowers the temperature by 3.57 degrees per 1000 feet of altitude before taking the
        ' ratio.
        temp1 = temp - alt * 3.57 / 1000 + 459.4
        temp2 = temp + 459.4
        pressure = pressure * (temp1 / temp2)


    End Function
    Function check(ByRef bc As Double, ByRef intervals As Double, ByRef maxrange As Double, ByRef mv As Double, ByRef temp As Double, ByRef alt As Double, ByRef windspeed As Double, ByRef angle As Double, ByRef sights As Decimal, ByRef dv As Double, ByRef winddir As Double, ByRef weight As Double) As Double

        If bc < 0.005 Then

            MsgBox("The BC you entered is too small, please enter a BC greater than .005")
            Exit Function

        End If

        ' Checked before the ratio below, so the division by intervals never sees zero.
        If intervals < 5 Then
            MsgBox("Please enter an interval of at least 5 yards.")
            Exit Function
        End If

        If maxrange / intervals > 50 Then
            MsgBox("You cannot have more than 50 intervals, please enter a larger value for Intervals or a smaller value for Max range")
            Exit Function
        End If

        If maxrange > 1000 Then
            MsgBox("Max Range cannot be greater than 1000 yards, please enter new maximum Range")
            Exit Function
        End If
        ' A sight-in range of 0 would leave slope dividing by zero.
        If dv <= 0 Then
            MsgBox("Please enter a sight-in range greater than 0 yards.")
            Exit Function
        End If
        ' The order below matters: v2 seeds the row loop, pressure must be set before either loop,
        ' the header before any row, and slope before velocity calls impact.
        v2 = mv
        press1(temp, alt)
        maketable()
        findslope(mv, dv, bc, sights)
        velocity(mv, maxrange, intervals, bc, windspeed, sights, angle, winddir, weight)


    End Function
    Function redo()
        ' Resets every value the two stepping loops accumulate; pressure, g and the rate fields
        ' set at Load are left alone.
        dist = 0
        t = 0
        Rate1 = 0
        dist1 = 0
        slope = 0
        dist2 = 0
        t1 = 0
        Rate3 = 0
        dist3 = 0
        correct = 0
        drop = 0
        v2 = 0
        Time1 = 0
        d = 0
        drift = 0
        i = 1
        body1 = ""
    End Function

    Function assignGValues()
        g(0) = 0
        g(1) = 0.0027
        g(2) = 0.0052
        g(3) = 0.0076
        g(4) = 0.0099
        g(5) = 0.012
        g(6) = 0.0141
        g(7) = 0.0161
        g(8) = 0.018
        g(9) = 0.0198
        g(10) = 0.0216
        g(11) = 0.0233
        g(12) = 0.025
        g(13) = 0.0274
        g(14) = 0.0297
        g(15) = 0.0327
        g(16) = 0.0368
        g(17) = 0.0419
        g(18) = 0.0482
        g(19) = 0.056
        g(20) = 0.0704
        g(21) = 0.0864
        g(22) = 0.1037
        g(23) = 0.1224
        g(24) = 0.1425
        g(25) = 0.1564
        g(26) = 0.1686
        g(27) = 0.18
        g(28) = 0.1904
        g(29) = 0.1996
        g(30) = 0.2076
        g(31) = 0.2141
        g(32) = 0.2216
        g(33) = 0.227
        g(34) = 0.2323
        g(35) = 0.2374
        g(36) = 0.2424
        g(37) = 0.2471
        g(38) = 0.2517
        g(39) = 0.256
        g(40) = 0.2601
        g(41) = 0.264
        g(42) = 0.2677
        g(43) = 0.2712
        g(44) = 0.2744
        g(45) = 0.276
        g(46) = 0.2799
        g(47) = 0.2836
        g(48) = 0.2874
        g(49) = 0.2911
        g(50) = 0.2948
        g(51) = 0.2985
        g(52) = 0.3022
        g(53) = 0.3058
        g(54) = 0.3095
        g(55) = 0.3132
        g(56) = 0.3168
        g(57) = 0.3205
        g(58) = 0.3242
        g(59) = 0.3279
        g(60) = 0.3316
        g(61) = 0.3354
        g(62) = 0.3392
        g(63) = 0.343
        g(64) = 0.3469
        g(65) = 0.3508
        g(66) = 0.3547
        g(67) = 0.3587
        g(68) = 0.3628
        g(69) = 0.3669
        g(70) = 0.3711
        g(71) = 0.3753
        g(72) = 0.3797
        g(73) = 0.3841
        g(74) = 0.3886
        g(75) = 0.3931
        g(76) = 0.3978
        g(77) = 0.4026
        g(78) = 0.4074
        g(79) = 0.4124
        g(80) = 0.4175
        g(81) = 0.4227
        g(82) = 0.428
        g(83) = 0.4334
        g(84) = 0.4389
        g(85) = 0.4446
        g(86) = 0.4504
        g(87) = 0.4564
        g(88) = 0.4625

    End Function

    Private Sub mnuMain_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuMain.Click
        ' Hides rather than closes the form, so its fields and inputs stay for the next time it is
        ' shown.
        Me.Hide()

    End Sub

    Private Sub mnuCalcBullet_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuCalcBullet.Click
        calcbullet()
    End Sub

    Private Sub mnuHelpBullet_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuHelpBullet.Click
        Dim bhelp As String = "Bullet Trajectory  Description" & vbCrLf & "------------------------------" & vbCrLf & vbCrLf & _
        "Calculates Trajectory of Bullet. Though this program is pretty accurate . This program is for informational use only and may or may not be accurate. No calcuations are guaranteed nor implied." & vbCrLf & vbCrLf & vbCrLf & _
        "Input Descriptions" & vbCrLf & "------------" & vbCrLf & vbCrLf & _
        "Table Range :" & vbCrLf & _
        "------------" & vbCrLf & _
        "The maximum value that will be shown on the table" & vbCrLf & vbCrLf & _
        "Velocity:" & vbCrLf & _
        "------------" & vbCrLf & _
        "Velocity in feet per second" & vbCrLf & vbCrLf & _
        "Coef:" & vbCrLf & _
        "------------" & vbCrLf & _
        "Coef of bullet (see Coef calculation for for details)" & vbCrLf & vbCrLf & _
        "Weight:" & vbCrLf & _
        "------------" & vbCrLf & _
        "Weight in grains of the bullet" & vbCrLf & vbCrLf & _
        "Sights Set @:" & vbCrLf & _
        "------------" & vbCrLf & _
        "The range the gun is sighted in at in yards" & vbCrLf & vbCrLf & _
        "Sight Height:" & vbCrLf & _
        "------------" & vbCrLf & _
        "Height of the sights above the boor in inches" & vbCrLf & vbCrLf & _
        "Intervals:" & vbCrLf & _
        "------------" & vbCrLf & _
        "Intervals on display table (in yards)" & vbCrLf & vbCrLf & _
        "Muzzle Angle:" & vbCrLf & _
        "------------" & vbCrLf & _
        "Horizontal inclination of gun in degrees" & vbCrLf & vbCrLf & _
        "Temperature:" & vbCrLf & _
        "------------" & vbCrLf & _
        "Temperature in degress Fahrenheit" & vbCrLf & vbCrLf & _
        "Altitude:" & vbCrLf & _
        "------------" & vbCrLf & _
        "Height above sea level (in feet)" & vbCrLf & vbCrLf & _
        "Wind Speed:" & vbCrLf & _
        "------------" & vbCrLf & _
        "Speed of wind in miles per hour" & vbCrLf & vbCrLf & _
        "Wind Direction:" & vbCrLf & _
        "------------" & vbCrLf & _
        "Direction of wind in degrees ( 0 is downrange while 90 is directly cross range )"

        Dim newbhelp As New frmBulHelp
        ' The finished help text is handed to the new help window through FillHelp before it is
        ' shown.
        newbhelp.FillHelp(bhelp)
        newbhelp.Show()
    End Sub

    Private Sub btnCalcCoef_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCalcCoef.Click
        Dim newfrm As New frmCalcCoef
        newfrm.Show()


    End Sub
End Class
