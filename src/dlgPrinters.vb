''' <summary>
''' The printer choice dialog of TELTANORFormPrinter: it lists the installed printers, the
''' default one chosen, and raises PrinterSelectorResponded when the user answers.
''' </summary>
Public Class dlgPrinters
    Inherits Form

    Public Event PrinterSelectorResponded(ByVal sender As Object, ByVal e As EventArgs, ByVal dialogResult As DialogResult)

    Private ReadOnly _lstPrinters As New ListBox With {.Dock = DockStyle.Fill}
    Private ReadOnly _pnlButtons As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .FlowDirection = FlowDirection.RightToLeft, .AutoSize = True}
    Private _e As EventArgs
    Private _answered As Boolean

    Public Sub New()
        Text = "Select a printer"
        StartPosition = FormStartPosition.CenterParent
        Controls.Add(_lstPrinters)
        Controls.Add(_pnlButtons)
        AddButton("Cancel", DialogResult.Cancel)
        AddButton("OK", DialogResult.OK)
    End Sub

    ''' <summary>
    ''' The printer chosen when the user answered OK; Nothing otherwise.
    ''' </summary>
    Public Property SelectedPrinterName As String

    ''' <summary>
    ''' Shows the installed printers beside owner; e goes back with the answer.
    ''' </summary>
    Public Sub AskForPrinter(ByVal owner As Form, ByVal e As EventArgs)
        _e = e
        _lstPrinters.Items.Clear()
        Dim printers = TELTANORFormPrinter.GetInstalledPrinters()
        If printers IsNot Nothing Then _lstPrinters.Items.AddRange(printers)
        _lstPrinters.SelectedItem = New Drawing.Printing.PrinterSettings().PrinterName
        Show(owner)
    End Sub

    Private Sub AddButton(ByVal caption As String, ByVal result As DialogResult)
        Dim b As New Button With {.Text = caption}
        AddHandler b.Click, Sub() Answer(result)
        _pnlButtons.Controls.Add(b)
    End Sub

    Private Sub Answer(ByVal result As DialogResult)
        If _answered Then Return
        _answered = True
        If result = DialogResult.OK Then SelectedPrinterName = CStr(_lstPrinters.SelectedItem)
        Hide()
        RaiseEvent PrinterSelectorResponded(Me, _e, result)
    End Sub

    ''' <summary>
    ''' Closing the window answers Cancel.
    ''' </summary>
    Protected Overrides Sub OnFormClosing(ByVal e As FormClosingEventArgs)
        Answer(DialogResult.Cancel)
        MyBase.OnFormClosing(e)
    End Sub
End Class
