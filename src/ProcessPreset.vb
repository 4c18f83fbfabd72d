' Holds one preset record and its bulk tags, and exchanges them with
' QSSXDSProxy.ProcessPresetRequest. The string properties read and write fields of _Preset_rec,
' converting the numeric ones through QSSHPNET. Each request method sets those fields first, then
' passes the record to the proxy. SaveBulkTags and GetBulkTags each make two calls: a first pass
' whose Status can report a cancel, then a pass that writes or reads the tag list as fixed
' 68-character entries. Tag names are cut to 8 characters and trimmed wherever they serve as keys.
Imports LorroZo.ConstantsAndStructures
Public Class ProcessPreset
''' <summary>
''' The record every property reads and writes and every request method hands to the proxy; apart
''' from _BulkTags it is the only state the requests share.
''' </summary>
Dim _Preset_rec As TELTANORDataStructures.typPreset_Rec_Type
''' <summary>
''' Map from tag name to value. Keys stored by AddBulkTagValue and GetBulkTags are the first 8
''' characters of the name, trimmed. BulkTags hands out this same map, not a copy of it.
''' </summary>
Dim _BulkTags As New Dictionary(Of String, String)

Public Property PresetOption As String
	Get
		Return QSSHPNET.COMPToVar(_Preset_rec.[option], 0).ToString
	End Get
	Set(ByVal Value As String)
		' Val reads only the leading number, so "12x" stores 12 and text with no number stores 0
		' before the QSSHPNET conversion.
		_Preset_rec.[option] = QSSHPNET.VarToCOMP(Val(Value), 4, 0)
	End Set
End Property

Public Property Status As String
	Get
		Return QSSHPNET.COMPToVar(_Preset_rec.status, 0).ToString
	End Get
	Set(ByVal Value As String)
		_Preset_rec.status = QSSHPNET.VarToCOMP(Val(Value), 4, 0)
	End Set
End Property

Public Property System As String
	Get
		Return _Preset_rec.system
	End Get
	Set(ByVal Value As String)
		_Preset_rec.system = Value
	End Set
End Property

Public Property Prog As String
	Get
		Return _Preset_rec.prog
	End Get
	Set(ByVal Value As String)
		_Preset_rec.prog = Value
	End Set
End Property

Public Property DI As String
	Get
		Return _Preset_rec.DI
	End Get
	Set(ByVal Value As String)
		_Preset_rec.DI = Value
	End Set
End Property

Public Property PresetName As String
	Get
		Return _Preset_rec.Name
	End Get
	Set(ByVal Value As String)
		_Preset_rec.Name = Value
	End Set
End Property

Public Property IDX As String
	Get
		Return _Preset_rec.idx
	End Get
	Set(ByVal Value As String)
		_Preset_rec.idx = Value
	End Set
End Property

Public Property Category As String
	Get
		Return _Preset_rec.category
	End Get
	Set(ByVal Value As String)
		_Preset_rec.category = Value
	End Set
End Property

Public Property Desc As String
	Get
		Return _Preset_rec.desc
	End Get
	Set(ByVal Value As String)
		_Preset_rec.desc = Value
	End Set
End Property

Public Property Version1 As String
	Get
		Return _Preset_rec.version1
	End Get
	Set(ByVal Value As String)
		_Preset_rec.version1 = Value
	End Set
End Property

Public Property Version2 As String
	Get
		Return _Preset_rec.version2
	End Get
	Set(ByVal Value As String)
		_Preset_rec.version2 = Value
	End Set
End Property

Public Property Password As String
	Get
		Return _Preset_rec.Password
	End Get
	Set(ByVal Value As String)
		_Preset_rec.Password = Value
	End Set
End Property

Public Property Read_Level As String
	Get
		Return _Preset_rec.read_level
	End Get
	Set(ByVal Value As String)
		_Preset_rec.read_level = Value
	End Set
End Property

