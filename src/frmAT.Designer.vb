Partial Class frmAT
    Inherits System.Windows.Forms.Form
    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents txtADrop0, txtADrop1, txtADrop2, txtADrop3, txtADrop4, txtADrop5, txtADrop6, txtADrop7, txtADrop8, txtADrop9, txtADrop10 As System.Windows.Forms.TextBox
    Friend WithEvents txtASpeed0, txtASpeed1, txtASpeed2, txtASpeed3, txtASpeed4, txtASpeed5, txtASpeed6, txtASpeed7, txtASpeed8, txtASpeed9, txtASpeed10 As System.Windows.Forms.TextBox
    Friend WithEvents txtAEnergy0, txtAEnergy1, txtAEnergy2, txtAEnergy3, txtAEnergy4, txtAEnergy5, txtAEnergy6, txtAEnergy7, txtAEnergy8, txtAEnergy9, txtAEnergy10 As System.Windows.Forms.TextBox

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.txtADrop0 = New System.Windows.Forms.TextBox : Me.txtASpeed0 = New System.Windows.Forms.TextBox : Me.txtAEnergy0 = New System.Windows.Forms.TextBox
        Me.txtADrop1 = New System.Windows.Forms.TextBox : Me.txtASpeed1 = New System.Windows.Forms.TextBox : Me.txtAEnergy1 = New System.Windows.Forms.TextBox
        Me.txtADrop2 = New System.Windows.Forms.TextBox : Me.txtASpeed2 = New System.Windows.Forms.TextBox : Me.txtAEnergy2 = New System.Windows.Forms.TextBox
        Me.txtADrop3 = New System.Windows.Forms.TextBox : Me.txtASpeed3 = New System.Windows.Forms.TextBox : Me.txtAEnergy3 = New System.Windows.Forms.TextBox
        Me.txtADrop4 = New System.Windows.Forms.TextBox : Me.txtASpeed4 = New System.Windows.Forms.TextBox : Me.txtAEnergy4 = New System.Windows.Forms.TextBox
        Me.txtADrop5 = New System.Windows.Forms.TextBox : Me.txtASpeed5 = New System.Windows.Forms.TextBox : Me.txtAEnergy5 = New System.Windows.Forms.TextBox
        Me.txtADrop6 = New System.Windows.Forms.TextBox : Me.txtASpeed6 = New System.Windows.Forms.TextBox : Me.txtAEnergy6 = New System.Windows.Forms.TextBox
        Me.txtADrop7 = New System.Windows.Forms.TextBox : Me.txtASpeed7 = New System.Windows.Forms.TextBox : Me.txtAEnergy7 = New System.Windows.Forms.TextBox
        Me.txtADrop8 = New System.Windows.Forms.TextBox : Me.txtASpeed8 = New System.Windows.Forms.TextBox : Me.txtAEnergy8 = New System.Windows.Forms.TextBox
        Me.txtADrop9 = New System.Windows.Forms.TextBox : Me.txtASpeed9 = New System.Windows.Forms.TextBox : Me.txtAEnergy9 = New System.Windows.Forms.TextBox
        Me.txtADrop10 = New System.Windows.Forms.TextBox : Me.txtASpeed10 = New System.Windows.Forms.TextBox : Me.txtAEnergy10 = New System.Windows.Forms.TextBox
        ' One row for each 10 yards, 0 to 100: drop, speed and energy side by side.
        Dim table(,) As System.Windows.Forms.TextBox = { _
            {Me.txtADrop0, Me.txtASpeed0, Me.txtAEnergy0}, _
            {Me.txtADrop1, Me.txtASpeed1, Me.txtAEnergy1}, _
            {Me.txtADrop2, Me.txtASpeed2, Me.txtAEnergy2}, _
            {Me.txtADrop3, Me.txtASpeed3, Me.txtAEnergy3}, _
            {Me.txtADrop4, Me.txtASpeed4, Me.txtAEnergy4}, _
            {Me.txtADrop5, Me.txtASpeed5, Me.txtAEnergy5}, _
            {Me.txtADrop6, Me.txtASpeed6, Me.txtAEnergy6}, _
            {Me.txtADrop7, Me.txtASpeed7, Me.txtAEnergy7}, _
            {Me.txtADrop8, Me.txtASpeed8, Me.txtAEnergy8}, _
            {Me.txtADrop9, Me.txtASpeed9, Me.txtAEnergy9}, _
            {Me.txtADrop10, Me.txtASpeed10, Me.txtAEnergy10}}
        Dim heads() As String = {"Drop (in)", "Speed (fps)", "Energy (ft-lb)"}
        Dim caption As System.Windows.Forms.Label
        For col As Integer = 0 To 2
            caption = New System.Windows.Forms.Label
            caption.Location = New System.Drawing.Point(56 + 60 * col, 4)
            caption.Size = New System.Drawing.Size(60, 28)
            caption.Text = heads(col)
            Me.Controls.Add(caption)
        Next
        For row As Integer = 0 To 10
            caption = New System.Windows.Forms.Label
            caption.Location = New System.Drawing.Point(0, 38 + 22 * row)
            caption.Size = New System.Drawing.Size(52, 16)
            caption.Text = (10 * row) & " yds"
            caption.TextAlign = System.Drawing.ContentAlignment.TopRight
            Me.Controls.Add(caption)
            For col As Integer = 0 To 2
                table(row, col).Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular)
                table(row, col).Location = New System.Drawing.Point(56 + 60 * col, 36 + 22 * row)
                table(row, col).Size = New System.Drawing.Size(52, 20)
                table(row, col).Text = ""
                Me.Controls.Add(table(row, col))
            Next
        Next
        '
        'frmAT
        '
        Me.ClientSize = New System.Drawing.Size(240, 288)
        Me.MinimizeBox = False
        Me.Text = "Arrow Trajectory"

    End Sub

End Class
