Namespace SYSCTL
    ''' <summary>
    ''' Stand-in for the system control library's module security record (COM, not to be had
    ''' here): ModID (application and module, 16 characters each), then the access flag (W, R or
    ''' N) and the enabled flag (Y or N).
    ''' </summary>
    Public Class D_MODULE
        Public ModID As String = ""
        Public AccessFlag As String = "N"
        Public EnabledFlag As String = "N"

        Public Sub FromString(ByVal record As String)
            record = record.PadRight(34)
            ModID = record.Substring(0, 32)
            AccessFlag = record.Substring(32, 1)
            EnabledFlag = record.Substring(33, 1)
        End Sub
    End Class

    ''' <summary>
    ''' Stand-in for the task security record: ModID, the task (16 characters), the access flag and
    ''' the enabled flag.
    ''' </summary>
    Public Class D_TASK
        Public ModID As String = ""
        Public TaskID As String = ""
        Public AccessFlag As String = "N"
        Public EnabledFlag As String = "N"

        Public Sub FromString(ByVal record As String)
            record = record.PadRight(50)
            ModID = record.Substring(0, 32)
            TaskID = record.Substring(32, 16)
            AccessFlag = record.Substring(48, 1)
            EnabledFlag = record.Substring(49, 1)
        End Sub
    End Class
End Namespace
