' Prints a text box's contents across as many pages as needed. PrintTextBox stores the box and
' starts the print job, which raises PrintPage once per page. Each page is drawn by
' PrintTextBoxInternal, whose return value sets HasMorePages. The text is split at line feeds, and
' each paragraph is wrapped to the print width, drawn, and stacked downwards. _lastIndex and
' _lastPosition carry the text offset and starting height from one page to the next.
Imports System.Drawing.Printing

Public Class TELTANORTextBoxPrinter

    Private _textBoxToPrint As TextBox
    ''' <summary>
    ''' Character offset where the next page resumes; it is reset to 0 once the text is finished.
    ''' </summary>
    Private _lastIndex As Integer = 0
    ''' <summary>
    ''' Vertical start of the next page; it is 0 before the first print and one inch after any page.
    ''' </summary>
    Private _lastPosition As Integer = 0
    Private _printMargin As Integer = 1
    Private WithEvents _printDocument As New PrintDocument

    ''' <summary>
    ''' Prints the box on the default printer, as many pages as its text takes.
    ''' </summary>
    Public Sub PrintTextBox(ByVal theTextBox As TextBox)
        _textBoxToPrint = theTextBox
        _printDocument.Print()
    End Sub

    ''' <summary>
    ''' Draws in points at a resolution of 72: text drawn in layout rectangles at the page unit
    ''' Display is lost after the first lines under libgdiplus.
    ''' </summary>
    Private Sub _printDocument_PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs) Handles _printDocument.PrintPage
        e.Graphics.PageUnit = GraphicsUnit.Point
        e.HasMorePages = PrintTextBoxInternal(e.Graphics, _textBoxToPrint, _printDocument, 72)
    End Sub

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

        ' Returns -1 when no line feed remains, so the loop is skipped and the remaining text is
        ' drawn as one block.
        LastParagraph = txtSurface.Text.IndexOf(vbLf, textIndex)
        sf = New StringFormat()

        '' Discover printing area
        nPrintHeight = CInt(((printer.DefaultPageSettings.PaperSize.Height / 100.0F) - 1.0F) * screenResolution)
        nLineHeight = CInt(screenResolution)
        ' PaperSize is in hundredths of an inch, so 850 wide gives (8.5 - 2) * 72 = 468 points and
        ' 1100 high gives (11 - 1) * 72 = 720.
        nPrintWidth = CInt(((printer.DefaultPageSettings.PaperSize.Width / 100.0F) - (_printMargin * 2)) * nLineHeight)
        nLeftMargin = nLineHeight * _printMargin

        rectToPrint = New Rectangle(0, 0, 0, 0)
        currentStringLength = 0

        While LastParagraph <> -1
            stringToPrint = txtSurface.Text.Substring(textIndex, LastParagraph - textIndex)
            currentStringLength = CInt(g.MeasureString(stringToPrint, printFont, nPrintWidth, sf).Height)
            rectToPrint = New Rectangle(nLeftMargin, position, nPrintWidth, currentStringLength)
            g.DrawString(stringToPrint, printFont, Brushes.Black, rectToPrint, sf)

            ' Moves down by the measured wrapped height plus a 3-point gap.
            position = position + currentStringLength + 3
            textIndex = LastParagraph + 1
            LastParagraph = txtSurface.Text.IndexOf(vbLf, textIndex)

            ' The check runs after drawing, so the paragraph that crosses the limit still prints
            ' on this page.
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
        ' Resetting lets the next print job start again from the top of the text.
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
