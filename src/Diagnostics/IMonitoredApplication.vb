Namespace Diagnostics
    ''' <summary>
    ''' Interface that allows processors to accept messages from an offline session or monitor
    ''' </summary>
    ''' <remarks>
    ''' 05/04/2023 TR 51934
    '''     - add interface to sendMessage
    ''' </remarks>
    Public Interface IMonitoredApplication

        ' Pass in a human readable status message.  Adjust the message severity based
        '              on what type of message it is.  Also track This as activity until
        '              the WakeUp call is issued.
        Sub Sleep(sender As Object, msg As String)   ' adjust the message severity level

        ' Track activity This pair of calls delimit.  Nested WakeUp/Sleep calls
        '              produce a single WakeUp/Sleep pair.
        Sub WakeUp(sender As Object, msg As String)  ' adjust the message severity level, notify that process is active

        ' Notify that application is shutting down and send along shutdown message.
        Sub Shutdown(sender As Object, msg As String) ' adjust message severity to normal and notify that process is inactive

        ' Take a message from asynchronous communications.  Suggested use is to
        '              dispatch message back to an object that is attempting to communicate
        '              from the process being monitored.
        Sub SendMessage(sender As Object, msg As String)

        ''' <summary>
        ''' Unlike WakeUp and Sleep, no pairing or nesting rule is stated for this call, so each
        ''' call stands on its own. It takes the same sender and message arguments as the other
        ''' members.
        ''' </summary>
        Sub ActivityDetected(sender As Object, msg As String)
    End Interface

End Namespace
