Imports CefSharp
Imports CefSharp.WinForms
Imports System.IO
Imports System.IO.Compression
Imports FastColoredTextBoxNS

Partial Public Class Document_Explorer
    Inherits System.Windows.Forms.Form

    Dim buttonArray As New List(Of ExButton)
    Private Async Sub Document_Explorer_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Any failure while fetching the source is swallowed, so the buttons, tab info and console
        ' still load.
        Try
            Threading.Thread.Sleep(100)

            'Step 1) Fetch the source code of the file.
            If tabToken.getGWBHook.Address.EndsWith("mal_site.html") Then
                'If the file is the quick view page, don't fetch the document externally.
            Else
                Application.DoEvents()
                Dim loaded As New Threading.Tasks.TaskCompletionSource(Of Boolean)
                Dim onLoaded As WebBrowserDocumentCompletedEventHandler = Sub(s, args) loaded.TrySetResult(True)
                AddHandler deWB.DocumentCompleted, onLoaded
                deWB.Navigate(tabToken.getGWBHook.Address)
                ' A WebBrowser with no engine behind it (Mono) stays uninitialized and never completes.
                If deWB.ReadyState <> WebBrowserReadyState.Uninitialized Then Await loaded.Task
                RemoveHandler deWB.DocumentCompleted, onLoaded
                deWB.AllowNavigation = False


                sDoc = deWB.Document

                rtbSource.Text = deWB.DocumentText

                pg.SelectedObject = sDoc

            End If

        Catch ex As Exception

        End Try

        buttonArray.Add(ExButton1)
        buttonArray.Add(ExButton2)
        buttonArray.Add(ExButton3)
        buttonArray.Add(ExButton4)
        buttonArray.Add(ExButton5)
        buttonArray.Add(ExButton6)
        buttonArray.Add(ExButton7)
        'Step 2) Load the tab's information from disk.
        tabToken.getInfo()
        ComboBox1.SelectedItem = "Edge"
        'Step 3) Load in the console and quick view data from disk.
        loadData()

        'Step 4) Refresh the console.
        refreshConsoleLB()

        'Step 5) Clear the editors' styles.
        rtbSource.ClearStylesBuffer()
        rtbSource.Range.ClearStyle(StyleIndex.All)
        FastColoredTextBox1.ClearStylesBuffer()
        FastColoredTextBox1.Range.ClearStyle(StyleIndex.All)

    End Sub

End Class
