Imports System.IO
Imports System.IO.Pipes
Imports System.Threading

''' <summary>
''' Listens on a named pipe in the background and raises PipeMessage for each message that
''' PipeSender writes there (one message per connection, UTF-8 text), then listens for the next.
''' Polarity uses it too (as TrayApp.PipeClient) to hear "Polarity2".
''' </summary>
Public Class PipeClient
    Public Delegate Sub DelegateMessage(ByVal message As String)
    Public Event PipeMessage As DelegateMessage

    Public Sub Listen(ByVal pipeName As String)
        Dim server As NamedPipeServerStream = NewServer(pipeName)
        Dim t As New Thread(Sub()
                                Do
                                    Dim message As String = Nothing
                                    Dim nextServer As NamedPipeServerStream = Nothing
                                    Try
                                        server.WaitForConnection()
                                        ' The next instance opens before this one closes, so a
                                        ' sender already queued is not dropped.
                                        nextServer = NewServer(pipeName)
                                        Using reader As New StreamReader(server, Text.Encoding.UTF8)
                                            message = reader.ReadToEnd()
                                        End Using
                                    Catch ex As IOException
                                    End Try
                                    server.Dispose()
                                    server = If(nextServer, NewServer(pipeName))
                                    If message IsNot Nothing Then RaiseEvent PipeMessage(message)
                                Loop
                            End Sub)
        t.IsBackground = True
        t.Start()
    End Sub

    Private Shared Function NewServer(ByVal pipeName As String) As NamedPipeServerStream
        Return New NamedPipeServerStream(pipeName, PipeDirection.In, NamedPipeServerStream.MaxAllowedServerInstances, PipeTransmissionMode.Byte, PipeOptions.None)
    End Function
End Class
