''' <summary>
''' Windows API calls that the library makes. Under Mono, kernel32's RtlMoveMemory is mapped by
''' LorroZo.QuadaTia.dll.config; user32 has no mapping on Linux.
''' </summary>
Friend NotInheritable Class APILIB
    Friend Declare Sub CopyMemory Lib "kernel32" Alias "RtlMoveMemory" (ByRef Destination As Short, ByVal Source As String, ByVal NumBytes As Integer)
    Friend Declare Sub CopyMemory Lib "kernel32" Alias "RtlMoveMemory" (ByRef Destination As Integer, ByVal Source As String, ByVal NumBytes As Integer)
    Private Declare Sub CopyMemory Lib "kernel32" Alias "RtlMoveMemory" (ByRef Destination As Long, ByVal Source As String, ByVal NumBytes As Integer)

    ''' <summary>
    ''' Reads the bytes as a Currency: the 8-byte whole number that VarToCOMP writes, scaled by
    ''' 10000. The scaling is done here because Mono's Currency marshaling gives wrong values.
    ''' </summary>
    Friend Shared Sub CopyMemory(ByRef Destination As Decimal, ByVal Source As String, ByVal NumBytes As Integer)
        Dim raw As Long
        CopyMemory(raw, Source, NumBytes)
        Destination = Decimal.FromOACurrency(raw)
    End Sub

    Friend Declare Function GetSystemMenu Lib "user32" (ByVal hWnd As Integer, ByVal bRevert As Integer) As Integer
    Friend Declare Function EnableMenuItem Lib "user32" (ByVal hMenu As Integer, ByVal wIDEnableItem As Integer, ByVal wEnable As Integer) As Integer
End Class
