Imports System.Net.Security
Imports System.Security.Cryptography.X509Certificates

Namespace ErrorPost
    ''' <summary>
    ''' Stand-in for the web server that takes the exception reports (not to be had here): it
    ''' listens on 127.0.0.1 and answers each request 200 OK, keeping its request line, the URL
    ''' decoded, in Received. A program's config sends the reports here as to a proxy
    ''' (system.net/defaultProxy), whatever host the report's URL names. An HTTPS request comes as
    ''' CONNECT, kept in Received too; the stand-in then speaks TLS with the given certificate.
    ''' </summary>
    Public Class ErrorPostServer
        Inherits Loopback.LoopbackServer

        Public ReadOnly Received As New Concurrent.ConcurrentQueue(Of String)
        Private ReadOnly _certificate As X509Certificate2
        Private Const Answer As String = "HTTP/1.0 200 OK" & vbCrLf & "Content-Length: 2" & vbCrLf & vbCrLf & "OK"

        Public Sub New(ByVal port As Integer, ByVal certificate As X509Certificate2)
            MyBase.New(port)
            _certificate = certificate
        End Sub

        Protected Overrides Sub Serve(ByVal reader As StreamReader, ByVal writer As StreamWriter)
            Dim requestLine = ReadRequest(reader)
            If requestLine.StartsWith("CONNECT ") Then
                writer.Write("HTTP/1.1 200 Connection established" & vbCrLf & vbCrLf)
                Using tls As New SslStream(writer.BaseStream)
                    tls.AuthenticateAsServer(_certificate)
                    ReadRequest(New StreamReader(tls))
                    Dim tlsWriter As New StreamWriter(tls) With {.AutoFlush = True}
                    tlsWriter.Write(Answer)
                End Using
            Else
                writer.Write(Answer)
            End If
        End Sub

        ''' <summary>
        ''' Keeps the request line and passes over the headers.
        ''' </summary>
        Private Function ReadRequest(ByVal reader As StreamReader) As String
            Dim requestLine = If(reader.ReadLine(), "")
            While reader.ReadLine() <> ""
            End While
            Received.Enqueue(Uri.UnescapeDataString(requestLine.Replace("+", " ")))
            Return requestLine
        End Function
    End Class
End Namespace
