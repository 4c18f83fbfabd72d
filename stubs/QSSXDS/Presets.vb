Namespace QSSXDS
    ''' <summary>
    ''' The presets the Control Center stand-in keeps for the session, keyed by system, program, DI
    ''' and version. A request carries the preset record's fields by name (option, status,
    ''' begin_tag and end_tag as COMP strings) and, to save, its tags as TAG0001, TAG0002...
    ''' Options: 1 and 5 choose a preset and answer the saved tags from begin_tag to end_tag in
    ''' the tags field; 3 asks to save; 9 saves the tags; 8 answers them as TAG0001...
    ''' </summary>
    Public Module Presets
        ''' <summary>
        ''' Set True, the Control Center's user cancels the next choose or save prompt (status 1).
        ''' </summary>
        Public CancelNextPrompt As Boolean

        Private ReadOnly _saved As New Dictionary(Of String, List(Of String))

        Friend Sub Process(ByVal qcolTo As TELTANORKernel.TELTANORCollection, ByVal qcolFrom As TELTANORKernel.TELTANORCollection)
            Dim key = String.Join("|", {"system", "prog", "DI", "version2"}.Select(Function(f) Trim(CStr(qcolTo(f)))))
            Dim tags As List(Of String) = Nothing
            If Not _saved.TryGetValue(key, tags) Then tags = New List(Of String)
            Dim status = 0
            Select Case FromCOMP(qcolTo("option"))
                Case 1, 5
                    If CancelNextPrompt Then
                        status = 1
                    Else
                        Dim first = Math.Max(FromCOMP(qcolTo("begin_tag")), 1)
                        qcolFrom.Add(String.Concat(tags.Skip(first - 1).Take(FromCOMP(qcolTo("end_tag")) - first + 1)), "tags")
                    End If
                Case 3
                    If CancelNextPrompt Then status = 1
                Case 9
                    tags.Clear()
                    Dim i = 1
                    While qcolTo.IsValidKey("TAG" & i.ToString("0000"))
                        tags.Add(CStr(qcolTo("TAG" & i.ToString("0000"))))
                        i += 1
                    End While
                    _saved(key) = tags
                Case 8
                    For i = 0 To tags.Count - 1
                        qcolFrom.Add(tags(i), "TAG" & (i + 1).ToString("0000"))
                    Next
            End Select
            CancelNextPrompt = False
            qcolFrom.Add(ToCOMP(status), "status")
        End Sub

        ''' <summary>
        ''' A COMP string holds its whole number high byte first.
        ''' </summary>
        Private Function FromCOMP(ByVal comp As Object) As Integer
            Return CStr(comp).Aggregate(0, Function(n, c) n * 256 + AscW(c))
        End Function

        Private Function ToCOMP(ByVal value As Integer) As String
            Return String.Concat(BitConverter.GetBytes(value).Reverse().Select(Function(b) ChrW(b)))
        End Function
    End Module
End Namespace
