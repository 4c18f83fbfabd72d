' Sends one email over SMTP and reports success as True or False, while a shared flag shows
' whether a send is running.
Imports System.Net.Mail

Imports LorroZo.TELTANORNetShared

Public Class TELTANORMailManager
    Private Shared _isBusy As Boolean
    Public Shared ReadOnly Property IsBusy As Boolean
        Get
            Return _isBusy
        End Get
    End Property
    ''' <summary>
    ''' Any exception becomes a False result instead of being thrown. For example, a malformed
    ''' sender address fails in the MailAddress constructor and returns False.
    ''' </summary>
    Public Shared Function SendMail(senderEmail As String, addressee As String, subject As String, Msg As String) As Boolean
        Try
            _isBusy = True
            ' The message and the client are disposed when the send ends, either way.
            Using message As New System.Net.Mail.MailMessage()
                message.From = New MailAddress(senderEmail)
                message.To.Add(addressee)
                message.Subject = subject
                message.Body = Msg
                Using smtpClient As New SmtpClient("smtp.example")
                    smtpClient.Send(message)
                End Using
            End Using
            _isBusy = False
            Return True
        Catch ex As Exception
            ' Clearing the flag here too keeps a failed send from leaving IsBusy stuck at True.
            _isBusy = False
            Return False
        End Try

    End Function
End Class
