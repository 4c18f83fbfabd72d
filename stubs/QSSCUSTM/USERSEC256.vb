Namespace QSSCUSTM
    ''' <summary>
    ''' Stand-in for the user security record of the custom library (COM, not to be had here): the
    ''' program's name and its security flags, 256 characters in all.
    ''' </summary>
    Public Class USERSEC256
        Public Program As String = ""
        Public Data As String = ""

        ''' <summary>
        ''' The record as the server of the given data type stores it: the program in 8 characters,
        ''' then the flags; both server types share that layout.
        ''' </summary>
        Public Function AsString(ByVal DataFormatString As String) As String
            Return (Program.PadRight(8).Substring(0, 8) & Data).PadRight(256).Substring(0, 256)
        End Function
    End Class
End Namespace
