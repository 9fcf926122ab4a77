Partial Class FavoritesBarItem

    Private Sub InitializeComponent()
        Me.SuspendLayout()
        '
        'FavoritesBarItem
        '
        Me.AllowDrop = True
        Me.CenterImage = ExButton.ImageCenterType.Left
        Me.TextCentered = ExButton.TextAlignType.Right
        Me.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ResumeLayout(False)
    End Sub
End Class
