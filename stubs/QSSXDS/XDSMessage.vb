Namespace QSSXDS
    ''' <summary>
    ''' Stand-in for the Control Center's session client (COM, not to be had here). The session it
    ''' answers for is the one in QSSXDS.session.txt (StandInData): the fields below by name, and
    ''' the lists module=, helpkey=, modsec=, tasksec= and usersec=. What the library sends it is
    ''' kept in Received, as the Control Center's log.
    ''' </summary>
    Public Class XDSMessage
        Public Shared ReadOnly Received As New List(Of String)

        Public strSessID As String = ""
        Public strSessIDfromCMDLine As String = ""
        Public lngQCCInstanceID As Integer
        Public booQCCSessComboUsed As Boolean
        Public strCallingProgram As String = ""
        Public strDesc As String = ""
        Public strProcessInfo As String = ""
        Public lnghWndfrmMain As Integer
        Public strPort As String = ""
        Public strServer As String = ""
        Public strKeystring1 As String = ""
        Public strKeystring2 As String = ""
        Public lngserverSY01Status As Integer
        Public lngConnectionWaitTime As Integer
        Public strUserSuper As String = ""
        Public strSecurityParms As String = ""
        Public strServerDataType As String = ""
        Public strServerUserName As String = ""
        Public strUserCSSFDiNo As String = ""
        Public strWEBAPIURL As String = ""
        Public strWEBAPIPARMS As String = ""
        Public strWEBAPIAUTH As String = ""
        Public strPasswordKey1 As String = ""
        Public strPasswordKey2 As String = ""
        Public strUserDiName As String = ""
        Public strUserName As String = ""
        Public strUserDiNo As String = ""
        Public strUserYear As String = ""
        Public strUserSite As String = ""
        Public strUserXrefNo As String = ""
        Public strBeginSentinel As String = ""
        Public strEndSentinel As String = ""
        Public strTELTANORMode As String = ""
        Public lngClientSessID As Integer
        Public strCID As String = ""
        Public booCanLog As Boolean
        Public booCanLoadTest As Boolean
        Public ServerDate As String = ""
        Public ServerTime As String = ""

        Private ReadOnly _lists As List(Of KeyValuePair(Of String, String()))
        Private ReadOnly _yearsSetUp As New HashSet(Of String)

        Public Sub New()
            _lists = LoadFields(Me, ReadEntries("QSSXDS.session.txt"))
        End Sub

        ''' <summary>
        ''' True when the Control Center holds a session of that ID.
        ''' </summary>
        Public Function SetNormalProgramInstanceID(ByVal strSessID As String) As Boolean
            strSessIDfromCMDLine = strSessID
            Return Trim(strSessID) = Trim(Me.strSessID)
        End Function

        Public Function GetServerIPFromModuleName(ByVal strApp As String, ByVal strModule As String, ByVal strIPDefault As String) As String
            Dim m = FindModule(strApp, strModule)
            Return If(m Is Nothing, strIPDefault, m(2))
        End Function

        Public Function GetServerPortFromModuleName(ByVal strApp As String, ByVal strModule As String, ByVal strPortDefault As String) As String
            Dim m = FindModule(strApp, strModule)
            Return If(m Is Nothing, strPortDefault, m(3))
        End Function

        Private Function FindModule(ByVal strApp As String, ByVal strModule As String) As String()
            Return Rows(_lists, "module").FirstOrDefault(Function(r) String.Equals(r(0), Trim(strApp), StringComparison.OrdinalIgnoreCase) AndAlso String.Equals(r(1), Trim(strModule), StringComparison.OrdinalIgnoreCase))
        End Function

        ''' <summary>
        ''' Takes a request to open the help viewer.
        ''' </summary>
        Public Sub HelpAddRequest(ByVal strCommand As String, ByVal strManual As String, ByVal strKey As String, ByVal strKeyType As String)
            Received.Add("HelpAddRequest " & String.Join("|", strCommand, strManual, strKey, strKeyType))
        End Sub

        ''' <summary>
        ''' Finds a help key by key and key type (and manual, when one is given) and gives back its
        ''' manual, key type and full key; a key it doesn't hold gives a blank full key.
        ''' </summary>
        Public Sub HelpFindKey(ByRef strManual As String, ByRef strKey As String, ByRef strKeyType As String, ByRef strKeyFull As String)
            Dim manual = strManual, key = strKey, keyType = strKeyType
            Dim found = Rows(_lists, "helpkey").FirstOrDefault(Function(r) (manual = "" OrElse r(0) = manual) AndAlso String.Equals(r(1), key, StringComparison.OrdinalIgnoreCase) AndAlso (keyType = "" OrElse r(2) = keyType))
            If found Is Nothing Then
                strKeyFull = ""
            Else
                strManual = found(0)
                strKeyType = found(2)
                strKeyFull = found(3)
            End If
        End Sub

        ''' <summary>
        ''' Carries out the command named by the CMD entry of qcolTo; replies go into qcolFrom. The
        ''' command's text entries are kept in Received as key=value, joined by "|".
        ''' </summary>
        Public Sub MessageToXDS(ByVal qcolTo As TELTANORKernel.TELTANORCollection, ByVal qcolFrom As TELTANORKernel.TELTANORCollection)
            Dim parts As New List(Of String)
            For i = 1 To qcolTo.Count
                If TypeOf qcolTo(i) Is String Then parts.Add(qcolTo.KeyAt(i) & "=" & CStr(qcolTo(i)))
            Next
            Received.Add(String.Join("|", parts))
            Select Case CStr(qcolTo("CMD"))
                Case "ProcessSecurity"
                    _yearsSetUp.Add(CStr(qcolTo("FiscalYear")).PadRight(2).Substring(0, 2))
                Case "UsersecRequestAll"
                    For Each r In Rows(_lists, "usersec")
                        qcolFrom.Add(New QSSCUSTM.USERSEC256 With {.Program = r(0), .Data = r(1)})
                    Next
                Case "ProcessPreset"
                    Presets.Process(qcolTo, qcolFrom)
            End Select
        End Sub

        Public Function ProcessRequestForUSERSECInt(ByVal strRequestedProgram As String, ByVal lngStart As Integer, ByVal lngLength As Integer) As String
            Dim r = Rows(_lists, "usersec").FirstOrDefault(Function(u) String.Equals(u(0), Trim(strRequestedProgram), StringComparison.OrdinalIgnoreCase))
            Return If(r Is Nothing, "", Mid(r(1), lngStart, lngLength))
        End Function

        ''' <summary>
        ''' The module records (SYSCTL.D_MODULE layout) of a year that ProcessSecurity set up, keyed
        ''' by ModID.
        ''' </summary>
        Public Function colModuleSecForYear(ByVal theYear As String) As TELTANORKernel.TELTANORCollection
            Return SecurityFor(theYear, "modsec", 2)
        End Function

        ''' <summary>
        ''' The task records (SYSCTL.D_TASK layout) of a year that ProcessSecurity set up, keyed by
        ''' ModID and task.
        ''' </summary>
        Public Function colTaskSecForYear(ByVal theYear As String) As TELTANORKernel.TELTANORCollection
            Return SecurityFor(theYear, "tasksec", 3)
        End Function

        Private Function SecurityFor(ByVal theYear As String, ByVal list As String, ByVal keyParts As Integer) As TELTANORKernel.TELTANORCollection
            Dim col As New TELTANORKernel.TELTANORCollection
            If Not _yearsSetUp.Contains(theYear) Then Return col
            For Each r In Rows(_lists, list).Where(Function(x) x(0) = Trim(theYear))
                Dim key = String.Concat(r.Skip(1).Take(keyParts).Select(Function(p) p.PadRight(16).Substring(0, 16)))
                col.Add(key & String.Concat(r.Skip(1 + keyParts)), key)
            Next
            Return col
        End Function
    End Class
End Namespace
