''' <summary>
''' Static wrapper over one shared COM lookup object. Every member acts on that single instance,
''' so all callers share its state and results.
''' </summary>
Public NotInheritable Class GLLookupWrapper
	Implements IDisposable

	Private Shared _disposedValue As Boolean = False        ' To detect redundant calls

	Friend Shared WithEvents _GLAccountLookup As QSSGLAccountLookup.QSSGLAcctLookup

	' Returns currently Selected Account for Single Lookup
	Public Shared ReadOnly Property AccountReturned As String
		Get
			Return _GLAccountLookup.strAccountReturned
		End Get
	End Property

	' Variable when set, does NOT display the Account return dialog when looking up an account
	Public Shared ReadOnly Property DontReturnAcct As Boolean
		Get
			Return _GLAccountLookup.booDontReturnAcct
		End Get
	End Property

	' Returns Data path selected by User
	Public Shared ReadOnly Property DATAName As String
		Get
			Return _GLAccountLookup.strDATAName
		End Get
	End Property

	Public Shared ReadOnly Property FormatAccount As Boolean
		Get
			Return _GLAccountLookup.booFormatAccount
		End Get
	End Property

	Public Shared ReadOnly Property GLServerPort As String
		Get
			Return _GLAccountLookup.strGLServerPort
		End Get
	End Property

	' MaxAcctsReturned  is a parameter determining the maximum number of Accounts that the GL Account Lookup User Interface will return to the calling system (when doing a Multi-Account Lookup)
	Public Shared ReadOnly Property MaxAcctsReturned As Integer
		Get
			Return _GLAccountLookup.lngMaxAcctsReturned
		End Get
	End Property

	' Set to True when Calling a Multi-Account Lookup and Returning a collection containing selected Accts
	Public Shared ReadOnly Property MultiLookup As Boolean
		Get
			Return _GLAccountLookup.booMultilookup
		End Get
	End Property

	' Populated when Making a Multiple Account Selection - COLLECTION of MultiAcct_Rec_Type
	Public Shared Property MultiAccts As VBA.Collection
		Get
			' Accessed late-bound through Object, so this member is resolved at run time
			' rather than checked at compile time.
			Return CObj(_GLAccountLookup).colMultiAccts
		End Get
		Set(ByVal value As VBA.Collection)
			CObj(_GLAccountLookup).colMultiAccts = value
		End Set
	End Property

	' Returns User's SessionID
	Public Shared ReadOnly Property SessionID As String
		Get
			Return _GLAccountLookup.strSessionID
		End Get
	End Property

	' Returns User's DI selected  at login
	Public Shared ReadOnly Property UserDI As String
		Get
			Return _GLAccountLookup.strUserDI
		End Get
	End Property

	' Returns User's Site selected  at login
	Public Shared ReadOnly Property UserSite As String
		Get
			Return _GLAccountLookup.strUserSite
		End Get
	End Property

	' Returns User's Year selected  at login
	Public Shared ReadOnly Property UserYR As String
		Get
			Return _GLAccountLookup.strUserYR
		End Get
	End Property

	Public Delegate Sub ReturnAccountEventHandler(ByVal strAccountString As String)

	Public Shared Event ReturnAccount As ReturnAccountEventHandler

	' Close the AccountLookup DLL
	Public Shared Sub CloseLookup()
		_GLAccountLookup.CloseLookup()
	End Sub

	' Initialize the GL Account Lookup Object
	Public Shared Function InitLookup() As Integer
		Return _GLAccountLookup.InitLookup()
	End Function

	' Displays the GL Account Maintenance User Interface Form to the User.
	Public Shared Sub ShowAcctMaint(Optional ByVal acctStructure As String = Nothing)
		_GLAccountLookup.ShowAcctMaint(acctStructure)
	End Sub

	' Engages the Account Lookup Dialog to Display GL Accts to User
	Public Shared Sub ShowLookUp(Optional ByVal acctStructure As String = Nothing)
		_GLAccountLookup.ShowLookUp(acctStructure)
	End Sub

	' Engages Account Activity to Display GL Activity to User for a Given Account
	Public Shared Sub ShowAcctActivity(ByVal WildCard As Boolean, ByVal acctStructure As String)
		_GLAccountLookup.ShowAcctActivity(WildCard, acctStructure)
	End Sub

	Private Sub New()
	End Sub

	''' <summary>
	''' Tries four ways in turn to get the COM object: ProgID with Activator, a running
	''' instance, CreateObject, then New. Each failure is swallowed so the next can run, and the
	''' first success returns. If all fail, the exception escapes the shared constructor and
	''' surfaces as TypeInitializationException, which leaves the class unusable for the rest of
	''' the process.
	''' </summary>
	Shared Sub New()
		Dim lookupType As Type
		Try
			lookupType = Type.GetTypeFromProgID(
							 "QSSGLAccountLookup.QSSGLAcctLookup")
			_GLAccountLookup = Activator.CreateInstance(lookupType)
		Catch ex As Exception
		End Try
		Try
			If _GLAccountLookup Is Nothing Then
				' With the path omitted, GetObject attaches to an instance that is already
				' running instead of starting one.
				_GLAccountLookup = TryCast(GetObject(,
				"QSSGLAccountLookup.QSSGLAcctLookup"), QSSGLAccountLookup.QSSGLAcctLookup)
			Else
				Return
			End If
		Catch ex As Exception
		End Try
		Try
			If _GLAccountLookup Is Nothing Then
				Dim RetObj As Object = CreateObject( _
									 "QSSGLAccountLookup.QSSGLAcctLookup")
				If RetObj IsNot Nothing Then
					_GLAccountLookup = TryCast(RetObj, QSSGLAccountLookup.QSSGLAcctLookup)
				End If
			Else
				Return
			End If
		Catch ex As Exception
		End Try
		If _GLAccountLookup Is Nothing Then
			Try
				_GLAccountLookup = New QSSGLAccountLookup.QSSGLAcctLookup
			Catch ex As Exception
			End Try
		Else
			Return
		End If
		If _GLAccountLookup Is Nothing Then
			Throw New ApplicationException _
			 ("QuadaTia failed to initialize GL Account Lookup")
		End If
	End Sub

	#Region " IDisposable Support "
	' This code added by Visual Basic to correctly implement the disposable pattern.

	Public Shared Overloads Sub Dispose(ByVal disposing As Boolean)
		If Not _disposedValue Then
			If disposing Then
			End If

			' Clears the only shared reference. Every later member call then dereferences
			' Nothing, and the shared constructor does not run again to recreate it.
			_GLAccountLookup = Nothing
		End If
		_disposedValue = True
	End Sub

	Public Overloads Sub Dispose() _
				Implements IDisposable.Dispose
		Dispose(True)
		GC.SuppressFinalize(Me)
	End Sub

	''' <summary>
	''' Passes the COM ReturnAccount event on to subscribers of the shared event. They receive
	''' the string ByVal, so any change they make is not passed back to the COM side.
	''' </summary>
	Private Shared Sub _GLAccountLookup_ReturnAccount(ByRef strAccountString As String) _
		Handles _GLAccountLookup.ReturnAccount
		RaiseEvent ReturnAccount(strAccountString)
	End Sub

	#End Region
   End Class
