' Recomputes the tab bar's layout by calling calcSizesAndLocs with both flags false.
Imports System.Drawing.Imaging
Partial Public Class TabBar
    Inherits System.Windows.Forms.UserControl

    Private Async Sub RecalculateLayout()
        calcSizesAndLocs(False, False)
    End Sub

End Class
