''' <summary>
''' The reason string goes with the sender, so whoever closes the application can report why.
''' </summary>
Public Interface ITerminator

    '*****************************************************************************
    '* Description:
    '*  Interface for providing the terminator a way to close the application
    '*  
    '* Date       Reason
    '* 08/24/2007 New
    '*****************************************************************************
    Sub TerminateApplication(sender As Object, reason As String)

End Interface
