' Gives .NET callers a TELTANORDictionary through one wrapped instance that the constructor
' creates, with each member handed to it. Keys and Values copy the wrapped enumerations into new
' VB Collection objects. ToString and FromString pass the item and key-value delimiters on
' unchanged, with CRLF and "=" as defaults. Code in the same assembly reaches the wrapped instance
' through OldTELTANORDictionary.
Option Explicit On

Imports TELTANORKernel

''' <summary>
''' This is a .net wrapper for TELTANORDictionary
''' </summary> 
Public Class TELTANORDictionaryNET
    Private _TELTANORDictionary As TELTANORDictionary
    Public Sub New()
        _TELTANORDictionary = New TELTANORDictionary
    End Sub

    Public ReadOnly Property Count() As Integer
        Get
            Return _TELTANORDictionary.Count
        End Get
    End Property
    Public ReadOnly Property IsEmpty() As Boolean
        Get
            Return _TELTANORDictionary.IsEmpty
        End Get
    End Property
  ''' <summary>
  ''' GetItem and SetItem split the wrapped Item property into a separate read and write.
  ''' </summary>
  Public Function GetItem(ByRef key As String) As Object
        Return _TELTANORDictionary.Item(key)
    End Function

    Public Sub SetItem(ByRef key As String, ByRef value As Object)
        _TELTANORDictionary.Item(key) = value
    End Sub
    ''' <summary>
    ''' The delimiters go to AsString unchanged, and FromString takes the same defaults.
    ''' </summary>
    Public Function ToString(Optional ItemDlm As String = vbCrLf, Optional KeyValueDlm As String = "=") As String
        Return _TELTANORDictionary.AsString(ItemDlm, KeyValueDlm)
    End Function
    Public Sub Clear()
        _TELTANORDictionary.Clear()
    End Sub
    Public Function Contains(ByRef Value As Object) As Boolean
        Return _TELTANORDictionary.Contains(Value)
    End Function
    Public Sub FromString(StrBuf As String, Optional ItemDlm As String = vbCrLf, Optional KeyValueDlm As String = "=")
        _TELTANORDictionary.FromString(StrBuf, ItemDlm, KeyValueDlm)
    End Sub
    Public Function IsValidKey(ByRef Key As String) As Boolean
        Return _TELTANORDictionary.IsValidKey(Key)
    End Function

    ''' <summary>
    ''' Each read builds a new 1-based Collection, so it is a snapshot and adding to it leaves the
    ''' dictionary untouched.
    ''' </summary>
    Public ReadOnly Property Values() As Collection
        Get
            Dim oc As New Collection
            For Each i In Me._TELTANORDictionary.Values
                oc.Add(i)
            Next
            Return oc
        End Get
    End Property
    Public Sub Remove(Key As String)
        _TELTANORDictionary.Remove(Key)
    End Sub
    ''' <summary>
    ''' Like Values, this is a fresh copy on every read, so keep one result rather than reading it
    ''' repeatedly in a loop.
    ''' </summary>
    Public ReadOnly Property Keys() As Collection
        Get
            Dim oc As New Collection
            For Each i In Me._TELTANORDictionary.Keys
                oc.Add(i)
            Next
            Return oc
        End Get
    End Property
    ''' <summary>
    ''' Read-only, so code in the same assembly can use the wrapped dictionary but cannot replace
    ''' it.
    ''' </summary>
    Friend ReadOnly Property OldTELTANORDictionary As TELTANORDictionary
        Get
            Return Me._TELTANORDictionary
        End Get
    End Property
End Class
