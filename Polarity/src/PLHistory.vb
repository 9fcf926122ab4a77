' Keeps browser history in memory as a dictionary keyed by item name, and stores it as three
' parallel pipe-delimited files of URLs, names and times, where position i in each file describes
' the same entry. SaveHistoryToFiles writes the dictionary out, LoadItemsFromHistory rebuilds it
' from the files, and DeleteHistory resets both the files and the dictionary to a single home-page
' entry. Saving and loading are skipped in safe mode, but deleting is not. PolarityAppletItem
' strips pipes from every field so that no value can break the delimiter format.
Imports System.IO

Public Module PLHistory

    '% ----- Globals -----
    Public HistoryCollection As New Dictionary(Of String, PolarityAppletItem)
    ''' <summary>
    ''' Hold the last line read from each file during LoadItemsFromHistory, before it is split into
    ''' fields.
    ''' </summary>
    Private URLsString As String = ""
    Private NamesString As String = ""
    Private TimesString As String = ""
    '% ----- /Globals -----

    '% ----- GLOBALS: OBSOLETE -----
    Public URLsArray As Array
    Public NamesArray As Array
    Public TimesArray As Array

    ''' <summary>
    ''' Accumulators that SaveHistoryToFiles rebuilds from empty on each save and then appends to
    ''' the files.
    ''' </summary>
    Private HistUrlStr As String
    Private HistNameStr As String
    Private HistTimeStr As String
    '% ----- /GLOBALS: OBSOLETE -----

    '% ----- Add Item to History -----
    Public Sub AddHistoryItem(item As PolarityAppletItem)
        Try
            ' Dictionary.Add throws on a duplicate name, and the empty Catch swallows it, so the
            ' first item with a given name stays and later ones are dropped.
            HistoryCollection.Add(item.Name, item)
        Catch ex As Exception
        End Try
    End Sub
    '% ----- /Add Item to History -----

    '% ----- Save History to File -----
    Public Sub SaveHistoryToFiles()
        If MainApplication.originalSafeMode = False Then

            ' Data format: |STR|STR|
            ' Create file with basic struc |
            FileSystem.FileOpen(1, GLOBAL_CONF_FOLDER + "\history.ini", OpenMode.Output)
            ' Output mode truncates each file and leaves only the leading pipe; Print adds no line
            ' break, so the string appended later continues the same line as |a|b|.
            FileSystem.Print(1, "|")
            FileSystem.FileClose(1)
            FileSystem.FileOpen(2, GLOBAL_CONF_FOLDER + "\history_names.ini", OpenMode.Output)
            FileSystem.Print(2, "|")
            FileSystem.FileClose(2)
            FileSystem.FileOpen(3, GLOBAL_CONF_FOLDER + "\history_times.ini", OpenMode.Output)
            FileSystem.Print(3, "|")
            FileSystem.FileClose(3)

            HistUrlStr = ""
            HistNameStr = ""
            HistTimeStr = ""

            ' Each item adds one field to each of the three strings, in dictionary enumeration
            ' order, which keeps the files aligned by position. Example: two items give |u1|u2| in
            ' history.ini and |n1|n2| in history_names.ini.
            For Each item In HistoryCollection.Values
                HistUrlStr += item.URL.Replace("|", "") + "|"
                HistNameStr += item.Name.Replace("|", "") + "|"
                HistTimeStr += item.Time.Replace("|", "") + "|"
            Next

            ' Add on to the file
            FileSystem.FileOpen(4, GLOBAL_CONF_FOLDER + "\history.ini", OpenMode.Append)
            FileSystem.Print(4, HistUrlStr)
            FileSystem.FileClose(4)
            FileSystem.FileOpen(5, GLOBAL_CONF_FOLDER + "\history_names.ini", OpenMode.Append)
            FileSystem.Print(5, HistNameStr)
            FileSystem.FileClose(5)
            FileSystem.FileOpen(6, GLOBAL_CONF_FOLDER + "\history_times.ini", OpenMode.Append)
            FileSystem.Print(6, HistTimeStr)
            FileSystem.FileClose(6)

        End If
    End Sub
    '% ----- /Save History to File -----

    '% ----- Clear History -----
    Public Sub DeleteHistory()

        ' Any IO failure is swallowed here, and it can happen after some of the three files have
        ' already been rewritten.
        Try
            FileSystem.FileOpen(1, GLOBAL_CONF_FOLDER + "\history.ini", OpenMode.Output)
            FileSystem.Print(1, "|https://browser-home.example/|")
            FileSystem.FileClose(1)
            FileSystem.FileOpen(2, GLOBAL_CONF_FOLDER + "\history_names.ini", OpenMode.Output)
            FileSystem.Print(2, "|Polarity|")
            FileSystem.FileClose(2)
            FileSystem.FileOpen(3, GLOBAL_CONF_FOLDER + "\history_times.ini", OpenMode.Output)
            FileSystem.Print(3, "|" + ReturnTimeString() + "|")
            FileSystem.FileClose(3)

            HistoryCollection.Clear()

            ' 1.2 Update: Add home page back
            ' Otherwise the window freezes because there is nothing in the list
            AddHistoryItem(New PolarityAppletItem("https://browser-home.example/", "Polarity - Home", ReturnTimeString()))
        Catch ex As Exception
        End Try
    End Sub
    '% ----- /Clear History -----

    '% ----- Load Items from Files -----
    Public Sub LoadItemsFromHistory()
        If MainApplication.originalSafeMode = False Then

            Try
                ' If history files don't exist, we can just quietly create new ones
                If My.Computer.FileSystem.FileExists(GLOBAL_CONF_FOLDER + "\history.ini") = False Or My.Computer.FileSystem.FileExists(GLOBAL_CONF_FOLDER + "\history_names.ini") = False Or My.Computer.FileSystem.FileExists(GLOBAL_CONF_FOLDER + "\history_times.ini") = False Then
                    FileSystem.FileOpen(1, GLOBAL_CONF_FOLDER + "\history.ini", OpenMode.Output)
                    FileSystem.Print(1, "|https://browser-home.example/|")
                    FileSystem.FileClose(1)
                    FileSystem.FileOpen(2, GLOBAL_CONF_FOLDER + "\history_names.ini", OpenMode.Output)
                    FileSystem.Print(2, "|Polarity|")
                    FileSystem.FileClose(2)
                    FileSystem.FileOpen(3, GLOBAL_CONF_FOLDER + "\history_times.ini", OpenMode.Output)
                    FileSystem.Print(3, "|" + ReturnTimeString() + "|")
                    FileSystem.FileClose(3)
                End If

                ' Read URLs
                Using urlReader As StreamReader = File.OpenText(GLOBAL_CONF_FOLDER + "\history.ini")
                    ' Only the last line of each file is kept, which matches the single line that
                    ' SaveHistoryToFiles writes.
                    While urlReader.Peek() >= 0
                        URLsString = urlReader.ReadLine()
                    End While
                End Using

                ' Read Names
                Using nameReader As StreamReader = File.OpenText(GLOBAL_CONF_FOLDER + "\history_names.ini")
                    While nameReader.Peek() >= 0
                        NamesString = nameReader.ReadLine()
                    End While
                End Using

                ' Read Times
                Using timeReader As StreamReader = File.OpenText(GLOBAL_CONF_FOLDER + "\history_times.ini")
                    While timeReader.Peek() >= 0
                        TimesString = timeReader.ReadLine()
                    End While
                End Using

                ' If all strings have text that satisfies this condition, set up arrays
                If URLsString.Length > 0 And NamesString.Length > 0 And TimesString.Length > 0 Then
                    URLsArray = URLsString.Split("|")
                    NamesArray = NamesString.Split("|")
                    TimesArray = TimesString.Split("|")

                    ' Splitting |a|b| on the pipe gives an empty first and last element, so the
                    ' loop runs from 1 to Length-2. Example: two entries give four elements, and i
                    ' takes 1 and 2. Names and times are indexed by the URL count, so a names or
                    ' times file with fewer fields throws and falls into the Catch.
                    For i As Integer = 1 To URLsArray.Length - 2
                        AddHistoryItem(New PolarityAppletItem(URLsArray(i), NamesArray(i), TimesArray(i)))
                    Next
                End If

            Catch ex As Exception
                ' In the event that the history file fails to load (ex: file corruption)
                AddHistoryItem(New PolarityAppletItem("https://browser-home.example/", "Polarity", ReturnTimeString()))
                ' Items added before the failure stay in the dictionary alongside the fallback
                ' home entry.
                MainApplication.notifyUser("Error. Unable to load history files.", ToolTipIcon.Error, Nothing, Nothing, Nothing, -1)
            End Try
        End If
    End Sub
    '% ----- /Load Items from Files -----

    Public Function ReturnTimeString() As String
        ' Get Time String
        Return DateAndTime.DateString.Replace("-", "/") + ", " + Functions.return12HrTime(DateAndTime.TimeString)
    End Function
End Module

'% ----- Items -----
Public Class PolarityAppletItem
    ''' <summary>
    ''' Assigns through the properties so that pipe stripping also applies to constructor arguments;
    ''' a Nothing argument makes Replace throw.
    ''' </summary>
    Public Sub New(URLArg As String, NameArg As String, TimeArg As String)
        Me.URL = URLArg
        Me.Name = NameArg
        Me.Time = TimeArg
    End Sub


    Private _URL As String = ""
    Public Property URL() As String
        Get
            Return _URL
        End Get
        Set
            ' Removing pipes stops a value from splitting into extra fields when it is saved and
            ' reloaded.
            _URL = Value.Replace("|", "")
        End Set
    End Property

    Private _Name As String = ""
    Public Property Name() As String
        Get
            Return _Name
        End Get
        Set
            _Name = Value.Replace("|", "")
        End Set
    End Property

    Private _Time As String = ""
    Public Property Time() As String
        Get
            Return _Time
        End Get
        Set
            _Time = Value.Replace("|", "")
        End Set
    End Property
End Class
'% ----- /Items -----
