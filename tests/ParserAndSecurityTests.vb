Imports LorroZo.QuadaTia.UserSecurity

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class ParserAndSecurityTests
    <Fact>
    Public Sub CommandLineIsParsedIntoNamesAndValues()
        ' The pairs are kept in shared state that outlives a test, so they are emptied here first
        ' and again at the end.
        TELTANORCommandLineParser.GetCmdLineKeyPairs.Clear()
        ' Names and values are trimmed, FLAG has no "=" and is not kept, and X is split at its
        ' first "=", so its value is a=b.
        Assert.True(TELTANORCommandLineParser.ParseCmdLineString("SID=42, MODE = TEST ,FLAG, X=a=b"))
        TELTANORCommandLineParser._TextToParse = "YR=24"
        ' With no argument the text in _TextToParse is parsed, and its pair is added after the
        ' earlier ones instead of replacing them.
        Assert.True(TELTANORCommandLineParser.ParseCmdLineString())
        Assert.Equal({"SID", "MODE", "X", "YR"}, TELTANORCommandLineParser.GetCmdLineNames())
        Assert.Equal({"42", "TEST", "a=b", "24"}, TELTANORCommandLineParser.GetCmdLineValues())
        Assert.Equal("TEST", TELTANORCommandLineParser.GetValueForCmdLineKey("MODE"))
        Assert.Null(TELTANORCommandLineParser.GetValueForCmdLineKey("FLAG"))
        ' A repeated name is refused, and the pairs before it stay.
        Dim ex = Assert.Throws(Of Exception)(Function() TELTANORCommandLineParser.ParseCmdLineString("NEW=1,SID=43"))
        ' The error message carries the whole text that was being parsed.
        Assert.Contains("NEW=1,SID=43", ex.Message)
        Assert.Equal("42", TELTANORCommandLineParser.GetValueForCmdLineKey("SID"))
        Assert.Equal("1", TELTANORCommandLineParser.GetValueForCmdLineKey("NEW"))
        TELTANORCommandLineParser.GetCmdLineKeyPairs.Clear()
    End Sub

    <Fact>
    Public Sub UserSecurityFlagsLoadFromFullAndShortStrings()
        ' Each string is the access letter, the distribution digit, a space, then one Y or N for
        ' each permission in order, so "W1 YNYNY" gives add Y, inspect N, change Y, delete N and
        ' act_map Y.
        ARS010.LoadUserSec("W1 YNYNY")
        Assert.Equal({"W", "1", "Y", "N", "Y", "N", "Y"}, {ARS010.access_flag, ARS010.dist_flag, ARS010.add_flag, ARS010.inspect_flag, ARS010.change_flag, ARS010.delete_flag, ARS010.act_map_flag})
        ' ARS011 reads a four-character posting code between its fourth flag and the cash flag.
        ARS011.LoadUserSec("R2 NYNYPOSTY")
        Assert.Equal({"R", "2", "N", "Y", "N", "Y", "POST", "Y"}, {ARS011.access_flag, ARS011.dist_flag, ARS011.add_flag, ARS011.inspect_flag, ARS011.change_flag, ARS011.delete_flag, ARS011.ar_post, ARS011.allow_cash})
        ARS020.LoadUserSec("W3 YYYN")
        Assert.Equal({"W", "3", "N"}, {ARS020.access_flag, ARS020.dist_flag, ARS020.delete_flag})
        ARS021.LoadUserSec("R4 NNNN")
        Assert.Equal({"R", "4", "N"}, {ARS021.access_flag, ARS021.dist_flag, ARS021.delete_flag})
        ' A short string, or none, is refused and changes nothing.
        Assert.Throws(Of ArgumentException)(Sub() ARS010.LoadUserSec("N5 Y"))
        Assert.Throws(Of ArgumentException)(Sub() ARS011.LoadUserSec("N5 YYYYPOST"))
        Assert.Throws(Of ArgumentException)(Sub() ARS020.LoadUserSec(Nothing))
        Assert.Throws(Of ArgumentException)(Sub() ARS021.LoadUserSec("W"))
        ' The values from the earlier successful loads are unchanged, and ToString gives back the
        ' whole string they came from.
        Assert.Equal({"W", "1", "N", "W1 YNYNY"}, {ARS010.access_flag, ARS010.dist_flag, ARS010.inspect_flag, ARS010.ToString()})
        Assert.Equal({"R", "2", "Y", "R2 NYNYPOSTY"}, {ARS011.access_flag, ARS011.dist_flag, ARS011.allow_cash, ARS011.ToString()})
        Assert.Equal({"W", "3", "W3 YYYN"}, {ARS020.access_flag, ARS020.dist_flag, ARS020.ToString()})
        Assert.Equal({"R", "4", "R4 NNNN"}, {ARS021.access_flag, ARS021.dist_flag, ARS021.all_data})
    End Sub

    <Fact>
    Public Sub StructureToStringGivesTheMarshaledBytes()
        Dim s As Object = New TELTANORCopyMemoryWrapper.MyStruct With {.FirstName = "Ann", .LastName = "Lee"}
        Dim text = TELTANORCopyMemoryWrapper.StructureToString(s)
        ' The marshaled structure is 61 characters long: FirstName starts at offset 0, LastName at
        ' offset 30, and the last character is a null.
        Assert.Equal(61, text.Length)
        Assert.Equal("Ann", text.Substring(0, 3))
        Assert.Equal("Lee", text.Substring(30, 3))
        Assert.Equal(vbNullChar, text.Substring(60))
    End Sub
End Class
