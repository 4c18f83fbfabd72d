Imports System.Text

Imports LorroZo.TELTANORNetShared

Public Class TELTANORFormPrinter

#Region "Private variable"
    ''' <summary>
    ''' This one shared document keeps its printer and page settings between calls.
    ''' </summary>
    Private Shared WithEvents _formPrinter As New Drawing.Printing.PrintDocument
    Private Shared _formToPrint As Form
    Private Const SRCCOPY = &HCC0020

    Private Declare Function BitBlt Lib "gdi32.dll" ( _
                         ByVal hdcDest As IntPtr, _
                         ByVal x As Int32, _
                         ByVal y As Int32, _
                         ByVal Width As Int32, _
                         ByVal Height As Int32, _
                         ByVal hdcSrc As IntPtr, _
                         ByVal xSrc As Int32, _
                         ByVal ySrc As Int32, _
                         ByVal dwRop As Int32) As Boolean
    Private Shared formImage As Bitmap
    Private Shared dlgPrinter As dlgPrinters
    Private Shared _theDate As Date = Date.Now
    Private Shared _guser As String = Nothing
    Private Shared _diNo As String = Nothing
    Private Shared _suser As String = Nothing
    Private Shared _cver As String = Nothing
    Private Shared _si As String = Nothing
    Private Shared _yr As String = Nothing
    Private Shared _sver As String = Nothing
    Private Shared _footNote As String = Nothing
    Private Shared _IncludeUserInfo As Boolean = True

    ''' <summary>
    ''' Prepares the foot note with current object values and stores it in _footNote
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared Sub PrepareFootNote()
        Dim sb As New System.Text.StringBuilder()
        Dim theCur_user As String = Nothing
        Dim theCur_userDinoAndName As String = Nothing
        Dim theCur_userSITE As String = Nothing
        Dim theCur_userYEAR As String = Nothing
        Dim theCur_userSERVERNAME As String = Nothing
        Dim dateOrErrorDate As String = Nothing
        Dim theName As String = Nothing
        Dim sverOrErrorTime As String = Nothing
        _theDate = Date.Now
        ' UCase makes the assembly-name test case-insensitive and selects which set of user
        ' globals feeds the footer.
        If UCase(My.Application.Info.AssemblyName).Contains("QSSCONTROLCENTER") = True Then
            theCur_user = RTrim(__QCCstrUserName)
            theCur_userDinoAndName = __QCCstrUserDiNo & " - " & RTrim(__QCCstrUserDiName)
            theCur_userSITE = __QCCstrUserSite
            theCur_userYEAR = __QCCstrUserYear
            theCur_userSERVERNAME = __QCCstrServerUserName
        Else
            theCur_user = TELTANORClass.UserName
            theCur_userDinoAndName = TELTANORClass.UserDiNo & " - " & TELTANORClass.UserDiName
            theCur_userSITE = TELTANORClass.UserSite
            theCur_userYEAR = TELTANORClass.UserYear
            theCur_userSERVERNAME = TELTANORClass.ServerUserName
        End If
        If CoreRoutines.IsRunMode() Then
            dateOrErrorDate = FileDateTime(Application.ExecutablePath)
            ' The version shows Major.Minor.Revision; the Build number is not included.
            theName = My.Application.Info.AssemblyName & ": " & My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor & "." & My.Application.Info.Version.Revision
        Else
            theName = My.Application.Info.AssemblyName
        End If

        ' Takes fixed character ranges 1-8, 13-17, 30-34 and 40-44 of VersionDetail. A shorter
        ' detail string yields shorter or empty pieces.
        sverOrErrorTime = RTrim(Mid(__PrimarySocketServerVersionInfo.VersionDetail, 1, 8)) & " " & RTrim(Mid(__PrimarySocketServerVersionInfo.VersionDetail, 13, 5)) & " " & Mid(__PrimarySocketServerVersionInfo.VersionDetail, 30, 5) & " " & Mid(__PrimarySocketServerVersionInfo.VersionDetail, 40, 5)

        theCur_user = "GUser:" & RTrim(theCur_user)
        ' Val turns a non-numeric year into 0 rather than failing, and the site line below works
        ' the same way.
        theCur_userYEAR = "YR:" & Val(theCur_userYEAR)
        theCur_userSITE = "SI:" & Val(theCur_userSITE)
        ' Only the first six characters are parsed, and Val stops at the first non-numeric
        ' character. For example, "12345 - Name" gives 12345, and a non-numeric start gives 0.
        theCur_userDinoAndName = "Di:" & Val(Left(RTrim(theCur_userDinoAndName), 6))
        theCur_userSERVERNAME = "SUser:" & SquishString(theCur_userSERVERNAME)
        theName = "CVer:" & RTrim(theName)
        sverOrErrorTime = "SVer:" & RTrim(sverOrErrorTime)
        With sb
            .Append(CType(_theDate, String) & Space(1))
            .Append(theCur_user & Space(1))
            .Append(theCur_userYEAR & Space(1))
            .Append(theCur_userSITE & Space(1))
            .Append(theCur_userDinoAndName & Space(1))
            .Append(theCur_userSERVERNAME & Space(1))
            .Append(theName & Space(1))
            .Append(sverOrErrorTime)
        End With
        _footNote = sb.ToString
    End Sub
    ''' <summary>
    ''' Collapses each run of spaces to one space and drops trailing spaces, so "a  b   c " becomes
    ''' "a b c". A single leading space is kept. An exception returns Nothing.
    ''' </summary>
    Private Shared Function SquishString(ByVal strIn As String) As String
        Try
            Dim lngLen As Integer
            Dim i As Integer
            Dim intPos As Integer
            Dim strOut As String = Space(Len(strIn))
            Dim blnIsLastSpace As Boolean
            lngLen = Len(strIn)
            For i = 1 To lngLen
                If blnIsLastSpace = False Or Mid(strIn, i, 1) <> " " Then
                    intPos = intPos + 1
                    Mid(strOut, intPos, 1) = Mid(strIn, i, 1)
                    blnIsLastSpace = False
                End If
                If Mid(strIn, i, 1) = " " Then
                    blnIsLastSpace = True
                End If
            Next

            SquishString = RTrim(strOut)
        Catch ex As Exception
            SquishString = Nothing
        End Try
    End Function
    Private Shared PrinterSelectorResponded As Boolean
    Private Shared shouldPrint As Boolean = False
    Private Shared WithEvents pauseTimer As New Timer()
    ''' <summary>
    ''' The dialog result of printer selection should be ok if we are ready to print!
    ''' </summary>
    ''' <param name="dialogResult"></param>
    ''' <remarks></remarks>
    Private Shared Sub PrinterSelectionResponseReceived(ByVal sender As Object, ByVal e As System.EventArgs, ByVal dialogResult As System.Windows.Forms.DialogResult)
        PrinterSelectorResponded = True
        shouldPrint = (dialogResult = DialogResult.OK)
    End Sub
    Private Shared PauseForTimer As Boolean
