Imports System.Net
Imports System.Net.Sockets

Namespace Loopback
    ''' <summary>
    ''' A stand-in server on 127.0.0.1: it takes each connection in turn and hands it to Serve.
    ''' </summary>
    Public MustInherit Class LoopbackServer
        Implements IDisposable

        Private ReadOnly _listener As TcpListener

        Protected Sub New(ByVal port As Integer)
            _listener = New TcpListener(IPAddress.Loopback, port)
            _listener.Start()
            _listener.BeginAcceptTcpClient(AddressOf Accept, Nothing)
        End Sub

        Protected MustOverride Sub Serve(ByVal reader As StreamReader, ByVal writer As StreamWriter)

        Private Sub Accept(ByVal result As IAsyncResult)
            Dim client As TcpClient
            Try
                client = _listener.EndAcceptTcpClient(result)
            Catch ex As ObjectDisposedException
                Return
            End Try
            _listener.BeginAcceptTcpClient(AddressOf Accept, Nothing)
            Using client
                Serve(New StreamReader(client.GetStream), New StreamWriter(client.GetStream) With {.AutoFlush = True, .NewLine = vbCrLf})
            End Using
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            _listener.Stop()
        End Sub
    End Class
End Namespace
