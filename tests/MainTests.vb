''' <summary>
''' Checks that the main window shows two 40 by 32 icons and opens each calculator only once,
''' whether its picture or its label is clicked.
''' </summary>
Public Class MainTests

    <Fact>
    Public Sub MainWindowOpensEachCalculatorOnce()
        Dim main As New frmMain
        main.Show()
        Assert.Equal(New Size(40, 32), main.picArrow.Image.Size)
        Assert.Equal(New Size(40, 32), main.picBullet.Image.Size)

        Click(main.picArrow)
        Click(main.lblArrow)
        Assert.True(gfrmArrow.Visible)
        Click(main.picBullet)
        Click(main.lblBullet)
        Assert.True(gfrmBul.Visible)
        ' Newest returns the same object as the global, so the second click reused the open form
        ' rather than adding another.
        Assert.Same(gfrmArrow, Newest(Of frmArrow)())
        Assert.Equal(1, Application.OpenForms.OfType(Of frmArrow)().Count())
        Assert.Equal(1, Application.OpenForms.OfType(Of frmBul)().Count())

        gfrmArrow.mnuMain.PerformClick()
        gfrmBul.mnuMain.PerformClick()
        Assert.False(gfrmArrow.Visible)
        Assert.False(gfrmBul.Visible)
        main.Close()
    End Sub

End Class
