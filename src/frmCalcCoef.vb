''' <summary>
''' Computes a bullet's ballistic coefficient from its diameter, weight and shape. The calculate
''' button picks a shape factor and passes everything to check, which validates the inputs and then
''' calls calcbc. The result is stored in dbBC and written both here and to the txtC box on gfrmBul.
''' </summary>
Public Class frmCalcCoef

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Rounds half up: adds one when the fraction is at least 0.5, then strips the fraction; e.g.
    ''' places 2, num 1.236 gives 123.6, remainder 0.6, result 1.24.
    ''' </summary>
    Function round2(ByVal places, ByVal num)
        Dim temp As Double = 0

        Dim mult As Double = 1
        Dim remainder As Double
        mult = mult * 10 ^ places
        temp = num * mult
        remainder = temp Mod 1
        If remainder >= 0.5 Then
            temp = temp + 1
        End If
        temp = temp - remainder
        temp = temp / mult

        round2 = temp
    End Function
    Public dbBC As Double
    Function calcbc(ByVal grains As Double, ByVal dia As Double, ByVal shape As Double) As Double
        Dim temp As Double
        ' Weight over cross-section area times 8918.09688; e.g. 150 grains at 0.308 gives area
        ' 0.0745 and 0.226, so spitzer gives 0.371.
        temp = Math.Round(grains / ((((dia / 2) * (dia / 2)) * 3.141597) * 8918.09688), 3)
        calcbc = Math.Round(temp * shape, 3)
    End Function
    Function check(ByVal dia As Double, ByVal grains As Double, ByVal shape As Double)
        If dia >= 1 Then
            MsgBox("Diameter must be less than 1.", MsgBoxStyle.OKOnly, "Invalid Diameter")
        ElseIf dia <= 0 Then
            MsgBox("Diameter must be greater than 0.", MsgBoxStyle.OKOnly, "Invalid Diameter")
        ElseIf grains < 10 Then
            MsgBox("Bullet weight must be greater than 10 grains", MsgBoxStyle.OKOnly, "Invalid Weight")
        Else
            dbBC = calcbc(grains, dia, shape)
            txtCoef.Text = Str(dbBC)
            gfrmBul.txtC.Text = Str(dbBC)

        End If
    End Function
    Private Sub btnCalc_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCalc.Click
        Dim shape As Double
        ' With no option checked, shape stays 0 and the coefficient comes out 0.
        Select Case True
            Case optShapeBoat.Checked
                shape = 1.956
            Case optShapeRound.Checked
                shape = 1
            Case optShapeSpitzer.Checked
                shape = 1.642
            Case optShapeSWC.Checked
                shape = 0.875
        End Select


        ' Val turns non-numeric text into 0, which then fails the diameter check.
        check(Val(txtDia.Text), Val(txtW.Text), shape)
    End Sub

    Private Sub mnuBack_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuBack.Click
        Me.Dispose()
    End Sub
End Class
