' Exposes a TELTANORCollection to .NET callers by handing every member straight to one wrapped
' instance. Counting, lookup, duplicate handling and removal therefore behave as the wrapped
' object defines them. The constructor creates that instance, and code in the same assembly can
' read it or swap it through OldTELTANORCollection.
Option Explicit On
Imports TELTANORKernel

''' <summary>
''' This is a .net wrapper for TELTANORCollection
''' </summary> 
Public Class TELTANORCollectionNET
    ''' <summary>
    ''' Every member forwards to this single COM instance, and the OldTELTANORCollection setter can
    ''' replace it, so calls act on whichever instance was set last.
    ''' </summary>
    Private _TELTANORCollection As TELTANORCollection


    ''' <summary>
    ''' The wrapped instance exists from construction on, so members only meet Nothing if
    ''' OldTELTANORCollection is later set to Nothing.
    ''' </summary>
    Public Sub New()
        _TELTANORCollection = New TELTANORCollection
    End Sub
    ''' <summary>
    ''' Reads the wrapped object's AddAllowsDupes flag; the wrapper has no setter for it.
    ''' </summary>
    Public ReadOnly Property AddAllowDuplicates() As Boolean
        Get
            Return _TELTANORCollection.AddAllowsDupes
        End Get
    End Property
    Public ReadOnly Property Count() As Integer
        Get
            Return _TELTANORCollection.Count
        End Get
    End Property
    Public ReadOnly Property IsEmpty() As Boolean
        Get
            Return _TELTANORCollection.IsEmpty
        End Get
    End Property
    ''' <summary>
    ''' Read-only here: the wrapper can show the wrapped collection's Tag but not change it.
    ''' </summary>
    Public ReadOnly Property Tag() As Object
        Get
            Return _TELTANORCollection.Tag
        End Get
    End Property

    ''' <summary>
    ''' Both arguments go to the wrapped Add as given, and an omitted key arrives as Nothing.
    ''' </summary>
    Public Sub Add(ByRef newItem As Object, Optional ByRef key As String = Nothing)
        _TELTANORCollection.Add(newItem, key)
    End Sub

    ''' <summary>
    ''' Friend overloads take the QSSXDS structures by value, and for those types overload
    ''' resolution picks them over the Object version.
    ''' </summary>
    Friend Sub Add(ByVal newItem As QSSXDS.udtSelectParm, Optional ByVal key As String = Nothing)
        _TELTANORCollection.Add(newItem, key)
    End Sub

    Friend Sub Add(ByVal newItem As QSSXDS.udtSettingEntry, Optional ByVal key As String = Nothing)
        _TELTANORCollection.Add(newItem, key)
    End Sub

    ''' <summary>
    ''' The item of a 1-based index or of a key.
    ''' </summary>
    Public ReadOnly Property Item(ByVal indexOrKey As Object) As Object
        Get
            Return _TELTANORCollection.Item(indexOrKey)
        End Get
    End Property

    Public Sub Clear()
        _TELTANORCollection.Clear()
    End Sub
    Public Function Contains(ByRef item As Object) As Boolean
        Return _TELTANORCollection.Contains(item)
    End Function
    Public Function CountOf(ByRef value As Object) As Integer
        Return _TELTANORCollection.CountOf(value)
    End Function

    ''' <summary>
    ''' Occurrence defaults to 1, which asks for the first match.
    ''' </summary>
    Public Function IndexOf(ByRef Value As Object, Optional ByVal Occurrence As Integer = 1) As Integer
        Return _TELTANORCollection.IndexOf(Value, Occurrence)
    End Function
    Public Function IsValidIndex(ByVal Index As Integer) As Boolean
        Return _TELTANORCollection.IsValidIndex(Index)
    End Function

    Public Function IsValidKey(ByRef Key As String) As Boolean
        Return _TELTANORCollection.IsValidKey(Key)
    End Function
    ''' <summary>
    ''' Index is an Object passed on unchanged, so the wrapped Remove decides which kinds of
    ''' argument it accepts.
    ''' </summary>
    Public Sub Remove(ByRef Index As Object)
        _TELTANORCollection.Remove(Index)
    End Sub
    Public Sub RemoveAllOf(ByRef Value As Object)
        _TELTANORCollection.RemoveAllOf(Value)
    End Sub
    ''' <summary>
    ''' The setter stores the given reference without copying it, and from then on every member of
    ''' this wrapper acts on it.
    ''' </summary>
    Friend Property OldTELTANORCollection As TELTANORCollection
        Get
            Return _TELTANORCollection
        End Get
        Set(value As TELTANORCollection)
            _TELTANORCollection = value
        End Set
    End Property

End Class
