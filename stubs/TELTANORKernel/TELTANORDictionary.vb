Namespace TELTANORKernel
    ''' <summary>
    ''' Stand-in for the kernel's string dictionary (COM, not to be had here): keys in the order
    ''' added, matched without regard to case.
    ''' </summary>
    Public Class TELTANORDictionary
        Private ReadOnly _keys As New List(Of String)
        Private ReadOnly _values As New List(Of Object)

        Public ReadOnly Property Count As Integer
            Get
                Return _keys.Count
            End Get
        End Property

        Public ReadOnly Property IsEmpty As Boolean
            Get
                Return _keys.Count = 0
            End Get
        End Property

        ''' <summary>
        ''' A missing key reads as Nothing; setting one adds it.
        ''' </summary>
        Public Property Item(ByVal key As String) As Object
            Get
                Dim i = Position(key)
                Return If(i < 0, Nothing, _values(i))
            End Get
            Set(ByVal value As Object)
                Dim i = Position(key)
                If i < 0 Then
                    _keys.Add(key)
                    _values.Add(value)
                Else
                    _values(i) = value
                End If
            End Set
        End Property

        Public ReadOnly Property Keys As IEnumerable
            Get
                Return _keys.ToArray()
            End Get
        End Property

        Public ReadOnly Property Values As IEnumerable
            Get
                Return _values.ToArray()
            End Get
        End Property

        Public Sub Clear()
            _keys.Clear()
            _values.Clear()
        End Sub

        Public Function Contains(ByVal value As Object) As Boolean
            Return _values.Contains(value)
        End Function

        Public Function IsValidKey(ByVal key As String) As Boolean
            Return Position(key) >= 0
        End Function

        Public Sub Remove(ByVal key As String)
            Dim i = Position(key)
            If i < 0 Then Return
            _keys.RemoveAt(i)
            _values.RemoveAt(i)
        End Sub

        ''' <summary>
        ''' Each entry as key, KeyValueDlm and value, the entries joined by ItemDlm.
        ''' </summary>
        Public Function AsString(ByVal itemDlm As String, ByVal keyValueDlm As String) As String
            Return String.Join(itemDlm, _keys.Select(Function(k, i) k & keyValueDlm & CStr(_values(i))))
        End Function

        ''' <summary>
        ''' Adds or replaces the entries of a string that AsString wrote; an entry without the
        ''' key-value delimiter is skipped.
        ''' </summary>
        Public Sub FromString(ByVal strBuf As String, ByVal itemDlm As String, ByVal keyValueDlm As String)
            For Each entry In Split(strBuf, itemDlm)
                Dim at = InStr(entry, keyValueDlm)
                If at > 0 Then Item(Left(entry, at - 1)) = Mid(entry, at + Len(keyValueDlm))
            Next
        End Sub

        Private Function Position(ByVal key As String) As Integer
            Return _keys.FindIndex(Function(k) String.Equals(k, key, StringComparison.OrdinalIgnoreCase))
        End Function
    End Class
End Namespace
