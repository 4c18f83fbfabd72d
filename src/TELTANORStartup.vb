''' <summary>
''' The library's start. A program calls Start once, with its callbacks and main form, before it
''' uses the library, and CloseDown when it ends.
''' </summary>
Public NotInheritable Class TELTANORStartup
    Private Sub New()
    End Sub

    ''' <summary>
    ''' Parses the command line (the program's own when none is given), sets the data paths from
    ''' the settings, opens the XDS session and starts its alive timer.
    ''' </summary>
    Public Shared Sub Start(ByVal statusCallBack As IServerStatus, ByVal terminator As ITerminator, ByVal xdsCallBack As IXDSCallBack, ByVal mainForm As Form, Optional ByVal commandLine As String = Nothing)
        __ClientServerStatusCallBack = statusCallBack
        __ClientTerminator = terminator
        __ClientXDSCallBack = xdsCallBack
        __ProgramShuttingDown = False

        CmdLineDictionary.Clear()
        TELTANORCommandLineParser.ParseCmdLineString(If(commandLine, Interaction.Command()))

        __TELTANORPathDataRoot = My.Settings.TELTANORPathDataRoot
        ApplicationFriendlyName = mainForm.Text

        TELTANORClass.RegisterMainForm(mainForm)
        TELTANORClass.OpenSession(My.Settings.XDSAliveInterval)
        QSSXDSProxy._XDSRequest = New QSSXDS.XDSRequest
        QSSXDSProxy._QCCInstanceID = QSSXDSProxy.GetQCCInstanceIDfromCaller()
        __frmStatus.Add_Status(LogType.LOG_NORM, "TELTANORStartup: session " & TELTANORClass.SessionID & " started")
    End Sub

    ''' <summary>
    ''' Ends the XDS session: stops the alive timer and lets go of the XDS objects.
    ''' </summary>
    Public Shared Sub CloseDown()
        __ProgramShuttingDown = True
        TELTANORClass.CloseSession()
        QSSXDSProxy._XDSRequest = Nothing
        __frmStatus.Add_Status(LogType.LOG_NORM, "TELTANORStartup: closed down")
    End Sub
End Class
