Imports LorroZo.QuadaTia.Diagnostics

''' <summary>
''' Watches the user's activity through XDS for a program and passes what XDS reports on to the
''' program's IMonitoredApplication.
''' </summary>
Public Class ActivityMonitor
    ''' <summary>
    ''' Set once in the constructor. Every Friend callback below forwards to this program handler.
    ''' </summary>
    Private ReadOnly _application As IMonitoredApplication

    Public Sub New(ByVal application As IMonitoredApplication)
        _application = application
    End Sub

    Public Sub StartMonitoring()
        ' Hands this monitor to QSSXDSProxy. StopMonitoring passes the same instance.
        QSSXDSProxy.StartMonitoring(Me)
    End Sub

    Public Sub StopMonitoring()
        QSSXDSProxy.StopMonitoring(Me)
    End Sub

    ''' <summary>
    ''' The Friend callbacks let library code relay XDS reports. The sender and message pass through
    ''' unchanged.
    ''' </summary>
    Friend Sub ActivityDetected(ByVal sender As Object, ByVal msg As String)
        _application.ActivityDetected(sender, msg)
    End Sub

    Friend Sub DeactivateApplication(ByVal sender As Object, ByVal msg As String)
        ' The names do not match one to one: deactivate calls Sleep, reactivate calls WakeUp, and
        ' terminate calls Shutdown.
        _application.Sleep(sender, msg)
    End Sub

    Friend Sub ReactivateApplication(ByVal sender As Object, ByVal msg As String)
        _application.WakeUp(sender, msg)
    End Sub

    Friend Sub TerminateApplication(ByVal sender As Object, ByVal msg As String)
        _application.Shutdown(sender, msg)
    End Sub

    Friend Sub SendMessageToApplication(ByVal sender As Object, ByVal msg As String)
        _application.SendMessage(sender, msg)
    End Sub
End Class
