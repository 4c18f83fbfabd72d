''' <summary>
''' Tests that run with the library started as a program starts it, and closed down after each.
''' </summary>
Public MustInherit Class StartedTests
    Implements IDisposable

    Protected ReadOnly _caller As Caller = Caller.Start()

    Public Sub Dispose() Implements IDisposable.Dispose
        TELTANORStartup.CloseDown()
    End Sub
End Class
