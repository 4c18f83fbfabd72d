' Keeps security flags as shared, process-wide state: LoadUserSec splits a string of at least
' seven characters into one-character flags and keeps the whole string, which ToString returns.
Namespace UserSecurity
	Public Class ARS021
		Public Shared Property access_flag() As String = "N"
		Public Shared Property dist_flag() As String = "0"
		Public Shared Property add_flag() As String = "Y"
		Public Shared Property inspect_flag() As String = "Y"
		Public Shared Property change_flag() As String = "Y"
		Public Shared Property delete_flag() As String = "Y"
		''' <summary>
		''' The default matches the separate flag defaults, with a space at index 2.
		''' </summary>
		Public Shared Property all_data() As String = "N0 YYYY"

		''' <summary>
		''' Needs at least seven characters. A shorter string or Nothing throws ArgumentException and
		''' changes no flag and not all_data.
		''' </summary>
		Public Shared Sub LoadUserSec(ByVal strValues As String)
			If Len(strValues) < 7 Then Throw New ArgumentException("The security string needs 7 characters.", NameOf(strValues))
			Try
				access_flag = strValues.Substring(0, 1)
				dist_flag = strValues.Substring(1, 1)
				' Index 2 is skipped, so that character lands only in all_data.
				add_flag = strValues.Substring(3, 1)
				inspect_flag = strValues.Substring(4, 1)
				change_flag = strValues.Substring(5, 1)
				delete_flag = strValues.Substring(6, 1)
			Catch ex As Exception
			Finally
				all_data = strValues
			End Try
		End Sub

		Public Shared Shadows Function ToString() As String
			Return all_data
		End Function
	End Class
End Namespace
