Namespace My.Resources

    'The project's resources, read from the EmbeddedResource files in Resources\ (Polarity.vbproj).
    'The art is a blank placeholder: every image name reads placeholder.png, every icon placeholder.ico.
    Friend Module Resources

        ''' <summary>
        ''' Resources are found by the name "Polarity.Resources." plus the file name;
        ''' GetManifestResourceStream returns Nothing when none matches, and the constructors that
        ''' read the stream then throw.
        ''' </summary>
        Private Function Stream(name As String) As IO.Stream
            ' The name is case-sensitive and must match the embedded file name exactly, extension
            ' included.
            Return GetType(Resources).Assembly.GetManifestResourceStream("Polarity.Resources." & name)
        End Function

        'A copy that no longer needs the stream, so callers may change or dispose it.
        Private Function Img() As Bitmap
            ' A Bitmap built from a stream needs that stream for as long as it lives, so the copy
            ' is what leaves this method and both the stream and the first Bitmap are disposed
            ' here.
            Using s As IO.Stream = Stream("placeholder.png"), b As New Bitmap(s)
                ' Each call decodes the resource again and returns a new Bitmap, which the caller
                ' owns and may dispose.
                Return New Bitmap(b)
            End Using
        End Function

        ''' <summary>
        ''' Each call opens its own stream and builds a new Icon, and the stream is closed once the
        ''' Icon is made.
        ''' </summary>
        Private Function Ico() As Icon
            Using s As IO.Stream = Stream("placeholder.ico")
                ' The returned Icon belongs to the caller; nothing here keeps or caches it.
                Return New Icon(s)
            End Using
        End Function

        ''' <summary>
        ''' StreamReader picks the encoding from a byte order mark and uses UTF-8 when there is
        ''' none.
        ''' </summary>
        Private Function Text(name As String) As String
            ' Disposing the reader also closes the resource stream it wraps.
            Using r As New IO.StreamReader(Stream(name))
                Return r.ReadToEnd()
            End Using
        End Function

        ''' <summary>
        ''' Every read of this property builds a new Icon, so a caller that keeps one should hold
        ''' its own reference rather than read the property again.
        ''' </summary>
        Friend ReadOnly Property favicon As Icon
            Get
                Return Ico()
            End Get
        End Property
        ''' <summary>
        ''' Reads the same icon resource as favicon; each Get returns a separate Icon.
        ''' </summary>
        Friend ReadOnly Property addthis As Icon
            Get
                Return Ico()
            End Get
        End Property

        ''' <summary>
        ''' The whole file is read again on every Get; nothing caches the text between reads.
        ''' </summary>
        Friend ReadOnly Property newTabCSS As String
            Get
                Return Text("newTab.css")
            End Get
        End Property
        ''' <summary>
        ''' Returned as the raw file contents, unchanged.
        ''' </summary>
        Friend ReadOnly Property launcherHTML As String
            Get
                Return Text("launcher.html")
            End Get
        End Property
        ''' <summary>
        ''' Read in full on each Get, so a caller that uses it often should keep the string it gets.
        ''' </summary>
        Friend ReadOnly Property jQuery As String
            Get
                Return Text("jquery.min.js")
            End Get
        End Property

        ''' <summary>
        ''' Each image property returns a new Bitmap on every Get, so assigning it to a control and
        ''' reading it again yields two separate images.
        ''' </summary>
        Friend ReadOnly Property ACBookmark As Bitmap
            Get
                Return Img()
            End Get
        End Property
        Friend ReadOnly Property ACHistory As Bitmap
            Get
                Return Img()
            End Get
        End Property
        Friend ReadOnly Property ACSearch As Bitmap
            Get
                Return Img()
            End Get
        End Property
        Friend ReadOnly Property Run_Command_16 As Bitmap
            Get
                Return Img()
            End Get
        End Property
        Friend ReadOnly Property Folder As Bitmap
            Get
                Return Img()
            End Get
        End Property
        ''' <summary>
        ''' Like every property here, a missing resource makes the Get throw rather than return
        ''' Nothing.
        ''' </summary>
        Friend ReadOnly Property Polarity_Icon_5 As Bitmap
            Get
                Return Img()
            End Get
        End Property
        Friend ReadOnly Property pass As Bitmap
            Get
                Return Img()
            End Get
        End Property
        Friend ReadOnly Property close As Bitmap
            Get
                Return Img()
            End Get
        End Property
        Friend ReadOnly Property maximize As Bitmap
            Get
                Return Img()
            End Get
        End Property
        Friend ReadOnly Property restore As Bitmap
            Get
                Return Img()
            End Get
        End Property
        Friend ReadOnly Property minimize As Bitmap
            Get
                Return Img()
            End Get
        End Property
        Friend ReadOnly Property badcert As Bitmap
            Get
                Return Img()
            End Get
        End Property
        Friend ReadOnly Property white As Bitmap
            Get
                Return Img()
            End Get
        End Property
        Friend ReadOnly Property bookmark_outline As Bitmap
            Get
                Return Img()
            End Get
        End Property
        Friend ReadOnly Property bookmark_outline_white As Bitmap
            Get
                Return Img()
            End Get
        End Property
        ''' <summary>
        ''' A plain property and its _white partner read the same resource and return equal but
        ''' separate Bitmaps.
        ''' </summary>
        Friend ReadOnly Property history As Bitmap
            Get
                Return Img()
            End Get
        End Property
        Friend ReadOnly Property history_white As Bitmap
            Get
                Return Img()
            End Get
        End Property
        Friend ReadOnly Property home As Bitmap
            Get
                Return Img()
            End Get
        End Property
        Friend ReadOnly Property home_white As Bitmap
            Get
                Return Img()
            End Get
        End Property
        Friend ReadOnly Property settings As Bitmap
            Get
                Return Img()
            End Get
        End Property
        Friend ReadOnly Property settings_white As Bitmap
            Get
                Return Img()
            End Get
        End Property
        Friend ReadOnly Property printer As Bitmap
            Get
                Return Img()
            End Get
        End Property
        Friend ReadOnly Property printer_white As Bitmap
            Get
                Return Img()
            End Get
        End Property
        Friend ReadOnly Property magnify As Bitmap
            Get
                Return Img()
            End Get
        End Property
        Friend ReadOnly Property magnify_white As Bitmap
            Get
                Return Img()
            End Get
        End Property
        Friend ReadOnly Property download As Bitmap
            Get
                Return Img()
            End Get
        End Property
        Friend ReadOnly Property download_white As Bitmap
            Get
                Return Img()
            End Get
        End Property
        Friend ReadOnly Property puzzle As Bitmap
            Get
                Return Img()
            End Get
        End Property
        Friend ReadOnly Property puzzle_white As Bitmap
            Get
                Return Img()
            End Get
        End Property
        Friend ReadOnly Property code_brackets As Bitmap
            Get
                Return Img()
            End Get
        End Property
        Friend ReadOnly Property code_brackets_white As Bitmap
            Get
                Return Img()
            End Get
        End Property
        Friend ReadOnly Property internet_explorer As Bitmap
            Get
                Return Img()
            End Get
        End Property
        Friend ReadOnly Property internet_explorer_white As Bitmap
            Get
                Return Img()
            End Get
        End Property
        Friend ReadOnly Property fullscreen As Bitmap
            Get
                Return Img()
            End Get
        End Property
        Friend ReadOnly Property fullscreen_white As Bitmap
            Get
                Return Img()
            End Get
        End Property
        Friend ReadOnly Property information_outline As Bitmap
            Get
                Return Img()
            End Get
        End Property
        Friend ReadOnly Property information_outline_white As Bitmap
            Get
                Return Img()
            End Get
        End Property
    End Module
End Namespace
