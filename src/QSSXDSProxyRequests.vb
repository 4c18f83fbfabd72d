Imports LorroZo.ConstantsAndStructures

Partial Public NotInheritable Class QSSXDSProxy
    ''' <summary>
    ''' Sends a preset request to XDS (CMD ProcessPreset): every field of the record by its name,
    ''' then the tags and parameters by theirs. The fields XDS answers are written back into the
    ''' record, and the tags it answers (TAG0001, TAG0002...) go into parms.
    ''' </summary>
    Friend Shared Sub ProcessPresetRequest(ByRef record As TELTANORDataStructures.typPreset_Rec_Type, ByVal tags As Dictionary(Of String, String), ByVal parms As Dictionary(Of String, String))
        Dim colTo As New TELTANORKernel.TELTANORCollection
        Dim colFrom As New TELTANORKernel.TELTANORCollection
        Dim boxed As ValueType = record
        Dim fields = GetType(TELTANORDataStructures.typPreset_Rec_Type).GetFields

        colTo.Add("ProcessPreset", "CMD")
        For Each f In fields
            colTo.Add(f.GetValue(boxed), f.Name)
        Next
        For Each kvp In tags.Concat(parms)
            colTo.Add(kvp.Value, kvp.Key)
        Next
        TELTANORClass.MessageToXDS(colTo, colFrom)

        For Each f In fields
            If colFrom.IsValidKey(f.Name) Then f.SetValue(boxed, colFrom.Item(f.Name))
        Next
        record = CType(boxed, TELTANORDataStructures.typPreset_Rec_Type)
        Dim i As Integer = 1
        While colFrom.IsValidKey("TAG" & Format(i, "0000"))
            parms("TAG" & Format(i, "0000")) = colFrom.Item("TAG" & Format(i, "0000"))
            i += 1
        End While
    End Sub

    ''' <summary>
    ''' True when the task's security record, or the module's when booModuleOnly is set, is
    ''' enabled.
    ''' </summary>
    Public Shared Function SecurityModuleAvailable(ByVal strApp As String, ByVal strModule As String, ByVal strTask As String, ByVal booModuleOnly As Boolean) As Boolean
        Return SecurityRetrieveEnabledFlag(strApp, strModule, strTask, booModuleOnly) = "Y"
    End Function

    ''' <summary>
    ''' The access flag (W, R or N) of the task, or of the module when booModuleOnly is set; N
    ''' when SecurityRequestForModule stored no such record.
    ''' </summary>
    Public Shared Function SecurityRetrieveAccessFlag(ByVal strApp As String, ByVal strModule As String, ByVal strTask As String, ByVal booModuleOnly As Boolean) As String
        Dim rec As Object = SecurityRecord(strApp, strModule, strTask, booModuleOnly)
        Return If(rec Is Nothing, "N", rec.AccessFlag)
    End Function

    ''' <summary>
    ''' The enabled flag (Y or N) of the task, or of the module; N when there is no such record.
    ''' </summary>
    Public Shared Function SecurityRetrieveEnabledFlag(ByVal strApp As String, ByVal strModule As String, ByVal strTask As String, ByVal booModuleOnly As Boolean) As String
        Dim rec As Object = SecurityRecord(strApp, strModule, strTask, booModuleOnly)
        Return If(rec Is Nothing, "N", rec.EnabledFlag)
    End Function

    ''' <summary>
    ''' Loads the task's record into __SecurityD_TASK.
    ''' </summary>
    Public Shared Sub SecurityRetrieveForTask(ByVal strApp As String, ByVal strModule As String, ByVal strTask As String, ByVal booSaveCurrent As Boolean)
        SecurityRecord(strApp, strModule, strTask, False)
    End Sub

    ''' <summary>
    ''' Finds the record that SecurityRequestForModule stored, keyed by ModID (application and
    ''' module, 16 characters each) and, for a task, the task in 16 more, and loads it into
    ''' __SecurityD_MODULE or __SecurityD_TASK. Nothing when there is none.
    ''' </summary>
    Private Shared Function SecurityRecord(ByVal strApp As String, ByVal strModule As String, ByVal strTask As String, ByVal booModuleOnly As Boolean) As Object
        Dim key As String = CoreRoutines.MakeStringProperLength(strApp, 16, True) & CoreRoutines.MakeStringProperLength(strModule, 16, True)
        Dim col As TELTANORKernel.TELTANORCollection = TELTANORGlobal.__colSecurityModules
        Dim rec As Object = TELTANORGlobal.__SecurityD_MODULE
        If Not booModuleOnly Then
            key &= CoreRoutines.MakeStringProperLength(strTask, 16, True)
            col = TELTANORGlobal.__colSecurityTasks
            rec = TELTANORGlobal.__SecurityD_TASK
        End If
        If col Is Nothing OrElse rec Is Nothing OrElse Not col.IsValidKey(key) Then Return Nothing
        rec.FromString(col.Item(key))
        Return rec
    End Function
End Class