Public Property Write_Level As String
	Get
		Return _Preset_rec.write_level
	End Get
	Set(ByVal Value As String)
		_Preset_rec.write_level = Value
	End Set
End Property

Public Property Read_Access As String
	Get
		Return _Preset_rec.read_access
	End Get
	Set(ByVal Value As String)
		_Preset_rec.read_access = Value
	End Set
End Property

Public Property Write_Access As String
	Get
		Return _Preset_rec.write_access
	End Get
	Set(ByVal Value As String)
		_Preset_rec.write_access = Value
	End Set
End Property

Public Property OPR_ID As String
	Get
		Return _Preset_rec.opr_id
	End Get
	Set(ByVal Value As String)
		_Preset_rec.opr_id = Value
	End Set
End Property

Public Property Flags As String
	Get
		Return _Preset_rec.flags
	End Get
	Set(ByVal Value As String)
		_Preset_rec.flags = Value
	End Set
End Property

Public Property RFU As String
	Get
		Return _Preset_rec.rfu
	End Get
	Set(ByVal Value As String)
		_Preset_rec.rfu = Value
	End Set
End Property

Public Property First_record_flag As String
	Get
		Return _Preset_rec.first_record_flag
	End Get
	Set(ByVal Value As String)
		_Preset_rec.first_record_flag = Value
	End Set
End Property

Public Property Filler As String
	Get
		Return _Preset_rec.filler
	End Get
	Set(ByVal Value As String)
		_Preset_rec.filler = Value
	End Set
End Property

Public Property Begin_tag As String
	Get
		Return QSSHPNET.COMPToVar(_Preset_rec.begin_tag, 0).ToString
	End Get
	Set(ByVal Value As String)
		_Preset_rec.begin_tag = QSSHPNET.VarToCOMP(Val(Value), 4, 0)
	End Set
End Property

Public Property End_tag As String
	Get
		Return QSSHPNET.COMPToVar(_Preset_rec.end_tag, 0).ToString
	End Get
	Set(ByVal Value As String)
		_Preset_rec.end_tag = QSSHPNET.VarToCOMP(Val(Value), 2, 0)
	End Set
End Property

Public Property Tags_All As String
	Get
		Return _Preset_rec.tags
	End Get
	Set(ByVal Value As String)
		_Preset_rec.tags = Value
	End Set
End Property

Public Property Parms_All As String
	Get
		Return _Preset_rec.parms
	End Get
	Set(ByVal Value As String)
		_Preset_rec.parms = Value
	End Set
End Property

Public Property Parms_Flag_All As String
	Get
		Return _Preset_rec.pflag_table
	End Get
	Set(ByVal Value As String)
		_Preset_rec.pflag_table = Value
	End Set
End Property

Public ReadOnly Property BulkTags() As Dictionary(Of String, String)
	Get
		Return _BulkTags
	End Get
End Property

Default Public ReadOnly Property BulkTagsContainsKey(ByVal Key As String) As Boolean
	Get
		' This is the default property, so preset("DEPT") tells whether that tag is present. The
		' key is padded and cut to 8 characters, then trimmed: "DEPARTMENT" looks up "DEPARTME"
		' and " DEPT" looks up "DEPT". A Nothing key throws.
		Return _BulkTags.ContainsKey(Key.PadRight(8).Substring(0, 8).Trim)
	End Get
End Property

Public ReadOnly Property BulkTagsValue(ByVal Key As String, Optional ByVal DefaultValue As String = "") As String
	Get
		' Uses the same 8-character key rule, and returns the stored value trimmed or DefaultValue
		' when the key is absent.
		If _BulkTags.ContainsKey(Key.PadRight(8).Substring(0, 8).Trim) Then
			Return Trim(_BulkTags.Item(Trim(Key.PadRight(8).Substring(0, 8))))
		Else
			Return DefaultValue
		End If
	End Get
End Property

Public ReadOnly Property HaveBulkTags() As Boolean
	Get
		Return _BulkTags.Count > 0
	End Get
