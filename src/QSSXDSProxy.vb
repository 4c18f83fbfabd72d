' Exposes a shared QSSXDS.XDSRequest object (_XDSRequest) through static calls. Settings arrive
' one by one through DoneGettingSettings events into the _SettingsEntry cache, are read with
' SettingValue and SettingDesc, and are written with AddSettingsUpdate then UpdateSettings; each
' starting call clears __DoneGettingSettings or __DoneUpdatingSettings and the matching event sets
' it again. SetupMF and GetRequestedMF send masterfile parameters to XDS, and the ReturnMF*
' readers rebuild the local file name with BuildMFName, decrypt the file and cut its fixed-length
' records. Other commands go through TELTANORClass.MessageToXDS, and XDS events reach client
' callbacks and activity monitors.
Imports System.Reflection

Imports LorroZo.QuadaTia.Diagnostics
Imports LorroZo.ConstantsAndStructures

Partial Public NotInheritable Class QSSXDSProxy
    Implements IDisposable


    ''' <summary>
    ''' Plain holder pairing a version number with its detail text; the parameterless constructor
    ''' chains to the two-argument one with empty strings, so both properties start as "" rather
    ''' than Nothing.
    ''' </summary>
    Public Class XDSVersionInfo
        Public Property VersionDetail As String
        Public Property VersionNo As String
        Public Sub New(ByVal versionNo As String, ByVal versionDetail As String)
            Me.VersionNo = versionNo
            Me.VersionDetail = versionDetail
        End Sub 'New

        Public Sub New()
            Me.New(String.Empty, String.Empty)
        End Sub 'New
    End Class

    ''' <summary>
    ''' Mirror of QSSXDS.udtSettingEntry with the same seven string fields. It is used wherever
    ''' entries leave this class (the SettingsEntry property and the list handed to
    ''' XDS_CB_DoneGettingSettings), so callers work with a .NET structure instead of the QSSXDS
    ''' type.
    ''' </summary>
    Public Structure SettingsEntryNET
#Region "Fields"

        Public AppID As String

        Public Desc As String

        Public Key As String

        Public ModID As String

        Public Section As String

        Public UserID As String

        Public Value As String

#End Region

#Region "Methods"

        ''' <summary>
        ''' Copies the seven fields one by one into a new structure value; because SettingsEntryNET
        ''' is a value type, the copy handed out does not change when AddSettingsUpdate later
        ''' rewrites the cached entry.
        ''' </summary>
        Public Shared Function FromOldType(ByVal oldValue As QSSXDS.udtSettingEntry) As SettingsEntryNET
            Return New SettingsEntryNET With {.AppID = oldValue.AppID, .Desc = oldValue.Desc, .Key = oldValue.Key, .ModID = oldValue.ModID, .Section = oldValue.Section, .UserID = oldValue.UserID, .Value = oldValue.Value}
        End Function

#End Region
    End Structure

    ''' <summary>
    ''' Native encryption entry point; DoTELTANOREncryption passes the 8-digit salt, the
    ''' space-padded input, an output buffer already sized to the padded length, that length, and
    ''' the two 8-character key strings taken from the file header.
    ''' </summary>
    Private Declare Function TELTANOREncryptString Lib "TELTANOREncrypt.dll" (ByRef Salt As String, ByRef from As String, ByRef into As String, ByRef slen As Long, ByRef strEN_KeyString1 As String, ByRef strEN_KeyString2 As String) As Long
    ''' <summary>
    ''' Native counterpart with the same parameter order, called only from DoTELTANORDecryption with
    ''' the salt and ciphertext cut out of one stored chunk.
    ''' </summary>
    Private Declare Function TELTANORDecryptString Lib "TELTANOREncrypt.dll" (ByRef Salt As String, ByRef from As String, ByRef into As String, ByRef slen As Long, ByRef strEN_KeyString1 As String, ByRef strEN_KeyString2 As String) As Long

#Region "XDSSettings Data Structures and Methods"
    'allow access from QCCNETProxy Module
    Friend Shared WithEvents _XDSRequest As QSSXDS.XDSRequest

    ''' <summary>
    ''' Settings cache searched by SettingValue, SettingDesc and AddSettingsUpdate.
    ''' GetRequestedSettings resets it to an empty array whose upper bound is -1, each
    ''' DoneGettingSettings event appends one entry, and AddSettingsUpdate overwrites or appends.
    ''' The lookups run LBound/UBound on it, so GetRequestedSettings has to run once before any of
    ''' them.
    ''' </summary>
    Private Shared _SettingsEntry() As QSSXDS.udtSettingEntry
    ''' <summary>
    ''' Current user ID, stored right-trimmed and upper-cased by its setter; together with _AppID
    ''' and _ModID it is stamped on every outgoing entry and compared against every cached entry, so
    ''' all three must be set before settings are requested, updated or read.
    ''' </summary>
    Private Shared _UserID As String
    Private Shared _AppID As String
    Private Shared _ModID As String
    ''' <summary>
    ''' Friend so other modules can set it; the DoneGettingMF handler uses it as the index into
    ''' TELTANORGlobal.__QCCGettingMF.
    ''' </summary>
    Friend Shared _QCCInstanceID As Integer
    ''' <summary>
    ''' Shared, so the flag covers every instance: after the first Dispose call clears _XDSRequest,
    ''' later calls only set the flag again.
    ''' </summary>
    Private Shared _disposedValue As Boolean ' To detect redundant calls

    Public Shared ReadOnly Property QCCInstanceID As Integer
        Get
            Try
                Return _QCCInstanceID
            Catch ex As Exception

            End Try
        End Get
    End Property
    ''' <summary>
    ''' Read-only indexed view of the cache converted to SettingsEntryNET. Valid indexes run from 0
    ''' to SettingsEntrySize; an index outside that range, or a cache not yet created, returns an
    ''' empty structure whose fields are all Nothing instead of throwing.
    ''' </summary>
    Public Shared ReadOnly Property SettingsEntry(Index As Integer) As SettingsEntryNET

        Get
            Try
                Return SettingsEntryNET.FromOldType(_SettingsEntry(Index))
            Catch ex As Exception
                Return New SettingsEntryNET()
            End Try

        End Get
    End Property

    ''' <summary>
    ''' Reports UBound, not the count: with no entries after GetRequestedSettings it is -1, with one
    ''' entry 0, with five entries 4, so loops over SettingsEntry run 0 To SettingsEntrySize. If the
    ''' cache has never been created, the Catch leaves the Integer default 0.
    ''' </summary>
    Public Shared ReadOnly Property SettingsEntrySize As Integer
        Get
            Try
                Return UBound(_SettingsEntry)
            Catch ex As Exception

            End Try
        End Get
    End Property
    ''' <summary>
    ''' The setter normalizes with RTrim then UCase, so "abc  " is stored as "ABC" and Nothing is
    ''' stored as ""; AddSettingsUpdate and UpdateSettings accept only a stored length of 1 to 30.
    ''' </summary>
    Public Shared Property SettingsUserID As String
        Get
            Try
                Return _UserID
            Catch ex As Exception
                Return Nothing
            End Try
        End Get
        Set(value As String)
            Try
                _UserID = UCase(RTrim(value))
            Catch ex As Exception

            End Try
        End Set
    End Property
    ''' <summary>
    ''' Same normalization as SettingsUserID; the update paths accept an application ID of 1 to 16
    ''' characters.
    ''' </summary>
    Public Shared Property SettingsAppID As String
        Get
            Try
                Return _AppID
            Catch ex As Exception
                Return Nothing
            End Try
        End Get
        Set(value As String)
            Try
                _AppID = UCase(RTrim(value))
            Catch ex As Exception

            End Try
        End Set
    End Property
    ''' <summary>
    ''' Same normalization again; the update paths accept a module ID of 1 to 32 characters.
    ''' </summary>
    Public Shared Property SettingsModID As String
        Get
            Try
                Return _ModID
            Catch ex As Exception
                Return Nothing
            End Try
        End Get
        Set(value As String)
            Try
                _ModID = UCase(RTrim(value))
            Catch ex As Exception

            End Try
        End Set
    End Property
    ''' <summary>
    ''' False when no XDSRequest object exists; otherwise the object's own booIfHaveSettingsToUpdate
    ''' flag, which callers can check before calling UpdateSettings.
    ''' </summary>
    Public Shared ReadOnly Property IfHaveSettingsToUpdate As Boolean
        Get
            Try
                If _XDSRequest Is Nothing Then
                    Return False
                Else
                    Return _XDSRequest.booIfHaveSettingsToUpdate
                End If
            Catch ex As Exception

            End Try
        End Get
    End Property

    ''' <summary>
    ''' Stamps the current user, application and module IDs on a new entry, normalizes section and
    ''' key the way SettingValue does, logs it and passes it to _XDSRequest.AddSettingsRequest,
    ''' returning that call's result. Nothing is validated and there is no Try, so a failure inside
    ''' XDS reaches the caller; matching entries arrive later through the DoneGettingSettings
    ''' handlers after GetRequestedSettings.
    ''' </summary>
    Public Shared Function AddSettingsRequest(ByVal pstrSection As String,
                                     ByVal pstrKey As String,
                                     Optional ByVal pbooClearPrevious As Boolean = False) As Integer

        Dim udtSE As New QSSXDS.udtSettingEntry

        With udtSE
            .UserID = _UserID
            .AppID = _AppID
            .ModID = _ModID
            ' This normalization must match SettingValue and SettingDesc or returned entries would
            ' never match a lookup; "Printer  " becomes "PRINTER", while leading spaces are kept
            ' because only the right side is trimmed.
            .Section = UCase(RTrim(pstrSection))
            .Key = UCase(RTrim(pstrKey))
        End With

        ' Every request is reported twice, to the status form log and to the client callback, with
        ' all five key parts spelled out.
        TELTANORGlobal.__frmStatus.Add_Status(LogType.Ldbg, "AddSettingsRequest " & " UserID:" & udtSE.UserID & "  AppID:" & udtSE.AppID & "  ModID:" & udtSE.ModID & "  Section:" & udtSE.Section & "   Key:" & udtSE.Key)
        TELTANORGlobal.__ClientServerStatusCallBack.NotifyClient(GetType(QSSXDSProxy), "AddSettingsRequest " & " UserID:" & udtSE.UserID & "  AppID:" & udtSE.AppID & "  ModID:" & udtSE.ModID & "  Section:" & udtSE.Section & "   Key:" & udtSE.Key)

        AddSettingsRequest = _XDSRequest.AddSettingsRequest(udtSE, pbooClearPrevious)
    End Function


    ''' <summary>
    ''' Starts a settings round; the entries and the completion signal come later through the
    ''' DoneGettingSettings handlers, so callers poll TELTANORGlobal.__DoneGettingSettings or wait
    ''' for XDS_CB_DoneGettingSettings.
    ''' </summary>
    Public Shared Sub GetRequestedSettings(Optional ByVal booWait As Boolean = True, Optional ByVal lngSeconds As Integer = 3)
        Try

            ' Empties the cache before asking XDS, so entries from an earlier round are dropped
            ' and the append in _XDSRequest_DoneGettingSettings starts again at index 0 (upper
            ' bound -1 plus one).
            ReDim _SettingsEntry(-1)

            ' Cleared before the request is sent so a poller cannot see a True left over from the
            ' previous round; the handler sets it when the entry marked as last arrives, and the
            ' Catch below sets it on failure.
            TELTANORGlobal.__DoneGettingSettings = False
            _XDSRequest.GetRequestedSettings()
            TELTANORGlobal.__frmStatus.Add_Status(LogType.Ldbg, "GetRequestedSettings sent to XDS")
            TELTANORGlobal.__ClientServerStatusCallBack.NotifyClient(GetType(QSSXDSProxy), "GetRequestedSettings sent to XDS")

        Catch ex As Exception
            ' No entry will arrive, so pollers stop waiting and lookups fall back to their defaults.
            TELTANORGlobal.__DoneGettingSettings = True
        End Try
    End Sub




    ''' <summary>
    ''' Writes one setting: it checks the stored IDs and argument lengths, returns 0 for anything
    ''' out of range or while TELTANORClass.LostQCC is True, and otherwise sends the entry to XDS
    ''' and mirrors it into the local cache. The result is the value returned by
    ''' _XDSRequest.AddSettingsUpdate, or 0 if that call throws; UpdateSettings then makes the
    ''' matching _XDSRequest.UpdateSettings call.
    ''' </summary>
    Public Shared Function AddSettingsUpdate(ByVal pstrSection As String,
                                     ByVal pstrKey As String,
                                     ByVal pstrvalue As String,
                                     ByVal pstrDesc As String,
                                     Optional ByVal pbooClearPrevious As Boolean = False) As Integer

        Dim lngCount As Integer
        Dim booFoundIt As Boolean

        ' And does not short-circuit, so every length is evaluated. Lengths are taken before
        ' trimming, so a 28-character section followed by three spaces (31) is rejected although
        ' it would trim to 28; a value above 128 characters also returns 0.
        Try
            'check that these are legal
            If (Not (Len(_UserID) > 0 And Len(_AppID) > 0 And Len(_ModID) > 0 And Len(_UserID) <= 30 And Len(_AppID) <= 16 And Len(_ModID) <= 32 And Len(pstrSection) <= 30 And Len(pstrKey) <= 30)) _
            Or Len(pstrvalue) > 128 Then
                'don't try to add it
                Return 0
            End If
        Catch ex As Exception
            ' Any error while checking counts as invalid and also returns 0 without contacting
            ' XDS.
            Return 0
        End Try

        Dim udtSE As New QSSXDS.udtSettingEntry

        ' With the XDS link marked lost, nothing is sent or cached; the message is only logged and
        ' the function falls through to the Integer default 0.
        If TELTANORClass.LostQCC = True Then
            TELTANORGlobal.__frmStatus.Add_Status(LogType.Ldbg, "AddSettingsUpdate " & " Unable to Save Setting ... Communications With XDS Lost")
            TELTANORGlobal.__ClientServerStatusCallBack.NotifyClient(GetType(QSSXDSProxy), "AddSettingsUpdate " & " Unable to Save Setting ... Communications With XDS Lost")

        Else
            With udtSE

                .UserID = _UserID
                .AppID = _AppID
                .ModID = _ModID
                .Section = UCase(RTrim(pstrSection))
                .Key = UCase(RTrim(pstrKey))
                ' Value and Desc are kept exactly as passed, unlike Section and Key, so lookups
                ' return them with case and trailing spaces intact.
                .Value = pstrvalue
                .Desc = pstrDesc
            End With

            TELTANORGlobal.__frmStatus.Add_Status(LogType.Ldbg, "AddSettingsUpdate " & " UserID:" & udtSE.UserID & "  AppID:" & udtSE.AppID & "  ModID:" & udtSE.ModID & "  Section:" & udtSE.Section & "   Key:" & udtSE.Key)
            TELTANORGlobal.__ClientServerStatusCallBack.NotifyClient(GetType(QSSXDSProxy), "AddSettingsUpdate " & " UserID:" & udtSE.UserID & "  AppID:" & udtSE.AppID & "  ModID:" & udtSE.ModID & "  Section:" & udtSE.Section & "   Key:" & udtSE.Key)

            Dim lngReturn As Integer = 0
            Try
                ' The XDS call sits inside the Try so a failure skips the cache update below, logs
                ' the lost-communication message and leaves lngReturn at 0.
                lngReturn = _XDSRequest.AddSettingsUpdate(udtSE, pbooClearPrevious)

                'add to _SettingsEntry setting in memory whether added or not (just do without checking)
                booFoundIt = False
                ' The cache is updated whatever XDS returned, so SettingValue sees the new value
                ' at once. Matching uses all five key parts; an existing entry gets only its Value
                ' replaced and keeps its old Desc.
                For lngCount = LBound(_SettingsEntry) To UBound(_SettingsEntry)
                    If _UserID = _SettingsEntry(lngCount).UserID AndAlso _
                        _AppID = _SettingsEntry(lngCount).AppID AndAlso _
                            _ModID = _SettingsEntry(lngCount).ModID AndAlso _
                                UCase(RTrim(pstrSection)) = _SettingsEntry(lngCount).Section AndAlso _
                                    UCase(RTrim(pstrKey)) = _SettingsEntry(lngCount).Key Then
                        'update it
                        _SettingsEntry(lngCount).Value = pstrvalue
                        booFoundIt = True
                        Exit For
                    End If
                Next lngCount
                ' No matching entry: the array grows by one and the whole new entry, Desc
                ' included, goes into the new top slot.
                If booFoundIt = False Then
                    ReDim Preserve _SettingsEntry(UBound(_SettingsEntry) + 1)
                    _SettingsEntry(UBound(_SettingsEntry)) = udtSE
                End If
            Catch ex As Exception
                TELTANORGlobal.__frmStatus.Add_Status(LogType.Ldbg, "AddSettingsUpdate " & " Unable to Save Setting ... Communications With XDS Lost. " & ex.Message)
                TELTANORGlobal.__ClientServerStatusCallBack.NotifyClient(GetType(QSSXDSProxy), "AddSettingsUpdate " & " Unable to Save Setting ... Communications With XDS Lost. " & ex.Message)
            End Try


            Return lngReturn
        End If
    End Function


    ''' <summary>
    ''' Asks XDS to apply the collected updates. It needs the three IDs within the same limits as
    ''' AddSettingsUpdate (section and key play no part here), does nothing while LostQCC is True,
    ''' and swallows every exception, so callers learn of completion only through
    ''' __DoneUpdatingSettings and the XDS_CB_DoneUpdatingSettings callback.
    ''' </summary>
    Public Shared Sub UpdateSettings()
        'bring them up to date with what was requested
        Try
            ' Same ID checks as AddSettingsUpdate: each ID non-empty and at most 30, 16 and 32
            ' characters.
            If Not (Len(_UserID) > 0 And Len(_AppID) > 0 And Len(_ModID) > 0 And Len(_UserID) <= 30 And Len(_AppID) <= 16 And Len(_ModID) <= 32) Then
                'don't try to update them
                Exit Sub
            End If
        Catch ex As Exception
            Exit Sub
        End Try

        Try


            If TELTANORClass.LostQCC = True Then
            Else

                TELTANORGlobal.__frmStatus.Add_Status(LogType.Ldbg, "Start  UpdateSettings")
                TELTANORGlobal.__ClientServerStatusCallBack.NotifyClient(GetType(QSSXDSProxy), "Start  UpdateSettings")

                ' Reset before the call so pollers wait for this round;
                ' _XDSRequest_DoneUpdatingSettings sets it back to True.
                TELTANORGlobal.__DoneUpdatingSettings = False
                _XDSRequest.UpdateSettings()

                TELTANORGlobal.__frmStatus.Add_Status(LogType.Ldbg, "Done  UpdateSettings")
                TELTANORGlobal.__ClientServerStatusCallBack.NotifyClient(GetType(QSSXDSProxy), "Done  UpdateSettings")
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' XDS reported a bad session ID; forwarded unchanged to the client callback, with the proxy
    ''' type identifying the sender as in every relay here.
    ''' </summary>
    Private Shared Sub _XDSRequest_BadSessID() Handles _XDSRequest.BadSessID
        TELTANORGlobal.__ClientXDSCallBack.XDS_CB_BadSessionID(GetType(QSSXDSProxy))
    End Sub

    ''' <summary>
    ''' Clears this instance's entry in __QCCGettingMF before notifying, so the callback already
    ''' sees the masterfile retrieval as finished.
    ''' </summary>
    Private Shared Sub _XDSRequest_DoneGettingMF() Handles _XDSRequest.DoneGettingMF
        TELTANORGlobal.__QCCGettingMF(_QCCInstanceID) = False
        TELTANORGlobal.__ClientXDSCallBack.XDS_CB_DoneGettingMF(GetType(QSSXDSProxy))
    End Sub

    ''' <summary>
    ''' Adapter for the event variant that delivers the seven fields as separate arguments: it packs
    ''' them into a udtSettingEntry and routes it through _XDSRequest_DoneGettingSettings, so both
    ''' event forms share one append and completion path. Errors are swallowed, so a failing entry
    ''' is simply missing from the cache.
    ''' </summary>
    Private Shared Sub _XDSRequest_DoneGettingSettingsDOTNETAll(ByRef userID As String, ByRef appID As String, ByRef modID As String, ByRef section As String, ByRef key As String, ByRef value As String, ByRef desc As String, ByRef booLastOne As Boolean) Handles _XDSRequest.DoneGettingSettingsDOTNETAll
        Try
            Dim se As New QSSXDS.udtSettingEntry
            se.UserID = userID
            se.AppID = appID
            se.ModID = modID
            se.Section = section
            se.Key = key
            se.Value = value
            se.Desc = desc
            _XDSRequest_DoneGettingSettings(se, booLastOne)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Appends each delivered entry to the cache. When XDS marks an entry as the last one and the
    ''' program is not shutting down, it sets __DoneGettingSettings and passes a converted copy of
    ''' the whole cache to XDS_CB_DoneGettingSettings; during shutdown the entry is still stored but
    ''' no completion is signalled.
    ''' </summary>
    Private Shared Sub _XDSRequest_DoneGettingSettings(ByRef SE As QSSXDS.udtSettingEntry,
                                           ByRef booLastOne As Boolean) Handles _XDSRequest.DoneGettingSettings

        ' Grow by one and put the entry at the new top index; after GetRequestedSettings the first
        ' event yields index 0, the second index 1.
        ReDim Preserve _SettingsEntry(UBound(_SettingsEntry) + 1)
        _SettingsEntry(UBound(_SettingsEntry)) = SE
        TELTANORGlobal.__frmStatus.Add_Status(LogType.Ldbg, "Receive DoneGettingSettings")
        TELTANORGlobal.__ClientServerStatusCallBack.NotifyClient(GetType(QSSXDSProxy), "Receive DoneGettingSettings")
        If booLastOne = True AndAlso TELTANORGlobal.__ProgramShuttingDown = False Then
            TELTANORGlobal.__frmStatus.Add_Status(LogType.Ldbg, "Receive DoneGettingSettings - Last one")
            TELTANORGlobal.__ClientServerStatusCallBack.NotifyClient(GetType(QSSXDSProxy), "Receive DoneGettingSettings - Last one")
            ' Set before the callback so code running inside XDS_CB_DoneGettingSettings already
            ' sees the settings round as complete.
            TELTANORGlobal.__DoneGettingSettings = True
            Dim idx As Integer = 0
            Dim idx2 As Integer = 0
            Dim tempList() As SettingsEntryNET = Nothing

            ' Converts the cache into a separate SettingsEntryNET array, growing tempList by one
            ' per element; three cached entries give indexes 0 to 2. The last entry has just been
            ' appended, so the array is never empty here.
            For idx = LBound(_SettingsEntry) To UBound(_SettingsEntry)
                ReDim Preserve tempList(idx2)
                tempList(idx2) = SettingsEntryNET.FromOldType(_SettingsEntry(idx))
                idx2 += 1
            Next
            TELTANORGlobal.__ClientXDSCallBack.XDS_CB_DoneGettingSettings(GetType(QSSXDSProxy), tempList)
        End If
        ' Lets the message loop run between events so the UI keeps responding while many entries
        ' arrive in sequence.
        System.Windows.Forms.Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Marks the update round started by UpdateSettings as finished before notifying the client.
    ''' </summary>
    Private Shared Sub _XDSRequest_DoneUpdatingSettings() Handles _XDSRequest.DoneUpdatingSettings
        TELTANORGlobal.__DoneUpdatingSettings = True
        TELTANORGlobal.__ClientXDSCallBack.XDS_CB_DoneUpdatingSettings(GetType(QSSXDSProxy))
    End Sub

    ''' <summary>
    ''' Looks up a value in the local cache only; no XDS call is made. Section and key are
    ''' right-trimmed and upper-cased, and the first entry matching the current user, application
    ''' and module IDs plus section and key wins: SettingValue("Printer  ", "port") matches Section
    ''' "PRINTER" and Key "PORT". With no match the default is returned, Nothing when omitted;
    ''' changing the three IDs after loading makes earlier entries unreachable.
    ''' </summary>
    Public Shared Function SettingValue(ByVal section As String,
                                         ByVal Key As String,
                                         Optional ByVal strDefault As String = Nothing) As String
        Dim lngCount As Integer

        TELTANORGlobal.__frmStatus.Add_Status(LogType.Ldbg, "Start strSettingValue  Section:" & section & "  Key:" & Key)
        ' The client callback is checked here, so lookups also work before a callback is
        ' registered; the status form is used unconditionally.
        If TELTANORGlobal.__ClientServerStatusCallBack IsNot Nothing Then _
                        TELTANORGlobal.__ClientServerStatusCallBack.NotifyClient(GetType(QSSXDSProxy),
                                "Start strSettingValue  Section:" & section & "  Key:" & Key)


        section = UCase(RTrim(section))
        Key = UCase(RTrim(Key))

        For lngCount = LBound(_SettingsEntry) To UBound(_SettingsEntry)
            If _UserID = _SettingsEntry(lngCount).UserID AndAlso _
                _AppID = _SettingsEntry(lngCount).AppID AndAlso _
                    _ModID = _SettingsEntry(lngCount).ModID AndAlso _
                        section = _SettingsEntry(lngCount).Section AndAlso _
                            Key = _SettingsEntry(lngCount).Key Then
                TELTANORGlobal.__frmStatus.Add_Status(LogType.Ldbg, "Done strSettingValue   value:" & _SettingsEntry(lngCount).Value)
                If TELTANORGlobal.__ClientServerStatusCallBack IsNot Nothing Then _
                        TELTANORGlobal.__ClientServerStatusCallBack.NotifyClient(GetType(QSSXDSProxy), "Done strSettingValue   value:" & _SettingsEntry(lngCount).Value)
                Return _SettingsEntry(lngCount).Value
            End If
        Next lngCount
        'settings was not found
        TELTANORGlobal.__frmStatus.Add_Status(LogType.Ldbg, "Done strSettingValue  using default  value:" & strDefault)
        If TELTANORGlobal.__ClientServerStatusCallBack IsNot Nothing Then _
                        TELTANORGlobal.__ClientServerStatusCallBack.NotifyClient(GetType(QSSXDSProxy),
                                "Done strSettingValue  using default  value:" & strDefault)
        If strDefault IsNot Nothing Then
            Return strDefault
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' Same lookup as SettingValue but returning the entry's Desc. It calls the client callback
    ''' without checking it, so TELTANORGlobal.__ClientServerStatusCallBack must be set first; only
    ''' a non-Nothing default is logged before being returned.
    ''' </summary>
    Public Shared Function SettingDesc(ByVal section As String,
                                         ByVal Key As String,
                                         Optional ByVal strDefault As String = Nothing) As String
        Dim lngCount As Integer

        TELTANORGlobal.__frmStatus.Add_Status(LogType.Ldbg, "Start strSettingDesc  Section:" & section & "  Key:" & Key)
        TELTANORGlobal.__ClientServerStatusCallBack.NotifyClient(GetType(QSSXDSProxy), "Start strSettingDesc  Section:" & section & "  Key:" & Key)


        section = UCase(RTrim(section))
        Key = UCase(RTrim(Key))

        For lngCount = LBound(_SettingsEntry) To UBound(_SettingsEntry)
            If _UserID = _SettingsEntry(lngCount).UserID AndAlso _
                _AppID = _SettingsEntry(lngCount).AppID AndAlso _
                    _ModID = _SettingsEntry(lngCount).ModID AndAlso _
                        section = _SettingsEntry(lngCount).Section AndAlso _
                            Key = _SettingsEntry(lngCount).Key Then

                TELTANORGlobal.__frmStatus.Add_Status(LogType.Ldbg, "Done strSettingDesc   desc:" & _SettingsEntry(lngCount).Desc)
                TELTANORGlobal.__ClientServerStatusCallBack.NotifyClient(GetType(QSSXDSProxy), "Done strSettingDesc   desc:" & _SettingsEntry(lngCount).Desc)

                Return _SettingsEntry(lngCount).Desc
            End If
        Next lngCount
        'settings was not found
        If strDefault IsNot Nothing Then

            TELTANORGlobal.__frmStatus.Add_Status(LogType.Ldbg, "Done strSettingDesc   using default  desc:" & strDefault)
            TELTANORGlobal.__ClientServerStatusCallBack.NotifyClient(GetType(QSSXDSProxy), "Done strSettingDesc   using default  desc:" & strDefault)

            Return strDefault
        Else
            Return Nothing
        End If
    End Function

#End Region

#Region "Pass Through Function"

    ''' <summary>
    ''' Pass-through to _XDSRequest.ADDMF; on any exception Return Nothing yields the Integer
    ''' default 0.
    ''' </summary>
    Public Shared Function ADDMF(pstrName As String, pstrExtraData As String) As Integer

        Try
            Return _XDSRequest.ADDMF(pstrName, pstrExtraData)
        Catch ex As Exception
            Return Nothing
        End Try

    End Function

    ''' <summary>
    ''' Same pass-through with a name suffix; failures also give 0.
    ''' </summary>
    Public Shared Function ADDMF(pstrName As String, pstrExtraData As String, pstrNameSuffix As String) As Integer

        Try
            Return _XDSRequest.ADDMF(pstrName, pstrExtraData, pstrNameSuffix)
        Catch ex As Exception
            Return Nothing
        End Try

    End Function

#End Region

#Region "Load Control From MF"


    ''' <summary>
    ''' Fills a list-type control from a collection carrying two parallel string arrays under
    ''' "ITEM_DATA" and "TAG_DATA": items go into ctl.Items and the tag array into ctl.Tag, so the
    ''' item at index i pairs with ctl.Tag(i). A flag can put one extra entry ("*None", "*All" or "
    ''' ") at index 0 of both arrays, keeping them aligned; the default flag adds "*All".
    ''' </summary>
    Public Shared Sub LoadCtlFromMF(pstrListName As String, ByRef ctl As System.Windows.Forms.Control, ByRef pcolData As TELTANORCollectionNET, Optional ByRef flags As TELTANOREnumerations.enumListLoadFlags = TELTANOREnumerations.enumListLoadFlags.AddALLSelection)
        Dim lngCounterExtraItem As Integer

        ' Any runtime error from here on jumps to the label, which only logs; the control may be
        ' left cleared or partly filled.
        On Error GoTo LoadCtlFromMFError

        If pcolData Is Nothing Then
            TELTANORGlobal.__frmStatus.Add_Status(LogType.Ldbg, "Collection was empty for " & pstrListName & " in LoadCtlFromMF")
            TELTANORGlobal.__ClientServerStatusCallBack.NotifyClient(GetType(QSSXDSProxy), "Collection was empty for " & pstrListName & " in LoadCtlFromMF")
            Exit Sub
        End If

        If pcolData.Count = 0 Then
            TELTANORGlobal.__frmStatus.Add_Status(LogType.Ldbg, "Collection was empty for " & pstrListName & " in LoadCtlFromMF")
            TELTANORGlobal.__ClientServerStatusCallBack.NotifyClient(GetType(QSSXDSProxy), "Collection was empty for " & pstrListName & " in LoadCtlFromMF")
            Exit Sub
        End If


        ' Both keys are required; a collection with only one of them leaves the control untouched.
        If pcolData.IsValidKey("ITEM_DATA") = False Or pcolData.IsValidKey("TAG_DATA") = False Then
            TELTANORGlobal.__frmStatus.Add_Status(LogType.Ldbg, "Tags or items for " & pstrListName & " in LoadCtlFromMF")
            TELTANORGlobal.__ClientServerStatusCallBack.NotifyClient(GetType(QSSXDSProxy), "Tags or items for " & pstrListName & " in LoadCtlFromMF")
            Exit Sub
        End If

        Dim lstItemData() As String, lstTagData() As String
        ' Both arrays come from the same collection and are treated as equal length; each gets its
        ' own spare top slot below before being shifted.
        lstItemData = pcolData.Item("ITEM_DATA")
        lstTagData = pcolData.Item("TAG_DATA")

        'allow passing of an extra blank one
        If flags = TELTANOREnumerations.enumListLoadFlags.AddBlankSelection Then
            lngCounterExtraItem = lngCounterExtraItem + 1
        End If

        If flags = TELTANOREnumerations.enumListLoadFlags.AddALLSelection Then
            lngCounterExtraItem = lngCounterExtraItem + 1
        End If

        If flags = TELTANOREnumerations.enumListLoadFlags.AddNONESelection Then
            lngCounterExtraItem = lngCounterExtraItem + 1
        End If

        ' With flag AddALLSelection and items {"A","B"}, the arrays grow to {"A","B",""}, the
        ' shift gives {"","A","B"}, and index 0 is then set to "*All".
        If lngCounterExtraItem > 0 Then
            'make room for extra item
            ReDim Preserve lstItemData(UBound(lstItemData) + lngCounterExtraItem)
            ReDim Preserve lstTagData(UBound(lstTagData) + lngCounterExtraItem)

            If flags = TELTANOREnumerations.enumListLoadFlags.AddNONESelection Then
                'shift all over one to make room for it at the beginning
                'already made one extra slot space above uBound for this moment
                'do on lstItemData
                ShiftArray(lstItemData, TELTANOREnumerations.enumShiftArrayFlags.Down, 1)
                ' After the shift index 0 is empty and the old items start at index 1, so the
                ' marker lands in front of every real entry.
                lstItemData(0) = "*None"
                'do on lstTagData
                ShiftArray(lstTagData, TELTANOREnumerations.enumShiftArrayFlags.Down, 1)
                lstTagData(0) = "*None"
            End If

            If flags = TELTANOREnumerations.enumListLoadFlags.AddALLSelection Then
                'shift all over one to make room for it at the beginning
                'already made one extra slot space above uBound for this moment
                'do on lstItemData
                ShiftArray(lstItemData, TELTANOREnumerations.enumShiftArrayFlags.Down, 1)
                lstItemData(0) = "*All"
                'do on lstTagData
                ShiftArray(lstTagData, TELTANOREnumerations.enumShiftArrayFlags.Down, 1)
                lstTagData(0) = "*All"
            End If

            If flags = TELTANOREnumerations.enumListLoadFlags.AddBlankSelection Then
                'shift all over one to make room for it at the beginning
                'already made one extra slot space above uBound for this moment
                'do on lstItemData
                ShiftArray(lstItemData, TELTANOREnumerations.enumShiftArrayFlags.Down, 1)
                lstItemData(0) = " "
                'do on lstTagData
                ShiftArray(lstTagData, TELTANOREnumerations.enumShiftArrayFlags.Down, 1)
                lstTagData(0) = " "
            End If
        End If
        ' Late-bound through CObj so any control exposing Items.Clear and Items.AddRange, such as
        ' a ListBox or ComboBox, works; a control without them raises an error that lands at the
        ' handler.
        CObj(ctl).Items.Clear()
        CObj(ctl).Items.AddRange(lstItemData)
        ' The tag array replaces whatever was in Tag; callers read it back by the selected index.
        ctl.Tag = lstTagData

        Exit Sub
LoadCtlFromMFError:
        TELTANORGlobal.__frmStatus.Add_Status(LogType.Ldbg, "LoadCtlFromMF - Problems")
        TELTANORGlobal.__ClientServerStatusCallBack.NotifyClient(GetType(QSSXDSProxy), "LoadCtlFromMF - Problems")
    End Sub

    ''' <summary>
    ''' Shifts a string array in place by lngSlots positions, one position per pass. Down copies
    ''' from the top downward so nothing is overwritten early: the last element is dropped and index
    ''' 0 blanked, so {"A","B",""} becomes {"","A","B"}. Up does the reverse, dropping the first
    ''' element and blanking the last. Callers grow the array first so the dropped element is the
    ''' empty spare slot.
    ''' </summary>
    Private Shared Sub ShiftArray(ByRef strArray As String(), ByVal direction As TELTANOREnumerations.enumShiftArrayFlags, ByVal lngSlots As Integer)
        Dim lngCounter As Integer, lngCounter2 As Integer

        For lngCounter = 1 To lngSlots
            If direction = TELTANOREnumerations.enumShiftArrayFlags.Down Then
                'shift everything down on index 
                For lngCounter2 = UBound(strArray) - 1 To LBound(strArray) Step -1
                    strArray(lngCounter2 + 1) = strArray(lngCounter2)
                Next lngCounter2
                strArray(LBound(strArray)) = ""
            End If
            If direction = TELTANOREnumerations.enumShiftArrayFlags.Up Then
                'shift everything up on index 
                For lngCounter2 = LBound(strArray) + 1 To UBound(strArray)
                    strArray(lngCounter2 - 1) = strArray(lngCounter2)
                Next lngCounter2
                strArray(UBound(strArray)) = ""
            End If
        Next lngCounter
    End Sub
#End Region

#Region "Setup MF"

    ''' <summary>
    ''' Builds the masterfile extract request. Dictionary objects under keys containing
    ''' "SetSelectionNet", or named "KeyFieldsNET", "ListFieldsNET" or "TagFieldsNET", go into a
    ''' TELTANORCollectionNET under their own keys; suffix, key field and up to three sort levels
    ''' ("NO VALUE!" meaning not supplied) go into both that collection and the caller's ByRef
    ''' dictionary, which thus ends up holding what BuildMFName needs to derive the same file name.
    ''' The collection is then converted and passed to _XDSRequest.SetupMF; failures are only
    ''' logged.
    ''' </summary>
    Public Shared Sub SetupMF(ByVal pstrMFName As String,
                              ByVal pstrSaveMFName As String,
                              ByRef SelectionParamsDictionary As Dictionary(Of String, Object),
                              Optional ByVal pstrSortFieldName1 As String = "NO VALUE!",
                              Optional ByVal pstrSortAlpha1 As String = "Yes",
                              Optional ByVal pstrSortASC1 As String = "Yes",
                              Optional ByVal pstrSortFieldName2 As String = "NO VALUE!",
                              Optional ByVal pstrSortAlpha2 As String = "Yes",
                              Optional ByVal pstrSortASC2 As String = "Yes",
                              Optional ByVal pstrSortFieldName3 As String = "NO VALUE!",
                              Optional ByVal pstrSortAlpha3 As String = "Yes",
                              Optional ByVal pstrSortASC3 As String = "Yes",
                              Optional ByVal pstrKeyFieldName As String = "NO VALUE!",
                              Optional ByVal pMFNameSuffix As String = "")

        Dim pcolselectionparms As New TELTANORCollectionNET
        ' Static locals keep their last value between calls, including objects copied from a
        ' previous dictionary, so the creation chain below runs only while they are still Nothing.
        Static oSetSelection As Object = Nothing
        Static oSetListDisplay As Object = Nothing

        If oSetSelection Is Nothing Then
            Try
                ' Creation chain used throughout: ProgID lookup with Activator.CreateInstance,
                ' then GetObject to attach to an already running instance, then CreateObject. Each
                ' step is tried only if the one before left Nothing, and every failure is
                ' swallowed, so the object can stay Nothing.
                Dim t As Type = Type.GetTypeFromProgID("QSSXDS.cUDTSelectParmNET")
                oSetSelection = Activator.CreateInstance(t)
            Catch ex As Exception
            End Try

            Try
                If oSetSelection Is Nothing Then
                    oSetSelection = GetObject(, "QSSXDS.cUDTSelectParmNET")
                End If
            Catch ex As Exception
            End Try

            Try
                If oSetSelection Is Nothing Then
                    oSetSelection = CreateObject("QSSXDS.cUDTSelectParmNET")
                End If
            Catch ex As Exception
            End Try
        End If

        If oSetListDisplay Is Nothing Then
            Try
                Dim t As Type = Type.GetTypeFromProgID("QSSXDS.cUDTListDataNET")
                oSetListDisplay = Activator.CreateInstance(t)
            Catch ex As Exception
            End Try

            Try
                If oSetListDisplay Is Nothing Then
                    oSetListDisplay = GetObject(, "QSSXDS.cUDTListDataNET")
                End If
            Catch ex As Exception
            End Try

            Try
                If oSetListDisplay Is Nothing Then
                    oSetListDisplay = CreateObject("QSSXDS.cUDTListDataNET")
                End If
            Catch ex As Exception
            End Try
        End If

        Dim strKey As String = Nothing
        Dim colOldSelectionParms As New TELTANORKernel.TELTANORCollection

        If SelectionParamsDictionary.Count > 0 Then
            For Each kvp As KeyValuePair(Of String, Object) In SelectionParamsDictionary
                Try
                    ' Lower-cased only for the test; the original key goes into the collection, so
                    ' a key such as "SetSelectionNet01" keeps the spelling BuildMFName looks up.
                    If kvp.Key.ToLower.Contains("setselectionnet") Then
                        oSetSelection = kvp.Value
                        strKey = kvp.Key
                        pcolselectionparms.Add(oSetSelection, strKey)
                    ElseIf kvp.Key.ToLower = "keyfieldsnet" Or kvp.Key.ToLower = "listfieldsnet" Or kvp.Key.ToLower = "tagfieldsnet" Then
                        oSetListDisplay = kvp.Value
                        strKey = kvp.Key
                        pcolselectionparms.Add(oSetListDisplay, strKey)
                    ElseIf kvp.Key.ToLower <> "mfname" And kvp.Key.ToLower <> "savemfname" Then
                        MsgBox("QUADATIA - Module: QSSXDSPROXY - Function: SetupMF - Error: Unknown selection parm name in collection", MsgBoxStyle.Critical, "Process Masterfile setup")
                    End If
                Catch ex As Exception
                End Try
            Next
        End If

        Try
            ' A suffix made only of spaces counts as absent.
            If Len(RTrim(pMFNameSuffix)) > 0 Then
                pcolselectionparms.Add(pMFNameSuffix, "MFNameSuffix")
                SelectionParamsDictionary.Add("MFNameSuffix", pMFNameSuffix)
            End If

            ' These keys must not already be in the dictionary: Dictionary.Add throws on a
            ' duplicate, and the Catch then skips everything after it, the SetupMF call included.
            If pstrKeyFieldName <> "NO VALUE!" Then
                pcolselectionparms.Add(pstrKeyFieldName.ToString, "KeyFieldName")
                SelectionParamsDictionary.Add("KeyFieldName", pstrKeyFieldName.ToString)
            End If

            ' Each sort level adds three entries; with only pstrSortFieldName1 = "CODE" the
            ' dictionary gains SortFieldName1 "CODE", SortAlpha1 "Yes" and SortASC1 "Yes".
            If pstrSortFieldName1 <> "NO VALUE!" Then
                pcolselectionparms.Add(pstrSortFieldName1.ToString, "SortFieldName1")
                SelectionParamsDictionary.Add("SortFieldName1", pstrSortFieldName1.ToString)
                pcolselectionparms.Add(pstrSortAlpha1.ToString, "SortAlpha1")
                SelectionParamsDictionary.Add("SortAlpha1", pstrSortAlpha1.ToString)
                pcolselectionparms.Add(pstrSortASC1.ToString, "SortASC1")
                SelectionParamsDictionary.Add("SortASC1", pstrSortASC1.ToString)
            End If
            If pstrSortFieldName2 <> "NO VALUE!" Then
                pcolselectionparms.Add(pstrSortFieldName2.ToString, "SortFieldName2")
                SelectionParamsDictionary.Add("SortFieldName2", pstrSortFieldName2.ToString)
                pcolselectionparms.Add(pstrSortAlpha2.ToString, "SortAlpha2")
                SelectionParamsDictionary.Add("SortAlpha2", pstrSortAlpha2.ToString)
                pcolselectionparms.Add(pstrSortASC2.ToString, "SortASC2")
                SelectionParamsDictionary.Add("SortASC2", pstrSortASC2.ToString)
                'only allow third when second sort parm is given
                If pstrSortFieldName3 <> "NO VALUE!" Then
                    ' A third sort level is taken only when a second was given; a third on its own
                    ' is ignored.
                    pcolselectionparms.Add(pstrSortFieldName3.ToString, "SortFieldName3")
                    SelectionParamsDictionary.Add("SortFieldName3", pstrSortFieldName3.ToString)
                    pcolselectionparms.Add(pstrSortAlpha3.ToString, "SortAlpha3")
                    SelectionParamsDictionary.Add("SortAlpha3", pstrSortAlpha3.ToString)
                    pcolselectionparms.Add(pstrSortASC3.ToString, "SortASC3")
                    SelectionParamsDictionary.Add("SortASC3", pstrSortASC3.ToString)
                End If
            End If

            ' The loop above never adds MFName, so the argument value is what XDS receives.
            If pcolselectionparms.IsValidKey("MFName") = False Then
                pcolselectionparms.Add(pstrMFName.ToString, "MFName")
            End If
            ' TryGetValue writes into a temporary copy of pstrMFName.ToString, so pstrMFName
            ' itself is unchanged; an MFName already in the dictionary is kept, otherwise the
            ' argument is added.
            If SelectionParamsDictionary.TryGetValue("MFName", pstrMFName.ToString) = False Then
                SelectionParamsDictionary.Add("MFName", pstrMFName.ToString)
            End If

            If pcolselectionparms.IsValidKey("SaveMFName") = False Then
                pcolselectionparms.Add(pstrSaveMFName.ToString, "SaveMFName")
            End If
            If SelectionParamsDictionary.TryGetValue("SaveMFName", pstrSaveMFName.ToString) = False Then
                SelectionParamsDictionary.Add("SaveMFName", pstrSaveMFName.ToString)
            End If

            ' XDSRequest.SetupMF takes the kernel collection type, hence the conversion through
            ' OldTELTANORCollection.
            colOldSelectionParms = pcolselectionparms.OldTELTANORCollection
            _XDSRequest.SetupMF(colOldSelectionParms)

        Catch ex As Exception
            TELTANORGlobal.__frmStatus.Add_Status(LogType.Ldbg, "SetupMF - Problem setting extract paramaters")
            TELTANORGlobal.__ClientServerStatusCallBack.NotifyClient(GetType(QSSXDSProxy), "SetupMF - Problem setting extract paramaters")
        End Try
    End Sub
#End Region

#Region "Request Mf"
    ''' <summary>
    ''' Starts retrieval of what SetupMF registered; there is no error handling here, and the
    ''' MFStatus and DoneGettingMF handlers relay what XDS reports afterwards.
    ''' </summary>
    Public Shared Sub GetRequestedMF()
        _XDSRequest.GetRequestedMF()
    End Sub

    ''' <summary>
    ''' Same call with the refresh flag passed through unchanged.
    ''' </summary>
    Public Shared Sub GetRequestedMF(booRefreshFiles As Boolean)
        _XDSRequest.GetRequestedMF(booRefreshFiles)
    End Sub
#End Region

#Region "GetMF"
    ''' <summary>
    ''' Wraps the kernel collection returned by XDS in a TELTANORCollectionNET; any exception gives
    ''' Nothing, which LoadCtlFromMF treats as an empty list.
    ''' </summary>
    Public Shared Function GetMF(pstrName As String) As TELTANORCollectionNET
        Try
            Dim colMF As New TELTANORCollectionNET
            colMF.OldTELTANORCollection = _XDSRequest.GetMF(pstrName)

            Return colMF
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Dictionary.Add throws on an existing key, so each masterfile name can be registered only
    ''' once.
    ''' </summary>
    Public Shared Sub AddToMasterFileDictionary(ByVal key As String, ByVal incomingObjectDictionary As Dictionary(Of String, IMasterfileRetriever))
        TELTANORGlobal._MasterFileObjectDictionary.Add(key, incomingObjectDictionary)
    End Sub

    ''' <summary>
    ''' Returns Nothing both when the global dictionary does not exist and when the name is not in
    ''' it.
    ''' </summary>
    Public Shared Function GetMasterFileValuesAndTagsDictionary(MFName As String) As Dictionary(Of String, String())
        If TELTANORGlobal._MasterFileArrayDictionary Is Nothing Then Return Nothing
        If TELTANORGlobal._MasterFileArrayDictionary.ContainsKey(MFName) Then Return TELTANORGlobal._MasterFileArrayDictionary(MFName)
        Return Nothing
    End Function
    Public Shared Function GetMasterfileObjectsDictionary(MFName As String) As Dictionary(Of String, IMasterfileRetriever)
        If TELTANORGlobal._MasterFileObjectDictionary Is Nothing Then Return Nothing
        If TELTANORGlobal._MasterFileObjectDictionary.ContainsKey(MFName) Then Return TELTANORGlobal._MasterFileObjectDictionary(MFName)
        Return Nothing
    End Function
#End Region
    ''' <summary>
    ''' Shared, so disposing any instance drops the single shared XDSRequest for every caller;
    ''' assigning Nothing to the WithEvents field also detaches all the Handles routines in this
    ''' class.
    ''' </summary>
    Public Shared Sub Dispose(ByVal disposing As Boolean)
        'get rid of objects in use
        If Not _disposedValue Then
            _XDSRequest = Nothing
        End If
        _disposedValue = True
    End Sub

    ''' <summary>
    ''' Forwards to the shared overload and tells the garbage collector no finalizer work remains
    ''' for this instance.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change this code.  Put cleanup code in Dispose(ByVal disposing As Boolean) above.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub


#Region "Set Selection  and Set List Display"
    ''' <summary>
    ''' Returns a fresh selection-parameter object filled from the arguments, or Nothing when none
    ''' of the three creation steps succeeds. booEqualToValue is stored through CShort, so True
    ''' becomes -1 and False 0. BuildMFName reads such objects from dictionary keys
    ''' SetSelectionNet01 to SetSelectionNet05.
    ''' </summary>
    Public Shared Function SetSelection(ByVal strFieldName As String,
                                        ByVal strSelectValue As String,
                                        ByVal lngPosInField As Integer,
                                        ByVal lngLength As Integer,
                                        Optional ByVal strFormat As String = "",
                                        Optional ByVal booEqualToValue As Boolean = True) As Object
        'note :  VB.NET does not handle passing numbers correct - l=leave numbers as string when calling function
        Dim oSetSelection As Object = Nothing

        Try
            Dim t As Type = Type.GetTypeFromProgID("QSSXDS.cUDTSelectParmNET")
            oSetSelection = Activator.CreateInstance(t)
        Catch ex As Exception
        End Try

        'at this point,  if still nothing then need to use GetObject
        Try
            If oSetSelection Is Nothing Then
                ' GetObject with no path attaches to an instance already registered under this
                ' ProgID.
                oSetSelection = GetObject(, "QSSXDS.cUDTSelectParmNET")
            End If
        Catch ex As Exception
        End Try


        Try
            If oSetSelection Is Nothing Then
                Try
                    oSetSelection = CreateObject("QSSXDS.cUDTSelectParmNET")
                Catch ex As Exception
                    'we know will not work
                End Try
            End If
        Catch ex As Exception
        End Try


        If oSetSelection IsNot Nothing Then
            oSetSelection.strFieldName = strFieldName
            oSetSelection.strSelectValue = strSelectValue
            oSetSelection.lngLength = lngLength
            oSetSelection.lngPosInField = lngPosInField
            oSetSelection.strFormat = strFormat
            oSetSelection.booEqualToValue = CShort(booEqualToValue)
        End If

        Return oSetSelection
    End Function

    ''' <summary>
    ''' Returns a list-display object with up to four field definitions of name, start, length,
    ''' delimiter and format. Omitted Integer arguments default to Nothing, which is 0;
    ''' GetPortionOfVar treats start 0 with length 0 as the whole field value, and
    ''' ReturnMFAsObjectDictionary skips a slot whose field name is empty.
    ''' </summary>
    Public Shared Function SetListDisplay(ByVal strFieldName1 As String,
                              ByVal lngStart1 As Integer,
                              ByVal lngLen1 As Integer,
                              Optional ByVal strDelimiter1 As String = "",
                              Optional ByVal strFormat1 As String = "",
                              Optional ByVal strFieldName2 As String = "",
                              Optional ByVal lngStart2 As Integer = Nothing,
                              Optional ByVal lngLen2 As Integer = Nothing,
                              Optional ByVal strDelimiter2 As String = "",
                              Optional ByVal strFormat2 As String = "",
                              Optional ByVal strFieldName3 As String = "",
                              Optional ByVal lngStart3 As Integer = Nothing,
                              Optional ByVal lngLen3 As Integer = Nothing,
                              Optional ByVal strDelimiter3 As String = "",
                              Optional ByVal strFormat3 As String = "",
                              Optional ByVal strFieldName4 As String = "",
                              Optional ByVal lngStart4 As Integer = Nothing,
                              Optional ByVal lngLen4 As Integer = Nothing,
                              Optional ByVal strDelimiter4 As String = "",
                              Optional ByVal strformat4 As String = "") As Object

        Dim oSetListDisplay As Object = Nothing
        Try
            Dim t As Type = Type.GetTypeFromProgID("QSSXDS.cUDTListDataNET")
            oSetListDisplay = Activator.CreateInstance(t)
        Catch ex As Exception
        End Try

        'at this point,  if still nothing then need to use GetObject
        Try
            If oSetListDisplay Is Nothing Then
                oSetListDisplay = GetObject(, "QSSXDS.cUDTListDataNET")
            End If
        Catch ex As Exception
        End Try

        Try
            If oSetListDisplay Is Nothing Then
                Try
                    oSetListDisplay = CreateObject("QSSXDS.cUDTListDataNET")
                Catch ex As Exception
                    'we know will not work
                End Try
            End If
        Catch ex As Exception
        End Try

        If oSetListDisplay IsNot Nothing Then
            oSetListDisplay.strFieldName1 = strFieldName1
            oSetListDisplay.lngStart1 = lngStart1
            oSetListDisplay.lngLen1 = lngLen1
            oSetListDisplay.strDelimiter1 = strDelimiter1
            oSetListDisplay.strFormat1 = strFormat1
            oSetListDisplay.strFieldName2 = strFieldName2
            oSetListDisplay.lngStart2 = lngStart2
            oSetListDisplay.lngLen2 = lngLen2
            oSetListDisplay.strDelimiter2 = strDelimiter2
            oSetListDisplay.strFormat2 = strFormat2
            oSetListDisplay.strFieldName3 = strFieldName3
            oSetListDisplay.lngStart3 = lngStart3
            oSetListDisplay.lngLen3 = lngLen3
            oSetListDisplay.strDelimiter3 = strDelimiter3
            oSetListDisplay.strFormat3 = strFormat3
            oSetListDisplay.strFieldName4 = strFieldName4
            oSetListDisplay.lngStart4 = lngStart4
            oSetListDisplay.lngLen4 = lngLen4
            oSetListDisplay.strDelimiter4 = strDelimiter4
            oSetListDisplay.strformat4 = strformat4

        End If

        Return oSetListDisplay
    End Function

#End Region
#Region "MFStatus"
    ''' <summary>
    ''' Relays each MFStatus event with the current file name supplied by XDS.
    ''' </summary>
    Private Shared Sub _XDSRequest_MFStatus(ByRef CurrentFile As String) Handles _XDSRequest.MFStatus
        TELTANORGlobal.__ClientXDSCallBack.XDS_CB_MFStatus(GetType(QSSXDSProxy), CurrentFile)
    End Sub

    ''' <summary>
    ''' Relays the settings-request status event, which carries no data.
    ''' </summary>
    Private Shared Sub _XDSRequest_RequestSettingsStatus() Handles _XDSRequest.RequestSettingsStatus
        TELTANORGlobal.__ClientXDSCallBack.XDS_CB_RequestSettingsStatus(GetType(QSSXDSProxy))
    End Sub
#End Region

#Region "Security Routine"

    ''' <summary>
    ''' Three-argument form that passes False as the fourth argument.
    ''' </summary>
    Public Shared Function SecurityModuleAvailable(ByVal strApp As String,
                                                    ByVal strModule As String,
                                                    ByVal strTask As String) As Boolean
        Return SecurityModuleAvailable(strApp, strModule, strTask, False)
    End Function

    Public Shared Sub ResetGlobalSecurityAccessFlag(ByVal strApp As String,
                                                    ByVal strModule As String
                                                   )
        ' GlobalWriteAccess follows the module: True for "W", False for any other result.
        TELTANORGlobal.GlobalWriteAccess = (SecurityRetrieveAccessFlag(strApp, strModule, "N/A", True) = "W")
    End Sub

    ''' <summary>
    ''' Space(2) is exactly the two-space value the next overload replaces with
    ''' TELTANORClass.UserYear.
    ''' </summary>
    Public Shared Sub SecurityRequestForModule(ByVal strApp As String,
                                                    ByVal strModule As String)
        SecurityRequestForModule(strApp, strModule, Space(2))
    End Sub

    ''' <summary>
    ''' Asks XDS to prepare security for one application and module in a fiscal year, then reloads
    ''' the global module and task security collections for that year. Under On Error Resume Next a
    ''' failing step is skipped and the next one runs, so the globals may keep values from a
    ''' previous call.
    ''' </summary>
    Public Shared Sub SecurityRequestForModule(ByVal strApp As String,
                                                    ByVal strModule As String, ByVal strFiscalYear As String)
        On Error Resume Next

        Dim colMessageOut As New TELTANORKernel.TELTANORCollection
        Dim colMessageIn As New TELTANORKernel.TELTANORCollection

        ' Fiscal year fallback: two spaces, or a Val result outside 0 to 99, switches to the
        ' user's year; "07" is kept, "150" is replaced, and "AB" is kept because Val gives 0.
        If strFiscalYear = "  " Then
            strFiscalYear = TELTANORClass.UserYear
        End If
        If (Val(strFiscalYear) < 0) Or (Val(strFiscalYear) > 99) Then
            strFiscalYear = TELTANORClass.UserYear
        End If

        ' Both security objects are recreated on every call and stored in globals before the
        ' request is sent.
        TELTANORGlobal.__SecurityD_MODULE = CreateObject("SYSCTL.D_MODULE")
        TELTANORGlobal.__SecurityD_TASK = CreateObject("SYSCTL.D_TASK")
        colMessageOut.Clear()
        colMessageOut.Add("ProcessSecurity", "CMD")
        colMessageOut.Add("Setup", "Mode")
        colMessageOut.Add(strFiscalYear, "FiscalYear")
        TELTANORGlobal.__frmStatus.Add_Status(LogType.LOG_NORM, "SecurityRequestForModule strFiscalYear>" & strFiscalYear & "<")

        ' The ModID value is the application part followed by the module part, each first passed
        ' through MakeStringProperLength with length 16.
        colMessageOut.Add(CoreRoutines.MakeStringProperLength(strApp, 16, True) _
                 & CoreRoutines.MakeStringProperLength(strModule, 16, True), "ModID")
        TELTANORClass.MessageToXDS(colMessageOut, colMessageIn)
        ' The reply collection is discarded; only the per-year collections fetched below are used
        ' afterwards.
        colMessageOut = Nothing
        colMessageIn = Nothing

        'this retrieves INCLUDING MIDDLE
        TELTANORGlobal.__colSecurityModules = TELTANORClass.colModuleSecForYear(strFiscalYear)
        TELTANORGlobal.__colSecurityTasks = TELTANORClass.colTaskSecForYear(strFiscalYear)
        ' Reads .Count on both collections; if either is Nothing the error is skipped under Resume
        ' Next and no log line is written.
        TELTANORGlobal.__frmStatus.Add_Status(LogType.LOG_NORM, "SecurityRequestForModule " _
            & " strFiscalYear>" & strFiscalYear & "<" _
            & "Total Modules>" & TELTANORGlobal.__colSecurityModules.Count & "<" _
            & "Total Tasks>" & TELTANORGlobal.__colSecurityTasks.Count & "<")
    End Sub


    ''' <summary>
    ''' Three-argument form passing False as the fourth argument, like SecurityRetrieveEnabledFlag
    ''' below.
    ''' </summary>
    Public Shared Function SecurityRetrieveAccessFlag(ByVal strApp As String,
                                                           ByVal strModule As String,
                                                           ByVal strTask As String) As String
        Return SecurityRetrieveAccessFlag(strApp, strModule, strTask, False)
    End Function

    Public Shared Function SecurityRetrieveEnabledFlag(ByVal strApp As String,
                                                         ByVal strModule As String,
                                                         ByVal strTask As String) As String
        Return SecurityRetrieveEnabledFlag(strApp, strModule, strTask, False)
    End Function

    Public Shared Sub SecurityRetrieveForModule(ByVal strApp As String,
                                                    ByVal strModule As String)
        'just throw away - do nothing
    End Sub

    Public Shared Sub SecurityRetrieveForModule(ByVal strApp As String,
                                                    ByVal strModule As String,
                                                    ByVal booSaveCurrent As Boolean)
        'just throw away - do nothing
    End Sub

    Public Shared Sub SecurityRetrieveForModule(ByVal strApp As String,
                                                    ByVal strModule As String,
                                                    ByVal booSaveCurrent As Boolean,
                                                    ByVal booUseModuleInfo As Boolean)
        'just throw away - do nothing
    End Sub

    ''' <summary>
    ''' Same pattern: forwards with False as the fourth argument.
    ''' </summary>
    Public Shared Sub SecurityRetrieveForTask(ByVal strApp As String,
                                                    ByVal strModule As String,
                                                    ByVal strTask As String)
        SecurityRetrieveForTask(strApp, strModule, strTask, False)
    End Sub


#End Region

#Region "Get USERSEC256 Array"

    ''' <summary>
    ''' Asks XDS for all USERSEC records, adding REFRESH "True" when requested, and turns each
    ''' returned USERSEC256 into an object through aNewUSERSSEC256Object.StringToObject fed with
    ''' AsString of the same format string, keyed by Program. Errors in the send itself propagate,
    ''' because On Error Resume Next only takes effect after it.
    ''' </summary>
    Public Shared Function USERSECRequestAll(ByVal aNewUSERSSEC256Object As IMasterfileRetriever, ByVal DataFormatString As String, Optional booRefresh As Boolean = False) As Dictionary(Of String, IMasterfileRetriever)
        Dim MessageIn As New TELTANORKernel.TELTANORCollection
        Dim MessageOut As New TELTANORKernel.TELTANORCollection
        Dim Returned256 As QSSCUSTM.USERSEC256
        Dim USERSECRequestAllList As New Dictionary(Of String, IMasterfileRetriever)

        MessageIn.Clear()
        MessageIn.Add("UsersecRequestAll", "CMD")
        If booRefresh = True Then
            MessageIn.Add("True", "REFRESH")
        End If

        TELTANORClass.MessageToXDS(MessageIn, MessageOut)
        MessageIn = Nothing

        USERSECRequestAllList.Clear()

        'check for error
        On Error Resume Next
        ' From here on errors are skipped statement by statement, so an item that fails to convert
        ' is left out and a repeated Program keeps the first object added.
        For Each Returned256 In MessageOut
            Dim key As String = Returned256.Program
            USERSECRequestAllList.Add(key, aNewUSERSSEC256Object.StringToObject(Returned256.AsString(DataFormatString), DataFormatString))
        Next

        MessageOut = Nothing
        Return USERSECRequestAllList
    End Function

    ''' <summary>
    ''' Same request as USERSECRequestAll, but the dictionary holds each record's AsString text
    ''' instead of a converted object; the same error rules apply.
    ''' </summary>
    Public Shared Function USERSECRequestAllAsStrings(ByVal DataFormatString As String, Optional booRefresh As Boolean = False) As Dictionary(Of String, String)
        Dim USERSECRequestAllList As New Dictionary(Of String, String)
        Dim MessageIn As New TELTANORKernel.TELTANORCollection
        Dim MessageOut As New TELTANORKernel.TELTANORCollection
        Dim Returned256 As QSSCUSTM.USERSEC256

        MessageIn.Clear()
        MessageIn.Add("UsersecRequestAll", "CMD")
        If booRefresh = True Then
            MessageIn.Add("True", "REFRESH")
        End If

        TELTANORClass.MessageToXDS(MessageIn, MessageOut)
        MessageIn = Nothing

        USERSECRequestAllList.Clear()

        'check for error
        On Error Resume Next

        For Each Returned256 In MessageOut
            Dim key As String = Returned256.Program
            Dim value As String = Returned256.AsString(DataFormatString)

            USERSECRequestAllList.Add(key, value)
        Next

        MessageOut = Nothing
        Return USERSECRequestAllList
    End Function

#End Region

#Region "Help Program Links"
    ''' <summary>
    ''' Sends help program links to XDS numbered with four-digit suffixes: three links produce
    ''' ProgramLink0001 to ProgramLink0003 and ProgramLinkCount "0003". Any error, including a
    ''' Nothing array, is swallowed.
    ''' </summary>
    Public Shared Sub HelpStoreProgramLinks(ProgramLinks() As String)
        Dim ProgramLinkCounter As Integer
        Dim Item As String
        Try
            Dim MessageIn As New TELTANORKernel.TELTANORCollection
            Dim MessageOut As New TELTANORKernel.TELTANORCollection

            MessageOut.Clear()
            MessageIn.Clear()

            MessageIn.Add("HelpStoreProgramLinks", "CMD")
            ProgramLinkCounter = 0

            For Each Item In ProgramLinks
                ProgramLinkCounter = ProgramLinkCounter + 1

                MessageIn.Add(Item, _
                              "ProgramLink" & _
                              String.Format("{0:0000}", _
                                            ProgramLinkCounter))
            Next

            MessageIn.Add(String.Format("{0:0000}", _
                                           ProgramLinkCounter), _
                                           "ProgramLinkCount")

            TELTANORClass.MessageToXDS(MessageIn, MessageOut)

            MessageIn = Nothing
            MessageOut = Nothing

        Catch ex As Exception
            'do nothing, we dont care if we were able to store this or not
        End Try
    End Sub


    ''' <summary>
    ''' Sends name/value pairs, skipping names blank after trimming and numbering only the kept
    ''' ones, so suffixes stay contiguous; values are matched by original index and a name without a
    ''' value gets " ". Names {"A","","B"} with values {"1"} give SessionStringName0001 "A" with
    ''' "1", SessionStringName0002 "B" with " " because index 2 is past the values, and
    ''' SessionStringCount "0002".
    ''' </summary>
    Public Shared Sub SessionStringStore(SessionStringName() As String, SessionStringValue() As String)
        Dim SessionStringCounter As Integer
        Dim Item As Integer
        Try
            Dim MessageIn As New TELTANORKernel.TELTANORCollection
            Dim MessageOut As New TELTANORKernel.TELTANORCollection

            MessageOut.Clear()
            MessageIn.Clear()

            MessageIn.Add("SessionStringStore", "CMD")
            SessionStringCounter = 0

            For Item = 0 To UBound(SessionStringName)
                If Len(Trim(SessionStringName(Item))) > 0 Then
                    SessionStringCounter = SessionStringCounter + 1

                    MessageIn.Add(SessionStringName(Item),
                                  "SessionStringName" &
                                  Format(SessionStringCounter, "0000"))

                    If Item > UBound(SessionStringValue) Then
                        MessageIn.Add(" ",
                                      "SessionStringValue" &
                                      Format(SessionStringCounter, "0000"))
                    Else
                        MessageIn.Add(SessionStringValue(Item),
                                      "SessionStringValue" &
                                      Format(SessionStringCounter, "0000"))
                    End If
                End If
            Next

            MessageIn.Add(Format(SessionStringCounter, _
                                           "0000"), _
                                           "SessionStringCount")

            TELTANORClass.MessageToXDS(MessageIn, MessageOut)

            MessageIn = Nothing
            MessageOut = Nothing

        Catch ex As Exception
            'we don't care if we were able to store this or not
        End Try
    End Sub

    ''' <summary>
    ''' Sends one ProcessHelpLaunched command with the given text; there is no error handling, so a
    ''' failure reaches the caller.
    ''' </summary>
    Public Shared Sub HelpLaunched(ByVal HelpInfoString As String)
        Dim MessageIn As New TELTANORKernel.TELTANORCollection
        Dim MessageOut As New TELTANORKernel.TELTANORCollection

        MessageIn.Clear()
        MessageIn.Add("ProcessHelpLaunched", "CMD")
        MessageIn.Add(HelpInfoString, "HelpInfo")

        TELTANORClass.MessageToXDS(MessageIn, _
                   MessageOut)

        MessageIn = Nothing
        MessageOut = Nothing


    End Sub
#End Region

#Region "Get QCCInstanceID"
    ''' <summary>
    ''' Inside the QSSXDS assembly the current instance ID is used directly; elsewhere it comes from
    ''' TELTANORClass.QCCInstanceID.
    ''' </summary>
    Public Shared Function GetQCCInstanceIDfromCaller() As Integer
        ' Upper-cased compare, so any casing of the assembly name "QSSXDS" takes the direct path.
        If UCase(My.Application.Info.AssemblyName) = "QSSXDS" Then
            Return TELTANORGlobal.__CurrentQCCInstanceID
        End If

        Try
            Return TELTANORClass.QCCInstanceID
        Catch ex As Exception
            'default to 2
            Return 2
        End Try

    End Function

#End Region


#Region "XDSSave to encrypted file"
    ''' <summary>
    ''' Writes a string to a binary file as the caller's header, a 12-digit plaintext length, a
    ''' 12-digit encrypted length and the encrypted data; header characters 1-8 and 9-16 serve as
    ''' the two key strings. CreateStringfromEncryptedFile reads a 52-character header before the
    ''' two lengths, so strHeaderin needs 52 characters to read back. Input over 8000 characters is
    ''' encrypted in 8000-character chunks, each becoming 8012 characters.
    ''' </summary>
    Public Shared Sub CreateEncryptedFileFromString(ByVal strHeaderin As String, ByVal strStringIn As String, ByVal strFileName As String)

        Dim hFileNumOut As Integer
        Dim strLine As String
        Dim strStringOut As String
        Dim strBuffIn As String
        Dim strBuffOut As String
        Dim strHeaderOut As String
        Dim strKey1 As String
        Dim strKey2 As String
        Dim intCounter As Integer, longcounter As Long

        strLine = ""
        strStringOut = ""
        strBuffIn = ""
        strBuffOut = ""

        strKey1 = ""
        strKey2 = ""

        intCounter = 0
        longcounter = 0

        hFileNumOut = FreeFile()

        ' FileOpen sits before the Try, so if opening fails the exception reaches the caller and
        ' there is nothing to close.
        FileOpen(hFileNumOut, strFileName, OpenMode.Binary, OpenAccess.Write, OpenShare.Default, -1)
        ' The file is closed even when encryption fails, so it is not left locked.
        Try
            strHeaderOut = Left(strHeaderin, 8)

            strKey1 = Mid(strHeaderin, 9, 8)
            strBuffOut = ""
            'can only encrypt up to 8000 bytes at a time
            If Len(strStringIn) > 8000 Then
                ' Chunk count for inputs over 8000: 16000 characters gives 2.0 with remainder 0,
                ' so 2 chunks; 20000 gives 2.5, which CLng rounds to 2, and the remainder 4000
                ' adds one, so 3 chunks starting at positions 1, 8001 and 16001.
                longcounter = CLng(Len(strStringIn) / 8000)
                intCounter = Len(strStringIn) Mod 8000
                If intCounter > 0 Then
                    longcounter = longcounter + 1
                End If
                intCounter = 1
                For longcounter = 0 To longcounter - 1
                    ' Each chunk starts as 8000 spaces and is overwritten with up to 8000 input
                    ' characters, so a short final chunk is padded with spaces; the plaintext
                    ' length written in the header lets the reader cut the padding off.
                    strBuffIn = Space(8000)
                    Mid$(strBuffIn, 1, 8000) = Mid(strStringIn, intCounter, 8000)
                    strStringOut = strStringOut & (DoTELTANOREncryption(strBuffIn, strHeaderOut, strKey1))
                    intCounter = intCounter + 8000
                Next longcounter
            Else
                'otherwise just copy
                strStringOut = DoTELTANOREncryption(strStringIn, strHeaderOut, strKey1)
            End If

            ' For 20000 input characters the two length fields read "000000020000" and
            ' "000000024036", three chunks of 8012.
            strLine = strHeaderin & Format(Len(strStringIn), "000000000000") _
                      & Format(Len(strStringOut), "000000000000") _
                      & strStringOut

            FilePut(hFileNumOut, strLine, 1)
        Finally
            FileClose(hFileNumOut)
        End Try

    End Sub

    ''' <summary>
    ''' Reads a file written by CreateEncryptedFileFromString and returns its 52-character header
    ''' followed by the decrypted text, cut or padded to the stored plaintext length. A missing or
    ''' zero-length file, or any error, returns Nothing, which the ReturnMF* readers treat as having
    ''' no records.
    ''' </summary>
    Public Shared Function CreateStringfromEncryptedFile(ByVal strFileName As String) As String
        'retrieve out of encrypted file

        Dim strbuff As String
        Dim strHeader As String
        Dim strEncrypted As String
        Dim strNotEncrypted As String
        Dim strKey1 As String
        Dim strKey2 As String
        Dim strHeaderIdentified As String
        Dim strBuffOut As String
        Dim strbufftemp As String
        Dim intLenNotEncrypted As Integer
        Dim hFileNumIn As Integer
        Dim intLenEncrypted As Integer
        Dim longFileLen As Long
        Dim longcounter As Long
        Dim longloopcounter As Long
        Dim intCounter As Integer

        Try

            strbuff = ""
            strHeader = ""
            strNotEncrypted = ""
            strEncrypted = ""
            strKey1 = ""
            strKey2 = ""
            strHeaderIdentified = ""
            strBuffOut = ""
            strbufftemp = ""
            intLenNotEncrypted = 0
            intLenEncrypted = 0
            intCounter = 0
            hFileNumIn = 0
            longFileLen = 0
            longcounter = 0
            longloopcounter = 0

            hFileNumIn = FreeFile()
            Dim FI As New System.IO.FileInfo(strFileName)
            If FI.Exists = False Then
                Return Nothing
            End If
            If FI.Length = 0 Then
                Return Nothing
            End If
            FileOpen(hFileNumIn, strFileName, OpenMode.Binary, OpenAccess.Read, OpenShare.Shared, -1)


            ' A binary-mode FileGet into a string reads as many characters as the string already
            ' holds, so the Chr(1)-filled buffer fixes the read at 76: 52 header characters, then
            ' the two 12-digit lengths.
            strbuff = New String(Chr(1), 76)
            FileGet(hFileNumIn, strbuff, 1, 0)
            strHeader = strbuff.Substring(0, 52)
            ' Same split as the writer: characters 1-8 and 9-16 are the two key strings.
            strKey1 = Left(strHeader, 8)

            strKey2 = Mid(strHeader, 9, 8)

            ' Implicit conversion of the 12-digit text; non-numeric text throws and ends in the
            ' Catch.
            intLenNotEncrypted = strbuff.Substring(52, 12)
            intLenEncrypted = strbuff.Substring(64, 12)


            strEncrypted = New String(Chr(1), intLenEncrypted)

            ' Byte 77 is the first position after the 76-character prefix.
            FileGet(hFileNumIn, strEncrypted, 77, 0)

            ' The writer emits 8012 characters per chunk, so chunks are read back at that size;
            ' 24036 characters gives exactly 3 chunks.
            If intLenEncrypted > 8012 Then


                longloopcounter = CLng(Len(strEncrypted) / 8012)
                longcounter = Len(strEncrypted) Mod 8012
                If longcounter > 0 Then
                    longloopcounter = longloopcounter + 1
                End If
                intCounter = 1
                For longcounter = 0 To longloopcounter - 1
                    ' Each chunk is copied into a space-filled 8012-character buffer;
                    ' DoTELTANORDecryption takes its length from the chunk's own 4-digit field, so
                    ' any fill after that length is ignored.
                    strbufftemp = Space(8012)
                    Mid$(strbufftemp, 1, 8012) = Mid(strEncrypted, intCounter, 8012)
                    strBuffOut = strBuffOut & DoTELTANORDecryption(strbufftemp, strKey1, strKey2)
                    intCounter = intCounter + 8012
                Next longcounter
            Else
                'small enough can just do
                strBuffOut = DoTELTANORDecryption(strEncrypted, strKey1, strKey2)
            End If

            FileClose(hFileNumIn)

            ' Padding with Chr(1) before Substring guarantees exactly intLenNotEncrypted
            ' characters; for 20000 stored characters the three chunks decrypt to 24000, the last
            ' holding 4000 padding spaces, and are cut back to 20000.
            Return strHeader & (strBuffOut & New String(Chr(1), intLenNotEncrypted)).Substring(0, intLenNotEncrypted)

        Catch

            FileClose(hFileNumIn)
            Return Nothing

        End Try
    End Function

    ''' <summary>
    ''' Encrypts one chunk: the input is copied into a space-filled buffer of the rounded length, a
    ''' fresh 8-digit salt is drawn, the native call fills a Chr(1)-filled output buffer of the same
    ''' length, and the result is the 4-digit input length, the salt and the ciphertext. A
    ''' 13-character input gives 4 + 8 + 16 = 28 characters and an 8000-character chunk 8012; the
    ''' length field has four digits, so callers keep chunks at 8000.
    ''' </summary>
    Private Shared Function DoTELTANOREncryption(ByVal strBuffin As String, ByVal strKey1 As String, ByVal strKey2 As String) As String

        Dim intLen As Integer
        Dim longlenencrypted As Long
        Dim longlennotencrypted As Long
        Dim strBuff As String
        Dim strEncrypted As String
        Dim strHeader As String
        Dim strPTR As String
        Dim strEN_KeyString1 As String
        Dim strEN_KeyString2 As String

        strEN_KeyString1 = strKey1
        strEN_KeyString2 = strKey2

        strBuff = strBuffin
        ' Rounded up to a multiple of 8, the length DoTELTANORDecryption reads back.
        intLen = CInt(Int((Len(strBuff) + 7) / 8)) * 8

        longlennotencrypted = Len(strBuff)
        strPTR = Space(intLen)
        Mid$(strPTR, 1, Len(strBuff)) = Mid(strBuff, 1, Len(strBuff))
        strEncrypted = New String(Chr(1), intLen)

        Dim saltBytes(3) As Byte
        Using rng As System.Security.Cryptography.RandomNumberGenerator = System.Security.Cryptography.RandomNumberGenerator.Create()
            rng.GetBytes(saltBytes)
        End Using
        ' Four random bytes read as an unsigned number, reduced modulo 100000000 and printed with
        ' eight digits, so 123 becomes "00000123"; it is written in clear ahead of the ciphertext
        ' so decryption can pass the same value back.
        strHeader = Format(BitConverter.ToUInt32(saltBytes, 0) Mod 100000000UI, "00000000")
        longlenencrypted = TELTANOREncryptString(strHeader, strPTR, strEncrypted, intLen, strEN_KeyString1, strEN_KeyString2)


        Return Format(longlennotencrypted, "0000") & _
                        strHeader & _
                        strEncrypted

    End Function

    ''' <summary>
    ''' Decrypts one chunk produced by DoTELTANOREncryption and returns only the recorded number of
    ''' plaintext characters, dropping the padding added before encryption.
    ''' </summary>
    Private Shared Function DoTELTANORDecryption(ByVal strBuffin As String, ByVal strKey1 As String, ByVal strKey2 As String) As String

        Dim intLen As Integer
        Dim longlendecrypted As Long
        Dim longlennotencrypted As Integer
        Dim strBuff As String
        Dim strDecrypted As String
        Dim strHeader As String
        Dim strDN_KeyString1 As String
        Dim strDN_KeyString2 As String

        strDN_KeyString1 = strKey1
        strDN_KeyString2 = strKey2

        strBuff = strBuffin
        ' Reads the fields written by DoTELTANOREncryption: characters 1-4 hold the plaintext
        ' length, 5-12 the salt, and the encrypted data starts at 13. The length to decrypt is
        ' rounded up to a multiple of 8, so 13 becomes 16 and 8000 stays 8000.
        longlennotencrypted = Val(Mid(strBuff, 1, 4))

        'truncate to make the string of bytes to unencrypt an even number of bytes
        intLen = Fix((longlennotencrypted + 7) / 8) * 8

        strHeader = Mid(strBuff, 5, 8)
        ' Takes the rounded-up ciphertext length after the 12-character prefix; anything after it
        ' in the buffer is ignored.
        strBuff = Mid(strBuff, 13, intLen)

        ' The output buffer is pre-sized so the native call has intLen characters to write into.
        strDecrypted = New String(Chr(1), intLen)

        longlendecrypted = TELTANORDecryptString(strHeader, strBuff, strDecrypted, intLen, strDN_KeyString1, strDN_KeyString2)

        'return :
        Return Mid(strDecrypted, 1, longlennotencrypted)

    End Function


    'Added 3-7-2011    **************************************************
    'This will fetch an entire MF as an "Object Dictionary" from the XDS on the server
    'The key to the Dictionary will be determined by the programmer of the calling form as can be found below
    'This was developed to alleviate the need to pass Search Parameters
    'We need to make sure that the structure that is passed for the MF and the structure of the new data dont 
    'conflict with each other otherwise this will not work correctly.
    Public Shared Function ReturnMFAsObjectDictionary(ByVal SelectionParamsDictionary As Dictionary(Of String, Object),
                                                      ByVal targetObject As IMasterfileRetriever, ByVal DataFormatString As String) As Dictionary(Of String, IMasterfileRetriever)
        ' One object per fixed-length record of the local masterfile goes in here, keyed by fields
        ' named in a KeyFieldsNET entry or else by record position. A missing MFName key or an
        ' empty or unreadable file gives an empty dictionary; an error while building, such as an
        ' unknown key field name, shows a message box and returns Nothing.
        Dim ObjectDictionary As New Dictionary(Of String, IMasterfileRetriever)
        ObjectDictionary.Clear()
        Dim strFileName As String
        Dim strCounter As Integer = 0
        Dim lngCounter1 As Integer
        Dim strBuff As String = ""
        Dim lngCounter3 As Integer = 0
        Dim intLineLen As Integer = 0
        Dim intNumInt As Integer = 0
        Dim strbufftemp As String = ""
        Dim strRootDirectory As String = TELTANORGlobal.TELTANORPathDataQCCUser + "\MasterFiles\"
        ' The file is TELTANORPathDataQCCUser\MasterFiles\ plus BuildMFName plus ".txt"; this runs
        ' before any Try, so a dictionary without SaveMFName throws straight to the caller.
        Dim FullFile As String = strRootDirectory + BuildMFName(SelectionParamsDictionary) + ".txt"
        Dim lineReturnValue As IMasterfileRetriever
        Dim keyFields As Object = Nothing
        Dim recordType As System.Type = Nothing
        Dim key As String
        Dim sliceStr As String = ""
        Dim portionOfVar As String = ""
        Dim usingKeyFields As Boolean = False

        ' keyFields starts as a list-display object made by the creation chain below; a
        ' KeyFieldsNET entry in the parameters replaces it.
        Try
            Dim t As Type = Type.GetTypeFromProgID("QSSXDS.cUDTListDataNET")
            keyFields = Activator.CreateInstance(t)
        Catch ex As Exception
        End Try

        'at this point,  if still nothing then need to use GetObject
        Try
            If keyFields Is Nothing Then
                keyFields = GetObject(, "QSSXDS.cUDTListDataNET")
            End If
        Catch ex As Exception
        End Try

        Try

            If keyFields Is Nothing Then
                Try
                    keyFields = CreateObject("QSSXDS.cUDTListDataNET")
                Catch ex As Exception
                    'we know will not work
                End Try
            End If
        Catch ex As Exception
        End Try
        Try

            If SelectionParamsDictionary.ContainsKey("MFName") Then


                strFileName = SelectionParamsDictionary("MFName").ToString

                strbufftemp = CreateStringfromEncryptedFile(FullFile)
                If String.IsNullOrEmpty(strbufftemp) Then Return ObjectDictionary

                strBuff = ""
                ' The decrypted text is the 52-character header followed by records of equal
                ' length, whose length sits at zero-based header offsets 31 to 35; with "00120"
                ' and 3600 data characters, 30 records are read.
                intLineLen = strbufftemp.Substring(31, 5)
                intNumInt = Len(strbufftemp) - 52 'for the header
                lngCounter3 = intNumInt / intLineLen

                strBuff = strbufftemp.Substring(52, intNumInt)

                ' Keys are built from field values only when this entry is present; otherwise
                ' every record is keyed by its position.
                If SelectionParamsDictionary.ContainsKey("KeyFieldsNET") Then
                    keyFields = SelectionParamsDictionary("KeyFieldsNET")
                    usingKeyFields = True
                End If

                For lngCounter1 = 0 To lngCounter3 - 1

                    'do masterfile one slice at a time handing over with string and structure to the intended object
                    lineReturnValue = targetObject.StringToObject(strBuff.Substring(strCounter, intLineLen), DataFormatString)
                    If recordType Is Nothing Then recordType = lineReturnValue.GetType

                    ' Advance by one record length for the next slice.
                    strCounter += intLineLen

                    key = String.Empty

                    If usingKeyFields Then
                        portionOfVar = String.Empty
                        sliceStr = String.Empty

                        ' For each of the four slots with a field name, the public field of that
                        ' name is read by reflection, cut with GetPortionOfVar, formatted through
                        ' Val when a format is given, and followed by the slot's delimiter. Slot 1
                        ' "CODE" start 1 length 3 delimiter "-" and slot 2 "YEAR" format "0000"
                        ' with no start or length turn "ABCDEF" and "24" into "ABC-0024". An
                        ' unknown name makes GetField return Nothing and the read fails into the
                        ' outer Catch.
                        If keyFields.strFieldName1 <> "" Then
                            If keyFields.strFormat1 = "" Then
                                sliceStr = sliceStr & GetPortionOfVar(1, keyFields, recordType.GetField(keyFields.strFieldName1).GetValue(lineReturnValue).ToString) & keyFields.strDelimiter1
                            Else
                                portionOfVar = GetPortionOfVar(1, keyFields, recordType.GetField(keyFields.strFieldName1).GetValue(lineReturnValue).ToString)
                                ' Val reads only leading digits, so a portion such as "12A"
                                ' becomes 12 before formatting.
                                sliceStr = sliceStr & Format(Val(portionOfVar), keyFields.strFormat1) & keyFields.strDelimiter1
                            End If
                        End If

                        If keyFields.strFieldName2 <> "" Then
                            If keyFields.strFormat2 = "" Then
                                sliceStr = sliceStr & GetPortionOfVar(2, keyFields, recordType.GetField(keyFields.strFieldName2).GetValue(lineReturnValue).ToString) & keyFields.strDelimiter2
                            Else
                                portionOfVar = GetPortionOfVar(2, keyFields, recordType.GetField(keyFields.strFieldName2).GetValue(lineReturnValue).ToString)
                                sliceStr = sliceStr & Format(Val(portionOfVar), keyFields.strFormat2) & keyFields.strDelimiter2
                            End If
                        End If

                        If keyFields.strFieldName3 <> "" Then
                            If keyFields.strFormat3 = "" Then
                                sliceStr = sliceStr & GetPortionOfVar(3, keyFields, recordType.GetField(keyFields.strFieldName3).GetValue(lineReturnValue).ToString) & keyFields.strDelimiter3
                            Else
                                portionOfVar = GetPortionOfVar(3, keyFields, recordType.GetField(keyFields.strFieldName3).GetValue(lineReturnValue).ToString)
                                sliceStr = sliceStr & Format(Val(portionOfVar), keyFields.strFormat3) & keyFields.strDelimiter3
                            End If
                        End If

                        If keyFields.strFieldName4 <> "" Then
                            If keyFields.strformat4 = "" Then
                                sliceStr = sliceStr & GetPortionOfVar(4, keyFields, recordType.GetField(keyFields.strFieldName4).GetValue(lineReturnValue).ToString) & keyFields.strDelimiter4
                            Else
                                portionOfVar = GetPortionOfVar(4, keyFields, recordType.GetField(keyFields.strFieldName4).GetValue(lineReturnValue).ToString)
                                sliceStr = sliceStr & Format(Val(portionOfVar), keyFields.strformat4) & keyFields.strDelimiter4
                            End If
                        End If

                        key = sliceStr
                    End If
                    ' A blank key falls back to the zero-based record number as text, so the third
                    ' record gets "2".
                    If key.Trim.Length = 0 Then key = lngCounter1

                    Try
                        ' A key already present keeps its first record; later records with the
                        ' same key are dropped silently.
                        If Not ObjectDictionary.ContainsKey(key) Then ObjectDictionary.Add(key, lineReturnValue)

                    Catch ex As Exception
                        'could not add what is passed as the key, just skip it....
                    End Try

                Next lngCounter1


            End If
            Return ObjectDictionary
        Catch ex As Exception
            TELTANORGlobal.__frmStatus.Add_Status(LogType.Ldbg, "ReturnMFAsCollection - Problem setting extract paramaters" & ex.StackTrace)
            TELTANORGlobal.__ClientServerStatusCallBack.NotifyClient(GetType(QSSXDSProxy), "ReturnMFAsCollection - Problem setting extract paramaters" & ex.StackTrace)

            MsgBox("ReturnMFAsObjectDictionary - Error trying to create object dictionary - probably an invalid field name." & vbNewLine _
            & "Record:" & recordType?.FullName & "  Fieldname1:" & keyFields.strFieldName1 & "  Fieldname2:" & keyFields.strFieldName2 & "  Fieldname3:" & keyFields.strFieldName3 & "  Fieldname4:" & keyFields.strFieldName4 & vbNewLine _
            & "Error Msg:" & If(ex.InnerException, ex).ToString(), MsgBoxStyle.Critical, "ReturnMFAsObjectDictionary - Error")
            Return Nothing
        End Try

    End Function

    ''' <summary>
    ''' Older two-column form: "Value" holds one named field and "Description" holds that field, " -
    ''' " and a second field. AddBlankValue inserts a first row of "" and seven spaces. Records that
    ''' fail to convert are skipped one at a time; only DefaultView is sorted, on Value, so Rows
    ''' keep file order with the blank row first.
    ''' </summary>
    Public Shared Function ReturnMFAsDataTableOld(ByVal SelectionParamsDictionary As Dictionary(Of String, Object),
                                                      ByVal targetObject As IMasterfileRetriever,
                                                      ByVal DataFormatString As String,
                                                      ByVal FieldNameToUseForValue As String,
                                                      ByVal FieldNameToUseForDesc As String,
                                                      Optional ByVal SortDescending As Boolean = False,
                                                      Optional ByVal AddBlankValue As Boolean = True) As DataTable
        Dim strFileName As String
        Dim strCounter As Integer = 0
        Dim lngCounter1 As Integer
        Dim strBuff As String = ""
        Dim lngCounter3 As Integer = 0
        Dim intLineLen As Integer = 0
        Dim intNumInt As Integer = 0
        Dim strbufftemp As String = ""
        Dim strRootDirectory As String = TELTANORGlobal.TELTANORPathDataQCCUser + "\MasterFiles\"

        Dim FullFile As String = strRootDirectory + BuildMFName(SelectionParamsDictionary) + ".txt"


        Dim line As IMasterfileRetriever
        Dim recordType As System.Type = Nothing
        Dim PathDataTable As New DataTable
        Dim row As DataRow
        PathDataTable.Clear()
        Try
            PathDataTable.Columns.Add("Value", Type.GetType("System.String"))
            PathDataTable.Columns.Add("Description", Type.GetType("System.String"))
            If AddBlankValue Then
                row = PathDataTable.NewRow()
                row("Value") = ""
                row("Description") = "       "
                PathDataTable.Rows.Add(row)
            End If
        Catch ex As Exception

        End Try

        Try

            If SelectionParamsDictionary.ContainsKey("MFName") Then

                strFileName = SelectionParamsDictionary("MFName").ToString

                strbufftemp = CreateStringfromEncryptedFile(FullFile)
                If String.IsNullOrEmpty(strbufftemp) Then Return PathDataTable

                strBuff = ""
                ' Same layout as in ReturnMFAsObjectDictionary: record length at header offsets 31
                ' to 35, records after character 52.
                intLineLen = strbufftemp.Substring(31, 5)
                intNumInt = Len(strbufftemp) - 52 'for the header
                lngCounter3 = intNumInt / intLineLen

                strBuff = strbufftemp.Substring(52, intNumInt)
                For lngCounter1 = 0 To lngCounter3 - 1
                    Try
                        line = targetObject.StringToObject(strBuff.Substring(strCounter, intLineLen), DataFormatString)
                        If recordType Is Nothing Then recordType = line.GetType
                        row = PathDataTable.NewRow()
                        Try
                            ' A missing value field leaves the cell DBNull but the row is still
                            ' added; Description is built from both fields and stays empty if
                            ' either is missing.
                            row("Value") = recordType.GetField(FieldNameToUseForValue).GetValue(line).ToString
                        Catch ex As Exception
                        End Try
                        Try
                            row("Description") = recordType.GetField(FieldNameToUseForValue).GetValue(line).ToString & " - " & recordType.GetField(FieldNameToUseForDesc).GetValue(line).ToString
                        Catch ex As Exception

                        End Try
                        PathDataTable.Rows.Add(row)
                    Catch ex As Exception
                        'just dont try to add it
                    End Try
                    ' Advanced outside the per-record Try so a failed record does not shift the
                    ' slices that follow.
                    strCounter += intLineLen
                Next lngCounter1
            End If
            Dim SortString As String = " ASC"
            If SortDescending Then SortString = " DESC"
            Try
                ' Sorting applies to DefaultView only; with SortDescending the blank row, whose
                ' Value is "", moves to the end of the view.
                PathDataTable.DefaultView.Sort = String.Format("{0} {1}", "Value", SortString)
            Catch ex As Exception

            End Try
            Return PathDataTable
        Catch ex As Exception
            TELTANORGlobal.__frmStatus.Add_Status(LogType.Ldbg, "ReturnMFAsDataTable - Problem setting extract paramaters" & ex.StackTrace)
            TELTANORGlobal.__ClientServerStatusCallBack.NotifyClient(GetType(QSSXDSProxy), "ReturnMFAsDataTable - Problem setting extract paramaters" & ex.StackTrace)

            MsgBox("ReturnMFAsDataTable - Error trying to create object dictionary - probably an invalid field name." & vbNewLine _
            & "Record:" & recordType?.FullName & vbNewLine _
            & "Error Msg:" & If(ex.InnerException, ex).ToString(), MsgBoxStyle.Critical, "ReturnMFAsObjectDictionary - Error")
            Return Nothing
        End Try

    End Function

    ''' <summary>
    ''' Builds one column per requested field name plus a "DataObject" column holding the converted
    ''' record. Fields are read by reflection on targetObject's type, so StringToObject must return
    ''' objects of that type. Each requested column is typed String because its type comes from the
    ''' name string itself, and a misspelled name still gets a column whose cells stay DBNull.
    ''' </summary>
    Public Shared Function ReturnMFAsDataTable(ByVal SelectionParamsDictionary As Dictionary(Of String, Object),
                                                      ByVal targetObject As IMasterfileRetriever,
                                                      ByVal DataFormatString As String,
                                                      ByVal ParamArray fieldsToBeIncluded() As String) As DataTable
        Dim strFileName As String = Nothing
        Dim strCounter As Integer = 0
        Dim lngCounter1 As Integer
        Dim strBuff As String = Nothing
        Dim lngCounter3 As Integer = 0
        Dim intLineLen As Integer = 0
        Dim intNumInt As Integer = 0
        Dim strbufftemp As String = Nothing
        Dim strRootDirectory As String = TELTANORGlobal.TELTANORPathDataQCCUser + "\MasterFiles\"
        Dim FullFile As String = strRootDirectory + BuildMFName(SelectionParamsDictionary) + ".txt"
        Dim tp As System.Type = targetObject.GetType
        Dim line As IMasterfileRetriever
        Dim PathDataTable As New DataTable
        Dim row As DataRow = Nothing
        PathDataTable.Clear()
        Try
            If Not fieldsToBeIncluded Is Nothing Then
                For Each item As String In fieldsToBeIncluded
                    Dim field As FieldInfo = Nothing
                    Try
                        field = tp.GetField(item)
                        PathDataTable.Columns.Add(item, item.GetType)
                    Catch ex As Exception
                        Throw New ApplicationException("Bad field name for the requested data object!")
                    End Try
                Next
            End If
            PathDataTable.Columns.Add("DataObject", tp)
        Catch ex As Exception
        End Try

        Try
            If SelectionParamsDictionary.ContainsKey("MFName") Then

                strFileName = SelectionParamsDictionary("MFName").ToString

                strbufftemp = CreateStringfromEncryptedFile(FullFile)
                If String.IsNullOrEmpty(strbufftemp) Then Return PathDataTable

                intLineLen = strbufftemp.Substring(31, 5)
                intNumInt = Len(strbufftemp) - 52 'for the header
                lngCounter3 = intNumInt / intLineLen

                strBuff = strbufftemp.Substring(52, intNumInt)
                For lngCounter1 = 0 To lngCounter3 - 1
                    Try
                        line = targetObject.StringToObject(strBuff.Substring(strCounter, intLineLen), DataFormatString)
                        row = PathDataTable.NewRow()
                        For Each selection As String In fieldsToBeIncluded
                            Try
                                ' Each field is copied on its own, so one unreadable field leaves
                                ' only that cell empty.
                                row(selection) = tp.GetField(selection).GetValue(line)
                            Catch ex As Exception

                            End Try
                        Next
                        row("DataObject") = line
                        PathDataTable.Rows.Add(row)
                    Catch ex As Exception
                        'just dont try to add it
                    End Try
                    strCounter += intLineLen
                Next lngCounter1
            End If
            Try
                ' AcceptChanges marks the added rows as unchanged, so a later GetChanges reports
                ' only edits made after loading.
                PathDataTable.AcceptChanges()
            Catch ex As Exception

            End Try
            Return PathDataTable
        Catch ex As Exception
            TELTANORGlobal.__frmStatus.Add_Status(LogType.Ldbg, "ReturnMFAsDataTable - Problem setting extract paramaters" & ex.StackTrace)
            TELTANORGlobal.__ClientServerStatusCallBack.NotifyClient(GetType(QSSXDSProxy), "ReturnMFAsDataTable - Problem setting extract paramaters" & ex.StackTrace)

            MsgBox("ReturnMFAsDataTable - Error trying to create object dictionary - probably an invalid field name." & vbNewLine _
            & "Record:" & tp?.FullName & vbNewLine _
            & "Error Msg:" & If(ex.InnerException, ex).ToString(), MsgBoxStyle.Critical, "ReturnMFAsObjectDictionary - Error")
            Return Nothing
        End Try

    End Function


    'so,  this function needs to retrieve the mf and give you back a datatable.
    'not concerned with whether it can handle objects, we just allow specifying columns for json
    Public Shared Function ReturnMFAsDataTable(ByVal Settings As SettingsMFDataTable) As DataTable
        ' Without settings there is nothing to read; the failure is logged, shown in a message box
        ' and Nothing is returned.
        If IsNothing(Settings) Then

            TELTANORGlobal.__frmStatus.Add_Status(LogType.Ldbg, "ReturnMFAsDataTable - Problem Problem setting do not exist.")
            TELTANORGlobal.__ClientServerStatusCallBack.NotifyClient(GetType(QSSXDSProxy), "ReturnMFAsDataTable - Problem setting do not exist.")

            MsgBox("No settings were passed for the DataTable Call",
                   MsgBoxStyle.Critical, "ReturnMFAsDataTable - Error")
            Return Nothing
        End If
        With Settings
            Dim strFileName As String = Nothing
            Dim row As DataRow = Nothing
            Dim strCounter As Integer = 0
            Dim lngCounter1 As Integer
            Dim strBuff As String = Nothing
            Dim lngCounter3 As Integer = 0
            Dim intLineLen As Integer = 0
            Dim intNumInt As Integer = 0
            Dim strbufftemp As String = Nothing
            Dim strRootDirectory As String = TELTANORGlobal.TELTANORPathDataQCCUser + "\MasterFiles\"
            Dim FullFile As String = strRootDirectory + BuildMFName(.SelectionParms) + ".txt"
            ' Field reads use targetObject's type, as in the ParamArray overload.
            Dim tp As System.Type = .targetObject.GetType
            Dim line As IMasterfileRetriever
            Dim PathDataTable As New DataTable
            PathDataTable.Clear()

            Try

                If .FieldsToBeIncluded IsNot Nothing Then
                    For Each item As String In .FieldsToBeIncluded
                        Dim field As FieldInfo = Nothing
                        Try
                            field = tp.GetField(item)
                            PathDataTable.Columns.Add(item, item.GetType)
                        Catch ex As Exception
                            Throw New ApplicationException("Bad field name for the requested data object!")
                        End Try
                    Next
                End If

                ' Optional extra columns: a String display column under CreatedDisplayColumnName
                ' and an object column under ReturnObjectColumnName typed as targetObject's type.
                If .CreateDisplayColumn Then PathDataTable.Columns.Add(.CreatedDisplayColumnName, .DisplayColumn1Name.GetType)
                If .ReturnTheObject Then PathDataTable.Columns.Add(.ReturnObjectColumnName, tp)

            Catch ex As Exception
            End Try

            ' Blank row: every included column and the display column get "", and the object
            ' column gets StringToObject(Nothing, ServerDataType).
            If .IncludeBlankRow Then
                row = PathDataTable.NewRow()
                For Each item As String In .FieldsToBeIncluded
                    Try
                        row(item) = String.Empty
                    Catch ex As Exception
                    End Try
                Next
                If .CreateDisplayColumn Then row(.CreatedDisplayColumnName) = String.Empty
                If .ReturnTheObject Then row(.ReturnObjectColumnName) = .targetObject.StringToObject(Nothing, .ServerDataType)
                PathDataTable.Rows.Add(row)
            End If

            Try
                If .SelectionParms.ContainsKey("MFName") Then

                    strFileName = .SelectionParms("MFName").ToString
                    strbufftemp = CreateStringfromEncryptedFile(FullFile)

                    If String.IsNullOrEmpty(strbufftemp) Then Return PathDataTable


                    intLineLen = strbufftemp.Substring(31, 5)
                    intNumInt = Len(strbufftemp) - 52 'for the header
                    lngCounter3 = intNumInt / intLineLen
                    strBuff = strbufftemp.Substring(52, intNumInt)

                    For lngCounter1 = 0 To lngCounter3 - 1
                        Try
                            line = .targetObject.StringToObject(strBuff.Substring(strCounter, intLineLen), .ServerDataType)
                            row = PathDataTable.NewRow()

                            For Each selection As String In .FieldsToBeIncluded
                                Try
                                    row(selection) = tp.GetField(selection).GetValue(line)
                                Catch ex As Exception
                                End Try
                            Next

                            ' Display text is two fields, each padded left or right to its length
                            ' with its pad character and joined by DisplaySeperator: "7" padded
                            ' left to 3 with "0", then " - ", then "Main" gives "007 - Main". A
                            ' failure here drops the whole row through the row-level Catch.
                            If .CreateDisplayColumn Then
                                Dim v1 As String = tp.GetField(.DisplayColumn1Name).GetValue(line)
                                If .DisplayColumn1PadChoice = SettingsMFDataTable.PadChoice.Left Then
                                    v1 = v1.PadLeft(.DisplayColumn1PadLength, .DisplayColumn1PadCharacter)
                                End If
                                If .DisplayColumn1PadChoice = SettingsMFDataTable.PadChoice.Right Then
                                    v1 = v1.PadRight(.DisplayColumn1PadLength, .DisplayColumn1PadCharacter)
                                End If

                                Dim v2 As String = tp.GetField(.DisplayColumn2Name).GetValue(line)
                                If .DisplayColumn2PadChoice = SettingsMFDataTable.PadChoice.Left Then
                                    v2 = v2.PadLeft(.DisplayColumn2PadLength, .DisplayColumn2PadCharacter)
                                End If
                                If .DisplayColumn2PadChoice = SettingsMFDataTable.PadChoice.Right Then
                                    v2 = v2.PadRight(.DisplayColumn2PadLength, .DisplayColumn2PadCharacter)
                                End If

                                Dim v3 As String = v1 & .DisplaySeperator & v2
                                row(.CreatedDisplayColumnName) = v3
                            End If

                            If .ReturnTheObject Then row(.ReturnObjectColumnName) = line

                            PathDataTable.Rows.Add(row)
                        Catch ex As Exception
                        End Try

                        strCounter += intLineLen
                    Next lngCounter1
                End If
                Try
                    PathDataTable.AcceptChanges()
                Catch ex As Exception

                End Try
                ' Only DefaultView is sorted, by SortColumn; an unknown column name leaves it
                ' unsorted.
                If .Sorted = True Then
                    Dim sortBy As String = .SortColumn
                    Dim direction As String = String.Empty
                    Dim formatString As String = String.Empty
                    If .SortDirection = SettingsMFDataTable.SortChoice.Ascending Then direction = " ASC" Else direction = " DESC"
                    formatString = "{0} {1}"
                    Try
                        PathDataTable.DefaultView.Sort = String.Format(formatString, sortBy, direction)
                    Catch ex As Exception
                    End Try
                End If
                Return PathDataTable
            Catch ex As Exception
                TELTANORGlobal.__frmStatus.Add_Status(LogType.Ldbg, "ReturnMFAsDataTable - Problem setting extract paramaters" & ex.StackTrace)
                TELTANORGlobal.__ClientServerStatusCallBack.NotifyClient(GetType(QSSXDSProxy), "ReturnMFAsDataTable - Problem setting extract paramaters" & ex.StackTrace)

                MsgBox("ReturnMFAsDataTable - Error trying to create object dictionary - probably an invalid field name." & vbNewLine _
                    & "Record:" & tp?.FullName & vbNewLine _
                    & "Error Msg:" & If(ex.InnerException, ex).ToString(), MsgBoxStyle.Critical, "ReturnMFAsObjectDictionary - Error")
                Return Nothing
            End Try
        End With
    End Function

    ''' <summary>
    ''' Instance method: reads the first 76 characters of MasterFiles\&lt;pstrFileName&gt;.txt and
    ''' returns header characters 37 to 52, or "" when the file is missing, empty or unreadable. The
    ''' file is closed straight after the read.
    ''' </summary>
    Public Function GetFileDateTime(ByVal pstrFileName As String) As String

        Dim frNum As Integer = 0
        Dim strBuff As String
        Dim strFullFileName As String = TELTANORGlobal.TELTANORPathDataQCCUser + "\MasterFiles\" + pstrFileName + ".txt"
        Try
            frNum = FreeFile()
            Dim FI As New System.IO.FileInfo(strFullFileName)
            If FI.Exists = False Then
                Return ""
            End If
            If FI.Length = 0 Then
                Return ""
            End If
            FileOpen(frNum, strFullFileName, OpenMode.Binary, OpenAccess.Read, OpenShare.Shared, -1)


            strBuff = New String(Chr(1), 76)
            FileGet(frNum, strBuff, 1, 0)
            FileClose(frNum)
            Return strBuff.Substring(36, 16)
        Catch
            FileClose(frNum)
            Return ""
        End Try


    End Function

    ''' <summary>
    ''' Cuts the part of a field value chosen by slot lngIdx (1 to 4) of a list-display object.
    ''' Start 0 with length 0 returns the value unchanged; positive start with length 0 returns the
    ''' rest from start; both positive give Mid(start, length); start 0 with a length gives the
    ''' first length characters. "ABCDEF" with start 2 length 3 gives "BCD"; start 0 length 2 gives
    ''' "AB". Other slot numbers return the whole value.
    ''' </summary>
    Private Shared Function GetPortionOfVar(ByVal lngIdx As Long, ByVal udtLengths As Object, ByVal strVar As String) As String
        Dim lngStart As Integer
        Dim lngLen As Integer

        lngStart = 1
        lngLen = Len(strVar)

        Select Case lngIdx
            Case 1
                lngStart = udtLengths.lngStart1
                lngLen = udtLengths.lngLen1
            Case 2
                lngStart = udtLengths.lngStart2
                lngLen = udtLengths.lngLen2
            Case 3
                lngStart = udtLengths.lngStart3
                lngLen = udtLengths.lngLen3
            Case 4
                lngStart = udtLengths.lngStart4
                lngLen = udtLengths.lngLen4

        End Select


        If lngLen = 0 AndAlso lngStart = 0 Then   'if none of those were specified, return original, so you can attempt to format
            Return strVar
        Else


            If lngStart > 0 Then
                If lngLen = 0 Then
                    Return Mid(strVar, lngStart)
                Else
                    Return Mid(strVar, lngStart, lngLen)
                End If
            Else
                Return Mid(strVar, 1, lngLen)
            End If
        End If
    End Function
    ''' <summary>
    ''' Reads MasterFiles\&lt;BuildMFName&gt;.ARRAY.txt, whose data after the 52-character header is
    ''' "|"-separated value/description pairs, and returns a dictionary keyed by MFName holding
    ''' "LISTFIELDS" (values) and "TAGFIELDS" (descriptions) in matching order. pblnBlankAtTop puts
    ''' an empty pair first. A missing MFName or file gives an empty dictionary; any error gives
    ''' Nothing.
    ''' </summary>
    Public Shared Function ReturnMFAsArrayDictionary(ByVal SelectionParamsDictionary As Dictionary(Of String, Object), Optional pblnBlankAtTop As Boolean = False) As Dictionary(Of String, Dictionary(Of String, String()))
        Dim PathDataArrayDictionary As New Dictionary(Of String, String())
        Dim ReturnDictionary As New Dictionary(Of String, Dictionary(Of String, String()))
        Dim strFileName As String = Nothing
        Dim lngCounter1 As Integer
        Dim strBuff As String = ""
        Dim lngCounter3 As Integer
        Dim intLineLen As Integer
        Dim intNumInt As Integer
        Dim strbufftemp As String = ""

        Dim DisplayValue() As String = Nothing
        Dim DisplayDesc() As String = Nothing

        Dim pairs() As String = Nothing

        Try
            Dim pos As Integer, arrayCounter As Integer
            Dim strRootDirectory As String = TELTANORGlobal.TELTANORPathDataQCCUser + "\MasterFiles\"
            Dim ArraySuffix As String = ".ARRAY.txt"
            Dim FullFile As String = strRootDirectory + BuildMFName(SelectionParamsDictionary) + ArraySuffix

            ReturnDictionary.Clear()

            If SelectionParamsDictionary.ContainsKey("MFName") Then
                strFileName = SelectionParamsDictionary("MFName").ToString


                strbufftemp = CreateStringfromEncryptedFile(FullFile)

                If String.IsNullOrEmpty(strbufftemp) Then Return ReturnDictionary

                strBuff = ""
                intLineLen = strbufftemp.Substring(31, 5)
                intNumInt = Len(strbufftemp) - 52 'for the header
                lngCounter3 = intNumInt / intLineLen

                strBuff = strbufftemp.Substring(52, intNumInt)

                'parse array (| delimited)
                If Len(strbufftemp) >= 1 Then
                    ' "A|Alpha|B|Beta|" splits into five parts with upper bound 4, the last one
                    ' empty.
                    pairs = Split(strBuff, "|")

                    arrayCounter = 0

                    If pblnBlankAtTop Then
                        pos = 0
                        ' With a blank at the top the arrays get one more slot; for upper bound 4
                        ' that is 4 slots: the blank, two pairs and a trailing slot.
                        ReDim DisplayValue(UBound(pairs) / 2 + 1)
                        ReDim DisplayDesc(UBound(pairs) / 2 + 1)
                        DisplayValue(arrayCounter) = ""
                        DisplayDesc(arrayCounter) = ""
                        arrayCounter = arrayCounter + 1
                    Else
                        ' For upper bound 4, UBound(pairs) / 2 gives 2, so 3 slots: two pairs and
                        ' one left Nothing.
                        ReDim DisplayValue(UBound(pairs) / 2)
                        ReDim DisplayDesc(UBound(pairs) / 2)

                        pos = 0

                    End If

                    'do masterfile one slice at a time

                    For lngCounter1 = pos To (UBound(pairs) - 1) Step 2
                        ' Even positions of pairs are values and the following odd positions their
                        ' descriptions.
                        DisplayValue(arrayCounter) = CStr(pairs(lngCounter1))
                        DisplayDesc(arrayCounter) = CStr(pairs(lngCounter1 + 1))
                        arrayCounter = arrayCounter + 1
                    Next lngCounter1

                    ' Nothing compares equal to "" in Visual Basic, so the unfilled trailing slot
                    ' left by a final "|" is dropped; the example keeps {"A","B"} and
                    ' {"Alpha","Beta"}.
                    If DisplayValue(UBound(DisplayValue)) = "" Then
                        ReDim Preserve DisplayValue(UBound(DisplayValue) - 1)
                        ReDim Preserve DisplayDesc(UBound(DisplayDesc) - 1)
                    End If

                    With PathDataArrayDictionary
                        .Add("LISTFIELDS", DisplayValue)
                        .Add("TAGFIELDS", DisplayDesc)
                    End With

                    With ReturnDictionary
                        .Add(strFileName, PathDataArrayDictionary)
                    End With

                End If

            End If
            Return ReturnDictionary
        Catch ex As Exception
            Return Nothing
        End Try

    End Function
    ''' <summary>
    ''' Derives the local file name: MFName, optional MFNameSuffix, ".SV" plus SaveMFName, then for
    ''' SetSelectionNet01 to SetSelectionNet05 with a non-blank select value the trimmed field name
    ''' plus the first lngLength value characters, then each sort part present. MFName "CUST",
    ''' SaveMFName "A", field "REGION" value "WEST" length 2 and sort level 1 "NAME"/"Yes"/"Yes"
    ''' give "CUST.SVAREGIONWE.SFN1NAME.ALP1Yes.ASC1Yes". SaveMFName is read unchecked, so its
    ''' absence throws.
    ''' </summary>
    Private Shared Function BuildMFName(ByVal pcolselectionparms As Dictionary(Of String, Object)) As String
        Dim lngLen As Long
        Dim i As Long
        Dim strMFName As String = ""
        Dim oSetSelection As Object = Nothing


        Try
            Dim t As Type = Type.GetTypeFromProgID("QSSXDS.cUDTSelectParmNET")
            oSetSelection = Activator.CreateInstance(t)
        Catch ex As Exception
        End Try

        'at this point,  if still nothing then need to use GetObject
        Try
            If oSetSelection Is Nothing Then
                oSetSelection = GetObject(, "QSSXDS.cUDTSelectParmNET")
            End If
        Catch ex As Exception
        End Try


        Try

            If oSetSelection Is Nothing Then
                Try
                    oSetSelection = CreateObject("QSSXDS.cUDTSelectParmNET")
                Catch ex As Exception
                    'we know will not work
                End Try
            End If
        Catch ex As Exception
        End Try



        If pcolselectionparms.ContainsKey("MFName") Then
            strMFName = pcolselectionparms("MFName").ToString
        End If

        lngLen = Len(strMFName)

        If pcolselectionparms.ContainsKey("MFNameSuffix") Then
            strMFName = strMFName + pcolselectionparms("MFNameSuffix").ToString
        End If

        strMFName = strMFName & ".SV" & pcolselectionparms("SaveMFName").ToString

        'for all of them
        For i = 1 To 5
            'set the next one
            If pcolselectionparms.ContainsKey("SetSelectionNet" & Format(i, "00")) Then
                ' Keys are built with a two-digit number; with the dictionary's default comparer
                ' the spelling must match exactly.
                oSetSelection = pcolselectionparms("SetSelectionNet" & Format(i, "00"))
                If Len(RTrim(oSetSelection.strSelectValue)) > 0 Then
                    strMFName = strMFName & RTrim(oSetSelection.strFieldName) & _
                    RTrim(Left(oSetSelection.strSelectValue, oSetSelection.lngLength))
                End If
            End If
        Next i


        If pcolselectionparms.ContainsKey("SortFieldName1") Then
            strMFName = strMFName & ".SFN1" & pcolselectionparms("SortFieldName1").ToString
        End If
        If pcolselectionparms.ContainsKey("SortAlpha1") Then
            strMFName = strMFName & ".ALP1" & pcolselectionparms("SortAlpha1").ToString
        End If


        If pcolselectionparms.ContainsKey("SortASC1") Then
            strMFName = strMFName & ".ASC1" & pcolselectionparms("SortASC1").ToString
        End If

        If pcolselectionparms.ContainsKey("SortFieldName2") Then
            strMFName = strMFName & ".SFN2" & pcolselectionparms("SortFieldName2").ToString
        End If
        If pcolselectionparms.ContainsKey("SortAlpha2") Then
            strMFName = strMFName & ".ALP2" & pcolselectionparms("SortAlpha2").ToString
        End If

        If pcolselectionparms.ContainsKey("SortASC2") Then
            strMFName = strMFName & ".ASC2" & pcolselectionparms("SortASC2").ToString
        End If

        If pcolselectionparms.ContainsKey("SortFieldName3") Then
            strMFName = strMFName & ".SFN3" & pcolselectionparms("SortFieldName3").ToString
        End If
        If pcolselectionparms.ContainsKey("SortAlpha3") Then
            strMFName = strMFName & ".ALP3" & pcolselectionparms("SortAlpha3").ToString
        End If

        If pcolselectionparms.ContainsKey("SortASC3") Then
            strMFName = strMFName & ".ASC3" & pcolselectionparms("SortASC3").ToString
        End If

        Return strMFName

    End Function

    ''' <summary>
    ''' Copies a string dictionary into the kernel collection, each value stored as the item under
    ''' its dictionary key, matching the Add(item, key) order used throughout.
    ''' </summary>
    Private Function DictionaryToOldTELTANORCollection(ByVal dic As Dictionary(Of String, String)) As TELTANORKernel.TELTANORCollection

        Dim ret As New TELTANORKernel.TELTANORCollection

        For Each kvp As KeyValuePair(Of String, String) In dic
            ret.Add(kvp.Value, kvp.Key)
        Next kvp

        Return ret

    End Function


#End Region

#Region "Activity Monitor"
    ''' <summary>
    ''' Monitors that receive the activity events relayed below; StartMonitoring adds each monitor
    ''' once.
    ''' </summary>
    Private Shared __activityMonitors As New List(Of ActivityMonitor)

    Friend Shared Sub StartMonitoring(ByVal monitor As ActivityMonitor)
        Try
            If __activityMonitors.Contains(monitor) Then Return
            __activityMonitors.Add(monitor)
            ' Each newly added monitor starts XDS monitoring again through a late-bound call on a
            ' background task, so this method returns without waiting for it.
            Task.Factory.StartNew(Sub() CObj(_XDSRequest).StartMonitoring())
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Removes only the local registration; XDS keeps raising events, which then reach only the
    ''' remaining monitors.
    ''' </summary>
    Friend Shared Sub StopMonitoring(ByVal monitor As ActivityMonitor)
        Try
            If __activityMonitors.Contains(monitor) Then __activityMonitors.Remove(monitor)

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Each relay runs on a background task so the XDS event returns at once; the timestamp in the
    ''' message is the local time when the task runs, and any error ends that pass silently.
    ''' </summary>
    Private Shared Sub _XDSRequest_ActivityDetected(ByVal sender As Object, ByVal localTime As Object) Handles _XDSRequest.ActivityDetected
        Task.Factory.StartNew(Sub()
                                  Dim msg As String = "Activity detected @ " & DateTime.Now.ToLongTimeString
                                  Try
                                      For Each monitor As ActivityMonitor In __activityMonitors
                                          If monitor IsNot Nothing Then monitor.ActivityDetected(sender, msg)
                                      Next
                                  Catch ex As Exception

                                  End Try
                              End Sub)
    End Sub

    ''' <summary>
    ''' Relays with e converted to text; a Nothing e throws inside the task and is swallowed, so no
    ''' monitor is told.
    ''' </summary>
    Private Shared Sub _XDSRequest_DeactivateApplication(ByVal sender As Object, ByVal e As Object) Handles _XDSRequest.DeactivateApplication
        Task.Factory.StartNew(Sub()
                                  Try
                                      For Each monitor As ActivityMonitor In __activityMonitors
                                          If monitor IsNot Nothing Then monitor.DeactivateApplication(sender, e.ToString)
                                      Next

                                  Catch ex As Exception

                                  End Try
                              End Sub)
    End Sub

    ''' <summary>
    ''' Same pattern, calling TerminateApplication on each monitor.
    ''' </summary>
    Private Shared Sub _XDSRequest_KillApplication(ByVal sender As Object, ByVal e As Object) Handles _XDSRequest.KillApplication
        Task.Factory.StartNew(Sub()
                                  Try
                                      For Each monitor As ActivityMonitor In __activityMonitors
                                          If monitor IsNot Nothing Then monitor.TerminateApplication(sender, e.ToString)
                                      Next

                                  Catch ex As Exception

                                  End Try
                              End Sub)
    End Sub

    ''' <summary>
    ''' Same pattern, calling ReactivateApplication on each monitor.
    ''' </summary>
    Private Shared Sub _XDSRequest_ReactivateApplication(ByVal sender As Object, ByVal e As Object) Handles _XDSRequest.ReactivateApplication
        Task.Factory.StartNew(Sub()
                                  Try
                                      For Each monitor As ActivityMonitor In __activityMonitors
                                          If monitor IsNot Nothing Then monitor.ReactivateApplication(sender, e.ToString)
                                      Next

                                  Catch ex As Exception

                                  End Try
                              End Sub)
    End Sub

    ''' <summary>
    ''' Idle time is passed on as text, so 1500 becomes "1500 ms idle.".
    ''' </summary>
    Private Shared Sub _XDSRequest_TimeElapsedSinceLastInput(ByVal sender As Object, ByVal timeInMilliSeconds As Integer) Handles _XDSRequest.TimeElapsedSinceLastInput
        Task.Factory.StartNew(Sub()
                                  Dim msg As String
                                  Try
                                      msg = timeInMilliSeconds.ToString & " ms idle."
                                      For Each monitor As ActivityMonitor In __activityMonitors
                                          If monitor IsNot Nothing Then monitor.SendMessageToApplication(sender, msg)
                                      Next

                                  Catch ex As Exception

                                  End Try


                              End Sub)
    End Sub


#End Region

End Class
