''' <summary>
''' Exercises the library's keyed collection and its string dictionary through public calls only.
''' Each test builds its own instance, so no state passes between them. The collection test covers
''' 1-based positions, case-blind keys and repeated values, and the dictionary test covers parsing,
''' insertion order and a round trip through other separators.
''' </summary>
Public Class CollectionTests
    <Fact>
    Public Sub CollectionAddsFindsAndRemovesItems()
        Dim c As New TELTANORCollectionNET
        Assert.True(c.IsEmpty)
        c.Add("alpha", "A")
        c.Add("beta")
        c.Add("alpha")
        Assert.Equal(3, c.Count)
        Assert.True(c.Contains("beta"))
        Assert.Equal(2, c.CountOf("alpha"))
        ' The search begins at position 2, so it passes the keyed "alpha" at 1 and finds the
        ' unkeyed one at 3; a value that is absent gives 0.
        Assert.Equal(3, c.IndexOf("alpha", 2))
        Assert.Equal(0, c.IndexOf("gamma"))
        Assert.True(c.IsValidKey("a"))
        Assert.Equal("alpha", c.Item("A"))
        Assert.Equal("beta", c.Item(2))
        Assert.True(c.IsValidIndex(3))
        Assert.False(c.IsValidIndex(4))
        Assert.ThrowsAny(Of ArgumentException)(Sub() c.Add("again", "A"))
        c.Remove("A")
        Assert.False(c.IsValidKey("A"))
        c.RemoveAllOf("alpha")
        Assert.Equal(1, c.Count)
        c.Clear()
        Assert.Equal(0, c.Count)
    End Sub

    <Fact>
    Public Sub DictionaryRoundTripsThroughItsString()
        Dim d As New TELTANORDictionaryNET
        ' The line without "=" is dropped, so once SITE is added the count is three.
        d.FromString("USER=JSMITH" & vbCrLf & "YEAR=24" & vbCrLf & "no pair")
        d.SetItem("SITE", "005")
        Assert.Equal(3, d.Count)
        Assert.Equal("24", d.GetItem("year"))
        Assert.True(d.Contains("005"))
        Assert.Equal("USER=JSMITH;YEAR=24;SITE=005", d.ToString(";"))
        Assert.Equal({"USER", "YEAR", "SITE"}, d.Keys.Cast(Of String))
        Assert.Equal({"JSMITH", "24", "005"}, d.Values.Cast(Of String))
        d.Remove("YEAR")
        Assert.False(d.IsValidKey("YEAR"))
        Dim e As New TELTANORDictionaryNET
        e.FromString(d.ToString("|", ":"), "|", ":")
        Assert.Equal("JSMITH", e.GetItem("USER"))
        e.Clear()
        Assert.True(e.IsEmpty)
    End Sub
End Class
