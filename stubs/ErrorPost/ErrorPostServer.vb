Namespace ErrorPost
    ''' <summary>
    ''' Stand-in for the web server that takes the exception reports (not to be had here): it
    ''' listens on 127.0.0.1 and answers each request 200 OK, keeping its request line, the URL
    ''' decoded, in Received. A program's config sends the reports here as to a proxy
    ''' (system.net/defaultProxy), whatever host the report's URL names.
    ''' </summary>
    Public Class ErrorPostServer
        Inherits Loopback.LoopbackServer

        Public ReadOnly Received As New Concurrent.ConcurrentQueue(Of String)

        Public Sub New(ByVal port As Integer)
            MyBase.New(port)
        End Sub

        Protected Overrides Sub Serve(ByVal reader As StreamReader, ByVal writer As StreamWriter)
            Dim requestLine = reader.ReadLine()
            While reader.ReadLine() <> ""
            End While
            Received.Enqueue(Uri.UnescapeDataString(If(requestLine, "").Replace("+", " ")))
            writer.Write("HTTP/1.0 200 OK" & vbCrLf & "Content-Length: 2" & vbCrLf & vbCrLf & "OK")
        End Sub
    End Class
End Namespace
