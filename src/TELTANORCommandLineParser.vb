' Parses a delimited list of name=value pairs into one shared dictionary, taken either from a
' passed string or from _TextToParse. Each piece is trimmed and split at its first equals sign by
' ProcessCmdLine, and it is added only when both parts come out. All state is Shared and nothing
' clears the dictionary, so a second parse adds to the first. A repeated name makes Dictionary.Add
' throw, which surfaces as the general parse error naming the input.
Imports System.Collections.Generic

Public Class TELTANORCommandLineParser
    Public Shared _TextToParse As String
    Public Shared _ArrayToParse() As String

    Private Shared _Dic As New Dictionary(Of String, String)
    Private Shared _Delimiter As Char = ","c
#Region "Structs"
    Private Structure CmdLineArg
        Public ArgName As String
        Public argValue As String
    End Structure


#End Region
    Public Shared Property Delimiter() As Char
        Get
            Return _Delimiter
        End Get
        Set(ByVal value As Char)
            ' Setting vbNullChar is ignored, so the previous delimiter (a comma by default) stays
            ' in use.
            If value <> vbNullChar Then
                _Delimiter = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Returns the live shared dictionary rather than a copy, so changes made by callers show up in
    ''' later lookups.
    ''' </summary>
    Public Shared ReadOnly Property GetCmdLineKeyPairs() As Dictionary(Of String, String)
        Get
            Return _Dic
        End Get
    End Property


    Public Shared Function ParseCmdLineString(ByVal CmdLineString As String) As Boolean
        Try
            ' Example: "a=1, b = 2" with the comma delimiter splits into "a=1" and " b = 2"; after
            ' trimming, ProcessCmdLine gives the pairs a/1 and b/2.
            Dim allLines = Split(CmdLineString, _Delimiter)
            Dim arg As CmdLineArg
            For Each line In allLines
                line = Trim(line)
                arg = ProcessCmdLine(line)
                If arg.ArgName IsNot Nothing AndAlso arg.argValue IsNot Nothing Then
                    _Dic.Add(arg.ArgName, arg.argValue)
                End If
            Next line
            Return True
        Catch ex As Exception
            Throw New Exception("Error parsing the command line: " & CmdLineString)
        End Try

    End Function

    Public Shared Function ParseCmdLineString() As Boolean
        Try
            ' Same steps as the other overload, but reads _TextToParse, which must be set before
            ' the call.
            Dim allLines = Split(_TextToParse, _Delimiter)
            Dim arg As CmdLineArg
            For Each line In allLines
                line = Trim(line)
                arg = ProcessCmdLine(line)
                If arg.ArgName IsNot Nothing AndAlso arg.argValue IsNot Nothing Then
                    _Dic.Add(arg.ArgName, arg.argValue)
                End If
            Next line
            Return True
        Catch ex As Exception
            Throw New Exception("Error parsing the command line: " & _TextToParse)
        End Try

    End Function


    Private Shared Function ProcessCmdLine(ByVal cmdLine As String) As CmdLineArg

        Dim index As Integer
        Dim arg As CmdLineArg

        ' IndexOf finds the first "=", so "x=a=b" gives the name x and the value "a=b"; with no
        ' "=" it returns -1.
        Try : index = cmdLine.IndexOf("=") : Catch ex As Exception : End Try
        Try
            ' With index -1, Substring throws and the empty Catch leaves both fields Nothing, so
            ' the caller skips that piece. "=5" gives the name "" and the value "5", and both are
            ' added.
            arg.ArgName = Trim(cmdLine.Substring(0, index))
            arg.argValue = Trim(cmdLine.Substring(index + 1))
        Catch ex As Exception
        End Try
        Return arg

    End Function

    ''' <summary>
    ''' This and GetCmdLineValues walk the same dictionary, so entry n of each array belongs to the
    ''' same pair if nothing changes between the calls.
    ''' </summary>
    Public Shared Function GetCmdLineNames() As String()
        Dim al As New ArrayList()
        For Each s As KeyValuePair(Of String, String) In _Dic
            If s.Key IsNot Nothing Then : al.Add(s.Key) : End If
        Next
        Return CType(al.ToArray(GetType(String)), String())
    End Function
    Public Shared Function GetCmdLineValues() As String()
        Dim al As New ArrayList()
        For Each s As KeyValuePair(Of String, String) In _Dic
            If s.Key IsNot Nothing Then : al.Add(s.Value) : End If
        Next
        Return CType(al.ToArray(GetType(String)), String())
    End Function

    ''' <summary>
    ''' Returns Nothing for an unknown name. The default comparer makes lookup case-sensitive, and a
    ''' Nothing key makes ContainsKey throw.
    ''' </summary>
    Public Shared Function GetValueForCmdLineKey(ByVal key As String) As String
        If _Dic.ContainsKey(key) Then
            Return _Dic.Item(key)
        Else
            Return Nothing
        End If
    End Function


End Class