End Property

Public ReadOnly Property UserCancelled() As Boolean
	Get
		Return Val(QSSHPNET.COMPToVar(_Preset_rec.status, 0).ToString) = 1 'CANCEL
	End Get
End Property

Public Sub New()
	ClearFields()
End Sub

Public Sub Clear()
	' Resetting the structure first puts any field that ClearFields does not assign back to its
	' default.
	_Preset_rec = Nothing
	ClearFields()
End Sub

Private Sub ClearFields()
	_BulkTags.Clear()
	' The tag range 1 to 34, Version2 "0001" and first-record flag Y match what
	' Get_User_Selected_Preset sends; text fields get a single space.
	PresetOption = "0"
	Status = "0"
	System = " "
	Prog = " "
	DI = " "
	PresetName = " "
	IDX = " "
	Category = " "
	Desc = " "
	Version1 = " "
	Version2 = "0001"
	Password = " "
	Read_Level = " "
	Write_Level = " "
	Read_Access = " "
	Write_Access = " "
	OPR_ID = " "
	Flags = " "
	RFU = " "
	First_record_flag = "Y"
	Filler = " "
	Begin_tag = "1"
	End_tag = "34"
	Tags_All = " "
	Parms_All = " "
	Parms_Flag_All = " "
End Sub

#Region "XDS Presets"

