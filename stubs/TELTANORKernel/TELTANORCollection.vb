Namespace TELTANORKernel
    ''' <summary>
    ''' Stand-in for the kernel's keyed collection (COM, not to be had here): items in the order
    ''' added, 1-based, each with an optional key that is matched without regard to case.
    ''' </summary>
    Public Class TELTANORCollection
        Implements IEnumerable

        Private ReadOnly _items As New List(Of Object)
        Private ReadOnly _keys As New List(Of String)

        Public ReadOnly Property AddAllowsDupes As Boolean = False
        Public Property Tag As Object

        Public ReadOnly Property Count As Integer
            Get
                Return _items.Count
            End Get
        End Property

        Public ReadOnly Property IsEmpty As Boolean
            Get
                Return _items.Count = 0
            End Get
        End Property

        ''' <summary>
        ''' A key that is already there is refused, as in a VB collection.
        ''' </summary>
        Public Sub Add(ByVal newItem As Object, Optional ByVal key As String = Nothing)
            If key IsNot Nothing AndAlso IsValidKey(key) Then Throw New ArgumentException("Key already in the collection: " & key)
            _items.Add(newItem)
            _keys.Add(key)
        End Sub

        ''' <summary>
        ''' A 1-based index, or a key.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal indexOrKey As Object) As Object
            Get
                Return _items(Position(indexOrKey))
            End Get
        End Property

        ''' <summary>
        ''' The key of a 1-based index, or Nothing.
        ''' </summary>
        Friend Function KeyAt(ByVal index As Integer) As String
            Return _keys(index - 1)
        End Function

        Public Sub Clear()
            _items.Clear()
            _keys.Clear()
        End Sub

        Public Function Contains(ByVal item As Object) As Boolean
            Return IndexOf(item) > 0
        End Function

        Public Function CountOf(ByVal value As Object) As Integer
            Return _items.Where(Function(i) Object.Equals(i, value)).Count()
        End Function

        ''' <summary>
        ''' The 1-based index of the given occurrence of value, or 0.
        ''' </summary>
        Public Function IndexOf(ByVal value As Object, Optional ByVal occurrence As Integer = 1) As Integer
            For i = 0 To _items.Count - 1
                If Object.Equals(_items(i), value) Then
                    occurrence -= 1
                    If occurrence = 0 Then Return i + 1
                End If
            Next
            Return 0
        End Function

        Public Function IsValidIndex(ByVal index As Integer) As Boolean
            Return index >= 1 AndAlso index <= _items.Count
        End Function

        Public Function IsValidKey(ByVal key As String) As Boolean
            Return KeyPosition(key) >= 0
        End Function

        Public Sub Remove(ByVal indexOrKey As Object)
            Dim i = Position(indexOrKey)
            _items.RemoveAt(i)
            _keys.RemoveAt(i)
        End Sub

        Public Sub RemoveAllOf(ByVal value As Object)
            Dim i = IndexOf(value)
            While i > 0
                Remove(i)
                i = IndexOf(value)
            End While
        End Sub

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return _items.GetEnumerator()
        End Function

        Private Function KeyPosition(ByVal key As String) As Integer
            Return _keys.FindIndex(Function(k) k IsNot Nothing AndAlso String.Equals(k, key, StringComparison.OrdinalIgnoreCase))
        End Function

        Private Function Position(ByVal indexOrKey As Object) As Integer
            Dim i As Integer
            If TypeOf indexOrKey Is String Then
                i = KeyPosition(CStr(indexOrKey))
                If i < 0 Then Throw New ArgumentException("No such key: " & CStr(indexOrKey))
                Return i
            End If
            i = CInt(indexOrKey)
            If Not IsValidIndex(i) Then Throw New IndexOutOfRangeException()
            Return i - 1
        End Function
    End Class
End Namespace