#End Region

#Region "Public functions"
    ''' <summary>
    ''' Prints QCC form with or without user information on the footer
    ''' </summary>
    ''' <param name="theFormToPrint">The form to print</param>
    ''' <param name="fullWindow">Print whole screen. False will only print client area.</param>
    ''' <remarks></remarks>
    Public Shared Function PrintForm(ByVal theFormToPrint As Form, ByVal fullWindow As Boolean, ByVal pIncludeUserInfo As Boolean, ByVal alwaysShowPrinterSelectionDialog As Boolean, ByRef PrinterNameOUT As String) As Boolean

        If theFormToPrint Is Nothing Then
            TELTANORExceptionManager.LogException(New Exception("Form to print can't be nothing"), True)
            Return False
        End If
        If Not AreAnyPrintersInstalled() Then
            MsgBox("There are no printers installed on your system.", MsgBoxStyle.Critical, "No printers installed")
            Return False
        End If
        Application.DoEvents()
        ' setting a new printer name will take precedence over the system's default printer
        If Not String.IsNullOrWhiteSpace(PrinterNameOUT) Then
            With _formPrinter
                .PrinterSettings.PrinterName = PrinterNameOUT
            End With
        Else ' if a printer name has not been set do the following:
            If Not IsDefaultPrinterInstalled() OrElse alwaysShowPrinterSelectionDialog Then ' if the default printer isn't installed or when we always want to show the selection dialog
                Dim printerName As String
                Dim printerDialog As New dlgPrinters()
                With printerDialog
                    PrinterSelectorResponded = False
                    AddHandler printerDialog.PrinterSelectorResponded, AddressOf PrinterSelectionResponseReceived
                    .AskForPrinter(theFormToPrint, EventArgs.Empty)
                    Try
                        ' Pumps messages until the dialog's event sets the flag, so other UI
                        ' events can run inside this call.
                        While Not PrinterSelectorResponded
                            Application.DoEvents()
                        End While
                    Catch ex3 As Exception
                    End Try
                    ' shouldPrint is true only when the dialog answered OK, so a cancel returns
                    ' False without printing.
                    If Not shouldPrint Then Return False ' selection canceled
                    ' The one-shot timer holds the loop for about one second. Only pauseTimer_Tick clears
                    ' PauseForTimer, so the loop cannot end before the first tick.
                    PauseForTimer = True
                    pauseTimer.Interval = 1000
                    pauseTimer.Start()
                    Do While PauseForTimer
                        Application.DoEvents()
                    Loop
                    printerName = .SelectedPrinterName
                    PrinterNameOUT = printerName
                    If Not String.IsNullOrEmpty(printerName) Then
                        With _formPrinter
                            .PrinterSettings.PrinterName = printerName
                        End With
                    Else
                        Return False
                    End If
                End With
            End If
        End If

        ' The PrintPage handler reads these shared fields, so they must be set before Print is
        ' called. Overlapping calls share the same fields.
        _formToPrint = theFormToPrint
        _IncludeUserInfo = pIncludeUserInfo
        Try
            With _formToPrint
                Dim g As Graphics
                g = .CreateGraphics
                ' the form's image; the one from the last call is let go first
                If formImage IsNot Nothing Then formImage.Dispose()
                If fullWindow Then
                    formImage = New Bitmap(.Width, .Height, g)
                Else ' client rectangle
                    formImage = New Bitmap(.ClientRectangle.Width, .ClientRectangle.Height, g)
                End If
                Dim mg As Graphics = Graphics.FromImage(formImage)
                ' get handles to the graphics devices
                Dim dc1 As IntPtr = g.GetHdc
                Dim dc2 As IntPtr = mg.GetHdc
                If fullWindow Then
                    Dim borderThickness As Integer = .Width - .ClientRectangle.Width
                    Dim titleHeight As Integer = .Height - .ClientRectangle.Height
                    'capture image of the window
                    BitBlt(dc2, 0, 0, .ClientRectangle.Width + borderThickness, .ClientRectangle.Height + titleHeight, dc1, -(borderThickness \ 2), -(titleHeight - borderThickness \ 2), SRCCOPY)
                Else
                    BitBlt(dc2, 0, 0, .ClientRectangle.Width, .ClientRectangle.Height, dc1, .ClientRectangle.X, .ClientRectangle.Y, SRCCOPY)
                End If
                If .Width > .Height Then
                    _formPrinter.DefaultPageSettings.Landscape = True
                Else
                    _formPrinter.DefaultPageSettings.Landscape = False
                End If
                ' determine portrait:P or Landscape:L printing of screen prints from QCC setting
                Select Case GetSetting("QCC", "Control", "PrintScreen", "P")
                    Case "P"
                        _formPrinter.DefaultPageSettings.Landscape = False
                    Case "L"
                        _formPrinter.DefaultPageSettings.Landscape = True
                    Case Else
                        ' keep the orientation derived from the form's size
                End Select
                ' release device handles
                g.ReleaseHdc(dc1)
                g.Dispose()
                mg.ReleaseHdc(dc2)
                mg.Dispose()
                ' print the form
                _formPrinter.Print()
                Return True
            End With
        Catch ex As Exception
            TELTANORExceptionManager.LogException(ex, True)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Passing String.Empty makes the dialog logic decide the printer, and the chosen name is not
    ''' returned.
    ''' </summary>
    Public Shared Sub PrintForm(ByVal theFormToPrint As Form, ByVal fullWindow As Boolean, ByVal pIncludeUserInfo As Boolean, ByVal alwaysShowPrinterSelectionDialog As Boolean)
        PrintForm(theFormToPrint, fullWindow, pIncludeUserInfo, alwaysShowPrinterSelectionDialog, String.Empty)
    End Sub

    ''' <summary>
    ''' By default this prints the full window with the footer and shows the dialog only when no
    ''' default printer is found.
    ''' </summary>
    Public Shared Sub PrintForm(ByVal theFormToPrint As Form, Optional ByVal fullWindow As Boolean = True, Optional ByVal pIncludeUserInfo As Boolean = True)
        PrintForm(theFormToPrint, fullWindow, pIncludeUserInfo, False)
    End Sub

    Private Shared Sub _formPrinter_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles _formPrinter.PrintPage
        Try
            ' get the page size
            Dim marginBounds As RectangleF = _formPrinter.DefaultPageSettings.PrintableArea
            ' Mono leaves PrintableArea empty; the page's bounds stand for it there. libgdiplus
            ' places text in points whatever the page unit, so the page is drawn in points scaled
            ' from hundredths of an inch, which keeps the footer on the page.
            If marginBounds.IsEmpty Then
                marginBounds = e.PageBounds
                e.Graphics.PageUnit = GraphicsUnit.Point
                e.Graphics.ScaleTransform(0.72F, 0.72F)
            End If
            ' get the printable area shrunk by 15 units on each side
            Dim inflatedMarginBounds As RectangleF = Rectangle.Inflate(Rectangle.Truncate(marginBounds), -15, -15)
            Using fontToUse As Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
                ' The RectangleF structure defines an ordered pair of floating-point numbers that specifies the Location of the upper-left corner of a rectangle and the Width and Height of the rectangle.
                Dim xLocation As Single = marginBounds.Left
                Dim yLocation As Single = marginBounds.Top
                Dim iWidth As Single = 0
                Dim iHeight As Single = 0
                If _formToPrint.Width > inflatedMarginBounds.Width Then
                    iWidth = inflatedMarginBounds.Width
                Else
                    iWidth = _formToPrint.Width
                End If
                ' Keeps 30 units below the image for the footer. Form pixels are taken directly as
                ' page units.
                If _formToPrint.Height > inflatedMarginBounds.Height - 30 Then
                    iHeight = inflatedMarginBounds.Height - 30
                Else
                    iHeight = _formToPrint.Height
                End If
                ' Both sides take the smaller of the two caps' ratios, so the image keeps its shape.
                Dim ratio As Single = Math.Min(iWidth / _formToPrint.Width, iHeight / _formToPrint.Height)
                iWidth = _formToPrint.Width * ratio
                iHeight = _formToPrint.Height * ratio
                Dim printArea As New RectangleF(xLocation, yLocation, iWidth, iHeight)
                ' Draws the image at the top left of the printable area
                e.Graphics.DrawImage(formImage, printArea)

                If Not _IncludeUserInfo Then Exit Sub
                ' The footer is rebuilt on each page, so its time is the print time rather than the
                ' capture time.
                PrepareFootNote()
                If _footNote Is Nothing Then Exit Sub
                ' The footer is drawn 25 units from the left and 25 above the printable height.
                e.Graphics.DrawString(_footNote, fontToUse, Brushes.Black, 25, marginBounds.Height - 25)
            End Using
        Catch ex As Exception
            TELTANORExceptionManager.LogException(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Get the default/current printer. Returns Nothing if there is no default printer installed. 
    ''' </summary>
    ''' <returns>Returns the name of the default printer or returns Nothing if no default printer is installed on the system.</returns>
    ''' <remarks></remarks>
    Public Shared Function GetDefaultPrinterName() As String
        GetDefaultPrinterName = Nothing
        Try
            ' After PrintForm assigns a printer name to the shared document, this returns that
            ' name instead of the system default.
            GetDefaultPrinterName = _formPrinter.PrinterSettings.PrinterName
        Catch exDefaultPrinterName As Exception

        End Try
    End Function

    ''' <summary>
    ''' Checks whether a default printer is installed
    ''' </summary>
    ''' <remarks></remarks>
    Public Shared Function IsDefaultPrinterInstalled() As Boolean
        Return Not String.IsNullOrEmpty(GetDefaultPrinterName)
    End Function

    ''' <summary>
    ''' Retrieves the list of installed printers.
    ''' </summary>
    ''' <returns>Returns the list of all installed printers or Nothing if no printers were found.</returns>
    ''' <remarks></remarks>
    Public Shared Function GetInstalledPrinters() As String()
        GetInstalledPrinters = Nothing
        Try
            Dim theInstalledPrinters As System.Drawing.Printing.PrinterSettings.StringCollection
            theInstalledPrinters = System.Drawing.Printing.PrinterSettings.InstalledPrinters
            If theInstalledPrinters IsNot Nothing Then
                Dim i As Integer = 0
                For Each printerName As String In theInstalledPrinters
                    ' The array grows by one per printer. With no printers the result stays
                    ' Nothing, not an empty array.
                    ReDim Preserve GetInstalledPrinters(i)
                    GetInstalledPrinters.SetValue(printerName, i)
                    i = i + 1
                Next
            End If
        Catch ex As Exception
        End Try
    End Function

    Public Shared Function AreAnyPrintersInstalled() As Boolean
        AreAnyPrintersInstalled = IsDefaultPrinterInstalled()
        If AreAnyPrintersInstalled Then Exit Function
        ' Falls back to the installed list when no default printer name is found.
        AreAnyPrintersInstalled = GetInstalledPrinters() IsNot Nothing
    End Function

#End Region

#Region "Timer"

    Private Shared Sub pauseTimer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles pauseTimer.Tick
        ' Stopping the timer here makes each Start produce exactly one tick.
        pauseTimer.Stop()
        PauseForTimer = False
    End Sub
#End Region
End Class
