''' <summary>
''' Form that only runs InitializeComponent on construction; its Load handler does nothing.
''' </summary>
Public Class frmBT

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub frmBT_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
