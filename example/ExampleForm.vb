''' <summary>
''' A calling program's part: it implements the library's callbacks, starts the library, shows
''' the session and asks for help, and closes the library down when it ends. Started with
''' AUTOCLOSE=n on its command line, it closes itself after n seconds.
''' </summary>
Public Class ExampleForm
    Inherits Form
    Implements IServerStatus, ITerminator, IXDSCallBack

    ''' <summary>
    ''' Fills the whole form and shows the one-line session summary built in the constructor.
    ''' </summary>
    Private ReadOnly _values As New Label With {.Dock = DockStyle.Fill}

    Public Shared Sub Main()
        Application.Run(New ExampleForm)
    End Sub

    Public Sub New()
        Text = "QuadaTia example"
        Controls.Add(_values)
        ' Start must run before any TELTANORClass value is read below. The form passes itself four
        ' times because it implements all three callback interfaces and is also the main form.
        TELTANORStartup.Start(Me, Me, Me, Me)
        Dim session = "User " & TELTANORClass.UserName & ", DI " & TELTANORClass.UserDiNo & ", year " & TELTANORClass.UserYear &
            ", site " & TELTANORClass.UserSite & ", server " & TELTANORClass.Server & ":" & TELTANORClass.Port &
            ", server date " & TELTANORClass.ServerDate & ", Control Center session: " & TELTANORClass.QSSQCCSession()
        _values.Text = session
        Console.WriteLine(session)
        TELTANORClass.HelpAddRequest("open", "corefin", "GL010", "mt")
        ' AUTOCLOSE is read in seconds and turned into milliseconds, so AUTOCLOSE=5 gives an
        ' Interval of 5000. With no AUTOCLOSE key the form stays open, and a value that is not a
        ' number makes CInt throw.
        Dim seconds = TELTANORCommandLineParser.GetValueForCmdLineKey("AUTOCLOSE")
        If seconds IsNot Nothing Then
            Dim t As New Timer With {.Interval = CInt(seconds) * 1000}
            ' A Windows Forms Timer raises Tick on the form's thread, so Close can be called
            ' directly here.
            AddHandler t.Tick, Sub() Close()
            t.Start()
        End If
    End Sub

    ''' <summary>
    ''' Every way the form closes comes through here: the user, the AUTOCLOSE timer and
    ''' TerminateApplication. CloseDown runs before the base handler.
    ''' </summary>
    Protected Overrides Sub OnFormClosed(e As FormClosedEventArgs)
        TELTANORStartup.CloseDown()
        Console.WriteLine("closed down")
        MyBase.OnFormClosed(e)
    End Sub

    ''' <summary>
    ''' Library status messages go to the console only. The progress callbacks below are left empty.
    ''' </summary>
    Public Sub NotifyClient(sender As Object, Msg As String) Implements IServerStatus.NotifyClient
        Console.WriteLine("QuadaTia: " & Msg)
    End Sub
    Public Sub NotifyProgress(sender As Object, percentage As Integer, Msg As String) Implements IServerStatus.NotifyProgress
    End Sub
    Public Sub NotifyStartProgress(sender As Object) Implements IServerStatus.NotifyStartProgress
    End Sub
    Public Sub NotifyCloseProgress(sender As Object) Implements IServerStatus.NotifyCloseProgress
    End Sub
    ''' <summary>
    ''' Closing the form here reaches OnFormClosed, which shuts the library down.
    ''' </summary>
    Public Sub TerminateApplication(sender As Object, reason As String) Implements ITerminator.TerminateApplication
        Console.WriteLine("Terminating: " & reason)
        Close()
    End Sub
    ''' <summary>
    ''' None of the XDS callbacks react to anything in this program.
    ''' </summary>
    Public Sub XDS_CB_DoneGettingSettings(sender As Object, settingsEntry() As QSSXDSProxy.SettingsEntryNET) Implements IXDSCallBack.XDS_CB_DoneGettingSettings
    End Sub
    Public Sub XDS_CB_DoneUpdatingSettings(sender As Object) Implements IXDSCallBack.XDS_CB_DoneUpdatingSettings
    End Sub
    Public Sub XDS_CB_RequestSettingsStatus(sender As Object) Implements IXDSCallBack.XDS_CB_RequestSettingsStatus
    End Sub
    Public Sub XDS_CB_BadSessionID(sender As Object) Implements IXDSCallBack.XDS_CB_BadSessionID
    End Sub
    Public Sub XDS_CB_DoneGettingMF(sender As Object) Implements IXDSCallBack.XDS_CB_DoneGettingMF
    End Sub
    Public Sub XDS_CB_MFStatus(sender As Object, currFileName As String) Implements IXDSCallBack.XDS_CB_MFStatus
    End Sub
End Class
