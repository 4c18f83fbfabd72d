Imports LorroZo.ConstantsAndStructures.TELTANOREnumerations

''' <summary>
''' Record fields written and read back as a caller does.
''' </summary>
Public Class QSSHPNETTests
    ''' <summary>
    ''' The bytes of a binary field, one a character.
    ''' </summary>
    Private Shared Function Bytes(ByVal field As String) As Integer()
        Return field.Select(Function(c) Asc(c)).ToArray
    End Function

    <Fact>
    Public Sub CompFieldsOfTwoFourAndEightBytesRoundTrip()
        ' The byte count follows the total number of digits: 4 digits give two bytes, 5 give four,
        ' and 11 give eight. The value is scaled by ten to the power of the decimals and stored
        ' big-endian in two's complement, so 10 with two decimals becomes 1000 (&H3E8) and
        ' -1234.56 becomes -123456.
        Dim s2 = QSSHPNET.VarToCOMP(200, 4, 0)
        Dim s4 = QSSHPNET.VarToCOMP(10, 3, 2)
        Dim s8 = QSSHPNET.VarToCOMP(-1234.56, 9, 2)
        Assert.Equal({&H0, &HC8}, Bytes(s2))
        Assert.Equal({&H0, &H0, &H3, &HE8}, Bytes(s4))
        Assert.Equal({&HFF, &HFF, &HFF, &HFF, &HFF, &HFE, &H1D, &HC0}, Bytes(s8))
        Assert.Equal(200.0, CDbl(QSSHPNET.COMPToVar(s2, 0)), 6)
        Assert.Equal(10.0, CDbl(QSSHPNET.COMPToVar(s4, 2)), 6)
        Assert.Equal(-1234.56, CDbl(QSSHPNET.COMPToVar(s8, 2)), 6)
        ' Ten digits in all take the eight bytes; no digits, or a field of another length, has no
        ' COMP form.
        Dim s10 = QSSHPNET.VarToCOMP(12345678.9, 8, 2)
        Assert.Equal({&H0, &H0, &H0, &H0, &H49, &H96, &H2, &HD2}, Bytes(s10))
        Assert.Equal(12345678.9, CDbl(QSSHPNET.COMPToVar(s10, 2)), 6)
        Assert.Null(QSSHPNET.VarToCOMP(1, 0, 0))
        Assert.Null(QSSHPNET.COMPToVar("abc", 0))
    End Sub

    <Fact>
    Public Sub Comp3RoundTripsWithItsSign()
        Dim p = QSSHPNET.VarToCOMP3(-123.45, 3, 2)
        ' Packed decimal holds two digits per byte with the sign in the last nibble, D for
        ' negative, so -123.45 packs as 12 34 5D; a value that is not a number packs as zero.
        Assert.Equal(New Integer() {&H12, &H34, &H5D}, p.Select(Function(c) AscW(c)).ToArray)
        Assert.Equal(-123.45, QSSHPNET.COMP3ToVar(p, 3, 2), 6)
        Assert.Equal(23.45, QSSHPNET.COMP3ToVar(QSSHPNET.VarToCOMP3(23.45, 2, 2), 2, 2), 6)
        Assert.Equal(0.0, QSSHPNET.COMP3ToVar(QSSHPNET.VarToCOMP3("x", 2, 2), 2, 2), 6)
    End Sub

    <Fact>
    Public Sub SignedAndUnsignedNumbersRoundTrip()
        ' The last digit carries the sign as a letter: 4 becomes D when positive and M when
        ' negative, and zero becomes {. "0012J" is 0012 with a negative 1, giving -121.
        Assert.Equal("0123M", QSSHPNET.VarToHPSignedNum(-12.34, 3, 2))
        Assert.Equal("0123D", QSSHPNET.VarToHPSignedNum(12.34, 3, 2))
        Assert.Equal("0000{", QSSHPNET.VarToHPSignedNum(0, 3, 2))
        Assert.Equal(-12.34D, QSSHPNET.HPSignedNumToVar("0123M", 2))
        Assert.Equal(-121, QSSHPNET.HPSignedNumToVar("0012J", 0))
        Assert.Equal(0, QSSHPNET.HPSignedNumToVar("   ", 0))
        ' Here the sign is a leading character and the digits are scaled, so 12.3 with two
        ' decimals becomes 01230.
        Assert.Equal("+01230", QSSHPNET.VarToQDBISignedNum(12.3, 3, 2))
        Assert.Equal("-01230", QSSHPNET.VarToQDBISignedNum(-12.3, 3, 2))
        Assert.Equal(-12.3D, QSSHPNET.QDBISignedNumToVar("-01230", 2))
        Assert.Equal(3000000000D, QSSHPNET.QDBISignedNumToVar("+3000000000", 0))
        ' 12.349 scaled to 1234.9 is cut, not rounded, to 01234. A non-numeric value is returned
        ' unchanged, and text that is not all digits reads back as 0.
        Assert.Equal("01234", QSSHPNET.VarToHPUnsignedNum(12.349, 3, 2))
        Assert.Equal("as is", QSSHPNET.VarToHPUnsignedNum("as is", 3, 2))
        Assert.Equal(12.34D, QSSHPNET.HPUnsignedNumToVar("01234", 2))
        Assert.Equal(1234L, QSSHPNET.HPUnsignedNumToVar("01234", 0))
        Assert.Equal(0, QSSHPNET.HPUnsignedNumToVar("12a", 0))
    End Sub

    <Fact>
    Public Sub DatesAndTimesRoundTrip()
        Dim d = #1/3/1901#
        Assert.Equal(d, QSSHPNET.COMPToVBDate(QSSHPNET.VBDateToCOMP(d)))
        Assert.Equal(d, QSSHPNET.COMPToVBDate(QSSHPNET.VBDateToCOMP("1901-01-03")))
        ' A date as early as 1850 reads back as Date.MinValue.
        Assert.Equal(Date.MinValue, QSSHPNET.COMPToVBDate(QSSHPNET.VBDateToCOMP(#1/3/1850#)))
        ' Length 8 writes a four-digit year and length 6 a two-digit year; any other length gives
        ' Nothing.
        Assert.Equal("20240115", QSSHPNET.VBDateToHPStr(#1/15/2024#, 8))
        Assert.Equal("240115", QSSHPNET.VBDateToHPStr(#1/15/2024#, 6))
        Assert.Null(QSSHPNET.VBDateToHPStr(#1/15/2024#, 7))
        Assert.Equal(#1/15/2024#, QSSHPNET.HPStrToVBDate("20240115"))
        ' The two-digit years 12 and 99 become 2012 and 1999.
        Assert.Equal(#1/5/2012#, QSSHPNET.HPStrToVBDate("120105"))
        Assert.Equal(#1/5/1999#, QSSHPNET.HPStrToVBDate("990105"))
        Assert.Equal(Date.MinValue, QSSHPNET.HPStrToVBDate("00000000"))
        Assert.Equal("0930", QSSHPNET.VBTimeToHPUnsignedNum(#9:30:00 AM#))
        Assert.Equal(New TimeSpan(9, 30, 0), QSSHPNET.HPUnsignedNumToVBTime("0930").TimeOfDay)
        ' The time is written as the number 140110, made of hours, minutes and seconds, which is
        ' &H2234E.
        Assert.Equal({&H0, &H2, &H23, &H4E}, Bytes(QSSHPNET.VBTimeToCOMP(#2:01:10 PM#)))
        ' A two-byte field holding 107 reads as 1:07.
        Assert.Equal(New TimeSpan(1, 7, 0), QSSHPNET.COMPToVBTime(QSSHPNET.VarToCOMP(107, 4, 0)).TimeOfDay)
    End Sub

    <Fact>
    Public Sub StringsAndYears()
        ' A number is padded on the left. Trimmed text with the flag is padded on the right with
        ' spaces, and text that is too long keeps its first characters.
        Assert.Equal("00042", QSSHPNET.InflateString(42, 5, "0"))
        Assert.Equal("42   ", QSSHPNET.InflateString(" 42 ", 5, vbNullChar, True))
        Assert.Equal("1234", QSSHPNET.InflateString("123456", 4, "0"))
        ' A number is padded on the right and text on the left, and text that is too long keeps
        ' its last characters.
        Assert.Equal("4200", QSSHPNET.DeflateString(42, 4, "0"))
        Assert.Equal("0012", QSSHPNET.DeflateString("12", 4, "0"))
        Assert.Equal("3456", QSSHPNET.DeflateString("123456", 4, "0"))
        ' A one-digit year becomes a 2000s year and a two-digit one a 1900s year. A year equal to
        ' the second argument, or one of three digits, gives "0000", and "0000" reads back as the
        ' default.
        Assert.Equal("2007", QSSHPNET.VBStrToQDBIYear("7"))
        Assert.Equal("1987", QSSHPNET.VBStrToQDBIYear("87"))
        Assert.Equal("0000", QSSHPNET.VBStrToQDBIYear("99", "99"))
        Assert.Equal("0000", QSSHPNET.VBStrToQDBIYear("123"))
        Assert.Equal("87", QSSHPNET.QDBIYearToVBStr("1987", "--"))
        Assert.Equal("--", QSSHPNET.QDBIYearToVBStr("0000", "--"))
    End Sub

    <Fact>
    Public Sub PackedBytesAndTruncation()
        ' The low nibble of each digit is kept, so "4" and "7" pack to &H47, and unpacking gives
        ' the digit characters back.
        Assert.Equal(&H47, QSSHPNET.PackBytes(AscW("4"c), AscW("7"c)))
        Dim hi As Byte, lo As Byte
        QSSHPNET.UnpackByte(&H47, hi, lo)
        Assert.Equal({AscW("4"c), AscW("7"c)}, {CInt(hi), CInt(lo)})
        Assert.Equal(AscW("4"c), CInt(QSSHPNET.PackedByteToByte(&H47, HP_Nibble.Hi)))
        Assert.Equal("7", QSSHPNET.PackedByteToChar(&H47, HP_Nibble.Lo))
        Assert.Equal("4", QSSHPNET.PackedCharToChar(ChrW(&H47), HP_Nibble.Hi))
        Assert.Equal("3", QSSHPNET.PackedStrCharToChar("A" & ChrW(&H23), 2, HP_Nibble.Lo))
        ' Truncation is toward zero at the given number of decimals, and a negative count throws.
        Assert.Equal(-1.23D, QSSHPNET.TruncateCur(-1.23456D, 2))
        Assert.Equal(1.234D, QSSHPNET.TruncateCur(1.23456D, 3))
        Assert.Throws(Of ApplicationException)(Function() QSSHPNET.TruncateCur(1D, -1))
        Assert.Equal(-2.99D, QSSHPNET.TruncateCur_2(-2.999D))
        Assert.Equal(1.2345D, QSSHPNET.TruncateCur_4(1.23456D))
    End Sub
End Class
