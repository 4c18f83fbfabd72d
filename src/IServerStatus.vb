''' <summary>
''' Interface that allows object to accept progress and messages from an object being monitored
''' </summary>
Public Interface IServerStatus
    Sub NotifyClient(sender As Object, Msg As String)
    ''' <summary>
    ''' percentage is a plain Integer; nothing here limits it to 0 through 100.
    ''' </summary>
    Sub NotifyProgress(sender As Object, percentage As Integer, Msg As String)
    Sub NotifyStartProgress(sender As Object)
    Sub NotifyCloseProgress(sender As Object)
End Interface
