Public Class frmAC
    Inherits System.Windows.Forms.Form

#Region "Class global variables"

    ''' <summary>
    ''' Eleven points, indices 0 to 10. mpts(k) is the arrow's pixel offset below the eye line at
    ''' 10*k yards, plotted at x = 18 + 18*k.
    ''' </summary>
    Public mpts(10) As Integer
    Dim mbInterSect As Boolean 'flag indecating that the arrow intersects the graph line
    ''' <summary>
    ''' Height in pixels of the eye line above the ground line at y = 126.
    ''' </summary>
    Public mdEyeLevel As Double

#End Region

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub frmAC_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint

    End Sub

    Private Sub drawgraph()

        On Error Resume Next

        ' Drawn once into an image that the form keeps and paints itself, so the graph stays on
        ' screen.
        Me.BackgroundImage = New System.Drawing.Bitmap(Me.ClientSize.Width, Me.ClientSize.Height)
        Dim g As System.Drawing.Graphics = System.Drawing.Graphics.FromImage(Me.BackgroundImage)
        Dim x As Integer
        Dim MyPen As New System.Drawing.Pen(System.Drawing.Color.Blue)
        Dim HitPen As New System.Drawing.Pen(System.Drawing.Color.Red)
        Dim EyePen As New System.Drawing.Pen(System.Drawing.Color.Brown)
        Dim x1, y1 As Double  'holds results from IntersectLines function

        g.DrawLine(MyPen, 18, 10, 198, 10)
        g.DrawLine(MyPen, 18, 126, 198, 126)

        For x = 18 To 198 Step 18
            g.DrawLine(MyPen, x, 10, x, 130)
        Next

        g.DrawLine(EyePen, 18, CSng(126 - mdEyeLevel), 198, CSng(126 - mdEyeLevel))
        g.DrawLine(EyePen, 18, 126, 198, 126) 'draws the bottom of the eye basket line

        myDrawString(Str(0), 18, 126)
        For x = 18 To 180 Step 18
            myDrawString(Str(Int(x / 18) * 10), x + 18, 126)
        Next

        For x = 18 To 180 Step 18
            ' Screen y grows downward, so a value at or under 126 means the arrow is still above
            ' the ground.
            If mpts(x \ 18) + (126 - mdEyeLevel) <= 126 Then

                g.DrawLine(HitPen, x, CSng(mpts(x \ 18 - 1) + (126 - mdEyeLevel)), x + 18, CSng(mpts(x \ 18) + (126 - mdEyeLevel)))

                If x = 180 Then
                    MsgBox("Arrow does not hit ground within 100 yrds")
                    Me.txtDistance.Text = "> 100 yrds"
                End If
            Else
                ' Only the first column that drops below ground is drawn and reported.
                If Not mbInterSect Then
                    mbInterSect = True
                    ' Intersects this arrow segment, from point k-1 at x to point k at x + 18, with the
                    ' ground line y = 126. x1 comes back in pixels.
                    IntersectLines(x, mpts(x \ 18 - 1) + (126 - mdEyeLevel), x + 18, mpts(x \ 18) + (126 - mdEyeLevel), 0, 126, x + 18, 126, x1, y1)
                    g.DrawLine(HitPen, x, CSng(mpts(x \ 18 - 1) + (126 - mdEyeLevel)), CSng(x1), CSng(y1))
                    ' The plot starts at x = 18 for 0 yards and each 18-pixel column is 10 yards, so
                    ' x1 = 108 gives 50.
                    Me.txtDistance.Text = Str((x1 - 18) / 18 * 10)
                End If
            End If
        Next

        MyPen.Dispose()
        HitPen.Dispose()
        EyePen.Dispose()
        g.Dispose()

    End Sub

    Public Sub myDrawString(ByVal sText As String, ByVal x As Single, ByVal y As Single)

        Dim g As System.Drawing.Graphics = System.Drawing.Graphics.FromImage(Me.BackgroundImage)
        Dim fontLocal As System.Drawing.Font
        Dim brushLocal As System.Drawing.SolidBrush

        fontLocal = New System.Drawing.Font("Arial", 8, FontStyle.Regular)
        brushLocal = New System.Drawing.SolidBrush(Color.Black)

        g.DrawString(sText, fontLocal, brushLocal, x, y)

        fontLocal.Dispose()
        brushLocal.Dispose()
        g.Dispose()

    End Sub

    Private Sub frmAC_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        drawgraph()

    End Sub

    Private Sub IntersectLines(ByVal x0 As Double, ByVal y0 As Double, ByVal x1 As Double, ByVal y1 As Double, ByVal x2 As Double, ByVal y2 As Double, ByVal x3 As Double, ByVal y3 As Double, ByRef xi As Double, ByRef yi As Double)
        Dim a, b, c, d, e, f As Double
        Dim det_inv As Double
        Dim dx10 As Double = x1 - x0
        Dim dy10 As Double = y1 - y0
        Dim dx32 As Double = x3 - x2
        Dim dy32 As Double = y3 - y2

        ' Get the slopes.
        If dx10 <> 0 Then
            a = dy10 / dx10
        Else
            ' A vertical segment gets a very steep slope instead of dividing by zero.
            a = 10000000000.0#
        End If
        If dx32 <> 0 Then
            b = dy32 / dx32
        Else
            b = 10000000000.0#
        End If

        ' c and d equal -1.
        c = -1
        d = -1

        ' Solve for e and f.
        e = y0 - a * x0
        f = y2 - b * x2

        'Solve as two equations in two unknowns.
        det_inv = 1 / (a * d - b * c)
        xi = (c * f - d * e) * det_inv
        yi = (b * e - a * f) * det_inv
    End Sub

End Class
