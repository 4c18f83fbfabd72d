''' <summary>
''' Small routines that the library's files share.
''' </summary>
Public Module CoreRoutines
    ''' <summary>
    ''' Pads with spaces or cuts str to exactly length characters: padded on the right when
    ''' padRight is True, else on the left. Nothing counts as empty.
    ''' </summary>
    Public Function MakeStringProperLength(ByVal str As String, ByVal length As Integer, ByVal padRight As Boolean) As String
        str = If(str, "")
        If str.Length >= length Then Return str.Substring(0, length)
        Return If(padRight, str.PadRight(length), str.PadLeft(length))
    End Function

    ''' <summary>
    ''' True when the program runs on its own, not under a debugger.
    ''' </summary>
    Public Function IsRunMode() As Boolean
        Return Not Debugger.IsAttached
    End Function

    Public Function GetCurrentProcessId() As Integer
        Return Process.GetCurrentProcess.Id
    End Function
End Module

Public Module CoreUtils
    ''' <summary>
    ''' True for Nothing, an empty string or one of spaces alone.
    ''' </summary>
    Public Function BlankStringValue(ByVal value As String) As Boolean
        Return Trim(value) = ""
    End Function
End Module
