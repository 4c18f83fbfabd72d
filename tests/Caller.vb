Imports LorroZo.QuadaTia.Diagnostics

''' <summary>
''' A calling program's side: the callbacks it hands the library, each call kept as a line.
''' </summary>
Public Class Caller
    Implements IServerStatus, ITerminator, IXDSCallBack, IMonitoredApplication

    Public ReadOnly Calls As New Concurrent.ConcurrentQueue(Of String)
    Public Settings As QSSXDSProxy.SettingsEntryNET()
    Public ReadOnly MainForm As New Form With {.Text = "Caller"}

    ''' <summary>
    ''' The tests' data root, in place of the setting's C:\TELTANOR.
    ''' </summary>
    Public Shared ReadOnly DataRoot As String = Path.Combine(Path.GetTempPath, "quadatia-tests")

    ''' <summary>
    ''' Under Mono, the library's settings are read from the runner's own config, and once they
    ''' are, System.Net reads its sections from there too: this reads this assembly's config
    ''' (the proxy) first.
    ''' </summary>
    Shared Sub New()
        Net.WebRequest.DefaultWebProxy.GetProxy(New Uri("http://localhost/"))
    End Sub

    ''' <summary>
    ''' Starts the library as a program does, with the given command line.
    ''' </summary>
    Public Shared Function Start(Optional ByVal commandLine As String = "SID=A1B2C3") As Caller
        Dim c As New Caller
        TELTANORStartup.Start(c, c, c, c.MainForm, commandLine)
        __TELTANORPathDataRoot = DataRoot
        Return c
    End Function

    Public Function Has(ByVal prefix As String) As Boolean
        Return Calls.Any(Function(l) l.StartsWith(prefix))
    End Function

    ''' <summary>
    ''' Runs the message loop until the condition holds, for eight seconds at most (the alive
    ''' timer ticks every five).
    ''' </summary>
    Public Shared Function PumpUntil(ByVal condition As Func(Of Boolean)) As Boolean
        Dim until = Now.AddSeconds(8)
        While Not condition() AndAlso Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
        Return condition()
    End Function

    ''' <summary>
    ''' Runs action while every message box, and the printer dialog, that opens is answered with
    ''' the first of the given buttons that it has; returns each box's title and text.
    ''' </summary>
    Public Shared Function Answering(ByVal action As Action, ByVal ParamArray buttonTexts As String()) As List(Of String)
        Dim texts As New List(Of String)
        Dim answer = Sub(state As Object)
                         For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray
                             If f.GetType.Name.Contains("MessageBox") OrElse (TypeOf f Is dlgPrinters AndAlso f.Visible) Then
                                 f.BeginInvoke(Sub()
                                                   Dim b = AllControls(f).OfType(Of Button).OrderBy(Function(x) Array.IndexOf(buttonTexts, x.Text.Replace("&", ""))).FirstOrDefault(Function(x) buttonTexts.Contains(x.Text.Replace("&", "")))
                                                   If b Is Nothing OrElse texts.Count > 20 Then Return
                                                   texts.Add(f.Text & ": " & CStr(f.GetType.GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)?.GetValue(f)))
                                                   b.PerformClick()
                                               End Sub)
                             End If
                         Next
                     End Sub
        Using t As New Threading.Timer(Sub(s) answer(s), Nothing, 200, 200)
            action()
        End Using
        Return texts
    End Function

    Private Shared Function AllControls(ByVal c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control).SelectMany(Function(x) {x}.Concat(AllControls(x)))
    End Function

    Public Sub NotifyClient(sender As Object, Msg As String) Implements IServerStatus.NotifyClient
        Calls.Enqueue("NotifyClient " & Msg)
    End Sub
    Public Sub NotifyProgress(sender As Object, percentage As Integer, Msg As String) Implements IServerStatus.NotifyProgress
    End Sub
    Public Sub NotifyStartProgress(sender As Object) Implements IServerStatus.NotifyStartProgress
    End Sub
    Public Sub NotifyCloseProgress(sender As Object) Implements IServerStatus.NotifyCloseProgress
    End Sub
    Public Sub TerminateApplication(sender As Object, reason As String) Implements ITerminator.TerminateApplication
        Calls.Enqueue("Terminate " & reason)
    End Sub
    Public Sub XDS_CB_DoneGettingSettings(sender As Object, settingsEntry() As QSSXDSProxy.SettingsEntryNET) Implements IXDSCallBack.XDS_CB_DoneGettingSettings
        Settings = settingsEntry
        Calls.Enqueue("DoneGettingSettings " & settingsEntry.Length)
    End Sub
    Public Sub XDS_CB_DoneUpdatingSettings(sender As Object) Implements IXDSCallBack.XDS_CB_DoneUpdatingSettings
        Calls.Enqueue("DoneUpdatingSettings")
    End Sub
    Public Sub XDS_CB_RequestSettingsStatus(sender As Object) Implements IXDSCallBack.XDS_CB_RequestSettingsStatus
    End Sub
    Public Sub XDS_CB_BadSessionID(sender As Object) Implements IXDSCallBack.XDS_CB_BadSessionID
    End Sub
    Public Sub XDS_CB_DoneGettingMF(sender As Object) Implements IXDSCallBack.XDS_CB_DoneGettingMF
        Calls.Enqueue("DoneGettingMF")
    End Sub
    Public Sub XDS_CB_MFStatus(sender As Object, currFileName As String) Implements IXDSCallBack.XDS_CB_MFStatus
        Calls.Enqueue("MFStatus " & currFileName)
    End Sub
    Public Sub Sleep(sender As Object, msg As String) Implements IMonitoredApplication.Sleep
        Calls.Enqueue("Sleep " & msg)
    End Sub
    Public Sub WakeUp(sender As Object, msg As String) Implements IMonitoredApplication.WakeUp
        Calls.Enqueue("WakeUp " & msg)
    End Sub
    Public Sub Shutdown(sender As Object, msg As String) Implements IMonitoredApplication.Shutdown
        Calls.Enqueue("Shutdown " & msg)
    End Sub
    Public Sub SendMessage(sender As Object, msg As String) Implements IMonitoredApplication.SendMessage
        Calls.Enqueue("SendMessage " & msg)
    End Sub
    Public Sub ActivityDetected(sender As Object, msg As String) Implements IMonitoredApplication.ActivityDetected
        Calls.Enqueue("ActivityDetected " & msg)
    End Sub
End Class
