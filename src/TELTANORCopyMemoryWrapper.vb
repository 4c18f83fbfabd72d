Imports System.Runtime.InteropServices
Public Class TELTANORCopyMemoryWrapper
    ' Define a format for objects of this sort 
    Structure MyStruct
        ''' <summary>
        ''' This is computed once at type initialization from the marshal layout, so changing a
        ''' SizeConst updates it without further edits.
        ''' </summary>
        Public Shared ReadOnly SIZEOF_MYSTRUCT As Integer

        <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=30)> _
        Public FirstName As String
        <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=30)> _
        Public LastName As String

        'Note: Let's apple to changes in sizing without us having to update code.
        Shared Sub New()
            SIZEOF_MYSTRUCT = Marshal.SizeOf(GetType(MyStruct))
        End Sub
    End Structure
 
    ''' <summary>
    ''' rawData must hold at least SIZEOF_MYSTRUCT bytes or Marshal.Copy throws. Bytes beyond that
    ''' are ignored.
    ''' </summary>
    Private Shared Function ByteArrayToStructure(ByVal rawData As Byte()) As Object
        Dim returnObject As Object
        Dim unmanagedPointer As IntPtr = IntPtr.Zero

        Try
            ' Allocate some unmanaged memory, where the actual object is stored 
            unmanagedPointer = Marshal.AllocHGlobal(MyStruct.SIZEOF_MYSTRUCT)
            'copy the bytes from rawData into this memory area 
            Marshal.Copy(rawData, 0, unmanagedPointer, MyStruct.SIZEOF_MYSTRUCT)
            ' Marshal the object from the unmanaged memory area to a special area 
            returnObject = Marshal.PtrToStructure(unmanagedPointer, GetType(MyStruct))
        Finally
            ' The buffer is freed even when copying or marshaling throws. The check skips the free
            ' when AllocHGlobal itself failed.
            If Not unmanagedPointer.Equals(IntPtr.Zero) Then
                Marshal.FreeHGlobal(unmanagedPointer)
            End If
        End Try
        Return returnObject
    End Function

    Private Shared Function StructureToByteArray(ByVal [struct] As Object) As Byte()
        Dim bytes As Byte()
        bytes = New Byte(Marshal.SizeOf([struct]) - 1) {}

        Dim unmanagedPointer As IntPtr = IntPtr.Zero
        Try
            ' Allocate some unmanaged memory, where the actual object is stored 
            unmanagedPointer = Marshal.AllocHGlobal(MyStruct.SIZEOF_MYSTRUCT)
            ' copy the array into this memory area 
            Marshal.StructureToPtr([struct], unmanagedPointer, False)
            ' copy from unmanaged memory into managed array 
            Marshal.Copy(unmanagedPointer, bytes, 0, MyStruct.SIZEOF_MYSTRUCT)
        Finally
            If Not unmanagedPointer.Equals(IntPtr.Zero) Then
                Marshal.FreeHGlobal(unmanagedPointer)
            End If
        End Try
        Return bytes
    End Function


    Public Shared Function StructureToString(ByRef [struct] As Object) As String
        Dim size As Integer = Marshal.SizeOf([struct])
        ' New Byte(size) makes size + 1 elements, so the last byte stays 0 and the text ends with
        ' one NUL char, for example 61 chars for a 60-byte layout.
        Dim bytes As Byte() = New Byte(size) {}
        Dim ptr As IntPtr = Marshal.AllocHGlobal(size)

        ' The new memory holds no earlier structure, so there is nothing to free first.
        Marshal.StructureToPtr([struct], ptr, False)
        Marshal.Copy(ptr, bytes, 0, size)
        Marshal.FreeHGlobal(ptr)
        ' ASCII decoding turns any byte above 127 into "?".
        Return ByteArrayToString(bytes)
    End Function

    Private Shared Function StringToStructure(ByVal str As String, ByVal [struct] As Object) As Object
        Dim size As Integer = Marshal.SizeOf([struct])
        Dim bytes As Byte() = New Byte(size) {}
        Dim strBytes As Byte() = StringToByteArray(str)
        ' str must encode to at least as many bytes as the marshal size of struct, or Array.Copy
        ' throws.
        Array.Copy(strBytes, bytes, size)

        Dim unmanagedPointer As IntPtr = IntPtr.Zero
        Try
            'Allocate some unmanaged memory, where the actual object is stored
            unmanagedPointer = Marshal.AllocHGlobal(MyStruct.SIZEOF_MYSTRUCT)
        ' copy the array into this memory area
        Marshal.Copy(strBytes, 0, unmanagedPointer, MyStruct.SIZEOF_MYSTRUCT)
            'Marshal the object from the unmanaged memory area to a special area  
        [struct] = Marshal.PtrToStructure(unmanagedPointer, GetType(MyStruct))
        Finally
        If Not unmanagedPointer.Equals(IntPtr.Zero) Then
                Marshal.FreeHGlobal(unmanagedPointer)
            End If
        End Try
        Return [struct]
    End Function

    Private Shared Function ByteArrayToString(ByVal byteArray As Byte()) As String
        Dim enc As New System.Text.ASCIIEncoding()
        Return enc.GetString(byteArray, 0, byteArray.Length)
    End Function

    Private Shared Function StringToByteArray(ByVal str As String) As Byte()
        ' ASCII, as ByteArrayToString reads it: one byte for each character, so the fields keep
        ' their places.
        Dim enc As New System.Text.ASCIIEncoding()
        Return enc.GetBytes(str)
    End Function
End Class
