' Stand-in for the Windows scripting runtime (COM, not to be had here): reading a text file.
Namespace Scripting
    Public Enum IOMode
        ForReading = 1
    End Enum

    ''' <summary>
    ''' Stand-in for the scripting runtime's FileSystemObject, with what is used: opening a text
    ''' file to read.
    ''' </summary>
    Public Class FileSystemObject
        Public Function OpenTextFile(ByVal FileName As String, Optional ByVal IOMode As IOMode = IOMode.ForReading, Optional ByVal Create As Boolean = False) As TextStream
            Return New TextStream(New StreamReader(FileName))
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
