''' <summary>
''' The state that the library's files share. TELTANORStartup fills it when a program starts the
''' library.
''' </summary>
Public Module TELTANORGlobal
    ''' <summary>
    ''' The severity that frmStatus.Add_Status takes: LOG_NORM for normal messages, Ldbg for
    ''' debugging detail.
    ''' </summary>
    Public Enum LogType
        LOG_NORM = 0
        Ldbg = 6
    End Enum

    Public __frmStatus As New frmStatus
    Public __ClientServerStatusCallBack As IServerStatus
    Public __ClientTerminator As ITerminator
    Public __ClientXDSCallBack As IXDSCallBack

    Public __DoneGettingSettings As Boolean
    Public __DoneUpdatingSettings As Boolean
    Public __ProgramShuttingDown As Boolean
    ''' <summary>
    ''' Whether a master file request is running, by QCC instance ID.
    ''' </summary>
    Public __QCCGettingMF(99) As Boolean
    Public __CurrentQCCInstanceID As Integer

    Public __SecurityD_MODULE As Object
    Public __SecurityD_TASK As Object
    Public __colSecurityModules As TELTANORKernel.TELTANORCollection
    Public __colSecurityTasks As TELTANORKernel.TELTANORCollection
    Public GlobalWriteAccess As Boolean

    Public _MasterFileObjectDictionary As New Dictionary(Of String, Dictionary(Of String, IMasterfileRetriever))
    Public _MasterFileArrayDictionary As New Dictionary(Of String, Dictionary(Of String, String()))

    ''' <summary>
    ''' The command line as TELTANORCommandLineParser parsed it.
    ''' </summary>
    Public CmdLineDictionary As Dictionary(Of String, String) = TELTANORCommandLineParser.GetCmdLineKeyPairs

    Public __TELTANORPathDataRoot As String = ""
    Public ApplicationFriendlyName As String = ""

    ''' <summary>
    ''' The user values of the Control Center's own session, used when the Control Center itself
    ''' runs the library.
    ''' </summary>
    Public __QCCstrUserName As String
    Public __QCCstrUserDiNo As String
    Public __QCCstrUserDiName As String
    Public __QCCstrUserSite As String
    Public __QCCstrUserYear As String
    Public __QCCstrServerUserName As String

    Public __PrimarySocketServerVersionInfo As New QSSXDSProxy.XDSVersionInfo

    ''' <summary>
    ''' The root of the TELTANOR data folders, without a closing backslash.
    ''' </summary>
    Public ReadOnly Property TELTANORPathDataRoot As String
        Get
            Return __TELTANORPathDataRoot
        End Get
    End Property

    ''' <summary>
    ''' The session user's data folder: the data root's QCCUser folder for the user.
    ''' </summary>
    Public ReadOnly Property TELTANORPathDataQCCUser As String
        Get
            Return __TELTANORPathDataRoot & "\QCCUser\" & Trim(TELTANORClass.UserName)
        End Get
    End Property
End Module
