Imports LorroZo.ConstantsAndStructures.TELTANOREnumerations

Public Class ProxyTests
    Inherits StartedTests

    <Fact>
    Public Sub SettingsAreRequestedFoundAndUpdated()
        ' The user ID has a trailing space and the requests mix letter cases; the lookups below
        ' must ignore both.
        QSSXDSProxy.SettingsUserID = "jsmith "
        QSSXDSProxy.SettingsAppID = "glapp"
        QSSXDSProxy.SettingsModID = "glmain"
        QSSXDSProxy.AddSettingsRequest("display", "columns")
        ' AddSettingsRequest returns the number of requests queued so far, two here, because the
        ' keys differ.
        Assert.Equal(2, QSSXDSProxy.AddSettingsRequest("Display", "Sort"))
        QSSXDSProxy.GetRequestedSettings()
        Assert.True(_caller.Has("DoneGettingSettings 2"))
        Assert.True(__DoneGettingSettings)
        Assert.Equal({"COLUMNS", "SORT"}, _caller.Settings.Select(Function(e) e.Key))
        ' Section and key match regardless of case and trailing spaces, and the lookup is also
        ' reported through the status callback.
        Assert.Equal("ACCOUNT", QSSXDSProxy.SettingValue("display ", "sort"))
        Assert.True(_caller.Has("NotifyClient Done strSettingValue   value:ACCOUNT"))
        ' Without a status callback the setting is still found.
        __ClientServerStatusCallBack = Nothing
        Assert.Equal("ACCOUNT", QSSXDSProxy.SettingValue("DISPLAY", "SORT", "none"))
        __ClientServerStatusCallBack = _caller
        Assert.Equal("Columns shown", QSSXDSProxy.SettingDesc("DISPLAY", "COLUMNS"))
        ' A setting that was not returned gives the supplied default, and its description is
        ' Nothing.
        Assert.Equal("none", QSSXDSProxy.SettingValue("DISPLAY", "WIDTH", "none"))
        Assert.Null(QSSXDSProxy.SettingDesc("DISPLAY", "WIDTH"))

        ' A 31-character key is refused and the call returns 0; a normal key returns 1.
        Assert.Equal(0, QSSXDSProxy.AddSettingsUpdate("DISPLAY", New String("K"c, 31), "1", ""))
        Assert.Equal(1, QSSXDSProxy.AddSettingsUpdate("DISPLAY", "WIDTH", "80", "Width"))
        ' The new value can be read at once, before UpdateSettings sends it.
        Assert.Equal("80", QSSXDSProxy.SettingValue("DISPLAY", "WIDTH"))
        Assert.True(QSSXDSProxy.IfHaveSettingsToUpdate)
        QSSXDSProxy.UpdateSettings()
        Assert.True(_caller.Has("DoneUpdatingSettings"))
        ' After this request and fetch only WIDTH is held. SettingsEntrySize is the upper bound of
        ' the entries, so 0 means one entry, and the description stored by the update comes back
        ' with it.
        QSSXDSProxy.AddSettingsRequest("DISPLAY", "WIDTH", True)
        QSSXDSProxy.GetRequestedSettings()
        Assert.Equal(1, QSSXDSProxy.SettingsEntrySize + 1)
        Assert.Equal("Width", QSSXDSProxy.SettingsEntry(0).Desc)
        Assert.Equal("80", QSSXDSProxy.SettingValue("DISPLAY", "WIDTH"))
    End Sub

    <Fact>
    Public Sub PresetTagsSavedAreReadBack()
        Dim p As New ProcessPreset
        ' COLOR is added twice, and the later value replaces the earlier one, so only two tags are
        ' saved.
        p.AddBulkTagValue("COLOR", "blue")
        ' A tag name longer than eight characters is cut to its first eight, and the value is
        ' trimmed.
        p.AddBulkTagValue("SIZELONGNAME", " big ")
        p.AddBulkTagValue("COLOR", "green")
        Assert.True(p.SaveBulkTags("UTL", "PRG1", "12"))

        Dim q As New ProcessPreset
        Assert.True(q.GetBulkTags("UTL", "PRG1", "12"))
        Assert.Equal(2, q.BulkTags.Count)
        Assert.Equal("green", q.BulkTagsValue("COLOR"))
        Assert.Equal("big", q.BulkTagsValue("SIZELONG"))
        ' The default property also finds a tag by the first eight characters of the name it is
        ' given.
        Assert.True(q("SIZELONGER"))
        Assert.Equal("none", q.BulkTagsValue("SHAPE", "none"))

        Dim rec = q.Get_User_Selected_Preset("1", "UTL", "PRG1", "12")
        ' Each tag goes into the record as its name padded to eight characters followed by its
        ' value, and each pair is padded to 68 characters, in the order saved.
        Assert.Equal("COLOR   green".PadRight(68) & "SIZELONGbig".PadRight(68), rec.tags)
        Assert.Equal("0", q.Status)
        Assert.Equal("", q.Get_Additional_Presets().tags)
        Assert.Equal("35", q.Begin_tag)
        ' With option 1 and beginning tag 2, the manual request starts at the second tag and
        ' leaves COLOR out.
        q.PresetOption = "1"
        q.Begin_tag = "2"
        Assert.Equal("SIZELONGbig".PadRight(68), q.Manual_Process_Preset_Request().tags)

        ' The next prompt is cancelled. Reading then fails and records the cancel, and saving is
        ' refused in the same way.
        QSSXDS.Presets.CancelNextPrompt = True
        Assert.False(q.GetBulkTags("UTL", "PRG1", "12"))
        Assert.True(q.UserCancelled)
        Assert.False(q.HaveBulkTags)
        QSSXDS.Presets.CancelNextPrompt = True
        Assert.False(p.SaveBulkTags("UTL", "PRG1", "12"))
    End Sub

    <Fact>
    Public Sub MasterFilesAreSetUpFetchedAndLoaded()
        Dim sel = QSSXDSProxy.SetSelection("FUND", "01", 1, 2, booEqualToValue:=False)
        ' booEqualToValue reads back as "0" when False was given.
        Assert.Equal({"FUND", "01", "2", "0"}, {sel.strFieldName, sel.strSelectValue, CStr(sel.lngLength), CStr(sel.booEqualToValue)})
        Dim lst = QSSXDSProxy.SetListDisplay("FUND", 1, 2, "-", "", "DESC", 4, 10)
        Assert.Equal({"FUND", "DESC", "10"}, {lst.strFieldName1, lst.strFieldName2, CStr(lst.lngLen2)})
        Dim parms As New Dictionary(Of String, Object) From {{"SetSelectionNet01", sel}, {"ListFieldsNET", lst}}
        QSSXDSProxy.SetupMF("FUNDS", "F1", parms, "FUND", pstrKeyFieldName:="FUND")
        ' SetupMF adds its own entries to the dictionary it is passed: the file names, the sort
        ' field with order "Yes", and the key field.
        Assert.Equal({"FUNDS", "F1", "FUND", "Yes", "FUND"}, {"MFName", "SaveMFName", "SortFieldName1", "SortASC1", "KeyFieldName"}.Select(Function(k) parms(k)))
        Assert.Same(sel, QSSXDS.XDSRequest.LastSelection("SetSelectionNet01"))
        Assert.Equal("FUNDS", QSSXDS.XDSRequest.LastSelection("MFName"))

        ' A parameter name that SetupMF does not know is reported in one message box and is not
        ' stored.
        Dim boxes = Caller.Answering(Sub() QSSXDSProxy.SetupMF("FUNDS", "F2", New Dictionary(Of String, Object) From {{"Bogus", sel}}), "OK")
        Assert.Contains("Unknown selection parm name", boxes.Single)
        Assert.False(QSSXDS.XDSRequest.LastSelection.IsValidKey("Bogus"))

        ' ADDMF returns 1 for FUNDS and 0 for an unknown name.
        Assert.Equal(1, QSSXDSProxy.ADDMF("FUNDS", ""))
        Assert.Equal(0, QSSXDSProxy.ADDMF("NOPE", ""))
        QSSXDSProxy.GetRequestedMF()
        Assert.True(_caller.Has("MFStatus FUNDS"))
        Assert.True(_caller.Has("DoneGettingMF"))

        Dim mf = QSSXDSProxy.GetMF("FUNDS")
        Dim ctl As Control = New ComboBox
        QSSXDSProxy.LoadCtlFromMF("FUNDS", ctl, mf)
        ' Each item shows a code and its description. The codes, in the same order, go into the
        ' control's Tag, with "*All" first when no flag is given.
        Assert.Equal({"*All", "01 General", "02 Capital", "03 Debt"}, CType(ctl, ComboBox).Items.Cast(Of String))
        Assert.Equal({"*All", "01", "02", "03"}, ctl.Tag)
        ' AddNONESelection puts "*None" first instead, and AddBlankSelection puts a blank code
        ' first in Tag.
        QSSXDSProxy.LoadCtlFromMF("FUNDS", ctl, mf, enumListLoadFlags.AddNONESelection)
        Assert.Equal({"*None", "01 General", "02 Capital", "03 Debt"}, CType(ctl, ComboBox).Items.Cast(Of String))
        QSSXDSProxy.LoadCtlFromMF("FUNDS", ctl, QSSXDSProxy.GetMF("FUNDS"), enumListLoadFlags.AddBlankSelection)
        Assert.Equal({" ", "01", "02", "03"}, ctl.Tag)
        ' An empty collection leaves the control's four items unchanged.
        QSSXDSProxy.LoadCtlFromMF("FUNDS", ctl, New TELTANORCollectionNET)
        Assert.Equal(4, CType(ctl, ComboBox).Items.Count)
    End Sub

    <Fact>
    Public Sub MasterFileDictionariesAndFileDates()
        Dim objects As New Dictionary(Of String, IMasterfileRetriever)
        ' The dictionary is kept under the master file's name as the same instance, and an unknown
        ' name gives Nothing.
        QSSXDSProxy.AddToMasterFileDictionary("FUNDS", objects)
        Assert.Same(objects, QSSXDSProxy.GetMasterfileObjectsDictionary("FUNDS"))
        Assert.Null(QSSXDSProxy.GetMasterfileObjectsDictionary("OTHER"))
        Assert.Null(QSSXDSProxy.GetMasterFileValuesAndTagsDictionary("FUNDS"))
        ' The entry is held in shared state, so it is removed for the tests that follow.
        _MasterFileObjectDictionary.Remove("FUNDS")

        Dim folder = Path.Combine(Caller.DataRoot, "QCCUser", "JSMITH", "MasterFiles")
        Directory.CreateDirectory(folder)
        ' The date is read from offset 36 of the file, after the padded name, and is 16 characters
        ' long; a missing file gives an empty string.
        File.WriteAllText(Path.Combine(folder, "FUNDS.txt"), "FUNDS".PadRight(36) & "2026-01-05 08:15" & New String("0"c, 30))
        Assert.Equal("2026-01-05 08:15", New QSSXDSProxy().GetFileDateTime("FUNDS"))
        Assert.Equal("", New QSSXDSProxy().GetFileDateTime("MISSING"))
    End Sub

    <Fact>
    Public Sub SecurityIsRequestedForAModuleAndReadForItsTasks()
        QSSXDSProxy.SecurityRequestForModule("FIN", "GL")
        ' The request is sent as a single message. Module and sub-module are each padded to 16
        ' characters, and the fiscal year is 24 when none is given.
        Assert.Contains("CMD=ProcessSecurity|Mode=Setup|FiscalYear=24|ModID=FIN             GL              ", QSSXDS.XDSMessage.Received)
        Assert.True(QSSXDSProxy.SecurityModuleAvailable("FIN", "GL", "POST"))
        ' POST is available with read access. CLOSE is unavailable and its enabled flag is N, and
        ' a task that was never set up also gives N.
        Assert.Equal("R", QSSXDSProxy.SecurityRetrieveAccessFlag("FIN", "GL", "POST"))
        Assert.False(QSSXDSProxy.SecurityModuleAvailable("FIN", "GL", "CLOSE"))
        Assert.Equal("N", QSSXDSProxy.SecurityRetrieveEnabledFlag("FIN", "GL", "CLOSE"))
        Assert.Equal("N", QSSXDSProxy.SecurityRetrieveAccessFlag("FIN", "GL", "NOSUCH"))
        ' With the last argument True the task name does not decide the result: both "N/A" and an
        ' empty name give W and Y.
        Assert.Equal("W", QSSXDSProxy.SecurityRetrieveAccessFlag("FIN", "GL", "N/A", True))
        Assert.Equal("Y", QSSXDSProxy.SecurityRetrieveEnabledFlag("FIN", "GL", "", True))
        QSSXDSProxy.SecurityRetrieveForTask("FIN", "GL", "POST")
        Assert.Equal("POST", Trim(__SecurityD_TASK.TaskID))
        GlobalWriteAccess = False
        ' GlobalWriteAccess is set from the module's write access, so FIN/GL turns it back on.
        QSSXDSProxy.ResetGlobalSecurityAccessFlag("FIN", "GL")
        Assert.True(GlobalWriteAccess)
        ' A module without write access takes it away again.
        QSSXDSProxy.ResetGlobalSecurityAccessFlag("HR", "PAY")
        Assert.False(GlobalWriteAccess)

        ' Another year was not set up, so nothing is available there.
        QSSXDSProxy.SecurityRequestForModule("HR", "PAY", "23")
        ' After the year 23 request, FIN/GL also answers N.
        Assert.Equal("N", QSSXDSProxy.SecurityRetrieveAccessFlag("FIN", "GL", "", True))
    End Sub

    <Fact>
    Public Sub UserSecurityRecordsComeFromTheControlCenter()
        Assert.Equal("W1 YYYYN", TELTANORClass.ProcessRequestForUSERSEC("ARS010"))
        ' The extra arguments are a 1-based position and a length within the flags, so from "W1
        ' YYYYN", position 4 for 2 characters gives "YY".
        Assert.Equal("YY", TELTANORClass.ProcessRequestForUSERSEC("ARS010", 4, 2))
        Dim strings = QSSXDSProxy.USERSECRequestAllAsStrings("QDBI", True)
        Assert.Equal({"ARS010", "ARS020"}, strings.Keys)
        ' Each record is the program ID padded to eight characters, followed by its flags.
        Assert.Equal("ARS020  R2 YNYN", strings("ARS020").TrimEnd)
        Assert.Contains("CMD=UsersecRequestAll|REFRESH=True", QSSXDS.XDSMessage.Received)
        ' The record that the caller's retriever refuses is left out.
        Dim objects = QSSXDSProxy.USERSECRequestAll(New FlagsRecord, "QDBI")
        Assert.Equal({"ARS010"}, objects.Keys)
        Assert.Equal("W1 YYYYN", CType(objects("ARS010"), FlagsRecord).Flags)
    End Sub

    ''' <summary>
    ''' A caller's record of the flags; it refuses read-only ones.
    ''' </summary>
    Private Class FlagsRecord
        Implements IMasterfileRetriever
        Public Flags As String
        Public Function StringToObject(str As String, DataFormatString As String) As IMasterfileRetriever Implements IMasterfileRetriever.StringToObject
            ' Offset 8 holds the access flag, just after the padded program ID. Throwing here
            ' makes the library leave the record out.
            If str.Substring(8, 1) = "R" Then Throw New FormatException("Read-only flags")
            Return New FlagsRecord With {.Flags = str.Substring(8).TrimEnd}
        End Function
        Public Function ObjectToString(obj As IMasterfileRetriever, DataFormatString As String) As String Implements IMasterfileRetriever.ObjectToString
            Return Nothing
        End Function
    End Class

    <Fact>
    Public Sub HelpLinksAndSessionStringsReachTheControlCenter()
        QSSXDS.XDSMessage.Received.Clear()
        QSSXDSProxy.HelpStoreProgramLinks({"GL010", "GL020"})
        ' Names and values are paired by position. The blank name is skipped together with its
        ' value, B has no value of its own and is sent a space, and counters are four-digit and
        ' 1-based.
        QSSXDSProxy.SessionStringStore({"A", " ", "B"}, {"1", "2"})
        QSSXDSProxy.HelpLaunched("corefin/mt/GL010")
        Assert.Equal({"CMD=HelpStoreProgramLinks|ProgramLink0001=GL010|ProgramLink0002=GL020|ProgramLinkCount=0002",
                      "CMD=SessionStringStore|SessionStringName0001=A|SessionStringValue0001=1|SessionStringName0002=B|SessionStringValue0002= |SessionStringCount=0002",
                      "CMD=ProcessHelpLaunched|HelpInfo=corefin/mt/GL010"}, QSSXDS.XDSMessage.Received)
    End Sub

    <Fact>
    Public Sub ActivityEventsReachTheMonitoredProgram()
        Dim monitor As New ActivityMonitor(_caller)
        monitor.StartMonitoring()
        ' The test waits until the five monitoring callbacks have been called, not counting status
        ' notices.
        Assert.True(Caller.PumpUntil(Function() _caller.Calls.Where(Function(l) Not l.StartsWith("NotifyClient")).Count = 5))
        monitor.StopMonitoring()
        Assert.True(_caller.Has("ActivityDetected Activity detected @"))
        Assert.True(_caller.Has("SendMessage 1500 ms idle."))
        Assert.True(_caller.Has("Sleep Idle too long"))
        Assert.True(_caller.Has("WakeUp User returned"))
        Assert.True(_caller.Has("Shutdown Control Center closing"))
    End Sub
End Class
