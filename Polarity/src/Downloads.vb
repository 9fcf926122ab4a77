' Scrolls VScrollBar1 by one LargeChange per wheel event, up for a positive Delta and down
' otherwise, snapping to 0 or Maximum near either end, and sets scrollPixels_Auto.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Downloads
    Inherits System.Windows.Forms.UserControl

    Private scrollPixels_Auto As Boolean

    Private Async Sub VScrollBar_MouseWheel(e As MouseEventArgs)


        scrollPixels_Auto = True
        If e.Delta > 0 Then
            ' With LargeChange 10, a Value of 4 scrolls up to 0 and a Value of 25 scrolls up to
            ' 15.
            If VScrollBar1.Value > 0 And VScrollBar1.Value < VScrollBar1.LargeChange Then

                VScrollBar1.Value = 0
            End If
            If VScrollBar1.Value >= VScrollBar1.LargeChange Then
                VScrollBar1.Value -= VScrollBar1.LargeChange
            End If
        Else
            If VScrollBar1.Value < VScrollBar1.Maximum And VScrollBar1.Value > VScrollBar1.Maximum - VScrollBar1.LargeChange Then
                VScrollBar1.Value = VScrollBar1.Maximum
            End If
            If VScrollBar1.Value <= VScrollBar1.Maximum - VScrollBar1.LargeChange Then
                VScrollBar1.Value += VScrollBar1.LargeChange
            End If
        End If

    End Sub

End Class
