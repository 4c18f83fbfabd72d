' Wraps one shared XDSMessage connection, created in the shared constructor, behind static help
' calls, message forwarding and read-only properties that expose its session, user and server
' fields. Help calls accept either enums or strings. The enum overloads translate values through
' parallel lowercase string arrays and hand off to the string overloads, which normalize and
' validate before calling XDSMessage. HelpAddRequest, HelpFindKey, MessageToXDS and
' ProcessRequestForUSERSEC check Err after the call and treat 462 or a negative number as a lost
' server: they set _LostQCC and call TELTANORStartup.CloseDown. Most property getters catch
' exceptions and yield Nothing or zero once TELTANORCloseQCC or Dispose has dropped the reference.
' A timer tick probes the connection and ends the application when the XDSMessage is gone.
Option Strict On
Option Explicit On
Imports System.Text
Imports LorroZo.QuadaTia.TELTANORGlobal
Imports LorroZo.QuadaTia.CoreRoutines
Imports LorroZo.QuadaTia.CoreUtils

Partial Public NotInheritable Class TELTANORClass
    Implements IDisposable
    'we need to separately instantiate an XDSMessage object from the one
    'used for all the TELTANOR stuff. HelpInterface wants to control its own
    'connnection to XDS, which is normally Open, so if it has to pass a message
    'to the Control Center, it needs its own independent connection. Otherwise
    'it garbles the connection for everybody - Program Instance ID's get lost...
    Private Shared WithEvents _XDSMessage As QSSXDS.XDSMessage
    ''' <summary>
    ''' Set True when HelpAddRequest receives the "videonew" command, which it rewrites to "video";
    ''' the ShowNewVideos setter can also change it.
    ''' </summary>
    Private Shared _ShowNewVideos As Boolean
    ''' <summary>
    ''' Set True when an XDS call fails with a server-gone error or the alive timer finds the
    ''' XDSMessage gone. Only a new start (TELTANORStartup.Start) sets it back to False.
    ''' </summary>
    Private Shared _LostQCC As Boolean
    ''' <summary>
    ''' Holds the SID command-line value read by QSSQCCSession. The CMDSessionID property does not
    ''' read this field; it reads XDSMessage's own command-line session field.
    ''' </summary>
    Private Shared _CMDSessionID As New StringBuilder(34)
    ''' <summary>
    ''' Its Tick handler reads an XDSMessage field as a liveness probe and shuts the application
    ''' down when the shared reference is Nothing.
    ''' </summary>
    Private Shared WithEvents _tmrIsXDSAlive As Timer
    ''' <summary>
    ''' Stored by RegisterMainForm; the timer tick copies its window handle into XDSMessage while
    ''' hWndfrmMain still reports 0.
    ''' </summary>
    Friend Shared _MainForm As Form
    'If some instance crashed or something we will lose our connection and we need be done
    Private Shared _disposedValue As Boolean = False        ' To detect redundant calls


    ''' <summary>
    ''' Bundles the values SetGlobalSocketInfo copies into the shared XDSMessage, so callers pass
    ''' one object instead of many arguments.
    ''' </summary>
    Public Class GlobalSocketInfo
        Public Property SessionID As String
        Public Property SERVER_VERSION_INFO As String
        Public Property TELTANORMode As String
        Public Property ConnectionWaitTime As Long
        Public Property EnableLogging As Boolean
        Public Property ServerDataType As String
        Public Property Username As String
        Public Property ServerUsername As String
        Public Property UserDiNo As String
        Public Property UserYear As String
        Public Property UserSite As String
        Public Property UserXrefNo As String

        ''' <summary>
        ''' Reports only the session ID and server version. For example, SessionID "A" and version
        ''' "B" give " Session ID: A Server Ver: B" followed by a line break; any exception yields
        ''' an empty string.
        ''' </summary>
        Public Overrides Function ToString() As String
            Dim retVal As String = String.Empty
            Try
                Dim mySB As New StringBuilder
                With mySB
                    .Append(" Session ID: " & SessionID)
                    .AppendLine(" Server Ver: " & SERVER_VERSION_INFO)
                End With
                retVal = mySB.ToString
            Catch ex As Exception

            End Try
            Return retVal
        End Function
    End Class


    ''' <summary>
    ''' Send Back the things we could Need. This was done becasue I was passing QCC around to alot of functions
    ''' </summary>
    ''' <param name="info"></param>
    ''' <remarks></remarks>
    Public Shared Sub SetGlobalSocketInfo(info As GlobalSocketInfo)


        ' There is no handler here, so a Nothing XDSMessage, or a ConnectionWaitTime outside the
        ' Integer range when CInt narrows it, raises to the caller.
        _XDSMessage.strSessID = info.SessionID
        _XDSMessage.strUserDiNo = info.UserDiNo
        _XDSMessage.strUserYear = info.UserYear
        _XDSMessage.strUserSite = info.UserSite
        _XDSMessage.strUserXrefNo = info.UserXrefNo
        _XDSMessage.strServer = info.SERVER_VERSION_INFO
        _XDSMessage.strTELTANORMode = info.TELTANORMode
        _XDSMessage.lngConnectionWaitTime = CInt(info.ConnectionWaitTime)
        _XDSMessage.booCanLog = info.EnableLogging
        ' Goes through the property setter into the local backing field, so the ServerDataType
        ' getter still prefers XDSMessage's own value whenever that one is non-empty.
        ServerDataType = info.ServerDataType
        _XDSMessage.strUserName = info.Username
        _XDSMessage.strServerUserName = info.ServerUsername

    End Sub

    ''' <summary>
    ''' Values 0 to 2 are indexes into HelpDialogModeArray. The commands "showsurv", "usersec",
    ''' "video" and "videonew" have no enum value and are reachable only through the string overload
    ''' of HelpAddRequest.
    ''' </summary>
    Public Enum HelpDialogModeNET
        Unspecified = -1
        HelpShowMain = 0
        HelpOpen = 1
        HelpLoadHide = 2
    End Enum
    ''' <summary>
    ''' Its order must match HelpDialogModeNET: index 0 is "showmain", 1 is "open" and 2 is
    ''' "loadhide".
    ''' </summary>
    Private Shared HelpDialogModeArray() As String = {"showmain", "open", "loadhide"}

    ''' <summary>
    ''' IndexOf is case-sensitive. "open" gives 1, which is HelpOpen; "Open", an unknown string,
    ''' Nothing and "" all leave -1, which is Unspecified.
    ''' </summary>
    Public Shared Function HelpDialogModeEnumFromString(str As String) As HelpDialogModeNET
        Dim ndx As Integer = HelpDialogModeNET.Unspecified
        Dim retVal As HelpDialogModeNET = HelpDialogModeNET.Unspecified
        Try
            If Not String.IsNullOrEmpty(str) Then
                ndx = Array.IndexOf(HelpDialogModeArray, str)
            End If
            retVal = CType(ndx, HelpDialogModeNET)
        Catch ex As Exception

        End Try
        Return retVal
    End Function

    ''' <summary>
    ''' The range check keeps Unspecified (-1) and out-of-range values from indexing the array, so
    ''' they return an empty string. For example, HelpLoadHide (2) is within UBound 2 and gives
    ''' "loadhide".
    ''' </summary>
    Public Shared Function HelpDialogModeEnumToString(val As HelpDialogModeNET) As String
        On Error Resume Next
        Dim retVal As String = String.Empty

        If val >= 0 And val <= UBound(HelpDialogModeArray) Then
            retVal = HelpDialogModeArray(val)
        End If

        Return retVal
    End Function
    ''' <summary>
    ''' ModuleTask is 0 and the rest count up implicitly from 1 to 5, which lines each value up with
    ''' its position in HelpKeyTypeArray.
    ''' </summary>
    Public Enum HelpKeyTypeNET
        Unspecified = -1
        ModuleTask = 0 'mt
        ReportDesc
        ReportExample
        Usersec
        MasterFile
        ProgramOption
    End Enum
    ''' <summary>
    ''' Positions follow HelpKeyTypeNET: ReportDesc is "rp", ReportExample "rx", Usersec "us",
    ''' MasterFile "mf" and ProgramOption "po". These are the same six codes that HelpAddRequest
    ''' accepts.
    ''' </summary>
    Private Shared HelpKeyTypeArray() As String = {"mt", "rp", "rx", "us", "mf", "po"}
    ''' <summary>
    ''' Matching is case-sensitive, so "MT" gives Unspecified. The string overloads lowercase key
    ''' types before use, which keeps the round trip through HelpFindKey in step with this array.
    ''' </summary>
    Public Shared Function HelpKeyTypeEnumFromString(str As String) As HelpKeyTypeNET
        Dim ndx As Integer = HelpKeyTypeNET.Unspecified
        Dim retVal As HelpKeyTypeNET = HelpKeyTypeNET.Unspecified
        Try
            If Not String.IsNullOrEmpty(str) Then
                ndx = Array.IndexOf(HelpKeyTypeArray, str)
            End If
            retVal = CType(ndx, HelpKeyTypeNET)
        Catch ex As Exception

        End Try
        Return retVal
    End Function

    Public Shared Function HelpKeyTypeEnumToString(val As HelpKeyTypeNET) As String
        On Error Resume Next
        Dim retVal As String = String.Empty

        If val >= 0 And val <= UBound(HelpKeyTypeArray) Then
            retVal = HelpKeyTypeArray(val)
        End If

        Return retVal
    End Function
    Public Enum HelpManualsNET
        Unspecified = -1
        PrivilegedAccess = 0
        GUIProgress
        Controlcenter
        MTUS
        SystemSecurity
        PackageManager
        PrintingReports
        YearSecurity
        ABT
        ABTTran
        APYVendor
        APYPurch
        AdvBudFinRep
        BenMan
        BudDevTrain
        CoreFin
        FinRepNewUser
        FinSysImpGuide
        FixedAssets
        BudDevStart
        HRRepJobSelector
        HRCodeMaint
        HRIntro
        InvBillMan
        QCCSetup
        EmpMaintWindow
        OASISPersonnel
        OASISEnhancedPositionControl
        OASISPayrollEnhanced
        OASISPayroll
        OASISPerPayQuery
        OASISPositionControl
        OASISRetirement
        OASISStores
        OASISSubstituteTeacherTracking
    End Enum
    ''' <summary>
    ''' Must keep the same count (35) and order as HelpManualsNET, whose last value is 34. Matching
    ''' is case-sensitive. Every entry is lowercase, as HelpFindKey gives the manual back.
    ''' </summary>
    Private Shared HelpManualsArray() As String = {"privilegedaccess", "guiprogress", "controlcenter",
                                                  "mtus", "systemsecurity", "packagemanager", "printingreports",
                                                  "yearsecurity", "abt", "abttran", "apyvendor", "apypurch", "advbudfinrep",
                                                  "benman", "buddevtrain", "corefin", "finrepnewuser",
                                                  "finsysimpguide", "fixedassets", "buddevstart", "hrrepjobselector", "hrcodemaint", "hrintro", "invbillman", "qccsetup",
                                                  "empmaintwindow", "oasispersonnel", "oasisenhancedpositioncontrol", "oasispayrollenhanced", "oasispayroll", "oasisperpayquery", "oasispositioncontrol", "oasisretirement", "oasisstores", "oasissubstituteteachertracking"}
    ''' <summary>
    ''' The lookup is exact against lowercase entries. For example, "corefin" gives index 15, which
    ''' is CoreFin, while "CoreFin" gives Unspecified.
    ''' </summary>
    Public Shared Function HelpManualsEnumFromString(str As String) As HelpManualsNET
        Dim ndx As Integer = HelpManualsNET.Unspecified
        Dim retVal As HelpManualsNET = HelpManualsNET.Unspecified
        Try
            If Not String.IsNullOrEmpty(str) Then
                ndx = Array.IndexOf(HelpManualsArray, str)
            End If
            retVal = CType(ndx, HelpManualsNET)
        Catch ex As Exception

        End Try
        Return retVal
    End Function

    ''' <summary>
    ''' Unspecified and any value past index 34 give an empty string, and the string overloads then
    ''' treat an empty string as no manual.
    ''' </summary>
    Public Shared Function HelpManualsEnumToString(val As HelpManualsNET) As String
        On Error Resume Next
        Dim retVal As String = String.Empty

        If val >= 0 And val <= UBound(HelpManualsArray) Then
            retVal = HelpManualsArray(val)
        End If

        Return retVal
    End Function

    ''' <summary>
    ''' Converts each enum to its string and delegates. Unspecified becomes "", so an Unspecified
    ''' dialog mode is rejected by the command check in the string overload. For example, (HelpOpen,
    ''' CoreFin, "X", ModuleTask) is sent as ("open", "corefin", "X", "mt").
    ''' </summary>
    Public Shared Sub HelpAddRequest(HelpDlgMode As HelpDialogModeNET, HelpManual As HelpManualsNET,
                                     HelpKey As String, HelpKeyType As HelpKeyTypeNET)
        Try
            Dim strCommand As String = HelpDialogModeEnumToString(HelpDlgMode)
            Dim strManual As String = HelpManualsEnumToString(HelpManual)
            Dim strKeyType As String = HelpKeyTypeEnumToString(HelpKeyType)
            HelpAddRequest(strCommand, strManual, HelpKey, strKeyType)
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' The command, manual and key type are trimmed and lowercased, but the key is only trimmed.
    ''' "usersec" and "video" skip validation. Each validation failure shows a message box and
    ''' returns without contacting the server.
    ''' </summary>
    Public Shared Sub HelpAddRequest(strcommand As String, strManual_Video As String, strKey_Program As String,
                                     strKeyType_mt_mf_po_us_rp_rx As String)


        ' This notification runs before On Error Resume Next is in effect, so an exception from it
        ' reaches the caller.
        __ClientServerStatusCallBack.NotifyClient(GetType(TELTANORClass), "call HelpAddRequest")
        On Error Resume Next


        strcommand = LCase(Trim(strcommand))
        strManual_Video = LCase(Trim(strManual_Video))
        strKey_Program = Trim(strKey_Program)  'don't force lowercase, in case program with mixed case
        strKeyType_mt_mf_po_us_rp_rx = LCase(Trim(strKeyType_mt_mf_po_us_rp_rx))
        __frmStatus.Add_Status(LogType.Ldbg, "TELTANORClass:Start HelpAddRequest - strcommand>" & strcommand & "<strManual_Video>" & strManual_Video & "<strKey_Program>" & strKey_Program & "<strKeyType_mt_mf_po_us_rp_rx>" & strKeyType_mt_mf_po_us_rp_rx)


        ' This rewrite must come before the command checks, because "videonew" is not in the
        ' allowed list while "video" is.
        If strcommand = "videonew" Then
            'set flag to show only new content by cycing through videos
            __frmStatus.Add_Status(LogType.Ldbg, "TELTANORClass:Start HelpAddRequest - strcommand>" & strcommand & "  videonew found set to show new content")
            strcommand = "video"
            _ShowNewVideos = True
        End If
        If strcommand = "usersec" Or strcommand = "video" Then
            'continue processing
        Else
            'then verify that value is appropriate. Otherwise show error message...

            If Not (strcommand = "open" Or strcommand = "showmain" Or strcommand = "loadhide" Or strcommand = "showsurv") Then
                MsgBox("strCommand must be 'open', 'showsurv', 'showmain' or 'loadhide'", MsgBoxStyle.Critical, "HelpAddRequest")
                Exit Sub
            End If

            ' An "open" request needs a manual. "showmain", "loadhide" and "showsurv" may be sent
            ' without one.
            If strcommand = "open" And Len(strManual_Video) < 1 Then
                MsgBox("If strCommand = 'open', strManual must be specified", MsgBoxStyle.Critical, "HelpAddRequest")
                Exit Sub
            End If

            ' The key and key type must be given together or not at all. For example, "open" with
            ' manual "abt", key "GL100" and an empty key type stops at the first message.
            If strcommand = "open" Then
                If Len(strKey_Program) > 0 And
                    Len(strKeyType_mt_mf_po_us_rp_rx) < 1 Then
                    MsgBox("If strKey specified, then strKeyType_mt_mf_po_us_rp_rx needs to be specified", MsgBoxStyle.Critical, "HelpAddRequest")
                    Exit Sub
                End If
                If Len(strKey_Program) < 1 And
                    Len(strKeyType_mt_mf_po_us_rp_rx) > 0 Then
                    MsgBox("If strKeyType_mt_mf_po_us_rp_rx specified, then strKey needs to be specified", MsgBoxStyle.Critical, "HelpAddRequest")
                    Exit Sub
                End If
            End If

            If strcommand = "open" And Len(strKeyType_mt_mf_po_us_rp_rx) > 0 Then
                Select Case strKeyType_mt_mf_po_us_rp_rx
                    Case "mt", "mf", "po", "us", "rp", "rx"
                    Case Else
                        MsgBox("Key Type must be mt, mf, po, us, rp or rx", MsgBoxStyle.Critical, "HelpAddRequest")
                        Exit Sub
                End Select
            End If
        End If
        ' Under Resume Next, any error from this call is left in Err for the check below instead
        ' of being thrown.
        _XDSMessage.HelpAddRequest(strcommand, strManual_Video, strKey_Program, strKeyType_mt_mf_po_us_rp_rx)

        ' Any other error number, including one from a Nothing XDSMessage, falls through and the
        ' call simply returns.
        If Err.Number = 462 Or Err.Number < 0 Then 'error mean the server is gone. Needed to pop here or we will cause an infinite loop
            If System.Windows.Forms.Application.OpenForms.Count > 0 And Err.Number <> 0 Then  'only say we are closing if we have forms open...
                __frmStatus.Add_Status(LogType.LOG_NORM, "CLosing  err:" & Err.Number.ToString & "<errmsg>" & Err.Description)
                __ClientServerStatusCallBack.NotifyClient(GetType(TELTANORClass), "CLosing  err:" & Err.Number.ToString & "<errmsg>" & Err.Description)
            End If
            _LostQCC = True
            LorroZo.QuadaTia.TELTANORStartup.CloseDown()
        End If
    End Sub


    ''' <summary>
    ''' The string overload may rewrite its ByRef arguments, so the manual and key type are
    ''' converted back afterwards. A manual that the server returns outside HelpManualsArray comes
    ''' back as Unspecified.
    ''' </summary>
    Public Shared Sub HelpFindKey(ByRef HelpManual As HelpManualsNET, ByRef HelpKey As String,
                                  ByRef HelpKeyType As HelpKeyTypeNET, ByRef FullHelpKey As String)
        Try  'ignore errors, but we should probably do something better than this...
            Dim str As String = HelpManualsEnumToString(HelpManual)
            Dim strKeyType As String = HelpKeyTypeEnumToString(HelpKeyType)
            HelpFindKey(str, HelpKey, strKeyType, FullHelpKey)
            HelpManual = HelpManualsEnumFromString(str)
            HelpKeyType = HelpKeyTypeEnumFromString(strKeyType)
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' All four arguments are ByRef, so the caller's variables receive the trimmed and lowercased
    ''' inputs and then whatever XDSMessage.HelpFindKey writes back. The key keeps its case.
    ''' </summary>
    Public Shared Sub HelpFindKey(ByRef strManual As String, ByRef strKey As String,
                                  ByRef strKeyType_mt_mf_po_us_rp_rx As String, ByRef strKeyFull As String)


        __ClientServerStatusCallBack.NotifyClient(GetType(TELTANORClass), "call HelpFindKey")
        On Error Resume Next

        strManual = LCase(Trim(strManual))
        strKey = Trim(strKey)    'don't force lowercase, in case program with mixed case
        strKeyType_mt_mf_po_us_rp_rx = LCase(Trim(strKeyType_mt_mf_po_us_rp_rx))
        strKeyFull = LCase(Trim(strKeyFull))

        ' A key is the only required input; the manual and key type may be empty.
        If Len(strKey) < 1 Then
            MsgBox("strKey must be specified", MsgBoxStyle.Critical, "HelpFindKey")
            Exit Sub
        End If

        _XDSMessage.HelpFindKey(strManual, strKey, strKeyType_mt_mf_po_us_rp_rx, strKeyFull)

        ' This uses the same server-gone handling as HelpAddRequest: 462 or a negative error sets
        ' _LostQCC and closes down, and any other error is ignored.
        If Err.Number = 462 Or Err.Number < 0 Then 'error mean the server is gone. Needed to pop here or we will cause an infinite loop
            If System.Windows.Forms.Application.OpenForms.Count > 0 And Err.Number <> 0 Then  'only say we are closing if we have forms open...
                __frmStatus.Add_Status(LogType.LOG_NORM, "CLosing  err:" & Err.Number.ToString & "<errmsg>" & Err.Description)
                __ClientServerStatusCallBack.NotifyClient(GetType(TELTANORClass), "CLosing  err:" & Err.Number.ToString & "<errmsg>" & Err.Description)
            End If
            _LostQCC = True
            LorroZo.QuadaTia.TELTANORStartup.CloseDown()
        End If

    End Sub

    ''' <summary>
    ''' Packs the caller's parameter string with the "HELPADD" command into an outgoing collection.
    ''' Whatever MessageToXDS puts into the reply collection is discarded.
    ''' </summary>
    Public Shared Sub HELPMakeRequest(ByVal HELPPARMS As String)

        On Error Resume Next


        Dim colMTXParmsFrom As New TELTANORKernel.TELTANORCollection
        Dim colMTXParmsTo As New TELTANORKernel.TELTANORCollection

        colMTXParmsTo.Add("HELPADD", "CMD")
        colMTXParmsTo.Add(HELPPARMS.ToString, "HELPPARMS")

        ' Server-gone detection and CloseDown happen inside MessageToXDS. Any error that reaches
        ' this procedure is swallowed by Resume Next.
        MessageToXDS(colMTXParmsTo, colMTXParmsFrom)

        colMTXParmsFrom = Nothing
        colMTXParmsTo = Nothing

    End Sub

    ''' <summary>
    ''' Runs once, on first use of the class. If creating the XDSMessage fails, the error is
    ''' swallowed and _XDSMessage stays Nothing, so the guarded getters then return Nothing or zero.
    ''' </summary>
    Shared Sub New()
        Try
            __frmStatus.Add_Status(LogType.Ldbg, "TELTANORClass:New Before create XDSMessage")
            _XDSMessage = New QSSXDS.XDSMessage
            __frmStatus.Add_Status(LogType.Ldbg, "TELTANORClass:New After create XDSMessage")
            _LostQCC = False
        Catch ex As Exception

        End Try
    End Sub

    Public Shared Sub RegisterMainForm(ByRef mainForm As Form)
        _MainForm = mainForm
    End Sub

    ''' <summary>
    ''' The function result keeps its default of False when the XDSMessage read throws.
    ''' </summary>
    Public Shared Function QCCSessComboUsed() As Boolean

        Try
            QCCSessComboUsed = _XDSMessage.booQCCSessComboUsed
        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' The default is applied only by XDSMessage. If the call throws, for example after
    ''' TELTANORCloseQCC, the caller gets Nothing, not strIPDefault.
    ''' </summary>
    Public Shared Function GetServerIPFromModuleName(ByVal strApp As String, ByVal strModule As String, Optional ByVal strIPDefault As String = Nothing) As String
        Try
            GetServerIPFromModuleName = _XDSMessage.GetServerIPFromModuleName(strApp, strModule, strIPDefault)
        Catch
            GetServerIPFromModuleName = Nothing
        End Try

    End Function

    ''' <summary>
    ''' As with the IP lookup, only XDSMessage applies strPortDefault. When the call throws, the
    ''' caller receives Nothing.
    ''' </summary>
    Public Shared Function GetServerPortFromModuleName(ByVal strApp As String, ByVal strModule As String, Optional ByVal strPortDefault As String = Nothing) As String
        Try
            GetServerPortFromModuleName = _XDSMessage.GetServerPortFromModuleName(strApp, strModule, strPortDefault)
        Catch
            GetServerPortFromModuleName = Nothing
        End Try

    End Function
    ''' <summary>
    ''' The result stays False when XDSMessage is unavailable or the call throws.
    ''' </summary>
    Public Shared Function SetNormalProgramInstanceID(ByVal strSessID As String) As Boolean
        Try
            SetNormalProgramInstanceID = _XDSMessage.SetNormalProgramInstanceID(strSessID)
        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Reads strSessID, which SetGlobalSocketInfo writes from GlobalSocketInfo.SessionID.
    ''' </summary>
    Public Shared ReadOnly Property SessionID() As String
        Get
            Try
                SessionID = _XDSMessage.strSessID
            Catch ex As Exception
                Return Nothing
            End Try
        End Get
    End Property


    ''' <summary>
    ''' The empty handler leaves the Integer default, so a dropped connection reads as 0. The timer
    ''' tick reads this same field as its liveness probe.
    ''' </summary>
    Public Shared ReadOnly Property QCCInstanceID() As Integer
        Get
            Try
                QCCInstanceID = _XDSMessage.lngQCCInstanceID
            Catch ex As Exception

            End Try
        End Get
    End Property
    Public Shared ReadOnly Property LostQCC() As Boolean
        Get
            Try
                LostQCC = _LostQCC
            Catch ex As Exception

            End Try
        End Get
    End Property

    ''' <summary>
    ''' The getter reflects the "videonew" flag set in HelpAddRequest; the setter lets callers clear
    ''' or set it directly.
    ''' </summary>
    Public Shared Property ShowNewVideos() As Boolean
        Get
            Try
                ShowNewVideos = _ShowNewVideos
            Catch ex As Exception

            End Try
        End Get
        Set(ByVal Value As Boolean)
            _ShowNewVideos = Value
        End Set
    End Property


    ''' <summary>
    ''' RTrim removes trailing spaces and keeps leading ones. CallingProgram, strDesc, ProcessInfo,
    ''' Port and Server are trimmed this way; KeyString1 and KeyString2 are not.
    ''' </summary>
    Public Shared ReadOnly Property CallingProgram() As String
        Get
            Try
                CallingProgram = RTrim(_XDSMessage.strCallingProgram)
            Catch ex As Exception
                Return Nothing
            End Try
        End Get
    End Property

    Public Shared ReadOnly Property strDesc() As String
        Get
            Try
                strDesc = RTrim(_XDSMessage.strDesc)
            Catch ex As Exception
                Return Nothing
            End Try
        End Get
    End Property

    Public Shared ReadOnly Property ProcessInfo() As String
        Get
            Try
                ProcessInfo = RTrim(_XDSMessage.strProcessInfo)
            Catch ex As Exception
                Return Nothing
            End Try
        End Get
    End Property

    ''' <summary>
    ''' The empty handler makes a missing XDSMessage read as 0. The timer tick treats 0 as the
    ''' signal to push _MainForm's handle.
    ''' </summary>
    Public Shared ReadOnly Property hWndfrmMain() As Integer
        Get
            Try
                hWndfrmMain = _XDSMessage.lnghWndfrmMain
            Catch ex As Exception

            End Try

        End Get
    End Property

    Public Shared ReadOnly Property Port() As String
        Get
            Try
                Port = RTrim(_XDSMessage.strPort)
            Catch ex As Exception
                Return Nothing
            End Try
        End Get
    End Property
    Public Shared ReadOnly Property Server() As String
        Get
            Try
                Server = RTrim(_XDSMessage.strServer)
            Catch ex As Exception
                Return Nothing
            End Try
        End Get
    End Property

    Public Shared ReadOnly Property KeyString1() As String
        Get
            Try
                KeyString1 = _XDSMessage.strKeystring1
            Catch ex As Exception
                Return Nothing
            End Try
        End Get
    End Property

    Public Shared ReadOnly Property KeyString2() As String
        Get
            Try
                KeyString2 = _XDSMessage.strKeystring2
            Catch ex As Exception
                Return Nothing
            End Try
        End Get
    End Property

    ''' <summary>
    ''' Reads XDSMessage's strSessIDfromCMDLine, not the _CMDSessionID builder that QSSQCCSession
    ''' fills.
    ''' </summary>
    Public Shared ReadOnly Property CMDSessionID() As String
        Get
            Try
                CMDSessionID = _XDSMessage.strSessIDfromCMDLine
            Catch ex As Exception
                Return Nothing
            End Try
        End Get
    End Property

    Public Shared ReadOnly Property ServerSY01Status() As Integer
        Get
            Try
                ServerSY01Status = _XDSMessage.lngserverSY01Status
            Catch ex As Exception

            End Try
        End Get
    End Property

    Public Shared ReadOnly Property colModuleSecForYear(theyear As String) As TELTANORKernel.TELTANORCollection
        Get

            'XDSMessage automatically extends string to 2 characters, but then
            'the master file parser needs to compare Len(StrKey). So truncate to proper
            'length or it messes things up. 2 bytes always...
            Try
                ' Pads and then cuts the year to exactly two characters. "9" becomes "9 ", "2024"
                ' becomes "20", and Nothing becomes two spaces, because & treats Nothing as empty.
                colModuleSecForYear = _XDSMessage.colModuleSecForYear(Left(theyear & Space(2), 2))
            Catch ex As Exception
                Return Nothing
            End Try

        End Get
    End Property

    Public Shared ReadOnly Property ConnectionWaitTime() As Integer
        Get
            Try
                ConnectionWaitTime = _XDSMessage.lngConnectionWaitTime
            Catch ex As Exception

            End Try
        End Get
    End Property

    Public Shared ReadOnly Property UserSuper() As String
        Get
            Try
                UserSuper = _XDSMessage.strUserSuper
            Catch ex As Exception
                Return Nothing
            End Try
        End Get
    End Property

    Public Shared ReadOnly Property SecurityParms() As String
        Get
            Try
                SecurityParms = _XDSMessage.strSecurityParms
            Catch ex As Exception
                Return Nothing
            End Try
        End Get
    End Property

    Private Shared _serverDataType As String
    ''' <summary>
    ''' The getter prefers a non-empty XDSMessage value and otherwise falls back to the value set
    ''' here. The setter writes only the local field and leaves XDSMessage untouched.
    ''' </summary>
    Public Shared Property ServerDataType As String
        Get
            Try
                If Not String.IsNullOrEmpty(_XDSMessage.strServerDataType) Then
                    Return _XDSMessage.strServerDataType
                Else
                    Return _serverDataType
                End If

            Catch ex As Exception
                Return Nothing
            End Try
        End Get
        Set(value As String)
            _serverDataType = value
        End Set
    End Property

    Public Shared ReadOnly Property ServerUserName() As String
        Get
            Try
                ServerUserName = _XDSMessage.strServerUserName
            Catch ex As Exception
                Return Nothing
            End Try
        End Get
    End Property

    Public Shared ReadOnly Property UserCSSFDiNo() As String
        Get
            Try
                UserCSSFDiNo = _XDSMessage.strUserCSSFDiNo
            Catch ex As Exception
                Return Nothing
            End Try
        End Get
    End Property

    Public Shared ReadOnly Property WEBAPIURL() As String
        Get
            Try
                WEBAPIURL = _XDSMessage.strWEBAPIURL
            Catch ex As Exception
                Return Nothing
            End Try
        End Get
    End Property

    Public Shared ReadOnly Property WEBAPIPARMS() As String
        Get
            Try
                WEBAPIPARMS = _XDSMessage.strWEBAPIPARMS
            Catch ex As Exception
                Return Nothing
            End Try
        End Get
    End Property

    Public Shared ReadOnly Property WEBAPIAUTH() As String
        Get
            Try
                WEBAPIAUTH = _XDSMessage.strWEBAPIAUTH
            Catch ex As Exception
                Return Nothing
            End Try
        End Get
    End Property

    ''' <summary>
    ''' WEBAPIKEY1 and WEBAPIKEY2 read XDSMessage's password key fields, not fields named after the
    ''' web API.
    ''' </summary>
    Public Shared ReadOnly Property WEBAPIKEY1() As String
        Get
            Try
                WEBAPIKEY1 = _XDSMessage.strPasswordKey1
            Catch ex As Exception
                Return Nothing
            End Try
        End Get
    End Property
    Public Shared ReadOnly Property WEBAPIKEY2() As String
        Get
            Try
                WEBAPIKEY2 = _XDSMessage.strPasswordKey2
            Catch ex As Exception
                Return Nothing
            End Try
        End Get
    End Property

    Public Shared ReadOnly Property UserDiName() As String
        Get
            Try
                UserDiName = _XDSMessage.strUserDiName
            Catch ex As Exception
                Return Nothing
            End Try

        End Get
    End Property

    Public Shared ReadOnly Property UserName() As String
        Get
            Try
                UserName = _XDSMessage.strUserName
            Catch ex As Exception
                Return Nothing
            End Try
        End Get
    End Property

    Public Shared ReadOnly Property UserDiNo() As String
        Get
            Try
                UserDiNo = _XDSMessage.strUserDiNo
            Catch ex As Exception
                Return Nothing
            End Try
        End Get
    End Property

    Public Shared ReadOnly Property UserYear() As String
        Get
            Try
                UserYear = _XDSMessage.strUserYear
            Catch ex As Exception
                Return Nothing
            End Try
        End Get
    End Property

    Public Shared ReadOnly Property UserSite() As String
        Get
            Try
                UserSite = _XDSMessage.strUserSite
            Catch ex As Exception
                Return Nothing
            End Try

        End Get
    End Property
    Public Shared ReadOnly Property UserXrefNo() As String
        Get
            Try
                UserXrefNo = _XDSMessage.strUserXrefNo
            Catch ex As Exception
                Return Nothing
            End Try

        End Get
    End Property

    Public Shared ReadOnly Property BeginSentinel() As String
        Get
            Try
                BeginSentinel = _XDSMessage.strBeginSentinel
            Catch ex As Exception
                Return Nothing
            End Try
        End Get
    End Property

    Public Shared ReadOnly Property EndSentinel() As String
        Get
            Try
                EndSentinel = _XDSMessage.strEndSentinel
            Catch ex As Exception
                Return Nothing
            End Try
        End Get
    End Property


    Public Shared ReadOnly Property TELTANORMode() As String
        Get
            Try
                TELTANORMode = _XDSMessage.strTELTANORMode
            Catch ex As Exception
                Return Nothing
            End Try
        End Get
    End Property

    ''' <summary>
    ''' Return Nothing in an Integer property yields 0, so a failure reads as session 0.
    ''' </summary>
    Public Shared ReadOnly Property ClientSessID() As Integer
        Get
            Try
                ClientSessID = _XDSMessage.lngClientSessID
            Catch ex As Exception
                Return Nothing
            End Try
        End Get
    End Property

    Public Shared ReadOnly Property CID() As String
        Get
            Try
                CID = _XDSMessage.strCID
            Catch ex As Exception
                Return Nothing
            End Try
        End Get
    End Property

    ''' <summary>
    ''' CanLog and CanLoadTest have no handler, unlike the getters around them, so reading either
    ''' after the reference is dropped throws a NullReferenceException to the caller.
    ''' </summary>
    Public Shared ReadOnly Property CanLog() As Boolean
        Get

            CanLog = _XDSMessage.booCanLog
        End Get
    End Property

    Public Shared ReadOnly Property CanLoadTest() As Boolean
        Get

            CanLoadTest = _XDSMessage.booCanLoadTest
        End Get
    End Property

    Public Shared ReadOnly Property ServerDate() As String
        Get
            Try
                ' When BlankStringValue reports the server value blank, the local clock supplies
                ' eight digits: year, month, then day.
                If BlankStringValue(_XDSMessage.ServerDate) Then
                    ServerDate = Format$(Now, "yyyyMMdd")
                Else
                    ServerDate = _XDSMessage.ServerDate
                End If
            Catch ex As Exception
                Return Nothing
            End Try
        End Get
    End Property
    Public Shared ReadOnly Property ServerTime() As String
        Get
            Try
                ' The local fallback uses 24-hour "HHmmss", six digits, matching the date
                ' fallback's use of the client clock.
                If BlankStringValue(_XDSMessage.ServerTime) Then
                    ServerTime = Format$(Now, "HHmmss")
                Else
                    ServerTime = _XDSMessage.ServerTime
                End If
            Catch ex As Exception
                Return Nothing
            End Try
        End Get
    End Property

    ''' <summary>
    ''' Returns whatever GetCurrentProcessId gives, or 0 if that call throws.
    ''' </summary>
    Private Shared Function ReturnMyProcessID() As Integer
        Try
            ReturnMyProcessID = GetCurrentProcessId
        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Only drops the reference. The getters return Nothing or 0 from then on, until the library
    ''' is started again.
    ''' </summary>
    Public Shared Sub TELTANORCloseQCC()
        ' After this, the Resume Next wrappers see a null-reference error that is neither 462 nor
        ' negative, so they return quietly without calling CloseDown.
        Try
            _XDSMessage = Nothing
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The callback is checked for Nothing here, unlike in the help calls, so this forwarder also
    ''' works when no status callback is registered.
    ''' </summary>
    Public Shared Sub MessageToXDS(ByVal qcolMTXParmsTo As TELTANORKernel.TELTANORCollection, ByVal qcolMTXParmsFrom As TELTANORKernel.TELTANORCollection)
        If __ClientServerStatusCallBack IsNot Nothing Then __ClientServerStatusCallBack.NotifyClient(GetType(TELTANORClass), "call MessageToXDS")
        On Error Resume Next
        _XDSMessage.MessageToXDS(qcolMTXParmsTo, qcolMTXParmsFrom)

        If Err.Number = 462 Or Err.Number < 0 Then 'error mean the server is gone. Needed to pop here or we will cause an infinite loop
            If System.Windows.Forms.Application.OpenForms.Count > 0 And Err.Number <> 0 Then  'only say we are closing if we have forms open...
                __frmStatus.Add_Status(LogType.LOG_NORM, "CLosing  err:" & Err.Number.ToString & "<errmsg>" & Err.Description)
                If __ClientServerStatusCallBack IsNot Nothing Then __ClientServerStatusCallBack.NotifyClient(GetType(TELTANORClass), "CLosing  err:" & Err.Number.ToString & "<errmsg>" & Err.Description)
            End If
            _LostQCC = True
            LorroZo.QuadaTia.TELTANORStartup.CloseDown()
        End If
    End Sub

    ''' <summary>
    ''' Start and length default to 1 and 70 and are passed through unchanged. On a swallowed error
    ''' the result is the String default, Nothing.
    ''' </summary>
    Public Shared Function ProcessRequestForUSERSEC(ByVal strRequestedProgram As String, Optional ByVal lngStart As Integer = 1, Optional ByVal lngLength As Integer = 70) As String
        On Error Resume Next
        ProcessRequestForUSERSEC = _XDSMessage.ProcessRequestForUSERSECInt(strRequestedProgram, lngStart, lngLength)

        If Err.Number = 462 Or Err.Number < 0 Then 'error mean the server is gone. Needed to pop here or we will cause an infinite loop
            If System.Windows.Forms.Application.OpenForms.Count > 0 And Err.Number <> 0 Then  'only say we are closing if we have forms open...
                __frmStatus.Add_Status(LogType.LOG_NORM, "CLosing  err:" & Err.Number.ToString & "<errmsg>" & Err.Description)
                __ClientServerStatusCallBack.NotifyClient(GetType(TELTANORClass), "CLosing  err:" & Err.Number.ToString & "<errmsg>" & Err.Description)
            End If
            _LostQCC = True
            LorroZo.QuadaTia.TELTANORStartup.CloseDown()
        End If
    End Function


    ''' <summary>
    ''' Returns True only when a SID command-line entry exists and is not blank after trimming. A
    ''' missing key or a SID of " " both give False.
    ''' </summary>
    Public Shared Function QSSQCCSession() As Boolean

        _CMDSessionID = New StringBuilder(" ", 34)
        Try
            If CmdLineDictionary.ContainsKey(Key:="SID") Then
                ' ContainsKey is checked first, so the KeyNotFoundException handler serves only as
                ' a second guard around the dictionary read.
                _CMDSessionID = New StringBuilder(CmdLineDictionary.Item("SID"))
            Else
                _CMDSessionID = New StringBuilder(CStr(Nothing))
            End If
        Catch ex As KeyNotFoundException
            _CMDSessionID = New StringBuilder(CStr(Nothing))
        End Try

        If Trim(_CMDSessionID.ToString) = "" Then
            Return False
        Else
            Return True
        End If


    End Function

    ''' <summary>
    ''' _disposedValue is shared, so the first call from any instance clears the shared XDSMessage
    ''' and timer for the whole process, and every later call does nothing.
    ''' </summary>
    Public Shared Sub Dispose(ByVal disposing As Boolean)
        If Not _disposedValue Then
            If disposing Then
            End If
            Try
                _XDSMessage = Nothing
                _tmrIsXDSAlive = Nothing
            Catch ex As Exception

            End Try
        End If
        _disposedValue = True
    End Sub

#Region " IDisposable Support "
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change this code.  Put cleanup code in Dispose(ByVal disposing As Boolean) above.
        Dispose(True)
        ' The shared field clear above does not depend on this instance, and the finalizer call is
        ' suppressed for this instance only.
        GC.SuppressFinalize(Me)
    End Sub

#End Region

    ''' <summary>
    ''' Reading lngQCCInstanceID throws when _XDSMessage is Nothing, which sends control to the
    ''' handler below. While the connection is alive, the tick also fills in the main-window handle
    ''' if it is still 0.
    ''' </summary>
    Private Shared Sub _tmrIsXDSAlive_Tick(sender As Object, e As EventArgs) Handles _tmrIsXDSAlive.Tick
        Try

            Dim i As Integer = _XDSMessage.lngQCCInstanceID

            If hWndfrmMain = 0 Then
                If _MainForm IsNot Nothing Then _XDSMessage.lnghWndfrmMain = CInt(_MainForm.Handle)
            End If


        Catch ex As Exception
            ' Only a dropped reference triggers shutdown. Exceptions raised while the XDSMessage
            ' still exists are ignored, and the next tick tries again.
            If _XDSMessage Is Nothing Then
                If System.Windows.Forms.Application.OpenForms.Count > 0 Then  'only say we are closing if we have forms open...
                    __frmStatus.Add_Status(LogType.LOG_NORM, "Lost QCC. COntrol Center has probably been shut down")
                    ' The Static counter lasts for the process, so the message box appears only on
                    ' the first failure even if later ticks land here again.
                    Static crash_ctr As Integer = 0
                    crash_ctr += 1
                    If crash_ctr < 2 Then
                        MsgBox("Communication with XDS has been disrupted. Please ensure that the Control Center is running on your system", MsgBoxStyle.Critical, "XDS Failure")
                    End If
                    __ClientServerStatusCallBack.NotifyClient(GetType(TELTANORClass), "Lost QCC. Control Center has probably been shut down")
                End If
                _LostQCC = True
                ' The application is asked to terminate before CloseDown, and both run even when
                ' no forms are open; only the log, message box and notification depend on open
                ' forms.
                __ClientTerminator.TerminateApplication(Nothing, "Control Center Shutdown")
                LorroZo.QuadaTia.TELTANORStartup.CloseDown()
            End If
        End Try
    End Sub



End Class
