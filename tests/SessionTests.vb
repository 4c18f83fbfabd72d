Imports HelpManuals = LorroZo.QuadaTia.TELTANORClass.HelpManualsNET
Imports HelpKeyType = LorroZo.QuadaTia.TELTANORClass.HelpKeyTypeNET
Imports HelpMode = LorroZo.QuadaTia.TELTANORClass.HelpDialogModeNET

Public Class SessionTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit makes a new instance for each test and disposes it afterwards, so closing down here
    ''' keeps one test's session from leaking into the next.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        TELTANORStartup.CloseDown()
    End Sub

    <Fact>
    Public Sub StartedWithASessionIDTheSessionValuesAreThere()
        ' A SID on the command line makes QSSQCCSession True, and the user, site, server and clock
        ' values are read from that session.
        Caller.Start("SID=A1B2C3, MODE=TEST")
        Assert.True(TELTANORClass.QSSQCCSession())
        Assert.Equal("A1B2C3", TELTANORClass.CMDSessionID)
        Assert.Equal(3, QSSXDSProxy.QCCInstanceID)
        Assert.Equal({"JSMITH", "12", "24", "005", "localhost", "30100", "20260105", "081500"},
                     {TELTANORClass.UserName, TELTANORClass.UserDiNo, TELTANORClass.UserYear, TELTANORClass.UserSite, TELTANORClass.Server, TELTANORClass.Port, TELTANORClass.ServerDate, TELTANORClass.ServerTime})
        ' Module lookups ignore case. An unknown module returns the third argument when one is
        ' given, and Nothing otherwise; for a known module the third argument is ignored.
        Assert.Equal("127.0.0.1", TELTANORClass.GetServerIPFromModuleName("fin", "GL"))
        Assert.Equal("30300", TELTANORClass.GetServerPortFromModuleName("HR", "PAY", "1"))
        Assert.Equal("10.0.0.9", TELTANORClass.GetServerIPFromModuleName("XX", "YY", "10.0.0.9"))
        Assert.Null(TELTANORClass.GetServerPortFromModuleName("XX", "YY"))
        ' SetNormalProgramInstanceID succeeds only for the current session ID.
        Assert.True(TELTANORClass.SetNormalProgramInstanceID("A1B2C3"))
        Assert.False(TELTANORClass.SetNormalProgramInstanceID("OTHER"))

        ' SetGlobalSocketInfo overwrites the session values. Server is taken from
        ' SERVER_VERSION_INFO, ServerDataType "MPE" reads back as "QDBI", and EnableLogging False
        ' makes CanLog False.
        TELTANORClass.SetGlobalSocketInfo(New TELTANORClass.GlobalSocketInfo With {.SessionID = "S9", .UserDiNo = "34", .UserYear = "25", .UserSite = "7",
            .UserXrefNo = "X1", .SERVER_VERSION_INFO = "srv2", .TELTANORMode = "TEST", .ConnectionWaitTime = 45, .EnableLogging = False,
            .ServerDataType = "MPE", .Username = "AJONES", .ServerUsername = "AJ.SRV"})
        Assert.Equal({"S9", "34", "25", "7", "X1", "srv2", "TEST", "AJONES", "AJ.SRV", "QDBI"},
                     {TELTANORClass.SessionID, TELTANORClass.UserDiNo, TELTANORClass.UserYear, TELTANORClass.UserSite, TELTANORClass.UserXrefNo,
                      TELTANORClass.Server, TELTANORClass.TELTANORMode, TELTANORClass.UserName, TELTANORClass.ServerUserName, TELTANORClass.ServerDataType})
        Assert.Equal(45, TELTANORClass.ConnectionWaitTime)
        Assert.False(TELTANORClass.CanLog)

        ' Closing the control center clears the session values. After that, module lookups return
        ' Nothing even when a default is given, and the instance ID drops to 0.
        TELTANORClass.TELTANORCloseQCC()
        Assert.Null(TELTANORClass.UserName)
        Assert.Null(TELTANORClass.ServerDate)
        Assert.Null(TELTANORClass.GetServerIPFromModuleName("FIN", "GL", "1.2.3.4"))
        Assert.False(TELTANORClass.SetNormalProgramInstanceID("A1B2C3"))
        Assert.Equal(0, TELTANORClass.QCCInstanceID)
    End Sub

    <Fact>
    Public Sub WithoutASessionIDOrServerClockTheLocalOnesServe()
        ' The session file is copied without its lines that start with "Server", and QSSXDS_DATA
        ' points at the copy, so there is no session ID and no server clock.
        Dim folder = Path.Combine(Path.GetTempPath, "quadatia-session")
        Directory.CreateDirectory(folder)
        Dim own = Path.Combine(Path.GetDirectoryName(GetType(QSSXDS.XDSMessage).Assembly.Location), "QSSXDS.session.txt")
        File.WriteAllLines(Path.Combine(folder, "QSSXDS.session.txt"), File.ReadAllLines(own).Where(Function(l) Not l.StartsWith("Server")))
        Environment.SetEnvironmentVariable("QSSXDS_DATA", folder)
        Try
            Caller.Start("MODE=TEST")
            Assert.False(TELTANORClass.QSSQCCSession())
            ' With no server clock, ServerDate and ServerTime fall back to the local clock in
            ' yyyyMMdd form and as six characters.
            Assert.Equal(Format(Now, "yyyyMMdd"), TELTANORClass.ServerDate)
            Assert.Equal(6, TELTANORClass.ServerTime.Length)
        Finally
            Environment.SetEnvironmentVariable("QSSXDS_DATA", Nothing)
        End Try
    End Sub

    <Fact>
    Public Sub HelpRequestsReachTheControlCenter()
        Caller.Start()
        ' Received records each message sent to the control center; it is cleared so only this
        ' test's messages are compared.
        QSSXDS.XDSMessage.Received.Clear()
        ' The string form trims and lowercases the command, manual and key type but keeps the key
        ' as given. The enum form is sent using the same lowercase names.
        TELTANORClass.HelpAddRequest(" OPEN ", "CoreFin", "GL010", "MT")
        TELTANORClass.HelpAddRequest(HelpMode.HelpOpen, HelpManuals.hrintro, "EMP", HelpKeyType.MasterFile)
        TELTANORClass.HELPMakeRequest("open|corefin")
        Assert.Equal({"HelpAddRequest open|corefin|GL010|mt", "HelpAddRequest open|hrintro|EMP|mf", "CMD=HELPADD|HELPPARMS=open|corefin"}, QSSXDS.XDSMessage.Received)

        ' A "close" command, key type "zz" and a blank key each show a box and send nothing, so
        ' the count stays at 3.
        Dim manual = "", key = " ", keyType = "MT", full = ""
        Dim boxes = Caller.Answering(Sub()
                                         TELTANORClass.HelpAddRequest("close", "", "", "")
                                         TELTANORClass.HelpAddRequest("open", "corefin", "GL010", "zz")
                                         TELTANORClass.HelpFindKey(manual, key, keyType, full)
                                     End Sub, "OK")
        Assert.Equal(3, boxes.Count)
        Assert.Contains("strCommand must be", boxes(0))
        Assert.Contains("Key Type must be", boxes(1))
        Assert.Contains("strKey must be specified", boxes(2))
        Assert.Equal(3, QSSXDS.XDSMessage.Received.Count)

        ' HelpFindKey trims the key and fills the manual, key type and manual/type/key path from
        ' the earlier requests.
        key = " GL010 "
        TELTANORClass.HelpFindKey(manual, key, keyType, full)
        Assert.Equal({"corefin", "GL010", "mt", "corefin/mt/GL010"}, {manual, key, keyType, full})
        Dim m = HelpManuals.Unspecified, kt = HelpKeyType.Unspecified
        TELTANORClass.HelpFindKey(m, "EMP", kt, full)
        Assert.Equal(HelpManuals.HRIntro, m)
        Assert.Equal(HelpKeyType.MasterFile, kt)
        Assert.Equal("hrintro/mf/EMP", full)
        m = HelpManuals.SystemSecurity
        kt = HelpKeyType.Unspecified
        ' A manual passed in is kept, and the unspecified key type comes out as "us" in the path.
        TELTANORClass.HelpFindKey(m, "SEC1", kt, full)
        Assert.Equal(HelpManuals.SystemSecurity, m)
        Assert.Equal("systemsecurity/us/SEC1", full)
    End Sub

    <Fact>
    Public Sub HelpNamesMapBothWays()
        ' Names map only in exact lowercase; "Open" gives Unspecified. Unspecified and the value
        ' 35, which is not a member, both map to "".
        Assert.Equal(HelpMode.HelpOpen, TELTANORClass.HelpDialogModeEnumFromString("open"))
        Assert.Equal(HelpMode.Unspecified, TELTANORClass.HelpDialogModeEnumFromString("Open"))
        Assert.Equal("loadhide", TELTANORClass.HelpDialogModeEnumToString(HelpMode.HelpLoadHide))
        Assert.Equal("", TELTANORClass.HelpDialogModeEnumToString(HelpMode.Unspecified))
        Assert.Equal(HelpKeyType.ReportExample, TELTANORClass.HelpKeyTypeEnumFromString("rx"))
        Assert.Equal("po", TELTANORClass.HelpKeyTypeEnumToString(HelpKeyType.ProgramOption))
        Assert.Equal(HelpManuals.SystemSecurity, TELTANORClass.HelpManualsEnumFromString("systemsecurity"))
        Assert.Equal(HelpManuals.Unspecified, TELTANORClass.HelpManualsEnumFromString("SystemSecurity"))
        Assert.Equal("oasissubstituteteachertracking", TELTANORClass.HelpManualsEnumToString(HelpManuals.OASISSubstituteTeacherTracking))
        Assert.Equal("", TELTANORClass.HelpManualsEnumToString(CType(35, HelpManuals)))
    End Sub

    <Fact>
    Public Sub WhenTheAliveTimerFindsTheSessionGoneTheProgramIsTerminated()
        Dim c = Caller.Start()
        ' PumpUntil processes messages until the main window handle is set, which the alive timer
        ' needs.
        Assert.True(Caller.PumpUntil(Function() TELTANORClass.hWndfrmMain <> 0))
        Assert.False(c.Has("Terminate"))
        ' With forms open, the program is told in a message box once.
        c.MainForm.Show()
        Dim boxes = Caller.Answering(Sub()
                                         TELTANORClass.TELTANORCloseQCC()
                                         Assert.True(Caller.PumpUntil(Function() c.Has("Terminate Control Center Shutdown")))
                                     End Sub, "OK")
        c.MainForm.Close()
        Assert.Contains("Communication with XDS has been disrupted", boxes.Single)
        Assert.True(TELTANORClass.LostQCC)
        Assert.True(__ProgramShuttingDown)
    End Sub
End Class
