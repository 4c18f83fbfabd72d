' Builds exception reports, sends each one as the query string of an HTTPS GET request, and
' appends it to a local log file with a size cap. LogException and the two unhandled-exception
' handlers start the flow. EmailException guards against re-entry, then calls GetExceptionDetail.
' That method takes a TELTANORException snapshot and combines it with the Windows user, pairs
' added through AddProgrammerDefinedInfo, OS and module version data, and $Version and $ClientID
' read from package.txt by GetFieldFromPackage. The log path, busy flag and programmer-defined
' dictionary are shared and outlive each call, so added pairs appear in every later report until
' cleared. Most steps swallow their own errors, so a failing step shortens a report instead of
' raising.
Option Explicit On

Imports System.Reflection
Imports System.Text
Imports System.IO
Imports System.Net
Imports System.Web
Imports System.Web.HttpUtility
Imports System.Threading

Public Class TELTANORExceptionManager
    ''' <summary>
    ''' 10485760 bytes is 10 × 1024 × 1024; LogException truncates the log once it has reached this
    ''' size.
    ''' </summary>
    Private Shared ReadOnly _MaxFileSize As Long = 10485760 '10MB
    Private Shared ReadOnly _REQUESTURL As String = "https://www.teltanor.example/cgi-bin/errorpost.cgi?Exception+Report|"
    ''' <summary>
    ''' Filled from GetLogFilePath the first time EmailException gets past its busy check;
    ''' LogException writes to whatever path it holds.
    ''' </summary>
    Private Shared _LogFilePath As String = Nothing
    Private Shared _UserName As String
    Private Shared _UserDistrict As String
    Private Shared _UserServer As String
    Private Shared _UserPort As String
    Private Shared _ExecutablePath As String
    Private Shared _ProductName As String
    Private Shared _ProductVersion As String
    Private Shared ReadOnly _CompanyName As String = "Contoso Learning Group"
    Private Shared ReadOnly _CompanyEmail As String = "errors@teltanor.example"
    Private Shared _DeveloperName As String = "TELTANOR Developer"
    Private Shared _DeveloperEmail As String = Nothing
    Private Shared _WindowsUserName As String
    Private Shared _WindowsCurrUserInfo As String
    Private Shared _DisableEmail As Boolean
    ''' <summary>
    ''' Set while EmailException builds and sends a report; it is tested and taken under
    ''' _IsBusyLock.
    ''' </summary>
    Private Shared _IsBusy As Boolean
    Private Shared ReadOnly _IsBusyLock As New Object
    Private Shared _LastException As Exception
    ''' <summary>
    ''' Written into every report by GetExceptionDetail; pairs persist across reports until
    ''' ClearProgrammerDefinedInfo runs or an Add call asks for a clear.
    ''' </summary>
    Private Shared _ProgrammerDefinedInfo As New Dictionary(Of String, Object)

    ''' <summary>
    ''' The package file is found relative to the install folder. If the app dir contains
    ''' "qsscontrolcenter", the part before it is used, minus the separator:
    ''' "D:\Apps\TELTANORControlCenter\bin" gives "D:\Apps". Returns "Unknown" when the file cannot
    ''' be opened.
    ''' </summary>
    Public Shared Function GetFieldFromPackageOld(ByVal strFieldName As String) As String 'strFieldName example: $ClientID 
        Dim strAppDir As String = My.Application.Info.DirectoryPath
        ' From here on, a failing statement is skipped and execution continues with the next one
        ' instead of raising.
        On Error Resume Next
        Dim strPG As String
        Dim fsPG As Scripting.FileSystemObject
        Dim tsPGTextStream As Scripting.TextStream
        Dim strPGRecord As String
        Dim bFoundField As Boolean
        Dim strTemp As String = ""

        If strAppDir.ToUpper.Contains("qsscontrolcenter".ToUpper) Then
            strPG = strAppDir.Substring(0, strAppDir.ToUpper.IndexOf("qsscontrolcenter".ToUpper) - 1)
        Else
            strPG = "C:\TELTANOR"
        End If
        If Len(Trim(strPG)) Then
        ElseIf InStr(UCase(strAppDir), UCase("C:\TELTANOR Build Area\")) Then
        Else
            strPG = "c:\teltanor"
        End If

        strPG = strPG & "\Updates\package.txt"
        fsPG = New Scripting.FileSystemObject
        On Error Resume Next
        tsPGTextStream = fsPG.OpenTextFile(strPG, Scripting.IOMode.ForReading, False)
        If IsNothing(tsPGTextStream) Then Return "Unknown"


        ' Lines are scanned until one contains the field name, ignoring case. From the next line
        ' on, non-blank lines have CR/LF stripped and are joined with CRLF, until a line starting
        ' with "$" begins the next field. If the field is never found, the result is an empty
        ' string.
        While Not tsPGTextStream.AtEndOfStream
            strPGRecord = tsPGTextStream.ReadLine
            If bFoundField Then
                If Left(strPGRecord, 1) = "$" Then Exit While
                If Len(RTrim(RemoveCRLF(strPGRecord))) Then
                    If Len(RTrim(strTemp)) Then strTemp = strTemp & vbCrLf
                    strTemp = strTemp & RemoveCRLF(strPGRecord)
                End If
            Else
                If InStr(LCase(strPGRecord), LCase(strFieldName)) Then
                    bFoundField = True
                End If
            End If
        End While

        tsPGTextStream.Close()
        tsPGTextStream = Nothing
        fsPG = Nothing

        Return strTemp

    End Function

    ''' <summary>
    ''' Reads the package file under TELTANORGlobal.TELTANORPathDataRoot through the two-argument
    ''' overload, with the same return rules.
    ''' </summary>
    Public Shared Function GetFieldFromPackage(ByVal strFieldName As String) As String 'strFieldName example: $ClientID 
        On Error Resume Next
        Dim strPG As String
        strPG = TELTANORGlobal.TELTANORPathDataRoot & "\Updates\package.txt"
        Return GetFieldFromPackage(strPG, strFieldName)
    End Function


    ''' <summary>
    ''' Returns Nothing when the file is missing or cannot be opened, and an empty string when no
    ''' line holds FieldName. The name may sit anywhere in a line and case is ignored. The lines
    ''' after it, joined with CRLF, form the value, up to a line whose first character is "$".
    ''' Example: the lines "$Version", "5.2", "$ClientID", "123" give "5.2" for "$Version".
    ''' </summary>
    Public Shared Function GetFieldFromPackage(ByVal FileName As String, ByVal FieldName As String) As String 'strFieldName example: $ClientID 
        Dim strPGRecord As String
        Dim bFoundField As Boolean
        Dim strTemp As String = ""
        Dim fs As FileStream
        Dim sr As StreamReader

        If Not File.Exists(FileName) Then Return Nothing
        Try
            fs = New FileStream(FileName, FileMode.Open, FileAccess.Read)
        Catch ex As Exception
            Return Nothing
        End Try
        Try
            sr = New StreamReader(fs)
        Catch ex As Exception
            Return Nothing
        End Try


        While Not sr.EndOfStream
            strPGRecord = sr.ReadLine
            If bFoundField Then
                If InStr(Mid(strPGRecord, 1, 1), "$") Then Exit While
                If Len(RTrim(strTemp)) Then strTemp = strTemp & vbCrLf
                strTemp = strTemp & strPGRecord
            Else
                If InStr(LCase(strPGRecord), LCase(FieldName)) Then
                    bFoundField = True
                End If
            End If
        End While
        ' Close failures are ignored, and the value already read is still returned.
        Try
            sr.Close()
        Catch ex As Exception
        End Try
        Try
            fs.Close()
        Catch ex As Exception
        End Try

        Return strTemp

    End Function

    ''' <summary>
    ''' Deletes every CR, then every LF, wherever they occur: "a" CR LF "b" CR becomes "ab". Each
    ''' pass finds the first one left and cuts it out; the three branches differ only in whether it
    ''' is at the start, the end or the middle. A string without either comes back unchanged.
    ''' </summary>
    Public Shared Function RemoveCRLF(ByVal strLine As String) As String
        Dim i As Integer

        i = InStr(strLine, vbCr)
        If i Then
            Do Until InStr(strLine, vbCr) < 1
                i = InStr(strLine, vbCr)
                If i = 1 Then
                    strLine = Right(strLine, Len(strLine) - 1)
                ElseIf i = Len(strLine) Then
                    strLine = Left(strLine, Len(strLine) - 1)
                Else
                    strLine = Left(strLine, i - 1) & Mid(strLine, i + 1)
                End If
            Loop
        End If

        i = InStr(strLine, vbLf)
        If i Then
            Do Until InStr(strLine, vbLf) < 1
                i = InStr(strLine, vbLf)
                If i = 1 Then
                    strLine = Right(strLine, Len(strLine) - 1)
                ElseIf i = Len(strLine) Then
                    strLine = Left(strLine, Len(strLine) - 1)
                Else
                    strLine = Left(strLine, i - 1) & Mid(strLine, i + 1)
                End If
            Loop
        End If

        Return strLine
    End Function

    ''' <summary>
    ''' The report is pipe-separated: Windows user name, the GenerateLogEntry fields, one "key =
    ''' value" line per programmer-defined pair, "V2", UserYear, OS version, application name, file
    ''' version, the data-root log folder and the module path of the throwing method. If any step
    ''' throws, the report ends there and the text built so far is returned.
    ''' </summary>
    Public Shared Function GetExceptionDetail(ByVal ex As Exception) As String
        Dim msg As New StringBuilder
        Try
            Dim teltanorEx As TELTANORException = TELTANORException.FromException(ex)
            With teltanorEx
                ' The ID becomes the exception source followed by the GenerateUniqueID text, for
                ' example "Source|user|12|MPE|5000|9:5:7".
                .UniqueID = .UniqueID & "|" & GenerateUniqueID()
            End With
            GetWindowsInfo()
            msg.Append(_WindowsUserName & "|")
            msg.Append(TELTANORException.GenerateLogEntry(teltanorEx))
            If _ProgrammerDefinedInfo.Count > 0 Then
                For Each pkvp As KeyValuePair(Of String, Object) In _ProgrammerDefinedInfo
                    msg.AppendLine(pkvp.Key & " = " & pkvp.Value.ToString)
                Next
            End If
            msg.AppendLine("V2")
            msg.Append("|")
            msg.Append(TELTANORClass.UserYear)
            msg.Append("|")
            Dim osInfo As String = "Windows"
            Try
                osInfo = getOSVersionInfo()
            Catch ex1 As Exception
            End Try
            msg.Append(osInfo)
            msg.Append("|")
            ' An exception that was never thrown has no TargetSite; this line then throws and the
            ' report ends after the OS field.
            Dim targetModulePath As String = ex.TargetSite.Module.FullyQualifiedName
            Dim targetFileName As String = Path.GetFileName(targetModulePath)
            Dim strAppName As String = TELTANORGlobal.ApplicationFriendlyName
            If String.IsNullOrEmpty(strAppName) Then strAppName = targetFileName
            ' This is the file version of the module holding the throwing method, which need not
            ' be the running executable.
            Dim strVersion As String = FileVersionInfo.GetVersionInfo(targetModulePath).FileVersion
            ' Without a friendly name, drops the last four characters, assuming a dot plus a
            ' three-letter extension: "Grades.dll" gives "Grades".
            If strAppName = targetFileName Then strAppName = targetFileName.Substring(0, targetFileName.Length - 4) 'Remove the .DLL or .EXE

            msg.AppendLine(strAppName)
            msg.Append("|")
            msg.AppendLine(strVersion)
            msg.Append("|")
            msg.AppendLine(TELTANORGlobal.__TELTANORPathDataRoot & "\log\")
            msg.Append("|")
            msg.AppendLine(targetModulePath)
        Catch ex2 As Exception
        End Try
        Return msg.ToString
    End Function

    Private Shared Function getOSVersionInfo() As String
        Dim msg As New StringBuilder
        Try

            Dim os As System.OperatingSystem = Environment.OSVersion
            msg.Append(os.VersionString)

        Catch ex As Exception
        End Try
        Return msg.ToString
    End Function

    ''' <summary>
    ''' Drops every pair added by AddProgrammerDefinedInfo; later reports carry none until more are
    ''' added.
    ''' </summary>
    Public Shared Sub ClearProgrammerDefinedInfo()
        _ProgrammerDefinedInfo = New Dictionary(Of String, Object)
    End Sub

    Private Shared Sub ShowExceptionInMessageBox(ByVal msg As String)
        MsgBox(msg, MsgBoxStyle.Critical, "TELTANOR Exception Report")
    End Sub

    ''' <summary>
    ''' Sends the report first through EmailException, then writes the same plain, not URL-encoded,
    ''' text to the log and returns it. The text is empty when EmailException returned early because
    ''' another report was in progress. The log write uses _LogFilePath, which EmailException fills.
    ''' File errors are swallowed and the text is still returned.
    ''' </summary>
    Public Shared Function LogException(ByVal ex As Exception, Optional ByVal displayMessageBox As Boolean = False) As String
        Dim opStr As String = Nothing
        Try
            Dim op As String = String.Empty
            EmailException(ex, op)
            opStr = op
            If displayMessageBox Then ShowExceptionInMessageBox(op)
            Dim fs As New FileStream(_LogFilePath, FileMode.Append, FileAccess.Write)
            Dim length As Long = New FileInfo(_LogFilePath).Length
            ' The size is checked before writing: a file at or above the limit is reopened with
            ' Create, which empties it, so the new entry starts a fresh log.
            If length >= _MaxFileSize Then
                'Clear the file to keep it from getting too big.
                Try
                    fs.Close()
                    fs = New FileStream(_LogFilePath, FileMode.Create, FileAccess.Write)
                Catch exc As Exception
                End Try
            End If
            ' Each entry is the report text, a row of 50 asterisks, then a blank line.
            Dim sw As New StreamWriter(fs)
            sw.WriteLine(op)
            sw.WriteLine(New String("*", 50))
            sw.WriteLine()
            sw.Close()
            fs.Close()
        Catch exc As Exception
        End Try
        Return opStr
    End Function

    Public Shared Function EmailException(ByVal ex As Exception) As Boolean
        Dim opInfo As String = String.Empty
        Return EmailException(ex:=ex, opInfo:=opInfo)
    End Function

    ''' <summary>
    ''' opInfo receives the plain report before URL encoding, so callers can show or log it. The
    ''' result is True only for a 200 OK response; any failure, a timeout included, leaves it False.
    ''' </summary>
    Public Shared Function EmailException(ByVal ex As Exception, ByRef opInfo As String) As Boolean
        ' Re-entrancy guard: a report raised while another is being built or sent returns False at
        ' once, sends nothing and leaves opInfo unchanged. The flag is cleared after the Try
        ' block, so a failure in any step still releases it. The lock lets one thread at a time
        ' test and take it.
        SyncLock _IsBusyLock
            If _IsBusy Then Return False
            _IsBusy = True
        End SyncLock
        Dim result As Boolean = False
        Try
            Dim qex As TELTANORException = TELTANORException.FromException(ex)
            With qex
                .UniqueID = .UniqueID & "|" & GenerateUniqueID()
            End With
            If _LogFilePath Is Nothing Then
                _LogFilePath = GetLogFilePath()
            End If
            Dim msg As New StringBuilder

            msg.AppendLine(GetExceptionDetail(ex))
            Dim reportMsg As String = msg.ToString
            opInfo = reportMsg
            ' If encoding fails, Nothing is returned; it concatenates as empty, so just the bare
            ' URL is requested.
            reportMsg = URLEncodeMessage(reportMsg)
            ' The encoded report is appended straight after the trailing "|" of the request URL,
            ' so the whole report travels in the query string of a GET request, over HTTPS.
            Dim reqMsg As String = _REQUESTURL & reportMsg
            Dim actCHARMAX As Integer
            'current is IE mid 60010 empty firefox 65519 Characters

            'field controlling the size 
            actCHARMAX = 15000
            ' The limit applies to the whole URL, prefix included, so the report text gets
            ' slightly fewer than 15000 characters.
            If reqMsg.Length > actCHARMAX Then reqMsg = reqMsg.Substring(0, actCHARMAX)
            Dim req As HttpWebRequest = WebRequest.Create(reqMsg)
            ' A non-success status makes GetResponse throw, which lands in the Catch, where that
            ' response is closed, and leaves the result False.
            Dim res As HttpWebResponse = req.GetResponse
            If res.StatusCode = HttpStatusCode.OK Then
                result = True
            End If
            res.Close()
        Catch ex_web As WebException When ex_web.Response IsNot Nothing
            ex_web.Response.Close()
        Catch ex_access As Exception
        End Try
        _IsBusy = False
        Return result
    End Function


    ''' <summary>
    ''' A key that is already present is ignored and keeps its first value. Pass
    ''' ClearPreviousInformation to wipe all pairs before this one is added. The value's ToString
    ''' text is what appears in each report.
    ''' </summary>
    Public Shared Sub AddProgrammerDefinedInfo(ByVal key As String, ByVal info As Object, Optional ByVal ClearPreviousInformation As Boolean = False)
        If ClearPreviousInformation Then
            ClearProgrammerDefinedInfo()
        End If
        If _ProgrammerDefinedInfo.ContainsKey(key) Then Return
        _ProgrammerDefinedInfo.Add(key, info)
    End Sub
    Private Shared Function GetLogFilePath() As String
        Return TELTANORGlobal.TELTANORPathDataQCCUser & "\temp\Exceptions.log"
    End Function

    Private Shared Sub GetWindowsInfo()
        ' Both values are read fresh for each report; the name is the first field of the text
        ' GetExceptionDetail builds.
        _WindowsUserName = System.Security.Principal.WindowsIdentity.GetCurrent.Name
        ' Mono has no Windows security ID for the user (NotImplementedException); the report
        ' goes on without it.
        Try
            _WindowsCurrUserInfo = System.Security.Principal.WindowsIdentity.GetCurrent.User.ToString
        Catch ex As NotImplementedException
        End Try
    End Sub

    ''' <summary>
    ''' Produces user name|UserDiNo|server type|port|time, for example "user|12|QDBI|5000|14:3:9";
    ''' the time parts are not zero-padded. Any ServerDataType other than "MPE" is reported as
    ''' "QDBI". Returns Nothing if reading any TELTANORClass value throws.
    ''' </summary>
    Private Shared Function GenerateUniqueID() As String
        Dim uniqueIDStr As String = Nothing
        Try
            Dim sType As String = IIf(TELTANORClass.ServerDataType = "MPE", "MPE", "QDBI")
            uniqueIDStr = Trim(TELTANORClass.UserName) & "|" &
                TELTANORClass.UserDiNo & "|" &
                sType & "|" &
                TELTANORClass.Port & "|" &
                Now.Hour.ToString & ":" &
                Now.Minute.ToString & ":" &
                Now.Second.ToString
        Catch ex As Exception
        End Try
        Return uniqueIDStr
    End Function

#Region "CODER"
    ''' <summary>
    ''' HttpUtility.UrlEncode turns spaces into "+" and escapes "|", CR and LF as %XX, so the
    ''' multi-line report fits into one query string. Returns Nothing on failure.
    ''' </summary>
    Private Shared Function URLEncodeMessage(ByVal msg As String) As String
        Dim encodedMsg As String = Nothing
        Try
            encodedMsg = UrlEncode(msg)
        Catch ex As Exception
            encodedMsg = Nothing
        End Try
        Return encodedMsg
    End Function

    ''' <summary>
    ''' Reverses URLEncodeMessage and returns Nothing on failure.
    ''' </summary>
    Private Shared Function URLDecodeMessage(ByVal urlMsg As String) As String
        Dim decodedMsg As String = Nothing
        Try
            decodedMsg = UrlDecode(urlMsg)
        Catch ex As Exception
            decodedMsg = Nothing
        End Try
        Return decodedMsg
    End Function
#End Region

    ''' <summary>
    ''' A serializable snapshot of an exception's source, time, method, message and stack trace;
    ''' GenerateLogEntry turns it into one pipe-separated line.
    ''' </summary>
    <Serializable()> Public Class TELTANORException
        Private _UniqueID As String
        Private _DateOfException As Date
        Private _OriginatingClass As String
        Private _OriginatingMethod As String
        Private _ExceptionMessage As String
        Private _TraceMsg As String
        Private _STrace As StackTrace
        Private Shared _InstanceCount As Integer

        Public Sub New(ByVal pUniqueID As String)
            _UniqueID = pUniqueID
        End Sub

        Public Property TraceMsg() As String
            Get
                Return _TraceMsg
            End Get
            Set(ByVal Value As String)
                _TraceMsg = Value
            End Set
        End Property

        Public Property UniqueID() As String
            Get
                Return _UniqueID
            End Get
            Set(ByVal Value As String)
                _UniqueID = Value
            End Set
        End Property

        ''' <summary>
        ''' Copies the exception's details into a new snapshot stamped with the local time of this
        ''' call. The ID starts as ex.Source, and callers append the user/time ID. For Nothing,
        ''' reading ex.Source throws, the Catch swallows it, and an empty snapshot comes back.
        ''' </summary>
        Public Shared Function FromException(ByVal ex As Exception) As TELTANORException
            Dim qssex As New TELTANORException(Nothing)
            Try
                With qssex
                    ._UniqueID = ex.Source
                    qssex._DateOfException = System.DateTime.Now
                    qssex._OriginatingClass = getExceptionSource(ex)

                    If Not ex.TargetSite Is Nothing Then
                        qssex._OriginatingMethod = ex.TargetSite.ToString
                    End If

                    qssex._TraceMsg = ex.StackTrace
                    qssex._STrace = New StackTrace(ex)
                    qssex._ExceptionMessage = ex.Message

                End With
            Catch exc As Exception
            End Try

            Return qssex
        End Function

        ''' <summary>
        ''' Starts from the application's friendly name, or ex.Source when that is blank. It then
        ''' appends "&lt;-" plus the Source of each inner exception, outermost first, and replaces
        ''' spaces with underscores. Friendly name "Grade Book" with one inner source "mscorlib"
        ''' gives "Grade_Book&lt;-mscorlib".
        ''' </summary>
        Private Shared Function getExceptionSource(ByVal exc As Exception) As String
            Dim excSource As String = TELTANORGlobal.ApplicationFriendlyName
            Try
                If String.IsNullOrEmpty(Trim(excSource)) Then excSource = exc.Source
                Dim exp As Exception = exc.InnerException
                Do While (exp IsNot Nothing)
                    excSource &= "<-" & exp.Source
                    exp = exp.InnerException
                Loop
                If Not String.IsNullOrEmpty(excSource) Then
                    excSource = excSource.Replace(" "c, "_"c)
                End If
            Catch ex As Exception
            End Try
            Return excSource
        End Function

        ''' <summary>
        ''' Eight fields, each followed by "|": ID, date in the current culture's format,
        ''' originating source, method, $Version and $ClientID from package.txt, message and stack
        ''' trace. Each call reads the package file twice. Returns Nothing for a Nothing snapshot.
        ''' </summary>
        Public Shared Function GenerateLogEntry(ByVal teltanorEx As TELTANORException) As String
            Dim entryMsg As New StringBuilder
            If teltanorEx Is Nothing Then Return Nothing
            Try
                With entryMsg
                    .Append(teltanorEx._UniqueID & "|")
                    .Append(teltanorEx._DateOfException.ToString & "|")
                    .Append(teltanorEx._OriginatingClass & "|")
                    .Append(teltanorEx._OriginatingMethod & "|")
                    .Append(GetFieldFromPackage("$Version") & "|")
                    .Append(GetFieldFromPackage("$ClientID") & "|")
                    .Append(teltanorEx._ExceptionMessage & "|")
                    .Append(teltanorEx.TraceMsg & "|")
                End With
            Catch ex As Exception
            End Try
            Return entryMsg.ToString
        End Function
    End Class

#Region "FullstackHandlers"
    ''' <summary>
    ''' The signature fits AppDomain.UnhandledException. The report is sent and logged before any
    ''' prompt, so it is recorded whatever the user answers. Closing runs the terminator before
    ''' CloseDown. Errors inside the handler itself are swallowed.
    ''' </summary>
    Public Shared Sub TELTANORUnhandledApplicationExceptionHandler(ByVal sender As Object, ByVal e As UnhandledExceptionEventArgs)
        Try
            Dim appEx As Exception = e.ExceptionObject
            Dim logMsg As String = LogException(appEx, False)
            ' logMsg is the plain report text; it is empty if another report was in progress.
            If MsgBox("An Application exception occurred. It was reported to TELTANOR. " & vbCrLf & " Would you like to view the exception information?", CType(MsgBoxStyle.Critical + MsgBoxStyle.YesNo, MsgBoxStyle), "TELTANOR Exception Manager") = MsgBoxResult.Yes Then
                Dim pmsg As String = "Exception Information:" & vbCrLf & vbCrLf & logMsg & vbCrLf
                MsgBox(pmsg, MsgBoxStyle.Information, "TELTANOR Exception Report")
            End If
            If MsgBox("Would you like to close the program? (Recommended)", CType(MsgBoxStyle.Question + MsgBoxStyle.YesNo, MsgBoxStyle), "TELTANOR Exception Manager") = MsgBoxResult.Yes Then
                TELTANORGlobal.__ClientTerminator.TerminateApplication(sender, "Terminating due to Unhandled Application Exception")
                TELTANORStartup.CloseDown()
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same flow as the unhandled-exception handler, but with a thread-exception message, for the
    ''' Application.ThreadException signature.
    ''' </summary>
    Public Shared Sub TELTANORThreadExceptionHandler(ByVal sender As Object, ByVal e As ThreadExceptionEventArgs)
        Try
            Dim appEx As Exception = e.Exception
            Dim logMsg As String = LogException(appEx, False)
            If MsgBox("A Thread exception occurred. It was reported to TELTANOR. " & vbCrLf & " Would you like to view the exception information?", CType(MsgBoxStyle.Critical + MsgBoxStyle.YesNo, MsgBoxStyle), "TELTANOR Exception Manager") = MsgBoxResult.Yes Then
                Dim pmsg As String = "Exception Information:" & vbCrLf & vbCrLf & logMsg & vbCrLf
                MsgBox(pmsg, MsgBoxStyle.Information, "TELTANOR Exception Report")
            End If
            If MsgBox("Would you like to close the program? (Recommended)", CType(MsgBoxStyle.Question + MsgBoxStyle.YesNo, MsgBoxStyle), "TELTANOR Exception Manager") = MsgBoxResult.Yes Then
                TELTANORGlobal.__ClientTerminator.TerminateApplication(sender, "Terminating due to Unhandled Thread Exception")
                TELTANORStartup.CloseDown()
            End If
        Catch ex As Exception
        End Try
    End Sub
#End Region

End Class
