''' <summary>
''' The library's status log: a window, never shown unless a program shows it, that lists each
''' message with its time and severity.
''' </summary>
Public Class frmStatus
    Inherits Form

    Private ReadOnly _lstStatus As New ListBox With {.Dock = DockStyle.Fill, .HorizontalScrollbar = True}

    Public Sub New()
        Text = "QuadaTia Status"
        Controls.Add(_lstStatus)
    End Sub

    Public Sub Add_Status(ByVal type As LogType, ByVal msg As String)
        _lstStatus.Items.Add(Format(Now, "HH:mm:ss") & " " & type.ToString & " " & msg)
    End Sub
End Class
