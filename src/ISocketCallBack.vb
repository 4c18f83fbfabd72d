''' <summary>
''' Receives socket proxy outcomes: a command result with its message header passed ByRef, an error
''' number with its text, or a server time-out.
''' </summary>
Public Interface ISocketCallback

    Sub SCK_CB_ProcessCommand(sender As Object, ByRef MH As TELTANORSocketProxy.MessageHeaderNET, strInfo As String, ServerReqStatus As TELTANORSocketProxy.ServerRequestStatus)
    Sub SCK_CB_ErrorInfo(sender As Object, ByRef lngErrorNum As Integer, strErrorInformation As String)
    Sub SCK_CB_ServerTimedOut(sender As Object)

End Interface
