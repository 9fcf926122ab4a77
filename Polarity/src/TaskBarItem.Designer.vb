Partial Class TaskBarItem
    Inherits Polarity.ExButton


    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Private Sub InitializeComponent()
        Me.SuspendLayout()
        '
        'TaskBarItem
        '
        Me.ButtonScheme = Polarity.ExButton.ButtonType.Primary
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Dock = System.Windows.Forms.DockStyle.Left
        Me.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ForeColor = System.Drawing.Color.DimGray
        Me.HoverBorder = System.Drawing.Color.Transparent
        Me.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.HoverColor2 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.MouseDownBorder = System.Drawing.Color.Transparent
        Me.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.NormalColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.NormalColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Size = New System.Drawing.Size(40, 40)
        Me.ResumeLayout(False)

    End Sub

End Class
