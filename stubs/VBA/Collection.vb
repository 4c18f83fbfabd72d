Namespace VBA
    ''' <summary>
    ''' Stand-in for the VB6 library's Collection (not to be had here), with what is used: items
    ''' added with an optional key, counted and read by 1-based index or key.
    ''' </summary>
    Public Class Collection
        Implements IEnumerable

        Private ReadOnly _items As New TELTANORKernel.TELTANORCollection

        Public Sub Add(ByVal item As Object, Optional ByVal key As String = Nothing)
            _items.Add(item, key)
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return _items.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal indexOrKey As Object) As Object
            Get
                Return _items(indexOrKey)
            End Get
        End Property

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return _items.GetEnumerator()
        End Function
    End Class
End Namespace
