''' <summary>
''' Callback contract for XDS proxy results: settings returned as a SettingsEntryNET array or
''' updated, settings status requests, a bad session ID, and MF completion and per-file status.
''' </summary>
Public Interface IXDSCallBack

    Sub XDS_CB_DoneGettingSettings(sender As Object, settingsEntry() As QSSXDSProxy.SettingsEntryNET)
    Sub XDS_CB_DoneUpdatingSettings(sender As Object)
    Sub XDS_CB_RequestSettingsStatus(sender As Object)
    Sub XDS_CB_BadSessionID(sender As Object)
    Sub XDS_CB_DoneGettingMF(sender As Object)
    Sub XDS_CB_MFStatus(sender As Object, currFileName As String)

End Interface
