Namespace Scripting
    Public Enum IOMode
        ForReading = 1
        ForWriting = 2
        ForAppending = 8
    End Enum

    ''' <summary>
    ''' Stand-in for the Windows scripting runtime's FileSystemObject (COM, not to be had here),
    ''' with what is used: opening a text file.
    ''' </summary>
    Public Class FileSystemObject
        Public Function OpenTextFile(ByVal FileName As String, Optional ByVal IOMode As IOMode = IOMode.ForReading, Optional ByVal Create As Boolean = False) As TextStream
            If IOMode = IOMode.ForReading Then Return New TextStream(New StreamReader(FileName))
            Throw New NotSupportedException("Only reading is stood in for.")
        End Function
    End Class

    ''' <summary>
    ''' Stand-in for the scripting runtime's TextStream: a text file read line by line.
    ''' </summary>
    Public Class TextStream
        Private ReadOnly _reader As StreamReader

        Friend Sub New(ByVal reader As StreamReader)
            _reader = reader
        End Sub

        Public ReadOnly Property AtEndOfStream As Boolean
            Get
                Return _reader.EndOfStream
            End Get
        End Property

        Public Function ReadLine() As String
            Return _reader.ReadLine()
        End Function

        Public Sub Close()
            _reader.Close()
        End Sub
    End Class
End Namespace