''' <summary>
''' Sets only the listed request fields and makes one proxy call, so fields such as Desc or
''' PresetName keep their current values. An exception from the proxy is dropped and the record is
''' returned either way, so check Status or UserCancelled.
''' </summary>
Public Function Get_User_Selected_Preset(Optional ByVal InOption As String = "1", _
										 Optional ByVal InSystem As String = "UTL", _
										 Optional ByVal InProg As String = "PROGNAME", _
										 Optional ByVal InDI As String = "00", _
										 Optional ByVal InVersion2 As String = "0001") As TELTANORDataStructures.typPreset_Rec_Type
	'PROMPT THE USER: WHICH PRESET? PRESET NAME AND DESC ONLY
	Dim nvpTags As New Dictionary(Of String, String)
	Dim nvpParms As New Dictionary(Of String, String)
	PresetOption = InOption
	Status = "0"
	System = InSystem
	Prog = InProg
	DI = InDI
	Version2 = InVersion2
	First_record_flag = "Y"
	Begin_tag = "1"
	End_tag = "34"
	Try
		QSSXDSProxy.ProcessPresetRequest(_Preset_rec, nvpTags, nvpParms)
	Catch ex As Exception
	End Try

	Return _Preset_rec
End Function

''' <summary>
''' Continues from the record an earlier request left: option 5, first-record flag N and tags 35 to
''' 68 by default. System, Prog, DI and Version2 are not reset.
''' </summary>
Public Function Get_Additional_Presets(Optional ByVal InBegin_Tag As String = "35", _
									   Optional ByVal InEnd_Tag As String = "68") As TELTANORDataStructures.typPreset_Rec_Type
	'PROMPT THE USER: WHICH PRESET? PRESET NAME AND DESC ONLY
	PresetOption = "5"
	Status = "0"
	First_record_flag = "N"
	Begin_tag = InBegin_Tag
	End_tag = InEnd_Tag
	Dim nvpTags As New Dictionary(Of String, String)
	Dim nvpParms As New Dictionary(Of String, String)
	Try
		QSSXDSProxy.ProcessPresetRequest(_Preset_rec, nvpTags, nvpParms)
	Catch ex As Exception
	End Try
	Return _Preset_rec
End Function

''' <summary>
''' Sends the record just as the properties have set it, so set PresetOption and the other request
''' fields first.
''' </summary>
Public Function Manual_Process_Preset_Request() As TELTANORDataStructures.typPreset_Rec_Type
	Dim nvpTags As New Dictionary(Of String, String)
	Dim nvpParms As New Dictionary(Of String, String)
	Try
		QSSXDSProxy.ProcessPresetRequest(_Preset_rec, nvpTags, nvpParms)
	Catch ex As Exception
	End Try
	Return _Preset_rec
End Function


''' <summary>
''' Re-entry guard: a SaveBulkTags call that starts while another is in progress on this instance
''' returns False without touching the record.
''' </summary>
Private bSaveBulkTagsActive As Boolean
Public Function SaveBulkTags(Optional ByVal InSystem As String = "UTL", _
						 Optional ByVal InProg As String = "PROGNAME", _
						 Optional ByVal InDI As String = "00", _
						 Optional ByVal InVersion2 As String = "0001") As Boolean
	'PROMPT THE USER: WHICH PRESET? PRESET NAME AND DESC ONLY
	Dim nvpTags As New Dictionary(Of String, String)
	Dim nvpParms As New Dictionary(Of String, String)
	If bSaveBulkTagsActive Then Return False
	bSaveBulkTagsActive = True
	PresetOption = "3"
	Status = "0"
	System = InSystem
	Prog = InProg
	' InDI is used only when it parses to 1 through 99. Otherwise the current DI stays, unless it
	' parses outside 0 to 99, in which case it becomes "00". For example, InDI "00" parses to 0,
	' so a current DI of "05" is kept.
	If Val(InDI) > 0 And Val(InDI) < 100 Then DI = InDI Else If Val(DI) < 0 Or Val(DI) > 99 Then DI = "00"
	Version2 = InVersion2
	First_record_flag = "Y"
	' The first pass asks for no tags (range 0 to 0) with the descriptive fields blanked, and its
	' Status shows a cancel.
	Begin_tag = "0"
	End_tag = "0"

	Version1 = ""
	Password = ""
	RFU = ""
	Parms_All = ""

	Category = ""
	Desc = ""
	Filler = ""
	Flags = ""
	IDX = ""
	PresetName = ""
	OPR_ID = ""
	Write_Access = ""

	Try
		QSSXDSProxy.ProcessPresetRequest(_Preset_rec, nvpTags, nvpParms)
	Catch ex As Exception
	End Try
	' Status 1 is the cancel value. The guard has to be cleared on every early return, or each
	' later call on this instance would get False.
	If Val(Status) = 1 Then
		bSaveBulkTagsActive = False
		Return False
	End If
	' The second pass uses option 9, and Parms_All carries the tag count as four digits: 3 tags
	' give "0003".
	PresetOption = "9"
	Parms_All = String.Format("{0:0000}", _BulkTags.Count)
	nvpTags.Clear()
	nvpParms.Clear()
	Dim cnt As Int32 = 0
	For Each kvp As KeyValuePair(Of String, String) In _BulkTags
		cnt += 1
		Dim v As String = kvp.Value
		If String.IsNullOrEmpty(v) Then v = String.Empty
		' Keys run TAG0001, TAG0002 and so on. Each value is the name padded or cut to 8, then the
		' value padded or cut to 60, 68 characters in all. For example, DEPT and SALES give "DEPT"
		' plus 4 spaces, then "SALES" plus 55 spaces.
		nvpTags.Add("TAG" & String.Format("{0:0000}", cnt), kvp.Key.PadRight(8).Substring(0, 8) & v.PadRight(60).Substring(0, 60))
	Next

	' Unlike the first pass, a failure here returns False, after the guard is cleared.
	Try
		QSSXDSProxy.ProcessPresetRequest(_Preset_rec, nvpTags, nvpParms)
	Catch ex As Exception
		' The tags were not saved.
		bSaveBulkTagsActive = False
		Return False
	End Try
	bSaveBulkTagsActive = False
	Return True
End Function


Private bGetBulkTagsActive As Boolean
''' <summary>
''' Uses the same two-pass pattern as SaveBulkTags: option 1 with tags 0001 to 0034, then option 8
''' to fetch the list. Returns True once the second call completes, even if no tags come back.
''' </summary>
Public Function GetBulkTags(Optional ByVal InSystem As String = "UTL", _
						 Optional ByVal InProg As String = "PROGNAME", _
						 Optional ByVal InDI As String = "00", _
						 Optional ByVal InVersion2 As String = "0001") As Boolean
	'PROMPT THE USER: WHICH PRESET? PRESET NAME AND DESC ONLY
	Dim nvpTags As New Dictionary(Of String, String)
	Dim nvpParms As New Dictionary(Of String, String)
	If bGetBulkTagsActive Then Return False
	bGetBulkTagsActive = True
	PresetOption = "1"
	Status = "0"
	System = InSystem
	Prog = InProg
	If Val(InDI) > 0 And Val(InDI) < 100 Then DI = InDI Else If Val(DI) < 0 Or Val(DI) > 99 Then DI = "00"
	Version2 = InVersion2
	First_record_flag = "Y"
	Begin_tag = "0001"
	End_tag = "0034"

	Version1 = ""
	Password = ""
	RFU = ""
	Parms_All = ""

	Category = ""
	Desc = ""
	Filler = ""
	Flags = ""
	IDX = ""
	PresetName = ""
	OPR_ID = ""
	Write_Access = ""

	' Cleared before any request, so a cancel or a failed read leaves the map empty rather than
	' holding old tags.
	_BulkTags.Clear()
	Try
		QSSXDSProxy.ProcessPresetRequest(_Preset_rec, nvpTags, nvpParms)
	Catch ex As Exception
	End Try
	If Val(Status) = 1 Then
		bGetBulkTagsActive = False
		Return False
	End If
	PresetOption = "8"
	nvpTags.Clear()
	nvpParms.Clear()
	Try
		QSSXDSProxy.ProcessPresetRequest(_Preset_rec, nvpTags, nvpParms)
	Catch ex As Exception
		' The tags could not be read, which is not the same as a preset with none.
		bGetBulkTagsActive = False
		Return False
	End Try
	Try
		' Only parm entries whose key contains TAG, in any case, are read. Each value splits into
		' the first 8 characters as the name and the next 60 as the value, both trimmed, which
		' reverses the layout SaveBulkTags writes. A duplicate name makes Add throw; that ends the
		' loop but keeps the tags already added, and True is still returned.
		For Each kvp As KeyValuePair(Of String, String) In nvpParms
			If kvp.Key.ToUpper.Contains("TAG") Then
				Dim v As String = kvp.Value
				If String.IsNullOrEmpty(v) Then v = String.Empty
				_BulkTags.Add(v.PadRight(8).Substring(0, 8).Trim, v.PadRight(68).Substring(8, 60).Trim)
			End If
		Next
	Catch ex As Exception
	End Try

	bGetBulkTagsActive = False
	Return True
End Function

''' <summary>
''' The name is keyed like every lookup ("LONGTAGNAME" becomes "LONGTAGN"), and an existing entry is
''' replaced; clear empties the map first. The value is trimmed and Nothing becomes empty, but it is
''' cut to 60 characters only when SaveBulkTags writes it.
''' </summary>
Public Sub AddBulkTagValue(ByVal TagName As String, ByVal TagValue As String, Optional ByVal clear As Boolean = False)
	If clear Then _BulkTags.Clear()
	If _BulkTags.ContainsKey(TagName.PadRight(8).Substring(0, 8).Trim) Then
		Try
			_BulkTags.Remove(TagName.PadRight(8).Substring(0, 8).Trim)
		Catch ex As Exception
		End Try
	End If
	If String.IsNullOrEmpty(TagValue) Then TagValue = String.Empty
	_BulkTags.Add(TagName.PadRight(8).Substring(0, 8).Trim, TagValue.Trim)
End Sub
#End Region


#Region " PresetTagNameValueParm "

Private Structure TagNameValueParm
	Dim Name As String
	Dim Value As String
End Structure

#End Region

End Class
