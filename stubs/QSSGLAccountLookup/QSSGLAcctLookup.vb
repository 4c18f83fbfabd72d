Namespace QSSGLAccountLookup
    ''' <summary>
    ''' Stand-in for the Control Center's GL account lookup (COM with its own windows, not to be
    ''' had here). It holds the accounts of QSSXDS.session.txt (glaccount=account|description) and
    ''' takes the session's values from the Control Center stand-in. It shows no window: a lookup
    ''' picks the first account that matches the account structure (a pattern, as VB's Like reads
    ''' it, with * added), and what the maintenance and activity windows would show is kept in
    ''' Shown.
    ''' </summary>
    Public Class QSSGLAcctLookup
        Public Shared ReadOnly Shown As New List(Of String)

        Public Event ReturnAccount(ByRef strAccountString As String)

        Public strAccountReturned As String = ""
        Public booDontReturnAcct As Boolean
        Public strDATAName As String = ""
        Public booFormatAccount As Boolean
        Public strGLServerPort As String = ""
        Public lngMaxAcctsReturned As Integer = 50
        Public booMultilookup As Boolean
        ''' <summary>
        ''' Handed a collection, a lookup adds every match to it, up to lngMaxAcctsReturned.
        ''' </summary>
        Public colMultiAccts As VBA.Collection
        Public strSessionID As String = ""
        Public strUserDI As String = ""
        Public strUserSite As String = ""
        Public strUserYR As String = ""

        Private _accounts As String()()

        ''' <summary>
        ''' Reads the accounts and the session's values; 0 when the lookup is ready.
        ''' </summary>
        Public Function InitLookup() As Integer
            Dim lists = QSSXDS.LoadFields(Me, QSSXDS.ReadEntries("QSSXDS.session.txt"))
            _accounts = QSSXDS.Rows(lists, "glaccount").ToArray
            Dim session As New QSSXDS.XDSMessage
            strSessionID = session.strSessID
            strUserDI = session.strUserDiNo
            strUserSite = session.strUserSite
            strUserYR = session.strUserYear
            strGLServerPort = session.GetServerPortFromModuleName("FIN", "GL", "")
            Return 0
        End Function

        Public Sub ShowLookUp(Optional ByVal acctStructure As String = Nothing)
            Dim found = Matches(acctStructure)
            strAccountReturned = If(found.FirstOrDefault, "")
            booMultilookup = colMultiAccts IsNot Nothing
            If booMultilookup Then
                For Each a In found.Take(lngMaxAcctsReturned)
                    colMultiAccts.Add(a)
                Next
            End If
            If strAccountReturned <> "" Then RaiseEvent ReturnAccount(strAccountReturned)
        End Sub

        Public Sub ShowAcctMaint(Optional ByVal acctStructure As String = Nothing)
            Shown.Add("Maintenance: " & String.Join(",", Matches(acctStructure).Take(1)))
        End Sub

        Public Sub ShowAcctActivity(ByVal WildCard As Boolean, ByVal acctStructure As String)
            Shown.Add("Activity: " & String.Join(",", If(WildCard, Matches(acctStructure), Matches(acctStructure).Where(Function(a) a = acctStructure))))
        End Sub

        Public Sub CloseLookup()
            strAccountReturned = ""
            Shown.Add("Closed")
        End Sub

        Private Function Matches(ByVal acctStructure As String) As IEnumerable(Of String)
            Return _accounts.Select(Function(r) r(0)).Where(Function(a) a Like Trim(acctStructure) & "*")
        End Function
    End Class
End Namespace
