''' <summary>
''' HP Mapped fields referred to as a zoned decimal field.
''' The last digit of a signed field carries the sign:
''' positive 0 maps to { and positive 1 to 9 map to A to I;
''' negative 0 maps to } and negative 1 to 9 map to J to R.
''' </summary>
''' <remarks></remarks>
Public Class QSSHPNET

#Region "NET equivelent VB 6 functions to replace ... quickly"
    ''' <summary>
    ''' Converts a 2 digit year to a four digit year using the 49 rule. If the two digit year is less than 49 it is considered a 21st century year; otherwise, it is considered a 20th century year.
    ''' </summary>
    ''' <param name="VBStr">The string representation of the 2 digit year to convert. </param>
    ''' <param name="theZeroDateIndicator">If specified, the string to check for a 0 date. If present and equal to VBStr, then we return QDBI format for Zero date.</param>
    ''' <returns>A string representation in QDBI format.</returns>
    ''' <remarks></remarks>
    Public Shared Function VBStrToQDBIYear(ByVal VBStr As String, Optional ByVal theZeroDateIndicator As String = Nothing) As String
        Dim theZeroDateReturn As String = New String("0"c, 4)

        ' Nothing, empty input, a trimmed length other than 1 or 2, and non-numeric input all
        ' return "0000".
        If String.IsNullOrEmpty(VBStr) Then
            Return theZeroDateReturn
        End If

        VBStr = VBStr.Trim

        If VBStr.Length = 1 Then
            ' A single digit is padded first, so "7" becomes "07" and then "2007".
            VBStr = "0" & VBStr
        ElseIf VBStr.Length <> 2 Then
            Return theZeroDateReturn
        End If

        If IsNumeric(VBStr) = False Then
            Return theZeroDateReturn
        End If

        ' The indicator is compared with the padded two-character form, so it has to be given as
        ' two characters.
        If String.IsNullOrEmpty(theZeroDateIndicator) = False Then
            If VBStr = theZeroDateIndicator Then
                Return theZeroDateReturn
            End If
        End If

        Dim yearString As String
        yearString = Right(VBStr.Trim, 2)

        ' Pivot 49: "00" to "48" become 2000 to 2048, and "49" to "99" become 1949 to 1999.
        If (Val(yearString) < 49) Then
            VBStrToQDBIYear = "20" & yearString
        Else
            VBStrToQDBIYear = "19" & yearString
        End If
    End Function

    ''' <summary>
    ''' Converts a VBStr fixed representation of a year value into the VB String representation. If the conversion is not possible, then the overLoadStr is returned instead.
    ''' </summary>
    ''' <param name="QDBIYear">The VBStr representation of the QDBIYear number to convert.</param>
    ''' <param name="overLoadStr">The string to return if the value cannot be converted.</param>
    ''' <returns>The VB String representing the year values 1-2 full of the QDBIYear fixed string representation. Or, overloadStr if the VBStr QDBIYear fixed string representation is not convertible.</returns>
    ''' <remarks></remarks>
    Public Shared Function QDBIYearToVBStr(ByVal QDBIYear As String, ByVal overLoadStr As String) As String
        Dim theZeroDateReturn As String = New String("0"c, 4)

        ' QDBIYear must not be Nothing, or .Length throws. Input shorter than 4 characters,
        ' non-numeric or all zeros returns overLoadStr.
        If QDBIYear.Length < 4 Then
            Return overLoadStr
        End If

        If IsNumeric(QDBIYear) = False Then
            Return overLoadStr
        End If

        If QDBIYear = theZeroDateReturn Then
            Return overLoadStr
        End If

        Dim yearString As String
        ' Only the last two characters are kept: "1987" gives "87", and a longer string such as
        ' "12345" gives "45".
        yearString = Right(QDBIYear, 2)

        If IsNumeric(yearString) = False Then
            yearString = overLoadStr
        End If

        Return yearString
    End Function

    ''' <summary>
    ''' Given an integer value, converts to a padded (or truncated) VB string.
    ''' </summary>
    ''' <param name="theIntString">The integer to convert.</param>
    ''' <param name="totalLength">The total length of the VB string to return.</param>
    ''' <param name="paddingChar">The character to use for padding. If the character to use is a NUL, just send a null string here. A SPACE will be used instead.</param>
    ''' <param name="PadRight">Optional, flag to padding to be on the right; otherwise, the default value of the parameter, which is False, signals padding on the left.</param>
    ''' <returns>A string of the specified length containing the integer formatted into the string with appropriate padding (or truncation).</returns>
    ''' <remarks></remarks>
    Public Shared Function InflateString(ByVal theIntString As Integer, ByVal totalLength As Integer, ByVal paddingChar As String, Optional ByVal PadRight As Boolean = False) As String
        ' Example: 42 with length 5 and "0" gives "00042".
        Return InflateString(CStr(theIntString), totalLength, paddingChar, PadRight)
    End Function
    ''' <summary>
    ''' Given a numeric string value, converts to a padded (or truncated) VB string.
    ''' </summary>
    ''' <param name="theString">The integer to convert.</param>
    ''' <param name="totalLength">The total length of the VB string to return.</param>
    ''' <param name="paddingChar">The character to use for padding. If the character to use is a NUL, just send a null string here. A SPACE will be used instead.</param>
    ''' <param name="PadRight">Optional, flag to paddind to be on the right; otherwise, the default value of the parameter, which is False, signals paddind on the left.</param>
    ''' <returns>A string of the specified length containing the string formatted with appropriate padding (or truncation).</returns>
    ''' <remarks>For a none numeric string, use the VB String object string manipulation functions.</remarks>
    Public Shared Function InflateString(ByVal theString As String, ByVal totalLength As Integer, ByVal paddingChar As String, Optional ByVal PadRight As Boolean = False) As String
        Dim retVal As String = Nothing
        Dim theStringToWorkWith As String

        ' CChar below uses only the first character of paddingChar. A NUL is swapped for a space.
        If paddingChar = vbNullChar Then
            paddingChar = Space(1)
        End If

        If String.IsNullOrEmpty(theString) Then
            retVal = New String(CChar(paddingChar), totalLength)
            Return retVal
        End If

        ' Surrounding spaces are trimmed before measuring, so "  42" counts as two characters.
        theStringToWorkWith = theString.Trim

        ' Empty or all-space input returns a field made only of padding.
        If theStringToWorkWith.Length = 0 Then
            retVal = New String(CChar(paddingChar), totalLength)
            Return retVal
        End If

        ' Input that is too long keeps its leftmost totalLength characters: "123456" with length 4
        ' gives "1234".
        If theStringToWorkWith.Length >= totalLength Then
            retVal = theStringToWorkWith.Substring(0, totalLength)
            Return retVal
        End If

        If PadRight = True Then
            retVal = theStringToWorkWith & New String(CChar(paddingChar), totalLength - Len(theStringToWorkWith))
        Else
            retVal = New String(CChar(paddingChar), totalLength - Len(theStringToWorkWith)) & theStringToWorkWith
        End If

        Return retVal
    End Function

    ''' <summary>
    ''' Given a VB string of arbitrary length, return a VB string (integer) of exact total length requested. For this call a String value is expected. No padding will be done on either side, either the string is either truncated or returned whole.
    ''' </summary>
    ''' <param name="theIntString">The string value to work on..</param>
    ''' <param name="totalLength">The exact size of the string to return.</param>
    ''' <param name="paddingChar">The character to use for padding if the string to deflate is short than the totalLength parameter. If the character to use is a NUL, just send a null string here. A SPACE will be used instead.</param>
    ''' <param name="PadRight">Passed on as the FromRight flag of the string overload. Default value for this parameter is False.</param>
    ''' <returns>The deflate String value or the original string value if it equals in size to totalLength.</returns>
    ''' <remarks></remarks>
    Public Shared Function DeflateString(ByVal theIntString As Integer, ByVal totalLength As Integer, ByVal paddingChar As String, Optional ByVal PadRight As Boolean = False) As String
        ' PadRight is passed as FromRight, and its default here is False. By default this keeps
        ' the leftmost digits and pads on the right: 42 with length 4 and "0" gives "4200".
        Return DeflateString(CStr(theIntString), totalLength, paddingChar, PadRight)
    End Function
    ''' <summary>
    ''' Given a numeric string value of arbitrary length, return a VB string (integer) of exact total length requested. No padding will be done on either side, either the string is either truncated or returned whole.
    ''' </summary>
    ''' <param name="theString">The numeric string value to work on..</param>
    ''' <param name="totalLength">The exact size of the integer to return.</param>
    ''' <param name="paddingChar">The character to use for padding if the string to deflate is short than the totalLength parameter. If the character to use is a NUL, just send a null string here. A SPACE will be used instead.</param>
    ''' <param name="FromRight">Signals from which side to truncate or pad. True (the default) keeps the rightmost characters and pads on the left; False keeps the leftmost characters and pads on the right.</param>
    ''' <returns>The deflate String value or the original string value if it equals in size to totalLength.</returns>
    ''' <remarks>For a none numeric string, use the VB String object string manipulation functions.</remarks>
    Public Shared Function DeflateString(ByVal theString As String, ByVal totalLength As Integer, ByVal paddingChar As String, Optional ByVal FromRight As Boolean = True) As String
        Dim retVal As String = Nothing

        If paddingChar = vbNullChar Then
            paddingChar = Space(1)
        End If

        ' Nothing is trimmed, unlike in InflateString. theString must not be Nothing, or .Length
        ' throws.
        If (theString.Length = totalLength) Then
            Return theString
        End If

        If theString.Length = 0 Then
            retVal = New String(CChar(paddingChar), totalLength)
            Return retVal
        End If

        ' Example: "12" with length 4 and "0" gives "0012" when FromRight is True and "1200" when
        ' False.
        If theString.Length < totalLength Then
            If FromRight = True Then
                retVal = New String(CChar(paddingChar), totalLength - Len(theString)) & theString
            Else
                retVal = theString & New String(CChar(paddingChar), totalLength - Len(theString))
            End If
            Return retVal
        End If

        ' Example: "123456" with length 4 gives "3456" when FromRight is True and "1234" when
        ' False.
        If FromRight = True Then
            retVal = Right(theString, totalLength)
        Else
            retVal = Left(theString, totalLength)
        End If
        Return retVal
    End Function

    ''' <summary>
    ''' Truncates the value memeber of a vb6 993 decimal (Currency type) datatype. Truncates the number of decimals specified. The decPlaces are limited to this function's logic where such data type as used in 993 is: decimal* (2:4). Unlike Math's Truncate function, this one truncates without rounding.
    ''' </summary>
    ''' <param name="Value">Value to truncate.</param>
    ''' <param name="DecPlaces">Number of decimal places.</param>
    ''' <returns>Truncated value for specified decimal places.</returns>
    ''' <remarks>Throws an ApplicationException if the number of decimal places is greater than the powers of 10 being used or if the DecPlaces parameter is negative.</remarks>
    Public Shared Function TruncateCur(ByVal Value As Decimal, ByVal DecPlaces As Integer) As Decimal
        Try
            Dim powerOf10 As Integer

            ' 2, 4 and 0 are set directly. A negative DecPlaces makes powerOf10 0, and the
            ' division throws; above 9, CInt overflows. Both surface as ApplicationException.
            Select Case DecPlaces
                Case 2
                    powerOf10 = 100
                Case 4
                    powerOf10 = 10000
                Case 0
                    powerOf10 = 1
                Case Else
                    powerOf10 = CInt(Math.Pow(10, DecPlaces))
            End Select

            ' Int floors, so it is applied to the absolute value and the sign is restored
            ' afterwards, which truncates toward zero. Example: -1.23456 with 2 gives 123.456,
            ' then 123, then -1.23.
            TruncateCur = (Math.Sign(Value) * (Microsoft.VisualBasic.Int(Math.Abs(Value) * CDec(powerOf10))) / CDec(powerOf10))
        Catch ae As Exception
            ' Only the message of the original exception is carried into the ApplicationException.
            Throw New ApplicationException(ae.Message)
        End Try
    End Function
    ''' <summary>
    ''' Truncates the value memeber of a vb6 993 decimal(Currency type) datatype. Truncates the number of decimals specified. The decPlaces are limited to this function's logic where such data type as used in 993 is: decimal* (2). Unlike Math's Truncate function, this one truncates without rounding.
    ''' </summary>
    ''' <param name="Value">Value to truncate.</param>
    ''' <returns>Truncated value for specified decimal place.</returns>
    ''' <remarks></remarks>
    Public Shared Function TruncateCur_2(ByVal Value As Decimal) As Decimal
        ' The same truncation fixed at 2 places: 2.999 gives 2.99, and -2.999 gives -2.99.
        TruncateCur_2 = Math.Sign(Value) * ((Microsoft.VisualBasic.Int(Math.Abs(Value) * 100)) / 100)
    End Function
    ''' <summary>
    ''' Truncates the value memeber of a vb6 993 decimal (Currency type) datatype. Truncates the number of decimals specified. The decPlaces are limited to this function's logic where such data type as used in 993 is: decimal* (4). Unlike Math's Truncate function, this one truncates without rounding.
    ''' </summary>
    ''' <param name="Value">Value to truncate.</param>
    ''' <returns>Truncated value for specified decimal place.</returns>
    ''' <remarks></remarks>
    Public Shared Function TruncateCur_4(ByVal Value As Decimal) As Decimal
        ' The same truncation fixed at 4 places: 1.23456 gives 1.2345.
        TruncateCur_4 = Math.Sign(Value) * ((Microsoft.VisualBasic.Int(Math.Abs(Value) * 10000)) / 10000)
    End Function
    ''' <summary>
    ''' unpacks a packed byte of two nibbles into two separate bytes.
    ''' </summary>
    ''' <param name="Value">Byte to unpack.</param>
    ''' <param name="RtnHiNib">High byte of Value</param>
    ''' <param name="RtnLoNib">Low byte of Value.</param>
    ''' <remarks></remarks>
    Public Shared Sub UnpackByte(ByVal Value As Byte, ByRef RtnHiNib As Byte, ByRef RtnLoNib As Byte)
        ' Adding 48, the code of "0", turns each nibble into its digit's character code. &H47
        ' gives 52 ("4") high and 55 ("7") low. Nibbles above 9 give codes past "9".
        RtnLoNib = LoNibble(Value) + VALUE_OFFSET
        RtnHiNib = HiNibble(Value) + VALUE_OFFSET
    End Sub
#End Region
#Region "TELTANOR 993 Var/Num to HP mapping routines"
    ''' <summary>
    ''' Converts VB type numeric to a reversed binary COMP string of 2, 4 or 8 bytes, depending on the total number of digits.
    ''' </summary>
    ''' <param name="Value">The number to convert.</param>
    ''' <param name="DigitsLeft">Total digits left of decimal.</param>
    ''' <param name="DigitsRight">Total digits right of decimal</param>
    ''' <returns>The COMP string, or Nothing if the number of digits is not supported.</returns>
    ''' <remarks></remarks>
    Public Shared Function VarToCOMP(ByVal Value As Object, ByVal DigitsLeft As Integer, ByVal DigitsRight As Integer) As String
        Dim tmpstr As String = Nothing
        Dim extCOMP As String = Nothing
        Dim DigitsTotal As Integer = DigitsLeft + DigitsRight

        ' The field width follows the digit count. 1 to 4 digits use a 2-byte Short, 5 to 9 a
        ' 4-byte Integer, and 10 or more an 8-byte Long. A total below 1 falls to the Else branch
        ' and returns Nothing.
        If DigitsTotal >= 1 And DigitsTotal <= 4 Then
            ' Scaling removes the decimal point: 12.34 with DigitsRight 2 becomes 1234. CShort
            ' rounds to the nearest whole number and throws an OverflowException outside -32768 to
            ' 32767.
            extCOMP = MKI(CShort(Val(Value) * (10 ^ DigitsRight)))
            ' The bytes are copied from memory low byte first. Reversing them puts the high byte
            ' first, and COMPToVar reverses them back before reading.
            tmpstr = StrReverse(extCOMP)
        ElseIf DigitsTotal >= 5 And DigitsTotal <= 9 Then
            extCOMP = MKL(CInt(Val(Value) * (10 ^ DigitsRight)))
            tmpstr = StrReverse(extCOMP)
        ElseIf DigitsTotal >= 10 Then
            extCOMP = MKLng(CLng(Val(Value) * (10 ^ DigitsRight)))
            tmpstr = StrReverse(extCOMP)
        Else
            tmpstr = Nothing
        End If
        VarToCOMP = tmpstr
    End Function
#End Region
#Region "HP Property to 993 VB conversions"
    ''' <summary>
    ''' Given a whole value representation of a HP comp3, convert to a 993 var.
    ''' </summary>
    ''' <param name="HPStr">HP number to convert to NUM.</param>
    ''' <param name="DigitsLeft">Total digits left of decimal.</param>
    ''' <param name="DigitsRight">Total digits right of decimal.</param>
    ''' <returns>Numeric representation of HPStr.</returns>
    ''' <remarks></remarks>
    Public Shared Function COMP3ToVar(ByVal HPStr As String, ByVal DigitsLeft As Integer, ByVal DigitsRight As String) As Double
        ' totalLength is DigitsLeft plus DigitsRight. DigitsRight must read as a number, or the
        ' conversions throw an InvalidCastException.
        Return (COMP3ToDouble(HPStr, CInt(DigitsLeft + CDbl(DigitsRight)), CInt(DigitsRight)))
    End Function
    ''' <summary>
    ''' Given a whole value representation of a HP comp3, convert to a 993 var. Facades the other COMP 3 confersion.
    ''' </summary>
    ''' <param name="HPStr">HP number to convert to NUM.</param>
    ''' <param name="DigitsLeft">Total digits left of decimal.</param>
    ''' <param name="DigitsRight">Total digits right of decimal.</param>
    ''' <returns>Numeric representation of HPStr.</returns>
    ''' <remarks></remarks>
    Public Shared Function COMP3ToVar(ByVal HPStr As String, ByVal DigitsLeft As Integer, ByVal DigitsRight As Integer) As Double
        ' The Integer overload goes through the String overload so both share one conversion path.
        Return (COMP3ToVar(HPStr, DigitsLeft, CStr(DigitsRight)))
    End Function

    ''' <summary>
    ''' Given a whole value representation of a HP comp, convert to a 993 var. 
    ''' </summary>
    ''' <param name="HPStr">HP number to convert to NUM.</param>
    ''' <param name="DigitsRight">Total digits right of decimal.</param>
    ''' <returns>Numeric representation of HPStr.</returns>
    ''' <remarks></remarks>
    Public Shared Function COMPToVar(ByVal HPStr As String, ByVal DigitsRight As Integer) As Object
        ' The string length picks the binary width and must be exactly 2, 4 or 8 characters; any
        ' other length returns Nothing. Example: a 2-byte field holding 1234 with DigitsRight 2
        ' gives 12.34.
        If Len(HPStr) = 2 Then
            Return CVI(StrReverse(HPStr)) / (10 ^ DigitsRight)
        ElseIf Len(HPStr) = 4 Then
            Return CVL(StrReverse(HPStr)) / (10 ^ DigitsRight)
        ElseIf Len(HPStr) = 8 Then
            Return (CVC(StrReverse(HPStr)) * 10000) / (10 ^ DigitsRight)
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' Converts an HP date (type 993 'date' is stored as a comp in the HP: 'YYYYMMDD'.
    ''' </summary>
    ''' <param name="HPStr">HPStr representation.</param>
    ''' <returns>A VB date object.</returns>
    ''' <remarks></remarks>
    Public Shared Function COMPToVBDate(ByVal HPStr As String) As Date
        ' The stored number is turned back into text, so a yyyyMMdd value arrives as its eight
        ' characters. A stored zero becomes "0", which is neither 8 nor 6 long, and gives
        ' Date.MinValue.
        COMPToVBDate = DateFromYrMoDyStr(CStr(COMPToVar(HPStr, 0)))
    End Function

    ''' <summary>
    ''' Given an HP time stored as a comp in the 993 world, convert to a VB time representation.
    ''' </summary>
    ''' <param name="HPStr">HPStr representation.</param>
    ''' <returns>Time Value.</returns>
    ''' <remarks></remarks>
    Public Shared Function COMPToVBTime(ByVal HPStr As String) As Date
        COMPToVBTime = TimeFromHHMMStr(Microsoft.VisualBasic.Format(COMPToVar(HPStr, 0), "0000"))
    End Function

    ''' <summary>
    ''' Given an HP string representation of a numeric, convert to a 993 var type.
    ''' </summary>
    ''' <param name="HPStr">HP number to convert to NUM.</param>
    ''' <param name="DigitsRight">Total digits right of decimal.</param>
    ''' <returns>Numeric representation of HP number in form of HPStr.</returns>
    ''' <remarks></remarks>
    Public Shared Function HPSignedNumToVar(ByVal HPStr As String, ByVal DigitsRight As Integer) As Object
        ' A blank field reads as 0 without looking at the sign character.
        If Trim(HPStr).Length = 0 Then
            Return 0
        End If

        ' Up to 9 characters the value fits an Integer, at most 999,999,999. Longer fields are
        ' returned as Decimal so they cannot overflow.
        If DigitsRight = 0 Then
            If Len(HPStr) <= 9 Then
                ' The last character holds both the sign and the lowest digit. Example: "0012J"
                ' has sign -1 and last digit 1, so it reads as 121 and returns -121; with
                ' DigitsRight 2 the other branch returns -1.21.
                Return CInt(SignFromHPStr(HPStr) * Val(MapAndReplaceLastDigit_HP(HPStr)))
            Else
                Return CDec(SignFromHPStr(HPStr) * Val(MapAndReplaceLastDigit_HP(HPStr)))
            End If
        Else
            If (DigitsRight <= 4) Then
                Return CDec(SignFromHPStr(HPStr) * (Val(MapAndReplaceLastDigit_HP(HPStr)) / (10 ^ DigitsRight)))
            ElseIf (DigitsRight > 4) Then
                Return CDec(SignFromHPStr(HPStr) * (Val(MapAndReplaceLastDigit_HP(HPStr)) / (10 ^ DigitsRight)))
            Else
                Return Nothing
            End If
        End If
    End Function

    ''' <summary>
    ''' Given a QDBI representation of a numberic value, convert to a Num value.
    ''' </summary>
    ''' <param name="QDBIStr"></param>
    ''' <param name="DigitsRight"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function QDBISignedNumToVar(ByVal QDBIStr As String, ByVal DigitsRight As Integer) As Decimal
        Dim retVal As Decimal

        ' A blank field returns 0.
        If Trim(QDBIStr).Length = 0 Then
            Return New Decimal
        End If

        Dim withoutSignString As String
        Dim iretVal As Integer
        Dim cretVal As Decimal
        ' The first character is the sign and is dropped from the digits. A one-character field
        ' leaves no digits and reads as 0.
        withoutSignString = Microsoft.VisualBasic.Right(QDBIStr, Microsoft.VisualBasic.Len(QDBIStr) - 1)
        If DigitsRight = 0 Then
            ' If the product does not fit in an Integer, the assignment raises an overflow error
            ' and the value is taken again as Decimal. Example: "+3000000000" takes the Decimal
            ' path.
            On Error Resume Next
            iretVal = (SignFromQDBIStr(QDBIStr) * Val(withoutSignString))
            If Err.Number <> 0 Then
                cretVal = (SignFromQDBIStr(QDBIStr) * Val(withoutSignString))
                retVal = cretVal
            Else
                retVal = iretVal
            End If
        Else
            ' Example: "-01230" with DigitsRight 2 gives -12.3. If the text does not parse as
            ' Decimal, TryParse leaves 0.
            Decimal.TryParse(CStr(SignFromQDBIStr(QDBIStr) * (Val(withoutSignString) / (10 ^ DigitsRight))), cretVal)
            retVal = cretVal
        End If

        Return retVal
    End Function
    Private Shared Function SignFromQDBIStr(ByVal QDBIstr As String) As Integer
        Dim signChar As String

        signChar = Mid(QDBIstr, 1, 1)

        ' Only "-" gives -1. "+", a digit or any other first character gives 1.
        Select Case signChar
            Case CHR_NEG
                Return -1
            Case Else
                Return 1
        End Select
    End Function

    ''' <summary>
    ''' Converts an HP Date to a VB Date.
    ''' </summary>
    ''' <param name="HPStr">HP Date.</param>
    ''' <returns>VB date.</returns>
    ''' <remarks></remarks>
    Public Shared Function HPStrToVBDate(ByVal HPStr As String) As Date
        HPStrToVBDate = DateFromYrMoDyStr(HPStr)
    End Function

    ''' <summary>
    ''' Converts and HP Str to VB Str.
    ''' </summary>
    ''' <param name="HPStr">Passed in HP string.</param>
    ''' <returns>Converted VB string.</returns>
    ''' <remarks>HPStr is mapped as a right-trimmed string in VB.</remarks>
    Public Shared Function HPStrToVBStr(ByVal HPStr As String) As String
        ' Only trailing spaces are removed; leading spaces are kept.
        HPStrToVBStr = RTrim(HPStr)
    End Function

    ''' <summary>
    ''' Converts an HP string representation of an unsigned numeric, to a 993 num type.
    ''' </summary>
    ''' <param name="HPStr">HPStr representation of an unsigned number on HP.</param>
    ''' <param name="DigitsRight">Digits to the right of decimal.</param>
    ''' <returns>993 number respresentation of HP.</returns>
    ''' <remarks></remarks>
    Public Shared Function HPUnsignedNumToVar(ByVal HPStr As String, ByVal DigitsRight As Integer) As Object
        ' Blank or non-numeric text returns 0.
        If (Trim(HPStr).Length = 0) Or (IsNumeric(HPStr) = False) Then
            Return 0
        End If

        If (DigitsRight = 0) Then
            ' Up to 9 characters fit a Long; longer text is kept as Decimal. Example: "000123"
            ' with DigitsRight 2 returns 1.23.
            If (Len(HPStr) <= 9) Then
                Return CLng(HPStr)
            Else
                Return CDec(HPStr)
            End If
        ElseIf (DigitsRight <= 4) Then
            Return CDec((Val(HPStr) / (10 ^ DigitsRight)))
        ElseIf (DigitsRight > 4) Then
            Return CDec((Val(HPStr) / (10 ^ DigitsRight)))
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' Given an HP date stored as a unsigned number in the 993 world, convert to a VB date representation.
    ''' </summary>
    ''' <param name="HPStr">HPStr representation.</param>
    ''' <returns>VB Date Value.</returns>
    ''' <remarks></remarks>
    Public Shared Function HPUnsignedNumToVBDate(ByVal HPStr As String) As Date
        HPUnsignedNumToVBDate = DateFromYrMoDyStr(HPStr)
    End Function

    ''' <summary>
    ''' Given an HP time stored as a unsigned number in the 993 world, convert to a VB time representation.
    ''' </summary>
    ''' <param name="HPStr">HPStr representation.</param>
    ''' <returns>Time Value.</returns>
    ''' <remarks></remarks>
    Public Shared Function HPUnsignedNumToVBTime(ByVal HPStr As String) As Date
        Try
            HPUnsignedNumToVBTime = TimeFromHHMMStr(HPStr)
        Catch ex As Exception
            HPUnsignedNumToVBTime = CDate("0000")
        End Try
    End Function
#End Region
#Region "BCD conversions"
    ''' <summary>
    ''' Given a byte pack it together using base 10 equaivalent of 16 (hex maths)
    ''' </summary>
    ''' <param name="HiNib">Normalized byte representing Hi Nibble.</param>
    ''' <param name="LoNib">Normalized byte representing Lo Nibble.</param>
    ''' <returns>packed BCD byte.</returns>
    ''' <remarks>Regardless of whether this routine is passed normalized bytes or &hF0 masked bytes, it will always clear the hi nibble of the LoNib and lo nibble of the HiNib.</remarks>
    Public Shared Function PackBytes(ByVal HiNib As Byte, ByVal LoNib As Byte) As Byte
        ' Masking keeps only the low four bits of each input, so the characters "4" (&H34) and "7"
        ' (&H37) pack the same as 4 and 7, into &H47. The sum is at most &HFF, so CByte cannot
        ' overflow.
        PackBytes = CByte(((LoNib And &HF)) + ((HiNib And &HF) * 16))
    End Function

    ''' <summary>
    ''' Given a packed byte, returns the requested nibble plus 48 (&h30), which is the character code of that digit.
    ''' </summary>
    ''' <param name="Value">Packed byte to read.</param>
    ''' <param name="Nibble">The nibble to return.</param>
    ''' <returns>The character code of the requested nibble, or 0 if no known nibble is asked for.</returns>
    ''' <remarks></remarks>
    Public Shared Function PackedByteToByte(ByVal Value As Byte, ByVal Nibble As ConstantsAndStructures.TELTANOREnumerations.HP_Nibble) As Byte
        ' A Nibble value other than Hi or Lo leaves the function's default of 0.
        If Nibble = ConstantsAndStructures.TELTANOREnumerations.HP_Nibble.Hi Then
            PackedByteToByte = HiNibble(Value) + VALUE_OFFSET
        ElseIf Nibble = ConstantsAndStructures.TELTANOREnumerations.HP_Nibble.Lo Then
            PackedByteToByte = LoNibble(Value) + VALUE_OFFSET
        End If
    End Function

    ''' <summary>
    ''' Given a high/low nibble of a VB classic bit packed string, strips out the high nibble, zeros it, and then adds 48 (&h30) to return a normalized character representation for that value. So, if &h01 (low nibble) is passed in, then the character representaiton will be &H31 or '1' in VB. If the TELTANOR_HP_Nibble.Hi value is passed in, then the value will be rightmost shifted back 4 units to make the low nibble value to represent the high nibble. The character read is an ASCII representation.
    ''' </summary>
    ''' <param name="Value">Character representation of a packed character to unpack (DB2 for example).</param>
    ''' <param name="Nibble"></param>
    ''' <returns>A standard char value minus the high nibble if a low nibble of that byte is asked for.</returns>
    ''' <remarks>Regardless of whether this routine is passed normalized bytes or &hF0 masked bytes, it will always clear the hi nibble of the LoNib and lo nibble of the HiNib.</remarks>
    Public Shared Function PackedByteToChar(ByVal Value As Byte, ByVal Nibble As ConstantsAndStructures.TELTANOREnumerations.HP_Nibble) As String
        Return Microsoft.VisualBasic.Chr(PackedByteToByte(Value, Nibble))
    End Function

    ''' <summary>
    ''' Given a high/low nibble of a Char of VB classic bit packed string, strips out the high nibble, zeros it, and then adds 48 (&h30) to return a normalized character representation for that value. So, if &h01 (low nibble) is passed in, then the character representaiton will be &H31 or '1' in VB. If the TELTANOR_HP_Nibble.Hi value is passed in, then the value will be rightmost shifted back 4 units to make the low nibble value to represent the high nibble. The character read is an ASCII representation.
    ''' </summary>
    ''' <param name="Char">Char representation of a packed byte to read.</param>
    ''' <param name="Nibble"></param>
    ''' <returns>A standard char value minus the high nibble if a low nibble of that byte is asked for.</returns>
    ''' <remarks>Regardless of whether this routine is passed normalized bytes or &hF0 masked bytes, it will always clear the hi nibble of the LoNib and lo nibble of the HiNib.</remarks>
    Public Shared Function PackedCharToChar(ByVal [Char] As String, ByVal Nibble As ConstantsAndStructures.TELTANOREnumerations.HP_Nibble) As String
        ' CByte needs the character code to be between 0 and 255, or it throws an
        ' OverflowException.
        Return PackedByteToChar(CByte(Microsoft.VisualBasic.Asc([Char])), Nibble)
    End Function

    ''' <summary>
    ''' Given a high/low nibble of a field (character) of VB classic bit packed string, strips out the high nibble, zeros it, and then adds 48 to return a normalized character representation for that value. So, if TELTANOR_HP_Nibble.Lo is passed in then the lower nibble will be used and shifted out of the upper nibble of that value.
    ''' </summary>
    ''' <param name="s">IBM bit packed string.</param>
    ''' <param name="CharIdx">Character index about which to debit the value.</param>
    ''' <param name="Nibble"> </param>
    ''' <returns>A standard char value without its upper nibble.</returns>
    ''' <remarks></remarks>
    Public Shared Function PackedStrCharToChar(ByVal s As String, ByVal CharIdx As Integer, ByVal Nibble As ConstantsAndStructures.TELTANOREnumerations.HP_Nibble) As String
        ' CharIdx is 1-based, as in Mid. An index past the end yields an empty string, which Asc
        ' rejects with an exception.
        Return PackedCharToChar(Microsoft.VisualBasic.Mid(s, CharIdx, 1), Nibble)
    End Function
#End Region
#Region "993 VB conversions to HP data type"
    ''' <summary>
    ''' Given a 993 var type, convert it to an HP comp3 value.
    ''' </summary>
    ''' <param name="Value">Top level temp variable storage from where to convert from.</param>
    ''' <param name="DigitsLeft">Total digits left of decimal.</param>
    ''' <param name="DigitsRight">Total digits right of decimal.</param>
    ''' <returns>HP Representation of comp3 String.</returns>
    ''' <remarks></remarks>
    Public Shared Function VarToCOMP3(ByVal Value As Object, ByVal DigitsLeft As Integer, ByVal DigitsRight As Integer) As String
        ' Non-numeric input is packed as 0.
        If Microsoft.VisualBasic.IsNumeric(Value) = False Then
            Value = 0.0
        End If

        ' totalLength is DigitsLeft + DigitsRight. COMP3ToVar must be called with the same pair to
        ' read the value back.
        Return DoubleToCOMP3(CDbl(Value), CInt(DigitsLeft + DigitsRight), DigitsRight)
    End Function

    ''' <summary>
    ''' Given an HP String representation of a 993 VB var type, write it into the var buffer as a signed numeric.
    ''' </summary>
    ''' <param name="Value">Numeric value to map.</param>
    ''' <param name="DigitsLeft">Total digits left of decimal.</param>
    ''' <param name="DigitsRight">Total digits right of decimal.</param>
    ''' <returns>Writes the mapped HP String value into the HP buffer.</returns>
    ''' <remarks></remarks>
    Public Shared Function VarToHPSignedNum(ByVal Value As Object, ByVal DigitsLeft As Integer, ByVal DigitsRight As Integer) As String
        Dim HPInt As Object
        ' The mask width is DigitsLeft + DigitsRight. Format pads with zeros on the left but never
        ' cuts a wider number, so the result can be longer than the field.
        Dim szFormatHP As String = New String("0"c, DigitsLeft + DigitsRight)

        'Format the string representation of the numeric with zeros to the left
        HPInt = Microsoft.VisualBasic.Int(Math.Abs(Math.Round(Val(Value) * 10 ^ DigitsRight)))

        ' Example: -12.34 with 3 and 2 scales to 1234, formats as "01234", and the last 4 becomes
        ' "M", giving "0123M"; +12.34 gives "0123D". Math.Round rounds halves to even, so 0.125
        ' with DigitsRight 2 becomes 12.
        VarToHPSignedNum = MapAndReplaceLastDigit(Value, Microsoft.VisualBasic.Format(HPInt, szFormatHP))
    End Function

    ''' <summary>
    ''' Given a numeric 993 var type, write it into the var buffer as QDBI signed character string. Zero are used to padd the string on the left such that the total of left and right digits is always honored allong with the sign padding digit.
    ''' </summary>
    ''' <param name="Value">Numeric value to map.</param>
    ''' <param name="DigitsLeft">Total digits left of decimal.</param>
    ''' <param name="DigitsRight">Total digits right of decimal.</param>
    ''' <returns>Writes the mapped HP String value into the HP buffer.</returns>
    ''' <remarks></remarks>
    Public Shared Function VarToQDBISignedNum(ByVal Value As Object, ByVal DigitsLeft As Integer, ByVal DigitsRight As Integer) As String
        Dim QDBIInt As Object
        ' The sign goes in front as its own character, so the result is one character longer than
        ' the digits. Example: 12.3 with 3 and 2 gives "+01230", and -12.3 gives "-01230".
        Dim szFormatQDBI As String = New String("0"c, DigitsLeft + DigitsRight)

        'Format the string representation of the numeric with zeros to the left
        QDBIInt = Microsoft.VisualBasic.Int(Math.Abs(Math.Round(Value * 10 ^ DigitsRight)))
        VarToQDBISignedNum = GetSignedString(Value, Microsoft.VisualBasic.Format(QDBIInt, szFormatQDBI))
    End Function

    Private Shared Function GetSignedString(ByVal Value As Object, ByVal QDBIStr As String) As String
        GetSignedString = QDBIStr
        GetSignedString = GetSignString(Value) + GetSignedString
    End Function

    Private Shared Function GetSignString(ByVal Value As Object) As String
        ' Zero takes "+"; only negative values take "-".
        Return IIf(Math.Sign(Value) = TELTANOR_VBSgnResult.Negative, CHR_NEG, CHR_POS)
    End Function

    ''' <summary>
    ''' Given an HP String representation of a 993 VB var type, write it into the var buffer as an UNsigned numeric.
    ''' </summary>
    ''' <param name="Value">Number value.</param>
    ''' <param name="DigitsLeft">Total digits left of decimal.</param>
    ''' <param name="DigitsRight">Total digits right of decimal.</param>
    ''' <returns>Writes the mapped HP String into the HP Buffer.</returns>
    ''' <remarks></remarks>
    Public Shared Function VarToHPUnsignedNum(ByVal Value As Object, ByVal DigitsLeft As Integer, ByVal DigitsRight As Integer) As String
        Dim HPInt As Object
        Dim szFormatHP As String

        ' A String is returned as given, with no padding and no length check. The date callers
        ' rely on this to pass text that is already formatted.
        If VarType(Value) = VariantType.String Then
            Return CStr(Value)
        End If

        szFormatHP = New String("0"c, DigitsLeft + DigitsRight)
        ' Int floors, so extra decimals are cut, not rounded: 12.349 with DigitsRight 2 becomes
        ' 1234, and with DigitsLeft 3 it formats as "01234".
        HPInt = Microsoft.VisualBasic.Int(CDec(Val(Value) * 10 ^ DigitsRight))
        Return Microsoft.VisualBasic.Format(HPInt, szFormatHP)
    End Function
    ''' <summary>
    ''' Given a VB Date and time, return an HP date format.
    ''' </summary>
    ''' <param name="Value">The VB date to convert.</param>
    ''' <returns>HP formatted date.</returns>
    ''' <remarks></remarks>
    Public Shared Function VBDateToHPUnsignedNum(ByVal Value As Date) As String
        ' Years up to 1899 are written as eight zeros, which DateFromYrMoDyStr reads back as
        ' Date.MinValue.
        If Year(Value) <= 1899 Then
            Return VarToHPUnsignedNum("00000000", 8, 0)
        End If

        Return VarToHPUnsignedNum(Microsoft.VisualBasic.Format(Value, "yyyyMMdd"), 8, 0)
    End Function
    ''' <summary>
    ''' Given a VB time() type, convert to HP unsigned time type.
    ''' </summary>
    ''' <param name="Value">The VB date to convert.</param>
    ''' <returns>HP formatted time in form of string.</returns>
    ''' <remarks></remarks>
    Public Shared Function VBTimeToHPUnsignedNum(ByVal Value As Date) As String
        Return VarToHPUnsignedNum(Microsoft.VisualBasic.Format(Value, "HHmm"), 4, 0)
    End Function

    ''' <summary>
    ''' Given a 993 VB Date, convert and store into the variable buffer a comp16u non comp3 date (YYYYMMDD). If the pass date is less than 1900/01/01, then a blank or zero date is stored into the an 8 digit BCD field.
    ''' </summary>
    ''' <param name="Value">Value to convert and store into variable buffer.</param>
    ''' <returns>The converted HP BCD number.</returns>
    ''' <remarks></remarks>
    Public Shared Function VBDateToCOMP(ByVal Value As Date) As String
        Dim theYear As Integer = Year(Value)
        Dim theCOMP As String = Nothing

        ' Years before 1900 or after 2200 are stored as zero. An eight-digit yyyyMMdd value goes
        ' through the 4-byte Integer branch of VarToCOMP and is read back by COMPToVBDate.
        If theYear < 1900 Or theYear > 2200 Then
            theCOMP = VarToCOMP("00000000", 8, 0)
        Else
            Dim dateAsCOMPStr As String = Nothing
            dateAsCOMPStr = Microsoft.VisualBasic.Format(Value.Year, "0000") & Microsoft.VisualBasic.Format(Value.Month, "00") & Microsoft.VisualBasic.Format(Value.Day, "00")
            theCOMP = VarToCOMP(dateAsCOMPStr, 8, 0)
        End If

        Return theCOMP
    End Function

    ''' <summary>
    ''' Given a 993 VB Date, convert and store into the variable buffer a comp16u non comp3 date (YYYYMMDD). If the pass date is less than 1900/01/01, then a blank or zero date is stored into the an 8 digit BCD field.
    ''' </summary>
    ''' <param name="Value">Value to convert and store into variable buffer.</param>
    ''' <remarks></remarks>
    Public Shared Function VBDateToCOMP(ByVal Value As String) As String
        Dim theDate As Date = Nothing

        Try
            ' Text that CDate cannot parse leaves theDate at its default, year 1, so a zero date
            ' is stored.
            theDate = CDate(Value)
        Catch ex As Exception
            'do nothing
        End Try

        Return VBDateToCOMP(theDate)
    End Function

    ''' <summary>
    ''' Given a VB date convert it to an HP formated string.
    ''' </summary>
    ''' <param name="Value">Value to convert into HP date.</param>
    ''' <param name="HPLen">Len of HP date..</param>
    ''' <returns>Converted, formatted HP date string.</returns>
    ''' <remarks></remarks>
    Public Shared Function VBDateToHPStr(ByVal Value As Date, ByVal HPLen As Integer) As String
        ' Years up to 1899 give eight zeros. HPLen 8 gives yyyyMMdd, 6 gives yyMMdd, and any other
        ' length returns Nothing.
        If Year(Value) <= 1899 Then
            Return "00000000"
        ElseIf HPLen = 8 Then
            Return Microsoft.VisualBasic.Format(Value, "yyyyMMdd")
        ElseIf HPLen = 6 Then
            Return Microsoft.VisualBasic.Format(Value, "yyMMdd")
        Else
            Return Nothing
        End If
    End Function
    ''' <summary>
    ''' Given a VB String and an HP 993 length, return a normalized (right-trimmed) and left justified padded string.
    ''' </summary>
    ''' <param name="VBStr">VB String to convert into HP String.</param>
    ''' <param name="HPLen">The length, 993-defined, of the string.</param>
    ''' <returns>Formated string.</returns>
    ''' <remarks></remarks>
    Public Shared Function VBStrToHPStr(ByVal VBStr As String, ByVal HPLen As Integer) As String
        Dim retstr As String

        retstr = Microsoft.VisualBasic.Space(HPLen)
        ' The Mid statement copies at most HPLen characters, so the result is always HPLen long:
        ' "AB" with 5 gives "AB   ", and longer text is cut on the right.
        Mid(retstr, 1, Integer.MaxValue) = VBStr
        Return retstr
    End Function
    ''' <summary>
    ''' Given a VB time() type, convert and store into the variable buffer the time as hour, minute and second digits.
    ''' </summary>
    ''' <param name="Value">The VB date to convert.</param>
    ''' <returns>The string so converted.</returns>
    ''' <remarks></remarks>
    Public Shared Function VBTimeToCOMP(ByVal Value As Date) As String
        Dim timeAsCOMPStr As String

        timeAsCOMPStr = Microsoft.VisualBasic.Format(Value.Hour, "00") & Microsoft.VisualBasic.Format(Value.Minute, "00") & Microsoft.VisualBasic.Format(Value.Second, "00")
        ' Eight digits select the 4-byte Integer branch of VarToCOMP.
        Return VarToCOMP(timeAsCOMPStr, 8, 0)
    End Function
#End Region
#Region "Private Helper functions"
#Region "DLL definitions"
    'Copy Memory Definitions


#End Region

#Region "VB based declaratiosn"
    ''' <summary>
    ''' 48 is the character code of "0". Adding it to a digit gives that digit's character.
    ''' </summary>
    Private Const VALUE_OFFSET As Integer = 48
    Private Enum TELTANOR_VBSgnResult As Integer
        Negative = -1
        Zero = 0
        Positive = 1
    End Enum
    Private Const YMD_STR_FMT As String = "########"
    ''' <summary>
    ''' These are the leading sign characters of the QDBI form.
    ''' </summary>
    Private Const CHR_NEG As String = "-"
    Private Const CHR_POS As String = "+"
#End Region
    ''' <summary>
    ''' Copies the bytes of a binary string into a Short.
    ''' </summary>
    ''' <returns>A VB Type Short.</returns>
    ''' <remarks></remarks>
    Private Shared Function CVI(ByVal BCDStr As String) As Short
        ' Len(CVI) is 2, the Short's byte count. The string has to hold at least that many
        ' characters.
        APILIB.CopyMemory(CVI, BCDStr, Len(CVI))
    End Function

    ''' <summary>
    ''' Copies the bytes of a binary string into an Integer.
    ''' </summary>
    ''' <returns>A VB Type Integer.</returns>
    ''' <remarks></remarks>
    Private Shared Function CVL(ByVal BCDStr As String) As Integer
        ' Len(CVL) is 4, the Integer's byte count.
        APILIB.CopyMemory(CVL, BCDStr, Len(CVL))
    End Function

    ''' <summary>
    ''' Copies the bytes of a binary string into a Decimal.
    ''' </summary>
    ''' <returns>A VB Type Decimal.</returns>
    ''' <remarks></remarks>
    Private Shared Function CVC(ByVal BCDStr As String) As Decimal
        APILIB.CopyMemory(CVC, BCDStr, Len(CVC))
    End Function

    'COMP to VAR/COMP to VB
    Private Shared Function COMP3ToDouble(ByVal theCOMP3String As String, ByVal totalLength As Integer, ByVal decimalPrecision As Integer) As Double
        ' Nothing or an empty field reads as 0.
        If String.IsNullOrEmpty(theCOMP3String) Then
            Return 0.0
        End If
        Dim NumtoReturn As Double = 0.0
        Dim tempbuffer As String = Nothing
        Dim idx As Integer = 0
        Dim tempCharbuffer As String = Nothing
        Dim signMultiplier As Integer = 0
        Dim tempbyte As String = Nothing
        Dim idx1 As Integer

        ' Every character is one packed byte. Its code is written as two hex digits so each nibble
        ' becomes one text digit.
        idx = theCOMP3String.Length
        signMultiplier = 1
        For idx1 = 1 To idx
            tempCharbuffer = theCOMP3String.Substring(idx1 - 1, 1)
            tempbyte = Hex(Asc(tempCharbuffer))
            ' Hex drops leading zeros, so codes below &H10 are padded to keep each byte at two
            ' digits: &H02 gives "02", not "2".
            If Len(tempbyte) = 1 Then
                tempbyte = "0" & tempbyte
            End If
            ' All bytes but the last add both digits. The last adds only its high nibble, because
            ' its low nibble is the sign.
            If idx1 < idx Then
                tempbuffer = tempbuffer + tempbyte
            Else
                tempbuffer = tempbuffer + tempbyte.Substring(0, 1)
                ' Only &HD means negative; &HC, &HF or any other sign nibble reads as positive.
                signMultiplier = IIf(tempbyte.Substring(1, 1) = "D", -1, 1)
            End If
        Next
        ' An even totalLength was written with a leading pad zero, so the integer part takes one
        ' extra digit. Example: totalLength 4, precision 2, bytes &H02 &H34 &H5C give "02345",
        ' then "023.45", which is 23.45; with totalLength 5 and bytes &H12 &H34 &H5C the text is
        ' "123.45".
        If ((totalLength Mod 2) = 0) Then
            tempbuffer = Microsoft.VisualBasic.Left(tempbuffer, totalLength - decimalPrecision + 1) & "." & Microsoft.VisualBasic.Right(tempbuffer, decimalPrecision)
        Else
            tempbuffer = Microsoft.VisualBasic.Left(tempbuffer, totalLength - decimalPrecision) & "." & Microsoft.VisualBasic.Right(tempbuffer, decimalPrecision)
        End If
        ' If the text does not parse, TryParse leaves 0, so the result is 0 rather than an
        ' exception.
        Double.TryParse(tempbuffer, NumtoReturn)
        NumtoReturn = signMultiplier * NumtoReturn
        Return NumtoReturn
    End Function

    'VAR to COMP3/VB to COMP3
    Private Shared Function DoubleToCOMP3(ByVal theDouble As Double, ByVal totalLength As Integer, ByVal decimalPrecision As Integer) As String
        Dim numString As String = Nothing
        Dim numLength As Integer = 0
        Dim digitChar As String = Nothing
        Dim hiNib As Byte = 0
        Dim loNib As Byte = 0
        Dim packedChar As String = Nothing
        Dim idx As Integer = 0
        Dim retVal As String = Nothing
        Dim formatString As String = Nothing

        ' The mask fixes the digits after the point at decimalPrecision. Format does not cut the
        ' integer part, so extra high digits survive until the Right call below. Example: 123.45
        ' with totalLength 5 and precision 2 formats as "123.45".
        formatString = New String("0"c, totalLength - decimalPrecision) & "." & New String("0"c, decimalPrecision)
        numString = Microsoft.VisualBasic.Format(theDouble, formatString)
        ' Format puts a leading minus on negative values. It is dropped here because the sign
        ' travels in the last nibble instead.
        If theDouble < 0 Then
            numString = numString.Substring(1)
        End If

        Try
            ' Removing the point leaves the digits with an implied decimal position, so "123.45"
            ' becomes "12345".
            If numString.IndexOf(".") > 0 Then
                numString = Microsoft.VisualBasic.Left(numString, InStr(numString, ".") - 1) & Mid(numString, InStr(numString, ".") + 1)
            End If
        Catch ex As Exception
        End Try

        ' Only the rightmost totalLength digits are kept, so high digits beyond the field are
        ' dropped: 123.45 with totalLength 4 keeps "2345".
        numString = Microsoft.VisualBasic.Right(numString, totalLength)
        ' Packed bytes hold two digits each, and the last byte holds one digit plus the sign, so
        ' an odd digit count fills whole bytes. An even count gets a leading zero: "2345" becomes
        ' "02345".
        If Len(numString) Mod 2 = 0 Then
            numString = "0" & numString
        End If
        numLength = Len(numString)

        ' Digits are paired as high nibble then low nibble. The loop stops one short so the last
        ' digit is left for the sign byte. Example: "12345" gives &H12 and &H34 here.
        For idx = 1 To numLength - 1
            digitChar = numString.Substring(idx - 1, 1)
            If idx Mod 2 <> 0 Then
                hiNib = CByte(Val(digitChar) * 16)
            Else
                loNib = CByte(Val(digitChar))
                packedChar = Microsoft.VisualBasic.Chr(hiNib + loNib)
                retVal &= packedChar
                hiNib = 0
                loNib = 0
            End If
        Next

        ' After the loop idx equals numLength, so this reads the last digit.
        digitChar = Mid(numString, idx, 1)
        hiNib = CByte(Val(digitChar) * 16)
        ' Sign nibble &HC marks zero and positive values, &HD negative ones. Positive "12345" ends
        ' in &H5C, giving three bytes in all.
        If theDouble >= 0 Then
            loNib = &HC
        Else
            loNib = &HD
        End If
        packedChar = Microsoft.VisualBasic.Chr(hiNib + loNib)
        retVal &= packedChar

        Return retVal
    End Function

    ''' <summary>
    ''' Given a single or double digit length integer determine if it is prime.
    ''' </summary>
    ''' <param name="Value">Integer to check if is prime.</param>
    ''' <returns>True if Value is prime.</returns>
    ''' <remarks></remarks>
    Private Shared Function IsPrime(ByVal Value As Integer) As Boolean
        Dim intLoopVar As Integer
        Dim isPrimeCount As Integer

        ' Counts every divisor from 1 to Value, and exactly two means prime. Values below 2 count
        ' at most one divisor and return False. Example: 9 has 1, 3 and 9, so False.
        For intLoopVar = 1 To Value
            ' Real and integer division agree only when intLoopVar divides Value exactly.
            If Value / intLoopVar = Value \ intLoopVar Then
                isPrimeCount += 1
            End If
        Next
        If isPrimeCount = 2 Then Return True
        Return False
    End Function

    ''' <summary>
    ''' Given a single or double digit lenght integer determine if it is even.
    ''' </summary>
    ''' <param name="Value">Integer to check if is even.</param>
    ''' <returns>True if value is an even number.</returns>
    ''' <remarks></remarks>
    Private Shared Function IsEven(ByVal Value As Integer) As Boolean
        If Value Mod 2 = 0 Then Return True
        Return False
    End Function
    ''' <summary>
    ''' Given a single or double digit value determine if the integer is odd or not.
    ''' </summary>
    ''' <param name="Value">Integer value to check is it is odd.</param>
    ''' <returns>True or False depending on the result.</returns>
    ''' <remarks></remarks>
    Private Shared Function IsOdd(ByVal Value As Integer) As Boolean
        If Value Mod 2 <> 0 Then Return True
        Return False
    End Function

    'VAR to COMP/VB to COMP

    ''' <summary>
    ''' Classic VB function used for informational purposes only and not used anywhere within the system logic.
    ''' </summary>
    ''' <param name="Value"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Shared Function MKC(ByVal Value As Double) As String
        MKC = Space(Len(Value))
        CopyMemory(MKC, Value, Len(Value))
    End Function

    ''' <summary>
    ''' Copies the bytes of a Short into a 2 character string.
    ''' </summary>
    ''' <returns>The binary string representation of Value.</returns>
    ''' <remarks></remarks>
    Private Shared Function MKI(ByVal Value As Short) As String
        ' The buffer is sized to the value's byte count before the bytes are copied into it: 2
        ' here, 4 in MKL and 8 in MKLng.
        MKI = Space(Len(Value))
        CopyMemory(MKI, Value, Len(Value))
    End Function

    ''' <summary>
    ''' Copies the bytes of an Integer into a 4 character string.
    ''' </summary>
    ''' <returns>The binary string representation of Value.</returns>
    ''' <remarks></remarks>
    Private Shared Function MKL(ByVal Value As Integer) As String
        MKL = Space(Len(Value))
        CopyMemory(MKL, Value, Len(Value))
    End Function

    ''' <summary>
    ''' Copies the bytes of a Long into an 8 character string.
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared Function MKLng(ByVal Value As Long) As String
        MKLng = Space(Len(Value))
        CopyMemory(MKLng, Value, Len(Value))
    End Function

    ''' <summary>
    ''' Called from variable to hp mapped numeric.
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared Function GetMappedDigitChar(ByVal Value As Object, ByVal DigitChar As String) As String
        ' The sign of the whole value picks the table. Zero uses the positive table, so a value of
        ' 0 ends in "{".
        Select Case CType(Math.Sign(Val(Value)), ConstantsAndStructures.TELTANOREnumerations.TELTANOR_VBSgnResult)
            Case ConstantsAndStructures.TELTANOREnumerations.TELTANOR_VBSgnResult.Positive, ConstantsAndStructures.TELTANOREnumerations.TELTANOR_VBSgnResult.Zero
                Select Case DigitChar
                    Case "0"
                        GetMappedDigitChar = "{"
                        Exit Function
                    Case "1" To "9"
                        ' Adding 16 gives "A" to "I" for 1 to 9, the reverse of
                        ' GetMappedDigitChar_HP.
                        GetMappedDigitChar = Microsoft.VisualBasic.Chr(Asc(DigitChar) + 16)
                        Exit Function
                    Case Else
                        GetMappedDigitChar = Nothing
                        Exit Function
                End Select
            Case ConstantsAndStructures.TELTANOREnumerations.TELTANOR_VBSgnResult.Negative
                Select Case DigitChar
                    Case "0"
                        GetMappedDigitChar = "}"
                    Case "1" To "9"
                        ' Adding 25 gives "J" to "R" for 1 to 9.
                        GetMappedDigitChar = Microsoft.VisualBasic.Chr(Asc(DigitChar) + 25)
                    Case Else
                        GetMappedDigitChar = Nothing
                        Exit Function
                End Select
            Case Else
                GetMappedDigitChar = Nothing
                Exit Function
        End Select
    End Function

    ''' <summary>
    ''' Given the mapped last character of an HP signed number, return the digit it stands for.
    ''' </summary>
    ''' <returns>VBStr of the digit, or Nothing if the character is not a mapped digit.</returns>
    ''' <remarks></remarks>
    Private Shared Function GetMappedDigitChar_HP(ByVal DigitChar As String) As String
        Select Case DigitChar
            Case "{", "}"
                Return "0"
            ' By character code "A" is 65 and "1" is 49, so subtracting 16 maps "A" to "I" onto
            ' "1" to "9".
            Case "A" To "I"
                Return Microsoft.VisualBasic.Chr(Asc(DigitChar) - 16)
            ' "J" is 74, so subtracting 25 maps "J" to "R" onto "1" to "9". The sign is read
            ' separately by SignFromHPStr.
            Case "J" To "R"
                Return Microsoft.VisualBasic.Chr(Asc(DigitChar) - 25)
            Case Else
                Return Nothing
        End Select
    End Function

    ''' <summary>
    ''' Given a left 0 padded string of numeric representation, change it's lowest digit in accordance and responsible to the two tier electronic mapping scheme used by the HP.
    ''' </summary>
    ''' <returns>Length adjusted VBStr value of mapped represenation of HP number. This routine was left without changes to its original HPStr parameter for historical purposes.</returns>
    ''' <remarks></remarks>
    Private Shared Function MapAndReplaceLastDigit(ByVal Value As Object, ByVal HPStr As String) As String
        MapAndReplaceLastDigit = HPStr
        ' Only the last character changes. The digits before it are already zero padded to the
        ' field width.
        Mid(MapAndReplaceLastDigit, Len(HPStr), 1) = GetMappedDigitChar(Value, Mid(HPStr, Len(HPStr), 1))
    End Function

    Private Shared Function MapAndReplaceLastDigit_HP(ByVal HPStr As String) As String
        MapAndReplaceLastDigit_HP = HPStr
        ' Turns the sign-carrying last character back into its plain digit so Val can read the
        ' whole field.
        Mid(MapAndReplaceLastDigit_HP, Len(HPStr), 1) = GetMappedDigitChar_HP(Mid(HPStr, Len(HPStr), 1))
    End Function

    'returns a 993 integer return value 
    Private Shared Function SignFromHPStr(ByVal HPStr As String) As Integer
        Dim signChar As String

        signChar = Mid(HPStr, Len(HPStr), 1)

        ' A plain digit counts as positive, so unsigned text reads as a positive number.
        Select Case signChar
            Case "{", "A" To "I", "0" To "9"
                Return 1

            Case "}", "J" To "R"
                Return -1

            ' Any other last character gives 0, and the caller's product is then 0 whatever the
            ' digits say.
            Case Else
                Return 0

        End Select
    End Function

    Private Shared Function TimeFromHHMMStr(ByVal TimeStr As String) As Date
        On Error GoTo PROC_ERR

        If Trim(TimeStr).Length = 0 Then
            TimeFromHHMMStr = Nothing
            Exit Function
        End If

        ' Only a 4-character HHMM string is converted, so "0930" gives 09:30. Other lengths leave
        ' the default Date, time 00:00.
        If Len(TimeStr) = 4 Then
            Return TimeSerial(CInt(Mid(TimeStr, 1, 2)), CInt(Mid(TimeStr, 3, 2)), 0)
        End If

PROC_EXIT:
        Exit Function

PROC_ERR:
        ' Error 13 is a type mismatch from CInt on non-digits and returns the default Date. Other
        ' errors show a message box and also return the default.
        If Err.Number = 13 Then
            TimeFromHHMMStr = Nothing
        Else
            MsgBox("Error converting TimeStr to date in TimeFromHHMMStr", MsgBoxStyle.OkOnly, Err.Description)
            Resume PROC_EXIT
        End If
    End Function

    Private Shared Function DateFromYrMoDyStr(ByVal YMDStr As String) As Date
        On Error GoTo PROC_ERR

        ' Blank text, unknown lengths and conversion errors all end in Date.MinValue, the default
        ' Date.
        If Trim(YMDStr).Length = 0 Then
            DateFromYrMoDyStr = Nothing
            Exit Function
        End If

        If Len(YMDStr) = 8 Then
            If YMDStr = "00000000" Then
                Return Date.MinValue
            End If
            ' The string is read as yyyyMMdd. DateSerial rolls an out-of-range month or day over
            ' rather than failing, so month 13 becomes January of the next year.
            Return DateSerial(CInt(Mid(YMDStr, 1, 4)), CInt(Mid(YMDStr, 5, 2)), CInt(Mid(YMDStr, 7, 2)))
        End If

        If Len(YMDStr) = 6 Then
            ' All zeros stand for no date in the 6-character yyMMdd form too.
            If YMDStr = "000000" Then
                Return Date.MinValue
            End If
            Dim yearBase As Integer
            If CInt(Mid(YMDStr, 1, 2)) < 50 Then
                yearBase = 2000
            Else
                yearBase = 1900
            End If
            Return DateSerial(yearBase + CInt(Mid(YMDStr, 1, 2)), CInt(Mid(YMDStr, 3, 2)), CInt(Mid(YMDStr, 5, 2)))
        End If

        Return Date.MinValue

PROC_ERR:
        Return Date.MinValue
    End Function
#End Region
#Region "Static Helper functions"
    ''' <summary>
    ''' Given a value within a byte, return the hi nibble of that byte. This call was originally
    ''' carved out from the corresponding Visual Basic tilities library with the same name and
    ''' functionality.
    ''' </summary>
    ''' <param name="Value">Byte to manipulate.</param>
    ''' <returns>Hi nibble MASKED value of the passed byte.</returns>
    ''' <remarks></remarks>
    Private Shared Function HiNibble(ByVal Value As Byte) As Byte
        ' Example: &H47 gives 4.
        Return (Value \ 16S) And &HFS
    End Function

    ''' <summary>
    ''' Given a value within a byte, return the lo nibble of that byte.
    ''' </summary>
    ''' <param name="Value">Byte to manipulate.</param>
    ''' <returns>Low nibble MASKED value of the passed byte.</returns>
    ''' <remarks></remarks>
    Private Shared Function LoNibble(ByVal Value As Byte) As Byte
        ' Example: &H47 gives 7.
        Return Value Mod 16S
    End Function

    ''' <summary>
    ''' Given a byte array return the string representation.
    ''' </summary>
    ''' <param name="byteArray">The array of bytes to convert.</param>
    ''' <returns>String representation of te byte array</returns>
    ''' <remarks></remarks>
    Private Shared Function ByteArrayToString(ByVal byteArray() As Byte) As String
        Try
            ' A Nothing array throws here and ends in the Catch, which returns Nothing.
            Dim numBytes As Integer = byteArray.Length
            If byteArray Is Nothing Then
                Return New String(CChar(Space(1)), numBytes)
            End If

            Dim builder As System.Text.StringBuilder = New System.Text.StringBuilder

            For Each B As Byte In byteArray
                ' Chr maps each byte through the current ANSI code page, matching Asc on the
                ' reading side.
                builder.Append(Microsoft.VisualBasic.Chr(B))
            Next

            Return builder.ToString
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    Private Shared Function ByteArrayToStringW(ByVal byteArray() As Byte) As String
        Dim asc As New System.Text.UnicodeEncoding
        ' UnicodeEncoding is UTF-16 little-endian, two bytes per character.
        Return asc.GetString(byteArray, 0, byteArray.Length)
    End Function

    Private Shared Function StringToByteArray(ByVal str As String) As Byte()
        ' ASCIIEncoding turns any character above 127 into "?".
        Dim asc As New System.Text.ASCIIEncoding
        Return asc.GetBytes(str)
    End Function

    Private Shared Function StringToByteArrayW(ByVal str As String) As Byte()
        Dim asc As New System.Text.UnicodeEncoding
        Return asc.GetBytes(str)
    End Function

#End Region
End Class
