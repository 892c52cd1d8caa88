Public Class frmMain
    Inherits System.Windows.Forms.Form

    Public Shared Sub Main()
        ' Closing this form ends the program, even while a calculator form is still open.
        Application.Run(New frmMain())
    End Sub

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub picArrow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picArrow.Click
        ' The picture and its caption both show this one shared form, so repeated taps reuse it
        ' rather than open another.
        gfrmArrow.Show()
    End Sub

    Private Sub picBullet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picBullet.Click
        gfrmBul.Show()
    End Sub
    'Modified to allow users to click the labels also
    Private Sub lblArrow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblArrow.Click
        gfrmArrow.Show()
    End Sub

    Private Sub lblBullet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblBullet.Click
        gfrmBul.Show()
    End Sub

    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
