Namespace TELTANORSocketProxy
    ''' <summary>
    ''' Stand-in for the socket client's message header (COM, not to be had here). ISocketCallback
    ''' only names it.
    ''' </summary>
    Public Class MessageHeaderNET
    End Class

    ''' <summary>
    ''' Stand-in for the socket client's request status (COM, not to be had here). ISocketCallback
    ''' only names it.
    ''' </summary>
    Public Class ServerRequestStatus
    End Class
End Namespace
