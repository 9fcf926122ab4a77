Imports System.Drawing.Drawing2D

''' <summary>
''' The downloads bar at the bottom of MainApplication: one downloadInstance per download in
''' dlContainer (nothing else goes in there), laid out in 205 px slots and scrolled by the form's
''' HScrollBar1. The form opens and closes the bar (openDownloadsBar/closeDownloadsBar) and sizes
''' the scroll bar (calcDLBarSize).
''' </summary>
Public Class DownloadsPanel
    Public downloadCount As Integer

    Public Sub New()
        InitializeComponent()
    End Sub

    Private ReadOnly Property mainApp As MainApplication
        Get
            Return TryCast(FindForm(), MainApplication)
        End Get
    End Property

    ''' <summary>
    ''' Adds a download. A new one (restored False) opens the bar and starts; one put back from the
    ''' last session shows as finished, or as stopped when unfinished is True, and waits for a click.
    ''' </summary>
    Public Sub addDownload(fileName As String, url As String, size As Long, folder As String, restored As Boolean, unfinished As Boolean, openWhenDone As Boolean)
        Dim d As New downloadInstance With {.dlName = fileName, .dlURL = url, .dlLength = size, .dlPathToDLTo = folder, .openWhenDone = openWhenDone}
        dlContainer.Controls.Add(d)
        downloadCount += 1
        Dim m As MainApplication = mainApp
        If m IsNot Nothing AndAlso Not restored AndAlso Not isOpen(m) Then
            m.Timer3.Stop()
            m.openDownloadsBar()
        ElseIf m IsNot Nothing Then
            m.calcDLBarSize()
        End If
        If restored Then d.showRestored(unfinished) Else d.startDownload(False)
    End Sub

    ''' <summary>Takes a stopped download off the bar; the bar closes when none is left.</summary>
    Public Sub removeDownload(d As downloadInstance)
        dlContainer.Controls.Remove(d)
        d.Dispose()
        downloadCount -= 1
        Dim m As MainApplication = mainApp
        If m Is Nothing Then Return
        m.calcDLBarSize()
        If downloadCount = 0 Then CloseButton_Click(Me, EventArgs.Empty)
    End Sub

    ''' <summary>Puts the downloads back in their slots from the left edge (no scroll).</summary>
    Public Sub realignAllDLs()
        If dlContainer.Controls.Count > 0 Then dlContainer.Controls(0).Margin = New Padding(5, 2, 0, 0)
    End Sub

    ''' <summary>Shifts the downloads left by the form's scroll bar value.</summary>
    Public Sub ScrollDLs()
        Dim m As MainApplication = mainApp
        If m Is Nothing OrElse dlContainer.Controls.Count = 0 Then Return
        dlContainer.Controls(0).Margin = New Padding(5 - m.HScrollBar1.Value, 2, 0, 0)
    End Sub

    ''' <summary>Paints the bar's background gradient for its current size.</summary>
    Public Sub redrawGradient()
        Dim old As Image = BackgroundImage
        If Width > 0 AndAlso Height > 0 Then
            Dim bmp As New Bitmap(Width, Height)
            Using g As Graphics = Graphics.FromImage(bmp), b As New LinearGradientBrush(New Rectangle(0, 0, Width, Height), Color.White, Color.Gainsboro, LinearGradientMode.Vertical)
                g.FillRectangle(b, 0, 0, Width, Height)
            End Using
            BackgroundImage = bmp
        Else
            BackgroundImage = Nothing
        End If
        If old IsNot Nothing Then old.Dispose()
    End Sub

    ' Open, or opening: the form's Timer2 grows the bar until it is 60 high.
    Private Function isOpen(m As MainApplication) As Boolean
        Return m.Timer2.Enabled OrElse Height >= Functions.toDpiY(60)
    End Function

    Private Sub CloseButton_Click(sender As Object, e As EventArgs) Handles CloseButton.Click
        Dim m As MainApplication = mainApp
        If m Is Nothing OrElse Not isOpen(m) Then Return
        m.Timer2.Stop()
        m.closeDownloadsBar()
    End Sub
End Class
