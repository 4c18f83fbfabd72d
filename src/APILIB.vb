''' <summary>
''' The memory copies that QSSHPNET's COMP conversions ask for, and the Windows API calls of the
''' close button (user32 has no mapping on Linux). The copies are made here, with no native call:
''' one character a byte, as Chr and Asc give it (the Windows ANSI code page), in the order the
''' number's bytes lie in memory, as RtlMoveMemory copied them.
''' </summary>
Friend Module APILIB
    Friend Sub CopyMemory(ByRef Destination As Short, ByVal Source As String, ByVal NumBytes As Integer)
        Destination = BitConverter.ToInt16(BytesOf(Source, NumBytes, 2), 0)
    End Sub

    Friend Sub CopyMemory(ByRef Destination As Integer, ByVal Source As String, ByVal NumBytes As Integer)
        Destination = BitConverter.ToInt32(BytesOf(Source, NumBytes, 4), 0)
    End Sub

    ''' <summary>
    ''' Reads the bytes as a Currency: the 8-byte whole number that VarToCOMP writes, scaled by
    ''' 10000.
    ''' </summary>
    Friend Sub CopyMemory(ByRef Destination As Decimal, ByVal Source As String, ByVal NumBytes As Integer)
        Destination = Decimal.FromOACurrency(BitConverter.ToInt64(BytesOf(Source, NumBytes, 8), 0))
    End Sub

    Friend Sub CopyMemory(ByRef Destination As String, ByRef Source As Short, ByVal NumBytes As Integer)
        CopyBytes(Destination, BitConverter.GetBytes(Source), NumBytes)
    End Sub

    Friend Sub CopyMemory(ByRef Destination As String, ByRef Source As Integer, ByVal NumBytes As Integer)
        CopyBytes(Destination, BitConverter.GetBytes(Source), NumBytes)
    End Sub

    Friend Sub CopyMemory(ByRef Destination As String, ByRef Source As Long, ByVal NumBytes As Integer)
        CopyBytes(Destination, BitConverter.GetBytes(Source), NumBytes)
    End Sub

    Friend Sub CopyMemory(ByRef Destination As String, ByRef Source As Double, ByVal NumBytes As Integer)
        CopyBytes(Destination, BitConverter.GetBytes(Source), NumBytes)
    End Sub

    ''' <summary>
    ''' The first NumBytes characters of Source as bytes, in a buffer of size bytes.
    ''' </summary>
    Private Function BytesOf(ByVal Source As String, ByVal NumBytes As Integer, ByVal size As Integer) As Byte()
        Dim bytes(size - 1) As Byte
        For i = 0 To NumBytes - 1
            bytes(i) = CByte(Asc(Source.Chars(i)))
        Next
        Return bytes
    End Function

    ''' <summary>
    ''' Writes the first NumBytes bytes over the first characters of Destination.
    ''' </summary>
    Private Sub CopyBytes(ByRef Destination As String, ByVal bytes As Byte(), ByVal NumBytes As Integer)
        For i = 1 To NumBytes
            Mid(Destination, i, 1) = Chr(bytes(i - 1))
        Next
    End Sub

    Friend Declare Function GetSystemMenu Lib "user32" (ByVal hWnd As Integer, ByVal bRevert As Integer) As Integer
    Friend Declare Function EnableMenuItem Lib "user32" (ByVal hMenu As Integer, ByVal wIDEnableItem As Integer, ByVal wEnable As Integer) As Integer
End Module
