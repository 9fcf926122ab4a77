Imports System.IO.Pipes

''' <summary>
''' Sends one message to the process listening on a named pipe (PipeClient.Listen); throws a
''' TimeoutException when nothing listens there within timeOut milliseconds.
''' </summary>
Public Class PipeSender
    Public Sub Send(ByVal message As String, ByVal pipeName As String, ByVal timeOut As Integer)
        Using client As New NamedPipeClientStream(".", pipeName, PipeDirection.Out)
            client.Connect(timeOut)
            Dim data() As Byte = Text.Encoding.UTF8.GetBytes(message)
            client.Write(data, 0, data.Length)
            client.Flush()
        End Using
    End Sub
End Class
