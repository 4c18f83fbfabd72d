Imports System.Drawing.Printing

Public Class TELTANORTextBoxPrinter

    Private _textBoxToPrint As TextBox
    Private _lastIndex As Integer = 0
    Private _lastPosition As Integer = 0
    Private _printMargin As Integer = 1

    Public Sub PrintTextBox(ByVal theTextBox As TextBox)
        _textBoxToPrint = theTextBox
    End Sub

    ''' <summary>
    ''' Resumes from the saved index and position, and returns True when another page is needed, so
    ''' the caller can call again for the next page.
    ''' </summary>
    Public Function PrintTextBoxInternal(g As Graphics, txtSurface As TextBox, printer As PrintDocument, screenResolution As Single) As Boolean
        Dim stringToPrint As String
        Dim printFont As Font = txtSurface.Font
        Dim nPrintWidth As Integer
        Dim nLineHeight As Integer
        Dim nPrintHeight As Integer
        Dim nLeftMargin As Integer
        Dim sf As StringFormat
        Dim rectToPrint As Rectangle
        Dim  currentStringLength As Integer
        Dim LastParagraph As Integer
        Dim textIndex As Integer = _lastIndex
        Dim position As Integer = _lastPosition

        LastParagraph = txtSurface.Text.IndexOf(vbLf, textIndex)
        sf = New StringFormat()

        '' Discover printing area
        nPrintHeight = CInt(((printer.DefaultPageSettings.PaperSize.Height / 100.0F) - 1.0F) * screenResolution)
        ' One inch at the given resolution, also the margin's unit.
        nLineHeight = CInt(screenResolution)
        ' PaperSize is in hundredths of an inch. For example, 850 wide with a margin of 1 at
        ' resolution 100 gives (8.5 - 2) * 100 = 650.
        nPrintWidth = CInt(((printer.DefaultPageSettings.PaperSize.Width / 100.0F) - (_printMargin * 2)) * nLineHeight)
        nLeftMargin = nLineHeight * _printMargin

        rectToPrint = New Rectangle(0, 0, 0, 0)
        currentStringLength = 0

        While LastParagraph <> -1
            stringToPrint = txtSurface.Text.Substring(textIndex, LastParagraph - textIndex)
            currentStringLength = CInt(g.MeasureString(stringToPrint, printFont, nPrintWidth, sf).Height)
            rectToPrint = New Rectangle(nLeftMargin, position, nPrintWidth, currentStringLength)
            g.DrawString(stringToPrint, printFont, Brushes.Black, rectToPrint, sf)

            position = position + currentStringLength + 3
            textIndex = LastParagraph + 1
            LastParagraph = txtSurface.Text.IndexOf(vbLf, textIndex)

            ' The check runs after drawing, so the paragraph that crosses the bottom is still
            ' printed whole.
            If position > nPrintHeight Then
                '' We need to start a new page and continue printing on it
                _lastPosition = CInt(screenResolution)
                _lastIndex = textIndex
                Return True
            End If
        End While

        stringToPrint = txtSurface.Text.Substring(textIndex)
        currentStringLength = CInt(g.MeasureString(stringToPrint, printFont, nPrintWidth, sf).Height)
        rectToPrint = New Rectangle(nLeftMargin, position, nPrintWidth, currentStringLength)
        g.DrawString(stringToPrint, printFont, Brushes.Black, rectToPrint, sf)
        _lastPosition = CInt(screenResolution)
        ' Resetting lets the next print job start from the beginning.
        _lastIndex = 0
        Return False
    End Function

    Public Property LastPosition() As Integer
        Get
            Return _lastPosition
        End Get
        Set(value As Integer)
            _lastPosition = value
        End Set
    End Property

End Class
