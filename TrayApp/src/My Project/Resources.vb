' My.Resources of TrayApp, over the image files embedded from ..\Resources (blank placeholder art).
Namespace My.Resources
    Friend Module Resources
        ''' <summary>
        ''' The manifest resource name is used exactly as given, with no namespace added;
        ''' GetManifestResourceStream returns Nothing when no resource has that name.
        ''' </summary>
        Private Function Stream(ByVal name As String) As Global.System.IO.Stream
            Return GetType(Resources).Assembly.GetManifestResourceStream(name)
        End Function

        Friend ReadOnly Property close_Tab_0() As Global.System.Drawing.Bitmap
            Get
                ' Every read decodes a new Bitmap from a fresh stream, so each caller gets its own
                ' object and repeated reads repeat the work; the other properties behave the same
                ' way.
                Return New Global.System.Drawing.Bitmap(Stream("close_Tab_0.png"))
            End Get
        End Property

        Friend ReadOnly Property close_Tab_1() As Global.System.Drawing.Bitmap
            Get
                Return New Global.System.Drawing.Bitmap(Stream("close_Tab_1.png"))
            End Get
        End Property

        Friend ReadOnly Property close_Tab_2() As Global.System.Drawing.Bitmap
            Get
                Return New Global.System.Drawing.Bitmap(Stream("close_Tab_2.png"))
            End Get
        End Property

        Friend ReadOnly Property notf() As Global.System.Drawing.Icon
            Get
                Return New Global.System.Drawing.Icon(Stream("notf.ico"))
            End Get
        End Property
    End Module
End Namespace
