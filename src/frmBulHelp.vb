''' <summary>
''' A help window that shows whatever text FillHelp hands it in its text box, and disposes itself
''' when the back menu item is clicked.
''' </summary>
Public Class frmBulHelp

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub mnuback_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuback.Click
        Me.Dispose()
    End Sub

    Public Sub FillHelp(ByVal sText As String)
        txtBHelp.Text = sText
    End Sub

    Private Sub frmBulHelp_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
