''' <summary>
''' Holds one shared frmArrow and one frmBul, which frmMain's picture and label clicks show.
''' </summary>
Module modTrajectory
    Public gfrmArrow As New frmArrow
    Public gfrmBul As New frmBul
End Module
