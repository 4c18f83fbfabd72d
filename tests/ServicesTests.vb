''' <summary>
''' Tests the library's services once a program has started: the GL account lookup wrapper,
''' exception reporting and logging, the unhandled-exception handlers, and mail sending. Inheriting
''' StartedTests means each test runs against a freshly started session and is closed down
''' afterwards, so shared state such as the session user and lookup settings starts the same every
''' time. The shared helpers Raised and ReportServerCertificate supply an exception that has really
''' been thrown and a certificate for the HTTPS report endpoint. The exception test depends on files
''' it writes under Caller.DataRoot before it calls the manager.
''' </summary>
Public Class ServicesTests
    Inherits StartedTests

    <Fact>
    Public Sub GLLookupReturnsTheAccountToTheCaller()
        ' got stays Nothing unless ReturnAccount fires, and the check after the "99" lookup relies
        ' on that.
        Dim got As String = Nothing
        AddHandler GLLookupWrapper.ReturnAccount, Sub(a As String) got = a
        ' InitLookup returns 0 here, after which the wrapper's session fields hold the values of
        ' the started session.
        Assert.Equal(0, GLLookupWrapper.InitLookup())
        Assert.Equal({"A1B2C3", "12", "005", "24", "30200", "GLDATA"},
                     {GLLookupWrapper.SessionID, GLLookupWrapper.UserDI, GLLookupWrapper.UserSite, GLLookupWrapper.UserYR, GLLookupWrapper.GLServerPort, GLLookupWrapper.DATAName})
        Assert.True(GLLookupWrapper.FormatAccount)
        Assert.Equal(2, GLLookupWrapper.MaxAcctsReturned)

        ' A partial account is completed by the lookup. The event argument and AccountReturned
        ' carry the same full account, and MultiLookup stays False.
        GLLookupWrapper.ShowLookUp("10-1000")
        Assert.Equal("10-1000-100", got)
        Assert.Equal("10-1000-100", GLLookupWrapper.AccountReturned)
        Assert.False(GLLookupWrapper.MultiLookup)

        ' With a MultiAccts collection assigned, a pattern with ? wildcards switches to multi
        ' lookup and fills the collection with both matches.
        GLLookupWrapper.MultiAccts = New VBA.Collection
        GLLookupWrapper.ShowLookUp("1?-?000-1")
        Assert.True(GLLookupWrapper.MultiLookup)
        Assert.Equal({"10-1000-100", "10-2000-100"}, GLLookupWrapper.MultiAccts.Cast(Of String))

        ' got is reset so the next assertion proves that no event fired for a key with no match.
        ' AccountReturned is emptied rather than keeping the previous account.
        got = Nothing
        GLLookupWrapper.ShowLookUp("99")
        Assert.Null(got)
        Assert.Equal("", GLLookupWrapper.AccountReturned)

        ' Shown is a shared record of what the lookup form did, so it is cleared to compare only
        ' the calls below. The expected list shows that the False activity call records no
        ' accounts.
        QSSGLAccountLookup.QSSGLAcctLookup.Shown.Clear()
        GLLookupWrapper.ShowAcctMaint("10-2000")
        GLLookupWrapper.ShowAcctActivity(True, "10-1000")
        GLLookupWrapper.ShowAcctActivity(False, "10-1000")
        GLLookupWrapper.CloseLookup()
        Assert.Equal({"Maintenance: 10-2000-100", "Activity: 10-1000-100,10-1000-200", "Activity: ", "Closed"}, QSSGLAccountLookup.QSSGLAcctLookup.Shown)
    End Sub

    ''' <summary>
    ''' Throwing and catching gives the exception a stack trace, which a newly constructed exception
    ''' would not have.
    ''' </summary>
    Private Shared Function Raised() As Exception
        Try
            Throw New InvalidOperationException("Ledger closed")
        Catch ex As Exception
            Return ex
        End Try
    End Function

    ''' <summary>
    ''' A self-signed certificate for the report server's name, made by openssl in a form that
    ''' Mono reads.
    ''' </summary>
    Private Shared Function ReportServerCertificate() As Security.Cryptography.X509Certificates.X509Certificate2
        Dim folder = Path.Combine(Caller.DataRoot, "cert")
        Directory.CreateDirectory(folder)
        Dim key = Path.Combine(folder, "report.key"), crt = Path.Combine(folder, "report.crt"), pfx = Path.Combine(folder, "report.pfx")
        ' The steps run in order: an RSA key, then a one-day self-signed certificate for the
        ' report host, then a PKCS#12 bundle with password x that is loaded below.
        PrintingTests.Run("openssl", "genpkey -quiet -algorithm RSA -out """ & key & """")
        PrintingTests.Run("openssl", "req -x509 -days 1 -subj /CN=www.teltanor.example -key """ & key & """ -out """ & crt & """")
        PrintingTests.Run("openssl", "pkcs12 -export -passout pass:x -keypbe PBE-SHA1-3DES -certpbe PBE-SHA1-3DES -macalg sha1 -inkey """ & key & """ -in """ & crt & """ -out """ & pfx & """")
        Return New Security.Cryptography.X509Certificates.X509Certificate2(pfx, "x")
    End Function

    <Fact>
    Public Sub ExceptionReportIsLoggedAndPosted()
        ' The user's temp folder must exist because the log is written to Exceptions.log there.
        ' package.txt holds each $ key followed by its value lines.
        Directory.CreateDirectory(Path.Combine(Caller.DataRoot, "QCCUser", "JSMITH", "temp"))
        Directory.CreateDirectory(Path.Combine(Caller.DataRoot, "Updates"))
        File.WriteAllLines(Path.Combine(Caller.DataRoot, "Updates", "package.txt"), {"$Version", "5.2.1", "$ClientID", "ACME", "$End"})
        TELTANORExceptionManager.AddProgrammerDefinedInfo("Screen", "GL010", True)
        Dim ex = Raised()
        Dim report As String
        ' The report goes over HTTPS; this process trusts the stand-in's own certificate.
        Dim certificate = ReportServerCertificate()
        ' The callback accepts a chain with no errors, or the certificate whose hash matches the
        ' generated one. It is reset after the server is disposed.
        Net.ServicePointManager.ServerCertificateValidationCallback = Function(s, c, chain, errors) errors = Net.Security.SslPolicyErrors.None OrElse c.GetCertHashString = certificate.GetCertHashString
        Using server As New ErrorPost.ErrorPostServer(18089, certificate)
            report = TELTANORExceptionManager.LogException(ex)
            ' LogException makes two requests: a CONNECT tunnel to port 443, then a GET carrying
            ' the report text.
            Assert.True(Caller.PumpUntil(Function() server.Received.Count = 2))
            Assert.Equal("CONNECT www.teltanor.example:443 HTTP/1.1", server.Received.ElementAt(0))
            Assert.StartsWith("GET /cgi-bin/errorpost.cgi?Exception Report|", server.Received.ElementAt(1))
            Assert.Contains("Ledger closed", server.Received.ElementAt(1))
            ' Each report lets go of its connection, so later ones go out too.
            Assert.Equal({True, True, True}, Enumerable.Range(1, 3).Select(Function(i) TELTANORExceptionManager.EmailException(ex)).ToArray)
            ' Two requests from LogException plus two from each of the three EmailException calls
            ' gives 8.
            Assert.Equal(8, server.Received.Count)
        End Using
        Net.ServicePointManager.ServerCertificateValidationCallback = Nothing
        ' The report holds session fields, the version and client ID from package.txt, the
        ' message, and the programmer-defined "Screen" entry.
        For Each part In {"|JSMITH|12|QDBI|30100|", "|5.2.1|ACME|Ledger closed|", "Screen = GL010", "V2" & Environment.NewLine & "|24|"}
            Assert.Contains(part, report)
        Next
        Assert.Contains(report, File.ReadAllText(Path.Combine(Caller.DataRoot, "QCCUser", "JSMITH", "temp", "Exceptions.log")))
        ' Once the server has been disposed, EmailException returns False.
        Assert.False(TELTANORExceptionManager.EmailException(ex))

        Dim entry = TELTANORExceptionManager.TELTANORException.GenerateLogEntry(TELTANORExceptionManager.TELTANORException.FromException(ex))
        Assert.Contains("|5.2.1|ACME|Ledger closed|", entry)
        ' Without package.txt, the version and client fields in the entry become empty.
        File.Delete(Path.Combine(Caller.DataRoot, "Updates", "package.txt"))
        Assert.Contains("||Ledger closed|", TELTANORExceptionManager.TELTANORException.GenerateLogEntry(TELTANORExceptionManager.TELTANORException.FromException(ex)))
        ' When the file is missing, GetFieldFromPackage gives Nothing while the old form gives
        ' "Unknown".
        Assert.Null(TELTANORExceptionManager.GetFieldFromPackage("$Version"))
        Assert.Equal("Unknown", TELTANORExceptionManager.GetFieldFromPackageOld("$Version"))
        ' The old form reads C:\TELTANOR, which Mono's IOMAP finds under the current folder.
        Dim oldRoot = Path.Combine(Environment.CurrentDirectory, "C:")
        Try
            Directory.CreateDirectory(Path.Combine(oldRoot, "TELTANOR", "Updates"))
            ' The value lines after a key are joined with CRLF up to the next $ key, and the blank
            ' line is dropped. Keys match regardless of case.
            File.WriteAllText(Path.Combine(oldRoot, "TELTANOR", "Updates", "package.txt"), "$Version" & vbCrLf & "5.2.1" & vbCrLf & vbCrLf & "6.0" & vbCrLf & "$ClientID" & vbCrLf & "ACME")
            Assert.Equal("5.2.1" & vbCrLf & "6.0", TELTANORExceptionManager.GetFieldFromPackageOld("$VERSION"))
            Assert.Equal("ACME", TELTANORExceptionManager.GetFieldFromPackage(Path.Combine(oldRoot, "TELTANOR", "Updates", "package.txt"), "$clientid"))
        Finally
            Directory.Delete(oldRoot, True)
        End Try
        ' RemoveCRLF strips CR and LF wherever they occur, not only at the ends.
        Assert.Equal("ab", TELTANORExceptionManager.RemoveCRLF(vbCrLf & "a" & vbCr & "b" & vbLf))
    End Sub

    <Fact>
    Public Sub UnhandledExceptionClosesTheProgramWhenTheUserSaysYes()
        ' Answering runs the handler, answers the boxes in order with "Yes" then "OK", and returns
        ' their texts. Answering Yes terminates the program and clears the session user.
        Dim boxes = Caller.Answering(Sub() TELTANORExceptionManager.TELTANORUnhandledApplicationExceptionHandler(Me, New UnhandledExceptionEventArgs(Raised(), False)), "Yes", "OK")
        Assert.Equal(3, boxes.Count)
        Assert.Contains("Ledger closed", boxes(1))
        Assert.True(_caller.Has("Terminate Terminating due to Unhandled Application Exception"))
        Assert.Null(TELTANORClass.UserName)

        ' The program is started again because the first handler terminated it. Answering No to
        ' the thread handler shows two boxes and keeps the program and session running.
        Dim c = Caller.Start()
        boxes = Caller.Answering(Sub() TELTANORExceptionManager.TELTANORThreadExceptionHandler(Me, New Threading.ThreadExceptionEventArgs(Raised())), "No")
        Assert.Equal(2, boxes.Count)
        Assert.False(c.Has("Terminate"))
        Assert.Equal("JSMITH", TELTANORClass.UserName)
    End Sub

    <Fact>
    Public Sub MailIsSentWithWhatWasGiven()
        ' SendMail returns True, and the single captured message carries the given sender,
        ' recipient, subject and body.
        Using server As New Smtp.SmtpServer(25)
            Assert.True(TELTANORMailManager.SendMail("clerk@district.example", "auditor@district.example", "Ledger closed", "The ledger is closed."))
            For Each part In {"From: clerk@district.example", "To: auditor@district.example", "Subject: Ledger closed", "The ledger is closed."}
                Assert.Contains(part, server.Messages.Single)
            Next
            ' A recipient that is not an address makes SendMail return False.
            Assert.False(TELTANORMailManager.SendMail("clerk@district.example", "not an address", "s", "b"))
        End Using
        ' IsBusy is False after the server is disposed, so no send is left pending.
        Assert.False(TELTANORMailManager.IsBusy)
    End Sub
End Class
