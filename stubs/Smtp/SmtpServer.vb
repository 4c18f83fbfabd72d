Namespace Smtp
    ''' <summary>
    ''' Stand-in for the mail server (not to be had here): it listens on 127.0.0.1, takes each
    ''' message in plain SMTP and keeps its data, headers and body, in Messages. /etc/hosts points
    ''' the server name that the code names at this machine; on SMTP's own port 25 it needs root.
    ''' </summary>
    Public Class SmtpServer
        Inherits Loopback.LoopbackServer

        Public ReadOnly Messages As New Concurrent.ConcurrentQueue(Of String)

        Public Sub New(ByVal port As Integer)
            MyBase.New(port)
        End Sub

        Protected Overrides Sub Serve(ByVal reader As StreamReader, ByVal writer As StreamWriter)
            writer.WriteLine("220 localhost stand-in")
            Dim line = reader.ReadLine()
            While line IsNot Nothing
                Select Case line.Split(" "c)(0).ToUpper
                    Case "DATA"
                        writer.WriteLine("354 End data with <CR><LF>.<CR><LF>")
                        Dim data As New Text.StringBuilder
                        line = reader.ReadLine()
                        While line IsNot Nothing AndAlso line <> "."
                            data.AppendLine(If(line.StartsWith(".."), line.Substring(1), line))
                            line = reader.ReadLine()
                        End While
                        Messages.Enqueue(data.ToString)
                        writer.WriteLine("250 OK")
                    Case "QUIT"
                        writer.WriteLine("221 Bye")
                        Return
                    Case Else
                        writer.WriteLine("250 OK")
                End Select
                line = reader.ReadLine()
            End While
        End Sub
    End Class
End Namespace
