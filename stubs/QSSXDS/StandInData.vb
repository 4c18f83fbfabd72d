Namespace QSSXDS
    ''' <summary>
    ''' The data the Control Center stand-ins keep: QSSXDS.session.txt, read from the folder that
    ''' the QSSXDS_DATA environment variable names, or else from the stand-ins' own folder. Each line
    ''' is name=value; a name may repeat, and # starts a comment.
    ''' </summary>
    Friend Module StandInData
        Friend Function DataFolder() As String
            Dim folder = Environment.GetEnvironmentVariable("QSSXDS_DATA")
            If String.IsNullOrEmpty(folder) Then folder = Path.GetDirectoryName(GetType(StandInData).Assembly.Location)
            Return folder
        End Function

        Friend Function ReadEntries(ByVal fileName As String) As List(Of KeyValuePair(Of String, String))
            Dim entries As New List(Of KeyValuePair(Of String, String))
            For Each line In File.ReadAllLines(Path.Combine(DataFolder(), fileName))
                Dim at = line.IndexOf("="c)
                If line.TrimStart.StartsWith("#") OrElse at < 1 Then Continue For
                entries.Add(New KeyValuePair(Of String, String)(line.Substring(0, at).Trim, line.Substring(at + 1)))
            Next
            Return entries
        End Function

        ''' <summary>
        ''' Sets the public fields of target that the entries name; the other entries are returned,
        ''' their values split at "|".
        ''' </summary>
        Friend Function LoadFields(ByVal target As Object, ByVal entries As List(Of KeyValuePair(Of String, String))) As List(Of KeyValuePair(Of String, String()))
            Dim lists As New List(Of KeyValuePair(Of String, String()))
            For Each e In entries
                Dim f = target.GetType.GetField(e.Key)
                If f Is Nothing Then
                    lists.Add(New KeyValuePair(Of String, String())(e.Key.ToLower, e.Value.Split("|"c)))
                Else
                    f.SetValue(target, Convert.ChangeType(e.Value, f.FieldType))
                End If
            Next
            Return lists
        End Function

        Friend Function Rows(ByVal lists As List(Of KeyValuePair(Of String, String())), ByVal name As String) As IEnumerable(Of String())
            Return lists.Where(Function(l) l.Key = name).Select(Function(l) l.Value)
        End Function
    End Module

    ''' <summary>
    ''' One user setting, as the Control Center stores it.
    ''' </summary>
    Public Structure udtSettingEntry
        Public UserID As String
        Public AppID As String
        Public ModID As String
        Public Section As String
        Public Key As String
        Public Value As String
        Public Desc As String
    End Structure

    ''' <summary>
    ''' One master file selection, as the Control Center takes it.
    ''' </summary>
    Public Structure udtSelectParm
        Public strFieldName As String
        Public strSelectValue As String
        Public lngPosInField As Integer
        Public lngLength As Integer
        Public strFormat As String
        Public booEqualToValue As Short
    End Structure
End Namespace
