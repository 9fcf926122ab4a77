' Loads bookmark titles from the first line of favorites.ini into ListBox1 and bookmarkCollection,
' and the URLs from the first line of favURLs.ini into favURLsArray. Both lines hold entries
' separated by "|". The four buttons are enabled only when at least one title is found.
Imports Polarity.MainApplication

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Bookmarks
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Holds every entry of the URL line, including empty ones, because unlike the titles it is not
    ''' filtered.
    ''' </summary>
    Public favURLsArray As String()
    Public bookmarkCollection As List(Of String)

    Private Async Sub Bookmarks_ReadBookmarkTitles()
        Try
            ListBox1.Items.Clear()
            bookmarkCollection.Clear()
            FileOpen(1, My.Forms.MainApplication.globalConfigFolder & "\favorites.ini", OpenMode.Input)
            Dim bookmarkLn As String = LineInput(1)

            FileClose(1)
            Dim bookmarkLn_line As Object = bookmarkLn.Split(CChar("|"))
            For x As Integer = 0 To bookmarkLn_line.Length - 1 Step 1

                ' Blank and single-space entries are skipped, so "a||b" yields two titles.
                If bookmarkLn_line(x) <> "" And bookmarkLn_line(x) <> " " Then
                    ListBox1.Items.Add(bookmarkLn_line(x))
                    bookmarkCollection.Add(bookmarkLn_line(x))
                End If
            Next
            ' The "(None)" placeholder is not added to bookmarkCollection.
            If ListBox1.Items.Count = 0 Then
                ExButton1.Enabled = False
                ExButton2.Enabled = False
                ExButton3.Enabled = False
                ExButton4.Enabled = False
                ListBox1.Items.Add("(None)")

            Else
                ListBox1.SelectedIndex = 0
                ExButton1.Enabled = True
                ExButton2.Enabled = True
                ExButton3.Enabled = True
                ExButton4.Enabled = True
            End If


            FileOpen(2, My.Forms.MainApplication.globalConfigFolder & "\favURLs.ini", OpenMode.Input)
            Dim bookmarkLn2 As String = LineInput(2)
            FileClose(2)
            favURLsArray = bookmarkLn2.Split(CChar("|"))

        Catch ex As Exception
            ' Closes both file numbers, because a failure may leave either one open; the lists
            ' keep whatever was added before the error.
            FileClose(1, 2)
        End Try
    End Sub
End Class
