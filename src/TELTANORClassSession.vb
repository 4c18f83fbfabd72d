Option Strict On
Option Explicit On

Partial Public NotInheritable Class TELTANORClass
    ''' <summary>
    ''' The task security records of a year, as colModuleSecForYear gives the module records.
    ''' </summary>
    Public Shared ReadOnly Property colTaskSecForYear(theyear As String) As TELTANORKernel.TELTANORCollection
        Get
            Try
                colTaskSecForYear = _XDSMessage.colTaskSecForYear(Left(theyear & Space(2), 2))
            Catch ex As Exception
                Return Nothing
            End Try
        End Get
    End Property

    ''' <summary>
    ''' Called by TELTANORStartup.Start: opens the XDS session, if none is open, tells XDS the
    ''' session ID from the command line, and starts the alive timer.
    ''' </summary>
    Friend Shared Sub OpenSession(ByVal aliveInterval As Integer)
        If _XDSMessage Is Nothing Then _XDSMessage = New QSSXDS.XDSMessage
        _LostQCC = False
        _disposedValue = False
        If QSSQCCSession() Then _XDSMessage.SetNormalProgramInstanceID(_CMDSessionID.ToString)
        CloseAliveTimer()
        _tmrIsXDSAlive = New Timer With {.Interval = aliveInterval}
        _tmrIsXDSAlive.Start()
    End Sub

    ''' <summary>
    ''' Called by TELTANORStartup.CloseDown: stops the alive timer and ends the XDS session.
    ''' </summary>
    Friend Shared Sub CloseSession()
        CloseAliveTimer()
        _XDSMessage = Nothing
    End Sub

    Private Shared Sub CloseAliveTimer()
        If _tmrIsXDSAlive Is Nothing Then Return
        _tmrIsXDSAlive.Stop()
        _tmrIsXDSAlive.Dispose()
        _tmrIsXDSAlive = Nothing
    End Sub
End Class
