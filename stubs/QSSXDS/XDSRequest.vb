Namespace QSSXDS
    ''' <summary>
    ''' Stand-in for the Control Center's request client (COM, not to be had here), working on the
    ''' data of QSSXDS.session.txt (StandInData): user settings (setting=user|app|module|section|
    ''' key|value|description), master files (mf=name|item|tag) and the activity events that
    ''' monitoring reports (monitor=activity|, idle|milliseconds, deactivate|reason,
    ''' reactivate|reason or kill|reason).
    ''' </summary>
    Public Class XDSRequest
        Public Event BadSessID()
        Public Event DoneGettingMF()
        Public Event DoneGettingSettingsDOTNETAll(ByRef userID As String, ByRef appID As String, ByRef modID As String, ByRef section As String, ByRef key As String, ByRef value As String, ByRef desc As String, ByRef booLastOne As Boolean)
        Public Event DoneGettingSettings(ByRef SE As udtSettingEntry, ByRef booLastOne As Boolean)
        Public Event DoneUpdatingSettings()
        Public Event MFStatus(ByRef CurrentFile As String)
        Public Event RequestSettingsStatus()
        Public Event ActivityDetected(ByVal sender As Object, ByVal localTime As Object)
        Public Event DeactivateApplication(ByVal sender As Object, ByVal e As Object)
        Public Event KillApplication(ByVal sender As Object, ByVal e As Object)
        Public Event ReactivateApplication(ByVal sender As Object, ByVal e As Object)
        Public Event TimeElapsedSinceLastInput(ByVal sender As Object, ByVal timeInMilliSeconds As Integer)

        Private Shared _settings As List(Of udtSettingEntry)
        Private ReadOnly _lists As List(Of KeyValuePair(Of String, String()))
        Private ReadOnly _requested As New List(Of udtSettingEntry)
        Private ReadOnly _updates As New List(Of udtSettingEntry)
        Private ReadOnly _requestedMF As New List(Of String)

        ''' <summary>
        ''' The selection that the last SetupMF gave.
        ''' </summary>
        Public Shared LastSelection As TELTANORKernel.TELTANORCollection

        Public Sub New()
            _lists = LoadFields(Me, ReadEntries("QSSXDS.session.txt"))
            ' The settings store lives as long as the Control Center, across requests.
            If _settings Is Nothing Then
                _settings = Rows(_lists, "setting").Select(Function(r) New udtSettingEntry With {.UserID = r(0), .AppID = r(1), .ModID = r(2), .Section = r(3), .Key = r(4), .Value = r(5), .Desc = r(6)}).ToList
            End If
        End Sub

        Public ReadOnly Property booIfHaveSettingsToUpdate As Boolean
            Get
                Return _updates.Count > 0
            End Get
        End Property

        Public Function AddSettingsRequest(ByVal SE As udtSettingEntry, ByVal booClearPrevious As Boolean) As Integer
            If booClearPrevious Then _requested.Clear()
            _requested.Add(SE)
            Return _requested.Count
        End Function

        ''' <summary>
        ''' Answers each requested setting that the store holds with one DoneGettingSettings event,
        ''' the last one marked.
        ''' </summary>
        Public Sub GetRequestedSettings()
            Dim found = _requested.SelectMany(Function(r) _settings.Where(Function(s) SameSetting(s, r))).ToList
            _requested.Clear()
            For i = 0 To found.Count - 1
                RaiseEvent DoneGettingSettings(found(i), i = found.Count - 1)
            Next
        End Sub

        Public Function AddSettingsUpdate(ByVal SE As udtSettingEntry, ByVal booClearPrevious As Boolean) As Integer
            If booClearPrevious Then _updates.Clear()
            _updates.Add(SE)
            Return _updates.Count
        End Function

        Public Sub UpdateSettings()
            For Each u In _updates
                _settings.RemoveAll(Function(s) SameSetting(s, u))
                _settings.Add(u)
            Next
            _updates.Clear()
            RaiseEvent DoneUpdatingSettings()
        End Sub

        Private Shared Function SameSetting(ByVal a As udtSettingEntry, ByVal b As udtSettingEntry) As Boolean
            Return a.UserID = b.UserID AndAlso a.AppID = b.AppID AndAlso a.ModID = b.ModID AndAlso a.Section = b.Section AndAlso a.Key = b.Key
        End Function

        ''' <summary>
        ''' Adds a master file to the next GetRequestedMF and returns how many it holds; 0 for a
        ''' master file the Control Center doesn't have.
        ''' </summary>
        Public Function ADDMF(ByVal pstrName As String, ByVal pstrExtraData As String, Optional ByVal pstrNameSuffix As String = "") As Integer
            If Not Rows(_lists, "mf").Any(Function(r) r(0) = pstrName) Then Return 0
            _requestedMF.Add(pstrName & pstrNameSuffix)
            Return _requestedMF.Count
        End Function

        Public Sub GetRequestedMF(Optional ByVal booRefreshFiles As Boolean = False)
            For Each name In _requestedMF
                RaiseEvent MFStatus(name)
            Next
            _requestedMF.Clear()
            RaiseEvent DoneGettingMF()
        End Sub

        Public Sub SetupMF(ByVal colSelectionParms As TELTANORKernel.TELTANORCollection)
            LastSelection = colSelectionParms
        End Sub

        ''' <summary>
        ''' The master file's items and tags, as String arrays under ITEM_DATA and TAG_DATA.
        ''' </summary>
        Public Function GetMF(ByVal pstrName As String) As TELTANORKernel.TELTANORCollection
            Dim records = Rows(_lists, "mf").Where(Function(r) r(0) = pstrName).ToArray
            Dim col As New TELTANORKernel.TELTANORCollection
            col.Add(records.Select(Function(r) r(1)).ToArray, "ITEM_DATA")
            col.Add(records.Select(Function(r) r(2)).ToArray, "TAG_DATA")
            Return col
        End Function

        ''' <summary>
        ''' Reports the monitor= events of the data, in their order.
        ''' </summary>
        Public Sub StartMonitoring()
            For Each r In Rows(_lists, "monitor")
                Select Case r(0)
                    Case "activity" : RaiseEvent ActivityDetected(Me, Now)
                    Case "idle" : RaiseEvent TimeElapsedSinceLastInput(Me, CInt(r(1)))
                    Case "deactivate" : RaiseEvent DeactivateApplication(Me, r(1))
                    Case "reactivate" : RaiseEvent ReactivateApplication(Me, r(1))
                    Case "kill" : RaiseEvent KillApplication(Me, r(1))
                End Select
            Next
        End Sub
    End Class

    ''' <summary>
    ''' Stand-in for a master file selection: a field, the value it is compared with, where in the
    ''' field and how much of it.
    ''' </summary>
    Public Class cUDTSelectParmNET
        Public strFieldName As String = ""
        Public strSelectValue As String = ""
        Public lngPosInField As Integer
        Public lngLength As Integer
        Public strFormat As String = ""
        Public booEqualToValue As Short
    End Class

    ''' <summary>
    ''' Stand-in for a master file list layout: up to four fields, each with its start, length,
    ''' delimiter and format.
    ''' </summary>
    Public Class cUDTListDataNET
        Public strFieldName1 As String = "", strFieldName2 As String = "", strFieldName3 As String = "", strFieldName4 As String = ""
        Public lngStart1 As Integer, lngStart2 As Integer, lngStart3 As Integer, lngStart4 As Integer
        Public lngLen1 As Integer, lngLen2 As Integer, lngLen3 As Integer, lngLen4 As Integer
        Public strDelimiter1 As String = "", strDelimiter2 As String = "", strDelimiter3 As String = "", strDelimiter4 As String = ""
        Public strFormat1 As String = "", strFormat2 As String = "", strFormat3 As String = "", strFormat4 As String = ""
    End Class
End Namespace
