' Draws the intercom configuration as a page-by-page printout, both for the on-screen preview and
' for a real printer, and runs the preview's page buttons. Each PrintPage call draws one page.
' Page one holds the logo, a grid of settings read live from mainForm's controls, and the start of
' a table of entries from the data file. Later pages carry that table on, and for devices other
' than "VX2" a second, dial-to-open table follows. The fields fPageNumber, TempAptIndex and
' DTONext carry the position from one call to the next, and a full pass records them per page so
' that TSBPrint_Click can print a chosen range that starts mid-table.
Imports System.Drawing.Printing
Public Class VXPrint
    ''' <summary>
    ''' Page that the next PrintPage call draws, counting from 1. Between passes it is also the page
    ''' the preview shows: the page buttons move it, and it goes back to 1 when a full pass ends.
    ''' </summary>
    Private fPageNumber As Integer = 1
    ''' <summary>
    ''' Configuration lines read by integer index, each a fixed-width record cut apart with Mid. The
    ''' VX2 table reads entries 50 to 1049, the other layout's button table entries 49 to 99, and
    ''' the dial-to-open table entries 550 to 799.
    ''' </summary>
    Private fVXDatFiles As VXdatFiles
    ''' <summary>
    ''' Only entry 0, the language code, is read here; it chooses both the culture and the logo.
    ''' </summary>
    Private fVXSettings As VXdatFiles
    ''' <summary>
    ''' Every printed heading, label and button text is looked up here together with culture, so the
    ''' printout follows the language code in the settings.
    ''' </summary>
    Private Property RM As System.Resources.ResourceManager
    Private Property culture As System.Globalization.CultureInfo
    ''' <summary>
    ''' Page count of the last full pass. It bounds the page-up button and the range accepted from
    ''' the print dialog, and it stays 0 until a full pass has finished.
    ''' </summary>
    Private TotalPrintPages As Integer
    ''' <summary>
    ''' First page of a chosen range. When both range fields are 0, every page is printed and each
    ''' page's start state is recorded. Only TSBPrint_Click sets them, and it puts both back to 0
    ''' after its print.
    ''' </summary>
    Private APrintRangeFrom As Integer = 0
    ''' <summary>
    ''' Last page of a chosen range. Once fPageNumber has moved past it, PrintPage ends the job.
    ''' </summary>
    Private APrintRangeTo As Integer = 0
    ''' <summary>
    ''' Loop index at which a table cut off on the last page resumes on the next one. A value of 0
    ''' means no rows are pending, and that is what ends a table. Its meaning depends on the table:
    ''' an offset from entry 50 for VX2, a direct entry number for the button table, and an offset
    ''' from entry 549 for the dial-to-open table.
    ''' </summary>
    Private TempAptIndex As Integer
    ''' <summary>
    ''' Only compared with "VX2". That value selects the wide apartment layout with a single table;
    ''' any other value selects the compact layout, whose button table is followed by the
    ''' dial-to-open table.
    ''' </summary>
    Private DeviceType As String
    ''' <summary>
    ''' For devices other than VX2, this is True once the button table is finished and later pages
    ''' draw the dial-to-open table. VX2 sets it True on page one, so that a zero TempAptIndex ends
    ''' the job.
    ''' </summary>
    Private DTONext As Boolean
    ''' <summary>
    ''' TempAptIndex and DTONext as each page of the last full pass began, by page number. A
    ''' printed range starts from those of its From page.
    ''' </summary>
    Private PageStartIndex As New Dictionary(Of Integer, Integer)
    Private PageStartDTONext As New Dictionary(Of Integer, Boolean)

    ''' <summary>
    ''' Stores the data, the settings and the device type for every later page. The culture is
    ''' computed once here, so the labels keep this language for the life of the form, while the
    ''' logo choice rereads settings entry 0 on each page one.
    ''' </summary>
    Public Sub New(ByRef fVXSettingsSent As VXdatFiles, ByRef fVXdatfilesSent As VXdatFiles, ByRef SentDeviceType As String)
        InitializeComponent()
        ' Pass the datfile to a private variable so the printing function can access it
        fVXDatFiles = fVXdatfilesSent
        fVXSettings = fVXSettingsSent
        DeviceType = SentDeviceType
        ' Start state for the first pass: no rows pending and the dial-to-open table not yet
        ' reached.
        DTONext = False
        ' Needs fVXSettings assigned above. RM and culture must both exist before Load runs,
        ' because Load and every page read labels through them.
        culture = LanguageCulture(fVXSettings(0))
        RM = New System.Resources.ResourceManager("ElleRa.LangRes", MyClass.GetType().Assembly)
        ' The print job carries this name, for example in the status dialog that the print
        ' controller shows.
        aPrintDocument.DocumentName = "FENMENEX GSM"
        'set the page numberassociated with the apartment data array
        TempAptIndex = 0
    End Sub


    ''' <summary>
    ''' The culture of a settings-file language code; the main form labels itself with it too.
    ''' </summary>
    Friend Shared Function LanguageCulture(ByVal LanguageCode As String) As System.Globalization.CultureInfo
        ' Surrounding spaces are ignored, so a padded fixed-width code still matches. Any unlisted
        ' code falls back to the culture of the running thread.
        Select Case Trim(LanguageCode)
            Case "EN"
                Return System.Globalization.CultureInfo.CreateSpecificCulture("en-GB")
            Case "IT"
                Return System.Globalization.CultureInfo.CreateSpecificCulture("it-IT")
            Case "ES"
                ' CreateSpecificCulture gives a specific culture, which decides number and date
                ' formatting as well as which resource strings are found.
                Return System.Globalization.CultureInfo.CreateSpecificCulture("es-CO")
            Case Else
                Return System.Globalization.CultureInfo.CurrentCulture
        End Select
    End Function

    ''' <summary>
    ''' Runs once when the form loads. It sets the preview to full size and gives the close button
    ''' its text in the settings language.
    ''' </summary>
    Private Sub VXPrint_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'set the zoom of the preview on loading before it is passed to the aPrintDocument_PrintPage routine
        PrintPreviewControl1.Zoom = 1
        TSBClose.Text = RM.GetString("mnuClose", culture)
    End Sub

    ''' <summary>
    ''' Draws one page per call and sets HasMorePages; the print system keeps calling until that is
    ''' False. Which layout is drawn depends on fPageNumber (1 or later) and on DeviceType. Where a
    ''' later page resumes depends on the TempAptIndex and DTONext left by the previous call. A VX2
    ''' job is page one followed by apartment-table pages until TempAptIndex is 0. Other devices get
    ''' page one, then button-table pages, then dial-to-open pages. When a full pass ends, this
    ''' method also fixes the page total and resets fPageNumber to 1.
    ''' </summary>
    Private Sub aPrintDocument_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles aPrintDocument.PrintPage
        ' Mono's printer graphics place text in points but lines in the page unit: print in points, scaled from 1/100 inch.
        If Type.GetType("Mono.Runtime") IsNot Nothing And Not aPrintDocument.PrintController.IsPreview Then
            e.Graphics.PageUnit = GraphicsUnit.Point
            ' The 0.72 factor turns hundredths of an inch into points. A margin width of 650 units
            ' becomes 468 points, which is 6.5 inches. Every coordinate below is still written in
            ' hundredths of an inch, and preview pages keep the default unit.
            e.Graphics.Transform = New Drawing2D.Matrix(0.72F, 0, 0, 0.72F, 0, 0)
        End If
        ' The fonts are created on every call, so any font added here must also join the disposal
        ' list at the end of this method.
        Dim fontType As New Drawing.Font("Monospac821 BT", 10, FontStyle.Regular)
        Dim UnderLineFont As New Drawing.Font("Monospac821 BT", 12, FontStyle.Bold)
        Dim italicFont As New Drawing.Font("Monospac821 BT", 10, FontStyle.Italic)
        Dim smallFont As New Drawing.Font("Monospac821 BT", 9, FontStyle.Regular)
        Dim smallBoldFont As New Drawing.Font("Monospac821 BT", 10, FontStyle.Bold)
        Dim smallerFont As New Drawing.Font("Monospac821 BT", 8, FontStyle.Regular)
        Dim smallerBoldFont As New Drawing.Font("Monospac821 BT", 8, FontStyle.Bold)
        Dim smallestFont As New Drawing.Font("Monospac821 BT", 6, FontStyle.Regular)
        Dim smallestBoldFont As New Drawing.Font("Monospac821 BT", 6, FontStyle.Bold)
        Dim heading1Font As New Drawing.Font("Monospac821 BT", 16, FontStyle.Bold)
        Dim Aline As String
        ' A one-unit dark grey pen draws every rule and box on the page, and it is disposed with
        ' the fonts.
        Dim MyPen As New Pen(Brushes.DarkGray, 1)
        ' Holds TempAptIndex on continuation pages, because TempAptIndex is cleared before the
        ' loop that may set it again.
        Dim ResumeIndex As Integer = 0
        ' Only a full pass records the state, keyed by the page about to be drawn, so page N's
        ' entry holds the state page N starts from. Example: if page 2 of a VX2 pass stopped after
        ' loop index 37, page 3's entry records TempAptIndex 38 with DTONext True.
        If (APrintRangeFrom = 0 And APrintRangeTo = 0) Then
            PageStartIndex(fPageNumber) = TempAptIndex
            PageStartDTONext(fPageNumber) = DTONext
        End If
        ' Page one has its own layout with the settings grid. Every later page is a bare
        ' continuation table.
        Select Case fPageNumber
            Case 1

                Dim MyImage As Bitmap
                ' The trimmed code "EN" picks one logo bitmap; every other code picks the second.
                If Trim(fVXSettings(0)) = "EN" Then
                    MyImage = My.Resources.Fenmenex_Logo_200
                Else
                    MyImage = My.Resources.LOGO_FENMENEX_IT200
                End If

                Dim MyImageHeight As Decimal
                Dim MyImageWidth As Decimal
                Dim MyImageRatio As Decimal
                ' Scales the logo to a fixed height while keeping its proportions. Bitmaps under
                ' 100 pixels tall are drawn 70 units tall, and others 100 units. Example: a 400 by
                ' 200 bitmap gives ratio 2, height 100 and width 200. A 140 by 56 bitmap gives
                ' ratio 0.8, height 70 and width 175. MyImageHeight then decides where everything
                ' below the logo starts.
                If MyImage.Height < 100 Then
                    MyImageRatio = MyImage.Height / 70
                    MyImageHeight = 70
                    MyImageWidth = MyImage.Width / MyImageRatio
                Else
                    MyImageRatio = MyImage.Height / 100
                    MyImageHeight = 100
                    MyImageWidth = MyImage.Width / MyImageRatio
                End If
                Try
                    e.Graphics.DrawImage(MyImage, e.MarginBounds.Left, e.MarginBounds.Top, Convert.ToSingle(MyImageWidth), Convert.ToSingle(MyImageHeight))
                Catch ex As Exception
                End Try
                ' Each read of the resource made this bitmap for this page alone.
                MyImage.Dispose()
                ' The title starts 50 units to the right of the logo's scaled width, so it moves
                ' with the logo size.
                e.Graphics.DrawString(RM.GetString("FenmenexGSMIntercom", culture), heading1Font, Brushes.Black, e.MarginBounds.Left + MyImageWidth + 50, e.MarginBounds.Top)

                ' Seven slots reused for each time band: on hour, colon, on minute, dash, off
                ' hour, colon, off minute. They are joined into text such as "07:05 - 19:30".
                Dim TempStrArray(6) As String
                ' VX2 layout: a 13-row settings grid with ten time bands, then an eight-column
                ' apartment table that fills the rest of the page.
                If DeviceType = "VX2" Then
                    ' Setting DTONext on page one is what makes the end-of-page tests treat a zero
                    ' TempAptIndex as the end of the job, since VX2 has no second table.
                    DTONext = True
                    Dim TimeBand1 As Integer = e.MarginBounds.Left + 10
                    ' Column positions across the margin width. Left labels sit 10 units in, right
                    ' labels 10 units past the middle, and colons with their values at one quarter
                    ' and three quarters. Example: margins 100 to 750 give a width of 650, the
                    ' right labels at 435, and colons at 262 and 586, using integer division.
                    Dim SP2TimeBand2 As Integer = (e.MarginBounds.Right - e.MarginBounds.Left) \ 2 + e.MarginBounds.Left + 10
                    Dim QuarterSizeScreen As Integer = (e.MarginBounds.Right - e.MarginBounds.Left) \ 4 + e.MarginBounds.Left
                    Dim sp2QuarterSizeScreen As Integer = ((e.MarginBounds.Right - e.MarginBounds.Left) \ 4) * 3 + e.MarginBounds.Left
                    ' The grid starts 20 units below the scaled logo, so a taller logo pushes the
                    ' whole page down.
                    Dim StartLine As Integer = e.MarginBounds.Top + MyImageHeight + 20

                    ' Fourteen horizontal rules 20 units apart make 13 rows. The outer sides run
                    ' the full 260 units, but the middle divider stops at 220, which leaves the
                    ' last two rows as single full-width cells.
                    For LoopStartLine As Integer = 0 To 260 Step 20
                        e.Graphics.DrawLine(MyPen, e.MarginBounds.Left, StartLine + LoopStartLine, e.MarginBounds.Right, StartLine + LoopStartLine)
                    Next
                    e.Graphics.DrawLine(MyPen, e.MarginBounds.Left, StartLine, e.MarginBounds.Left, StartLine + 260)
                    e.Graphics.DrawLine(MyPen, e.MarginBounds.Right, StartLine, e.MarginBounds.Right, StartLine + 260)
                    e.Graphics.DrawLine(MyPen, (e.MarginBounds.Right - e.MarginBounds.Left) \ 2 + e.MarginBounds.Left, StartLine, (e.MarginBounds.Right - e.MarginBounds.Left) \ 2 + e.MarginBounds.Left, StartLine + 220)

                    'now the print
                    e.Graphics.DrawString(RM.GetString("CallTime", culture), smallerBoldFont, Brushes.Black, TimeBand1, StartLine + 5)
                    e.Graphics.DrawString(RM.GetString("RelayTime", culture), smallerBoldFont, Brushes.Black, TimeBand1, StartLine + 25)
                    e.Graphics.DrawString(RM.GetString("AuxOutTime", culture), smallerBoldFont, Brushes.Black, TimeBand1, StartLine + 45)
                    e.Graphics.DrawString(RM.GetString("DivertTime", culture), smallerBoldFont, Brushes.Black, TimeBand1, StartLine + 65)
                    e.Graphics.DrawString(RM.GetString("SpeakerVol", culture), smallerBoldFont, Brushes.Black, TimeBand1, StartLine + 85)
                    e.Graphics.DrawString(RM.GetString("MicVol", culture), smallerBoldFont, Brushes.Black, TimeBand1, StartLine + 105)
                    ' The ten time bands are split five and five: bands 0 to 4 on the left and 5
                    ' to 9 on the right. Each label is one resource string followed by its number.
                    e.Graphics.DrawString(RM.GetString("TimeBand", culture) & " 0", smallerBoldFont, Brushes.Black, TimeBand1, StartLine + 125)
                    e.Graphics.DrawString(RM.GetString("TimeBand", culture) & " 1", smallerBoldFont, Brushes.Black, TimeBand1, StartLine + 145)
                    e.Graphics.DrawString(RM.GetString("TimeBand", culture) & " 2", smallerBoldFont, Brushes.Black, TimeBand1, StartLine + 165)
                    e.Graphics.DrawString(RM.GetString("TimeBand", culture) & " 3", smallerBoldFont, Brushes.Black, TimeBand1, StartLine + 185)
                    e.Graphics.DrawString(RM.GetString("TimeBand", culture) & " 4", smallerBoldFont, Brushes.Black, TimeBand1, StartLine + 205)
                    'tempo
                    e.Graphics.DrawString(RM.GetString("BalCheckString", culture), smallerBoldFont, Brushes.Black, SP2TimeBand2, StartLine + 5)
                    e.Graphics.DrawString(RM.GetString("MasterCode", culture), smallerBoldFont, Brushes.Black, SP2TimeBand2, StartLine + 25)
                    e.Graphics.DrawString(RM.GetString("SpeechBoardVol", culture), smallerBoldFont, Brushes.Black, SP2TimeBand2, StartLine + 45)
                    e.Graphics.DrawString(RM.GetString("DisplayLine1", culture), smallerBoldFont, Brushes.Black, SP2TimeBand2, StartLine + 65)
                    e.Graphics.DrawString(RM.GetString("SwitchedDisplay1", culture), smallerBoldFont, Brushes.Black, SP2TimeBand2, StartLine + 85)
                    e.Graphics.DrawString(RM.GetString("Language", culture), smallerBoldFont, Brushes.Black, SP2TimeBand2, StartLine + 105)
                    e.Graphics.DrawString(RM.GetString("TimeBand", culture) & " 5", smallerBoldFont, Brushes.Black, SP2TimeBand2, StartLine + 125)
                    e.Graphics.DrawString(RM.GetString("TimeBand", culture) & " 6", smallerBoldFont, Brushes.Black, SP2TimeBand2, StartLine + 145)
                    e.Graphics.DrawString(RM.GetString("TimeBand", culture) & " 7", smallerBoldFont, Brushes.Black, SP2TimeBand2, StartLine + 165)
                    e.Graphics.DrawString(RM.GetString("TimeBand", culture) & " 8", smallerBoldFont, Brushes.Black, SP2TimeBand2, StartLine + 185)
                    e.Graphics.DrawString(RM.GetString("TimeBand", culture) & " 9", smallerBoldFont, Brushes.Black, SP2TimeBand2, StartLine + 205)
                    'tempo
                    e.Graphics.DrawString(RM.GetString("AuxMode", culture), smallerBoldFont, Brushes.Black, TimeBand1, StartLine + 225)
                    e.Graphics.DrawString(RM.GetString("SpeechBoardMode", culture), smallerBoldFont, Brushes.Black, TimeBand1, StartLine + 245)

                    ' Each colon marks the start of a value cell. The last two rows get a colon on
                    ' the left only, matching the shortened middle divider.
                    e.Graphics.DrawString(":", smallerBoldFont, Brushes.Black, QuarterSizeScreen, StartLine + 5)
                    e.Graphics.DrawString(":", smallerBoldFont, Brushes.Black, sp2QuarterSizeScreen, StartLine + 5)
                    e.Graphics.DrawString(":", smallerBoldFont, Brushes.Black, QuarterSizeScreen, StartLine + 25)
                    e.Graphics.DrawString(":", smallerBoldFont, Brushes.Black, sp2QuarterSizeScreen, StartLine + 25)
                    e.Graphics.DrawString(":", smallerBoldFont, Brushes.Black, QuarterSizeScreen, StartLine + 45)
                    e.Graphics.DrawString(":", smallerBoldFont, Brushes.Black, sp2QuarterSizeScreen, StartLine + 45)
                    e.Graphics.DrawString(":", smallerBoldFont, Brushes.Black, QuarterSizeScreen, StartLine + 65)
                    e.Graphics.DrawString(":", smallerBoldFont, Brushes.Black, sp2QuarterSizeScreen, StartLine + 65)
                    e.Graphics.DrawString(":", smallerBoldFont, Brushes.Black, QuarterSizeScreen, StartLine + 85)
                    e.Graphics.DrawString(":", smallerBoldFont, Brushes.Black, sp2QuarterSizeScreen, StartLine + 85)
                    e.Graphics.DrawString(":", smallerBoldFont, Brushes.Black, QuarterSizeScreen, StartLine + 105)
                    e.Graphics.DrawString(":", smallerBoldFont, Brushes.Black, sp2QuarterSizeScreen, StartLine + 105)
                    e.Graphics.DrawString(":", smallerBoldFont, Brushes.Black, QuarterSizeScreen, StartLine + 125)
                    e.Graphics.DrawString(":", smallerBoldFont, Brushes.Black, sp2QuarterSizeScreen, StartLine + 125)
                    e.Graphics.DrawString(":", smallerBoldFont, Brushes.Black, QuarterSizeScreen, StartLine + 145)
                    e.Graphics.DrawString(":", smallerBoldFont, Brushes.Black, sp2QuarterSizeScreen, StartLine + 145)
                    e.Graphics.DrawString(":", smallerBoldFont, Brushes.Black, QuarterSizeScreen, StartLine + 165)
                    e.Graphics.DrawString(":", smallerBoldFont, Brushes.Black, sp2QuarterSizeScreen, StartLine + 165)
                    e.Graphics.DrawString(":", smallerBoldFont, Brushes.Black, QuarterSizeScreen, StartLine + 185)
                    e.Graphics.DrawString(":", smallerBoldFont, Brushes.Black, sp2QuarterSizeScreen, StartLine + 185)
                    e.Graphics.DrawString(":", smallerBoldFont, Brushes.Black, QuarterSizeScreen, StartLine + 205)
                    e.Graphics.DrawString(":", smallerBoldFont, Brushes.Black, sp2QuarterSizeScreen, StartLine + 205)
                    e.Graphics.DrawString(":", smallerBoldFont, Brushes.Black, QuarterSizeScreen, StartLine + 225)
                    e.Graphics.DrawString(":", smallerBoldFont, Brushes.Black, QuarterSizeScreen, StartLine + 245)

                    ' Values are read from mainForm's controls at the moment the page is drawn,
                    ' not from the data file. A numeric Value is turned to text with the thread's
                    ' culture rather than culture, and then the localized seconds word is added.
                    e.Graphics.DrawString(mainForm.callTimeNumericUpDown.Value.ToString & " " & RM.GetString("Seconds", culture), smallerFont, Brushes.Black, QuarterSizeScreen + 10, StartLine + 5)
                    e.Graphics.DrawString(mainForm.relayTimeNumericUpDown.Value.ToString & " " & RM.GetString("Seconds", culture), smallerFont, Brushes.Black, QuarterSizeScreen + 10, StartLine + 25)
                    e.Graphics.DrawString(mainForm.auxTimeNumericUpDown.Value.ToString & " " & RM.GetString("Seconds", culture), smallerFont, Brushes.Black, QuarterSizeScreen + 10, StartLine + 45)
                    e.Graphics.DrawString(mainForm.divertTimeNumericUpDown.Value.ToString & " " & RM.GetString("Seconds", culture), smallerFont, Brushes.Black, QuarterSizeScreen + 10, StartLine + 65)
                    e.Graphics.DrawString(mainForm.SpeakerNumericUpDown.Value.ToString(), smallerFont, Brushes.Black, QuarterSizeScreen + 10, StartLine + 85)
                    e.Graphics.DrawString(mainForm.MicNumericUpDown.Value.ToString(), smallerFont, Brushes.Black, QuarterSizeScreen + 10, StartLine + 105)

                    ' Hour and Minute are padded to two digits with the "00" format, so 7:05 and
                    ' 19:30 give "07:05 - 19:30". Only the time of day of each picker is used.
                    TempStrArray(0) = mainForm.TBTimeON0.Value.Hour.ToString("00")
                    TempStrArray(1) = ":"
                    TempStrArray(2) = mainForm.TBTimeON0.Value.Minute.ToString("00")
                    TempStrArray(3) = " - "
                    TempStrArray(4) = mainForm.TBTimeOFF0.Value.Hour.ToString("00")
                    TempStrArray(5) = ":"
                    TempStrArray(6) = mainForm.TBTimeOFF0.Value.Minute.ToString("00")

                    Dim TempStr = String.Concat(TempStrArray)
                    e.Graphics.DrawString(TempStr, smallerFont, Brushes.Black, QuarterSizeScreen + 10, StartLine + 125)

                    TempStrArray(0) = mainForm.TBTimeON1.Value.Hour.ToString("00")
                    TempStrArray(1) = ":"
                    TempStrArray(2) = mainForm.TBTimeON1.Value.Minute.ToString("00")
                    TempStrArray(3) = " - "
                    TempStrArray(4) = mainForm.TBTimeOFF1.Value.Hour.ToString("00")
                    TempStrArray(5) = ":"
                    TempStrArray(6) = mainForm.TBTimeOFF1.Value.Minute.ToString("00")

                    TempStr = String.Concat(TempStrArray)
                    e.Graphics.DrawString(TempStr, smallerFont, Brushes.Black, QuarterSizeScreen + 10, StartLine + 145)

                    TempStrArray(0) = mainForm.TBTimeON2.Value.Hour.ToString("00")
                    TempStrArray(1) = ":"
                    TempStrArray(2) = mainForm.TBTimeON2.Value.Minute.ToString("00")
                    TempStrArray(3) = " - "
                    TempStrArray(4) = mainForm.TBTimeOFF2.Value.Hour.ToString("00")
                    TempStrArray(5) = ":"
                    TempStrArray(6) = mainForm.TBTimeOFF2.Value.Minute.ToString("00")

                    TempStr = String.Concat(TempStrArray)
                    e.Graphics.DrawString(TempStr, smallerFont, Brushes.Black, QuarterSizeScreen + 10, StartLine + 165)

                    TempStrArray(0) = mainForm.TBTimeON3.Value.Hour.ToString("00")
                    TempStrArray(1) = ":"
                    TempStrArray(2) = mainForm.TBTimeON3.Value.Minute.ToString("00")
                    TempStrArray(3) = " - "
                    TempStrArray(4) = mainForm.TBTimeOFF3.Value.Hour.ToString("00")
                    TempStrArray(5) = ":"
                    TempStrArray(6) = mainForm.TBTimeOFF3.Value.Minute.ToString("00")

                    TempStr = String.Concat(TempStrArray)
                    e.Graphics.DrawString(TempStr, smallerFont, Brushes.Black, QuarterSizeScreen + 10, StartLine + 185)

                    TempStrArray(0) = mainForm.TBTimeON4.Value.Hour.ToString("00")
                    TempStrArray(1) = ":"
                    TempStrArray(2) = mainForm.TBTimeON4.Value.Minute.ToString("00")
                    TempStrArray(3) = " - "
                    TempStrArray(4) = mainForm.TBTimeOFF4.Value.Hour.ToString("00")
                    TempStrArray(5) = ":"
                    TempStrArray(6) = mainForm.TBTimeOFF4.Value.Minute.ToString("00")

                    TempStr = String.Concat(TempStrArray)
                    e.Graphics.DrawString(TempStr, smallerFont, Brushes.Black, QuarterSizeScreen + 10, StartLine + 205)

                    ' Right-column values; text fields are printed as entered, with no trimming.
                    e.Graphics.DrawString(mainForm.balanceCheckTextBox.Text, smallerFont, Brushes.Black, sp2QuarterSizeScreen + 10, StartLine + 5)
                    e.Graphics.DrawString(mainForm.masterCodeTextBox.Text, smallerFont, Brushes.Black, sp2QuarterSizeScreen + 10, StartLine + 25)
                    e.Graphics.DrawString(mainForm.SpeechBoardVolumeNumericUpDown.Value.ToString(), smallerFont, Brushes.Black, sp2QuarterSizeScreen + 10, StartLine + 45)
                    e.Graphics.DrawString(mainForm.TBDisplay.Text, smallerFont, Brushes.Black, sp2QuarterSizeScreen + 10, StartLine + 65)
                    e.Graphics.DrawString(mainForm.TBSwitchedDisplay.Text, smallerFont, Brushes.Black, sp2QuarterSizeScreen + 10, StartLine + 85)
                    e.Graphics.DrawString(mainForm.CBLanguage.Text, smallerFont, Brushes.Black, sp2QuarterSizeScreen + 10, StartLine + 105)

                    TempStrArray(0) = mainForm.TBTimeON5.Value.Hour.ToString("00")
                    TempStrArray(1) = ":"
                    TempStrArray(2) = mainForm.TBTimeON5.Value.Minute.ToString("00")
                    TempStrArray(3) = " - "
                    TempStrArray(4) = mainForm.TBTimeOFF5.Value.Hour.ToString("00")
                    TempStrArray(5) = ":"
                    TempStrArray(6) = mainForm.TBTimeOFF5.Value.Minute.ToString("00")

                    TempStr = String.Concat(TempStrArray)
                    e.Graphics.DrawString(TempStr, smallerFont, Brushes.Black, sp2QuarterSizeScreen + 10, StartLine + 125)

                    TempStrArray(0) = mainForm.TBTimeON6.Value.Hour.ToString("00")
                    TempStrArray(1) = ":"
                    TempStrArray(2) = mainForm.TBTimeON6.Value.Minute.ToString("00")
                    TempStrArray(3) = " - "
                    TempStrArray(4) = mainForm.TBTimeOFF6.Value.Hour.ToString("00")
                    TempStrArray(5) = ":"
                    TempStrArray(6) = mainForm.TBTimeOFF6.Value.Minute.ToString("00")

                    TempStr = String.Concat(TempStrArray)
                    e.Graphics.DrawString(TempStr, smallerFont, Brushes.Black, sp2QuarterSizeScreen + 10, StartLine + 145)

                    TempStrArray(0) = mainForm.TBTimeON7.Value.Hour.ToString("00")
                    TempStrArray(1) = ":"
                    TempStrArray(2) = mainForm.TBTimeON7.Value.Minute.ToString("00")
                    TempStrArray(3) = " - "
                    TempStrArray(4) = mainForm.TBTimeOFF7.Value.Hour.ToString("00")
                    TempStrArray(5) = ":"
                    TempStrArray(6) = mainForm.TBTimeOFF7.Value.Minute.ToString("00")

                    TempStr = String.Concat(TempStrArray)
                    e.Graphics.DrawString(TempStr, smallerFont, Brushes.Black, sp2QuarterSizeScreen + 10, StartLine + 165)

                    TempStrArray(0) = mainForm.TBTimeON8.Value.Hour.ToString("00")
                    TempStrArray(1) = ":"
                    TempStrArray(2) = mainForm.TBTimeON8.Value.Minute.ToString("00")
                    TempStrArray(3) = " - "
                    TempStrArray(4) = mainForm.TBTimeOFF8.Value.Hour.ToString("00")
                    TempStrArray(5) = ":"
                    TempStrArray(6) = mainForm.TBTimeOFF8.Value.Minute.ToString("00")

                    TempStr = String.Concat(TempStrArray)
                    e.Graphics.DrawString(TempStr, smallerFont, Brushes.Black, sp2QuarterSizeScreen + 10, StartLine + 185)

                    TempStrArray(0) = mainForm.TBTimeON9.Value.Hour.ToString("00")
                    TempStrArray(1) = ":"
                    TempStrArray(2) = mainForm.TBTimeON9.Value.Minute.ToString("00")
                    TempStrArray(3) = " - "
                    TempStrArray(4) = mainForm.TBTimeOFF9.Value.Hour.ToString("00")
                    TempStrArray(5) = ":"
                    TempStrArray(6) = mainForm.TBTimeOFF9.Value.Minute.ToString("00")

                    TempStr = String.Concat(TempStrArray)
                    e.Graphics.DrawString(TempStr, smallerFont, Brushes.Black, sp2QuarterSizeScreen + 10, StartLine + 205)

                    e.Graphics.DrawString(mainForm.auxModeComboBox.Text, smallerFont, Brushes.Black, QuarterSizeScreen + 10, StartLine + 225)
                    e.Graphics.DrawString(mainForm.SpeechBoardModeComboBox.Text, smallerFont, Brushes.Black, QuarterSizeScreen + 10, StartLine + 245)

                    ' ''''''''''''''''Aparment data''''''''''''''''''''''''''''''''''''
                    StartLine = e.MarginBounds.Top + MyImageHeight + 280

                    ' The table starts 280 units below the logo, 20 below the 260-unit grid. Its
                    ' header row lies between the first two rules, and the outer box runs down to
                    ' the bottom margin.
                    e.Graphics.DrawLine(MyPen, e.MarginBounds.Left, StartLine, e.MarginBounds.Right, StartLine)
                    e.Graphics.DrawLine(MyPen, e.MarginBounds.Left, StartLine + 20, e.MarginBounds.Right, StartLine + 20)
                    ' draq outer boarder
                    e.Graphics.DrawLine(MyPen, e.MarginBounds.Left, e.MarginBounds.Bottom, e.MarginBounds.Right, e.MarginBounds.Bottom)
                    e.Graphics.DrawLine(MyPen, e.MarginBounds.Left, StartLine, e.MarginBounds.Left, e.MarginBounds.Bottom)
                    e.Graphics.DrawLine(MyPen, e.MarginBounds.Right, StartLine, e.MarginBounds.Right, e.MarginBounds.Bottom)


                    ' Sixteen equal column steps split the width. Boundaries at steps 1, 4, 7, 9,
                    ' 12, 14 and 15 give the eight columns widths of 1, 3, 3, 2, 3, 2, 1 and 1
                    ' steps. Example: a width of 650 gives a step of 40, so the name column starts
                    ' 360 units in.
                    Dim Colstep As Integer = (e.MarginBounds.Right - e.MarginBounds.Left) \ 16
                    'memory button division, Tel no, Door open time, Apartment number, Apartment name, door open code, Stored Time bands, 
                    e.Graphics.DrawLine(MyPen, e.MarginBounds.Left + Colstep, StartLine, e.MarginBounds.Left + Colstep, e.MarginBounds.Bottom)                 ',                     memory button
                    e.Graphics.DrawLine(MyPen, e.MarginBounds.Left + (Colstep * 1), StartLine, e.MarginBounds.Left + (Colstep * 1), e.MarginBounds.Bottom)                 ',                     telephone no
                    e.Graphics.DrawLine(MyPen, e.MarginBounds.Left + (Colstep * 4), StartLine, e.MarginBounds.Left + (Colstep * 4), e.MarginBounds.Bottom)                               'PP, door opentime
                    e.Graphics.DrawLine(MyPen, e.MarginBounds.Left + (Colstep * 7), StartLine, e.MarginBounds.Left + (Colstep * 7), e.MarginBounds.Bottom)                               'door open time
                    e.Graphics.DrawLine(MyPen, e.MarginBounds.Left + (Colstep * 9), StartLine, e.MarginBounds.Left + (Colstep * 9), e.MarginBounds.Bottom)                   ', Apartment name
                    e.Graphics.DrawLine(MyPen, e.MarginBounds.Left + (Colstep * 12), StartLine, e.MarginBounds.Left + (Colstep * 12), e.MarginBounds.Bottom)                   ', door open code
                    e.Graphics.DrawLine(MyPen, e.MarginBounds.Left + (Colstep * 14), StartLine, e.MarginBounds.Left + (Colstep * 14), e.MarginBounds.Bottom)                   ',  Dato time band
                    e.Graphics.DrawLine(MyPen, e.MarginBounds.Left + (Colstep * 15), StartLine, e.MarginBounds.Left + (Colstep * 15), e.MarginBounds.Bottom)                   '            time band

                    'write apartment data headings
                    e.Graphics.DrawString(RM.GetString("Mem", culture), smallerBoldFont, Brushes.Black, e.MarginBounds.Left + 5, StartLine + 5)
                    e.Graphics.DrawString(RM.GetString("TeleNo", culture), smallerBoldFont, Brushes.Black, e.MarginBounds.Left + Colstep + 5, StartLine + 5)
                    e.Graphics.DrawString(RM.GetString("Divert", culture), smallerBoldFont, Brushes.Black, e.MarginBounds.Left + (Colstep * 4) + 5, StartLine + 5)
                    e.Graphics.DrawString(RM.GetString("AptNo1", culture), smallerBoldFont, Brushes.Black, e.MarginBounds.Left + (Colstep * 7) + 5, StartLine + 5)
                    e.Graphics.DrawString(RM.GetString("Name", culture), smallerBoldFont, Brushes.Black, e.MarginBounds.Left + (Colstep * 9) + 5, StartLine + 5)
                    e.Graphics.DrawString(RM.GetString("Code", culture), smallerBoldFont, Brushes.Black, e.MarginBounds.Left + (Colstep * 12) + 5, StartLine + 5)
                    e.Graphics.DrawString(RM.GetString("DTO", culture), smallerBoldFont, Brushes.Black, e.MarginBounds.Left + (Colstep * 14) + 5, StartLine + 5)
                    e.Graphics.DrawString(RM.GetString("TB", culture), smallerBoldFont, Brushes.Black, e.MarginBounds.Left + (Colstep * 15) + 5, StartLine + 5)

                    ' StartLine now marks the header row's lower rule. Each data row's text is
                    ' drawn 15 units below the current StartLine, and StartLine then moves down
                    ' 20.
                    StartLine = StartLine + 20

                    ' Loop indexes 0 to 999 map to data entries 50 to 1049. Each record is read
                    ' with 1-based Mid: characters 1-4 are the button, 5-36 the telephone, 37-68
                    ' the divert, 69-74 the apartment number, 75-90 the name, 91-96 the code, 97
                    ' the dial-to-open flag and 98 the time band.
                    For PPInfilLoopCount As Integer = 0 To 999
                        Aline = fVXDatFiles(PPInfilLoopCount + 50)
                        'only print apartment line if 
                        If (Trim(Mid(Aline, 5, 32)) <> "") Or (Trim(Mid(Aline, 37, 32)) <> "") Then
                            e.Graphics.DrawString(Trim(Mid(Aline, 1, 4)), smallerFont, Brushes.Black, e.MarginBounds.Left + 5, StartLine + 15)    ' mem
                            ' The telephone text is indented 15 units into its cell, while the
                            ' other cells use 5.
                            e.Graphics.DrawString(Trim(Mid(Aline, 5, 32)), smallerFont, Brushes.Black, e.MarginBounds.Left + Colstep + 15, StartLine + 15)    'tel
                            e.Graphics.DrawString(Trim(Mid(Aline, 37, 32)), smallerFont, Brushes.Black, e.MarginBounds.Left + (Colstep * 4) + 5, StartLine + 15)    'push period
                            e.Graphics.DrawString(Trim(Mid(Aline, 69, 6)), smallerFont, Brushes.Black, e.MarginBounds.Left + (Colstep * 7) + 5, StartLine + 15)    'Apt no
                            e.Graphics.DrawString(Trim(Mid(Aline, 75, 16)), smallerFont, Brushes.Black, e.MarginBounds.Left + (Colstep * 9) + 5, StartLine + 15)    'Name
                            e.Graphics.DrawString(Trim(Mid(Aline, 91, 6)), smallerFont, Brushes.Black, e.MarginBounds.Left + (Colstep * 12) + 5, StartLine + 15)    'code
                            ' Only a flag of "1" prints the localized ON word; any other character
                            ' prints OFF.
                            If Trim(Mid(Aline, 97, 1)) = "1" Then
                                e.Graphics.DrawString(RM.GetString("LaON", culture), smallerFont, Brushes.Black, e.MarginBounds.Left + (Colstep * 14) + 5, StartLine + 15)    'DTO
                            Else
                                e.Graphics.DrawString(RM.GetString("LaOFF", culture), smallerFont, Brushes.Black, e.MarginBounds.Left + (Colstep * 14) + 5, StartLine + 15)    'DTO
                            End If
                            ' The time band is printed as the raw single character from the
                            ' record.
                            e.Graphics.DrawString(Trim(Mid(Aline, 98, 1)), smallerFont, Brushes.Black, e.MarginBounds.Left + (Colstep * 15) + 5, StartLine + 15)    'TB

                            StartLine = StartLine + 20 'SwitchScreenSize
                        End If
                        'check that lines are not too close to the bottom
                        If (StartLine + 40) >= e.MarginBounds.Bottom Then
                            'if they are then store the value and exit the loop
                            TempAptIndex = PPInfilLoopCount + 1
                            ' The test runs after every index, whether or not a row was drawn.
                            ' With a bottom margin at 1000, the loop stops once StartLine reaches
                            ' 960, when less than two rows of space remain. Stopping at index 999
                            ' stores 1000, and the next page's loop then runs no iterations. If
                            ' the loop ends without stopping, TempAptIndex keeps its entry value,
                            ' which must be 0 for page one to be the last.
                            Exit For
                        End If
                    Next
                Else
                    ' A new pass: the dial-to-open table comes after this layout's buttons.
                    DTONext = False
                    ' Compact layout for other devices: a 10-row settings grid, then a five-step
                    ' button table. The column positions use the same arithmetic as the VX2 grid.
                    Dim TimeBand1 As Integer = e.MarginBounds.Left + 10
                    Dim SP2TimeBand2 As Integer = (e.MarginBounds.Right - e.MarginBounds.Left) \ 2 + e.MarginBounds.Left + 10
                    Dim QuarterSizeScreen As Integer = (e.MarginBounds.Right - e.MarginBounds.Left) \ 4 + e.MarginBounds.Left
                    Dim sp2QuarterSizeScreen As Integer = ((e.MarginBounds.Right - e.MarginBounds.Left) \ 4) * 3 + e.MarginBounds.Left
                    Dim StartLine As Integer = e.MarginBounds.Top + MyImageHeight + 20

                    ' Eleven rules make 10 rows. The middle divider stops at 160, so the last two
                    ' rows, aux mode and its message, are single full-width cells.
                    For LoopStartLine As Integer = 0 To 200 Step 20
                        e.Graphics.DrawLine(MyPen, e.MarginBounds.Left, StartLine + LoopStartLine, e.MarginBounds.Right, StartLine + LoopStartLine)
                    Next
                    e.Graphics.DrawLine(MyPen, e.MarginBounds.Left, StartLine, e.MarginBounds.Left, StartLine + 200)
                    e.Graphics.DrawLine(MyPen, e.MarginBounds.Right, StartLine, e.MarginBounds.Right, StartLine + 200)
                    e.Graphics.DrawLine(MyPen, (e.MarginBounds.Right - e.MarginBounds.Left) \ 2 + e.MarginBounds.Left, StartLine, (e.MarginBounds.Right - e.MarginBounds.Left) \ 2 + e.MarginBounds.Left, StartLine + 160)

                    'now the print
                    e.Graphics.DrawString(RM.GetString("CallTime", culture), smallerBoldFont, Brushes.Black, TimeBand1, StartLine + 5)
                    e.Graphics.DrawString(RM.GetString("RelayTime", culture), smallerBoldFont, Brushes.Black, TimeBand1, StartLine + 25)
                    e.Graphics.DrawString(RM.GetString("AuxOutTime", culture), smallerBoldFont, Brushes.Black, TimeBand1, StartLine + 45)
                    e.Graphics.DrawString(RM.GetString("DivertTime", culture), smallerBoldFont, Brushes.Black, TimeBand1, StartLine + 65)
                    e.Graphics.DrawString(RM.GetString("SpeakerVol", culture), smallerBoldFont, Brushes.Black, TimeBand1, StartLine + 85)
                    e.Graphics.DrawString(RM.GetString("MicVol", culture), smallerBoldFont, Brushes.Black, TimeBand1, StartLine + 105)
                    e.Graphics.DrawString(RM.GetString("AutoDial", culture), smallerBoldFont, Brushes.Black, TimeBand1, StartLine + 125)
                    e.Graphics.DrawString(RM.GetString("BalCheckString", culture), smallerBoldFont, Brushes.Black, TimeBand1, StartLine + 145)
                    e.Graphics.DrawString(RM.GetString("AuxMode", culture), smallerBoldFont, Brushes.Black, TimeBand1, StartLine + 165)
                    e.Graphics.DrawString(RM.GetString("Aux2Mes", culture), smallerBoldFont, Brushes.Black, TimeBand1, StartLine + 185)

                    e.Graphics.DrawString(RM.GetString("MasterTelNo", culture), smallerBoldFont, Brushes.Black, SP2TimeBand2, StartLine + 5)
                    e.Graphics.DrawString(RM.GetString("MasterCode", culture), smallerBoldFont, Brushes.Black, SP2TimeBand2, StartLine + 25)
                    e.Graphics.DrawString(RM.GetString("ExtendedDiverts", culture), smallerBoldFont, Brushes.Black, SP2TimeBand2, StartLine + 45)
                    e.Graphics.DrawString(RM.GetString("SilentDialling", culture), smallerBoldFont, Brushes.Black, SP2TimeBand2, StartLine + 65)
                    e.Graphics.DrawString(RM.GetString("TimeBand", culture), smallerBoldFont, Brushes.Black, SP2TimeBand2, StartLine + 85)
                    e.Graphics.DrawString(RM.GetString("DTMFPrimary", culture), smallerBoldFont, Brushes.Black, SP2TimeBand2, StartLine + 105)
                    e.Graphics.DrawString(RM.GetString("DTMFDivert", culture), smallerBoldFont, Brushes.Black, SP2TimeBand2, StartLine + 125)
                    e.Graphics.DrawString(RM.GetString("DTMFDel", culture), smallerBoldFont, Brushes.Black, SP2TimeBand2, StartLine + 145)

                    e.Graphics.DrawString(":", smallerBoldFont, Brushes.Black, QuarterSizeScreen, StartLine + 5)
                    e.Graphics.DrawString(":", smallerBoldFont, Brushes.Black, sp2QuarterSizeScreen, StartLine + 5)
                    e.Graphics.DrawString(":", smallerBoldFont, Brushes.Black, QuarterSizeScreen, StartLine + 25)
                    e.Graphics.DrawString(":", smallerBoldFont, Brushes.Black, sp2QuarterSizeScreen, StartLine + 25)
                    e.Graphics.DrawString(":", smallerBoldFont, Brushes.Black, QuarterSizeScreen, StartLine + 45)
                    e.Graphics.DrawString(":", smallerBoldFont, Brushes.Black, sp2QuarterSizeScreen, StartLine + 45)
                    e.Graphics.DrawString(":", smallerBoldFont, Brushes.Black, QuarterSizeScreen, StartLine + 65)
                    e.Graphics.DrawString(":", smallerBoldFont, Brushes.Black, sp2QuarterSizeScreen, StartLine + 65)
                    e.Graphics.DrawString(":", smallerBoldFont, Brushes.Black, QuarterSizeScreen, StartLine + 85)
                    e.Graphics.DrawString(":", smallerBoldFont, Brushes.Black, sp2QuarterSizeScreen, StartLine + 85)
                    e.Graphics.DrawString(":", smallerBoldFont, Brushes.Black, QuarterSizeScreen, StartLine + 105)
                    e.Graphics.DrawString(":", smallerBoldFont, Brushes.Black, sp2QuarterSizeScreen, StartLine + 105)
                    e.Graphics.DrawString(":", smallerBoldFont, Brushes.Black, QuarterSizeScreen, StartLine + 125)
                    e.Graphics.DrawString(":", smallerBoldFont, Brushes.Black, sp2QuarterSizeScreen, StartLine + 125)
                    e.Graphics.DrawString(":", smallerBoldFont, Brushes.Black, QuarterSizeScreen, StartLine + 145)
                    e.Graphics.DrawString(":", smallerBoldFont, Brushes.Black, sp2QuarterSizeScreen, StartLine + 145)
                    e.Graphics.DrawString(":", smallerBoldFont, Brushes.Black, QuarterSizeScreen, StartLine + 165)

                    e.Graphics.DrawString(":", smallerBoldFont, Brushes.Black, QuarterSizeScreen, StartLine + 185)

                    e.Graphics.DrawString(mainForm.callTimeNumericUpDown.Value.ToString & " " & RM.GetString("Seconds", culture), smallerFont, Brushes.Black, QuarterSizeScreen + 10, StartLine + 5)
                    e.Graphics.DrawString(mainForm.relayTimeNumericUpDown.Value.ToString & " " & RM.GetString("Seconds", culture), smallerFont, Brushes.Black, QuarterSizeScreen + 10, StartLine + 25)
                    e.Graphics.DrawString(mainForm.auxTimeNumericUpDown.Value.ToString & " " & RM.GetString("Seconds", culture), smallerFont, Brushes.Black, QuarterSizeScreen + 10, StartLine + 45)
                    e.Graphics.DrawString(mainForm.divertTimeNumericUpDown.Value.ToString & " " & RM.GetString("Seconds", culture), smallerFont, Brushes.Black, QuarterSizeScreen + 10, StartLine + 65)
                    e.Graphics.DrawString(mainForm.SpeakerNumericUpDown.Value.ToString(), smallerFont, Brushes.Black, QuarterSizeScreen + 10, StartLine + 85)
                    e.Graphics.DrawString(mainForm.MicNumericUpDown.Value.ToString(), smallerFont, Brushes.Black, QuarterSizeScreen + 10, StartLine + 105)

                    e.Graphics.DrawString(mainForm.autoDialNumericUpDown.Value.ToString(), smallerFont, Brushes.Black, QuarterSizeScreen + 10, StartLine + 125)
                    e.Graphics.DrawString(mainForm.balanceCheckTextBox.Text, smallerFont, Brushes.Black, QuarterSizeScreen + 10, StartLine + 145)
                    e.Graphics.DrawString(mainForm.auxModeComboBox.Text, smallerFont, Brushes.Black, QuarterSizeScreen + 10, StartLine + 165)
                    e.Graphics.DrawString(mainForm.aux2MessageTextBox.Text, smallerFont, Brushes.Black, QuarterSizeScreen + 10, StartLine + 185)
                    e.Graphics.DrawString(mainForm.masterNumberTextBox.Text, smallerFont, Brushes.Black, sp2QuarterSizeScreen + 10, StartLine + 5)
                    e.Graphics.DrawString(mainForm.masterCodeTextBox.Text, smallerFont, Brushes.Black, sp2QuarterSizeScreen + 10, StartLine + 25)
                    ' Check boxes print the localized ON or OFF word.
                    If mainForm.CheckBoxExtendedDivert.Checked Then
                        e.Graphics.DrawString(RM.GetString("LaON", culture), smallerFont, Brushes.Black, sp2QuarterSizeScreen + 10, StartLine + 45)
                    Else
                        e.Graphics.DrawString(RM.GetString("LaOFF", culture), smallerFont, Brushes.Black, sp2QuarterSizeScreen + 10, StartLine + 45)
                    End If
                    If mainForm.CheckBoxSilentDialling.Checked Then
                        e.Graphics.DrawString(RM.GetString("LaON", culture), smallerFont, Brushes.Black, sp2QuarterSizeScreen + 10, StartLine + 65)
                    Else
                        e.Graphics.DrawString(RM.GetString("LaOFF", culture), smallerFont, Brushes.Black, sp2QuarterSizeScreen + 10, StartLine + 65)
                    End If
                    ' This layout has a single time band row, which prints band 1's pickers under
                    ' an unnumbered TimeBand label.
                    TempStrArray(0) = mainForm.TBTimeON1.Value.Hour.ToString("00")
                    TempStrArray(1) = ":"
                    TempStrArray(2) = mainForm.TBTimeON1.Value.Minute.ToString("00")
                    TempStrArray(3) = " - "
                    TempStrArray(4) = mainForm.TBTimeOFF1.Value.Hour.ToString("00")
                    TempStrArray(5) = ":"
                    TempStrArray(6) = mainForm.TBTimeOFF1.Value.Minute.ToString("00")
                    Dim TempStr As String = String.Concat(TempStrArray)
                    e.Graphics.DrawString(TempStr, smallerFont, Brushes.Black, sp2QuarterSizeScreen + 10, StartLine + 85)
                    e.Graphics.DrawString(mainForm.CBDTMFP1.Text, smallerFont, Brushes.Black, sp2QuarterSizeScreen + 10, StartLine + 105)

                    e.Graphics.DrawString(mainForm.CBDTMFD1.Text, smallerFont, Brushes.Black, sp2QuarterSizeScreen + 10, StartLine + 125)
                    ' The DTMF time is printed like the times in the left column: the control's
                    ' value, then the localized seconds word.
                    e.Graphics.DrawString(mainForm.NUDDTMFTime.Value.ToString & " " & RM.GetString("Seconds", culture), smallerFont, Brushes.Black, sp2QuarterSizeScreen + 10, StartLine + 145)

                    ' ''''''''''''''''Aparment data''''''''''''''''''''''''''''''''''''
                    StartLine = e.MarginBounds.Top + MyImageHeight + 220

                    ' The table starts 220 units below the logo, 20 below the 200-unit grid.
                    e.Graphics.DrawLine(MyPen, e.MarginBounds.Left, StartLine, e.MarginBounds.Right, StartLine)
                    e.Graphics.DrawLine(MyPen, e.MarginBounds.Left, StartLine + 20, e.MarginBounds.Right, StartLine + 20)
                    ' draq outer boarder
                    e.Graphics.DrawLine(MyPen, e.MarginBounds.Left, e.MarginBounds.Bottom, e.MarginBounds.Right, e.MarginBounds.Bottom)
                    e.Graphics.DrawLine(MyPen, e.MarginBounds.Left, StartLine, e.MarginBounds.Left, e.MarginBounds.Bottom)
                    e.Graphics.DrawLine(MyPen, e.MarginBounds.Right, StartLine, e.MarginBounds.Right, e.MarginBounds.Bottom)


                    ' Five equal steps: one for the button, two for the telephone and two for the
                    ' divert telephone. Example: a width of 650 gives a step of 130, so the divert
                    ' column starts 390 units in.
                    Dim Colstep As Integer = (e.MarginBounds.Right - e.MarginBounds.Left) \ 5
                    'memory button division, Tel no, divert no
                    e.Graphics.DrawLine(MyPen, e.MarginBounds.Left + Colstep, StartLine, e.MarginBounds.Left + Colstep, e.MarginBounds.Bottom)                 ',                     memory button
                    e.Graphics.DrawLine(MyPen, e.MarginBounds.Left + (Colstep * 3), StartLine, e.MarginBounds.Left + (Colstep * 3), e.MarginBounds.Bottom)                 ',                     telephone no

                    'write apartment data headings
                    e.Graphics.DrawString(RM.GetString("Button", culture), smallerBoldFont, Brushes.Black, e.MarginBounds.Left + 5, StartLine + 5)
                    e.Graphics.DrawString(RM.GetString("TeleNo", culture), smallerBoldFont, Brushes.Black, e.MarginBounds.Left + Colstep + 5, StartLine + 5)
                    e.Graphics.DrawString(RM.GetString("DivTeleNo", culture), smallerBoldFont, Brushes.Black, e.MarginBounds.Left + (Colstep * 3) + 5, StartLine + 5)
                    StartLine = StartLine + 20

                    ' This loop indexes the data directly, entries 49 to 99, with no offset. When
                    ' it stops, it stores the entry number itself, and the continuation loop reads
                    ' on from that entry, so both loops must keep the same indexing. Only the
                    ' first three fields of each record are printed.
                    For PPInfilLoopCount As Integer = 49 To 99
                        Aline = fVXDatFiles(PPInfilLoopCount)
                        'only print apartment line if 
                        If (Trim(Mid(Aline, 5, 32)) <> "") Or (Trim(Mid(Aline, 37, 32)) <> "") Then
                            e.Graphics.DrawString(Trim(Mid(Aline, 1, 4)), smallerFont, Brushes.Black, e.MarginBounds.Left + 5, StartLine + 15)    ' mem
                            e.Graphics.DrawString(Trim(Mid(Aline, 5, 32)), smallerFont, Brushes.Black, e.MarginBounds.Left + Colstep + 15, StartLine + 15)    'tel
                            e.Graphics.DrawString(Trim(Mid(Aline, 37, 32)), smallerFont, Brushes.Black, e.MarginBounds.Left + (Colstep * 3) + 5, StartLine + 15)    'divert tel

                            StartLine = StartLine + 20 'SwitchScreenSize
                        End If
                        'check that lines are not too close to the bottom
                        If (StartLine + 40) >= e.MarginBounds.Bottom Then
                            'if they are then store the value and exit the loop
                            TempAptIndex = PPInfilLoopCount + 1
                            ' Same stop rule as the VX2 table. A loop that runs through entry 99
                            ' leaves TempAptIndex at 0, and the end-of-page test below then
                            ' switches to the dial-to-open table.
                            Exit For
                        End If
                        '''''''''''''''''''''''''''''''''''end of apt data
                    Next
                End If
                ' The footer sits 20 units below the bottom margin, outside the table's box. It
                ' holds the localized word, the page number and, when one is set, the trimmed data
                ' file name.
                Aline = RM.GetString("Page", culture) & " " & fPageNumber
                If Trim(fVXDatFiles.DataFileName) <> "" Then
                    Aline = Aline & "     " & Trim(fVXDatFiles.DataFileName)
                End If

                e.Graphics.DrawString(Aline, smallerBoldFont, Brushes.Black, e.MarginBounds.Left + 5, e.MarginBounds.Bottom + 20)
                'set more pages property
                'check there is a value to print in the temp apt index if there isn.t then this is the last page otherwise it needs updating
                If TempAptIndex = 0 Then
                    ' With no rows pending, a non-VX2 job moves on to the dial-to-open table, on a
                    ' new page from its first entry. A VX2 job ends here, because it set DTONext
                    ' above. So when nothing is pending, page one ends a VX2 job and never ends
                    ' any other.
                    If DeviceType <> "VX2" And DTONext = False Then
                        DTONext = True
                        e.HasMorePages = True
                        TempAptIndex = 0
                    Else
                        e.HasMorePages = False
                    End If

                Else
                    ' Rows remain, so the next page continues the same table from TempAptIndex.
                    e.HasMorePages = True
                End If

                'preview counts the number of pages before the preview is actually issued so pageindex is +1
                'when the actually printing is initiated pageindex is correct and has no +1 
                fPageNumber = fPageNumber + 1

            ' Later pages: a single table chosen by DeviceType and DTONext, resuming from
            ' TempAptIndex, with its header row redrawn at the top of each page.
            Case Else  'end of first page
                'plot header of rt page as we have a page overuns
                '''''''''''''''''''''''''''''''''''''''''''' code to print the apartment data if not first page

                Dim StartLine As Integer = e.MarginBounds.Top + 20
                'DEFINE A COLUMN STEP FOR APARTMENT DATA
                If DeviceType = "VX2" Then
                    ' VX2 continuation: the same eight-column table as on page one, starting 20
                    ' units below the top margin instead of below the settings grid.
                    e.Graphics.DrawLine(MyPen, e.MarginBounds.Left, StartLine, e.MarginBounds.Right, StartLine)
                    e.Graphics.DrawLine(MyPen, e.MarginBounds.Left, StartLine + 20, e.MarginBounds.Right, StartLine + 20)
                    ' draq outer boarder
                    e.Graphics.DrawLine(MyPen, e.MarginBounds.Left, e.MarginBounds.Bottom, e.MarginBounds.Right, e.MarginBounds.Bottom)
                    e.Graphics.DrawLine(MyPen, e.MarginBounds.Left, StartLine, e.MarginBounds.Left, e.MarginBounds.Bottom)
                    e.Graphics.DrawLine(MyPen, e.MarginBounds.Right, StartLine, e.MarginBounds.Right, e.MarginBounds.Bottom)

                    Dim Colstep As Integer = (e.MarginBounds.Right - e.MarginBounds.Left) \ 16
                    'memory button division, Tel no, Door open time, Apartment number, Apartment name, door open code, Stored Time bands, 
                    e.Graphics.DrawLine(MyPen, e.MarginBounds.Left + Colstep, StartLine, e.MarginBounds.Left + Colstep, e.MarginBounds.Bottom)                 ',                     memory button
                    e.Graphics.DrawLine(MyPen, e.MarginBounds.Left + (Colstep * 1), StartLine, e.MarginBounds.Left + (Colstep * 1), e.MarginBounds.Bottom)                 ',                     telephone no
                    e.Graphics.DrawLine(MyPen, e.MarginBounds.Left + (Colstep * 4), StartLine, e.MarginBounds.Left + (Colstep * 4), e.MarginBounds.Bottom)                               'PP, door opentime
                    e.Graphics.DrawLine(MyPen, e.MarginBounds.Left + (Colstep * 7), StartLine, e.MarginBounds.Left + (Colstep * 7), e.MarginBounds.Bottom)                               'door open time
                    e.Graphics.DrawLine(MyPen, e.MarginBounds.Left + (Colstep * 9), StartLine, e.MarginBounds.Left + (Colstep * 9), e.MarginBounds.Bottom)                   ', Apartment name
                    e.Graphics.DrawLine(MyPen, e.MarginBounds.Left + (Colstep * 12), StartLine, e.MarginBounds.Left + (Colstep * 12), e.MarginBounds.Bottom)                   ', door open code
                    e.Graphics.DrawLine(MyPen, e.MarginBounds.Left + (Colstep * 14), StartLine, e.MarginBounds.Left + (Colstep * 14), e.MarginBounds.Bottom)                   ',  Dato time band
                    e.Graphics.DrawLine(MyPen, e.MarginBounds.Left + (Colstep * 15), StartLine, e.MarginBounds.Left + (Colstep * 15), e.MarginBounds.Bottom)                   '            time band

                    'write infil data headings
                    e.Graphics.DrawString(RM.GetString("Mem", culture), smallerBoldFont, Brushes.Black, e.MarginBounds.Left + 5, StartLine + 5)
                    e.Graphics.DrawString(RM.GetString("TeleNo", culture), smallerBoldFont, Brushes.Black, e.MarginBounds.Left + Colstep + 5, StartLine + 5)
                    e.Graphics.DrawString(RM.GetString("Divert", culture), smallerBoldFont, Brushes.Black, e.MarginBounds.Left + (Colstep * 4) + 5, StartLine + 5)
                    e.Graphics.DrawString(RM.GetString("AptNo1", culture), smallerBoldFont, Brushes.Black, e.MarginBounds.Left + (Colstep * 7) + 5, StartLine + 5)
                    e.Graphics.DrawString(RM.GetString("Name", culture), smallerBoldFont, Brushes.Black, e.MarginBounds.Left + (Colstep * 9) + 5, StartLine + 5)
                    e.Graphics.DrawString(RM.GetString("Code", culture), smallerBoldFont, Brushes.Black, e.MarginBounds.Left + (Colstep * 12) + 5, StartLine + 5)
                    e.Graphics.DrawString(RM.GetString("DTO", culture), smallerBoldFont, Brushes.Black, e.MarginBounds.Left + (Colstep * 14) + 5, StartLine + 5)
                    e.Graphics.DrawString(RM.GetString("TB", culture), smallerBoldFont, Brushes.Black, e.MarginBounds.Left + (Colstep * 15) + 5, StartLine + 5)
                    ' StartLine now marks the header's lower rule, and the rows follow the same
                    ' 15-unit text offset and 20-unit spacing as on page one.
                    StartLine = StartLine + 20

                    ' TempAptIndex is cleared first, so it stays 0 if the loop reaches its end,
                    ' and that 0 is what ends the table.
                    ResumeIndex = TempAptIndex
                    TempAptIndex = 0
                    ' Continues from entry 50 + ResumeIndex up to entry 1049, the same index range
                    ' as page 1.
                    For PPInfilLoopCount As Integer = ResumeIndex To 999
                        Aline = fVXDatFiles(PPInfilLoopCount + 50)
                        'only print apartment line if 
                        If (Trim(Mid(Aline, 5, 32)) <> "") Or (Trim(Mid(Aline, 37, 32)) <> "") Then
                            e.Graphics.DrawString(Trim(Mid(Aline, 1, 4)), smallerFont, Brushes.Black, e.MarginBounds.Left + 5, StartLine + 15)    ' mem
                            e.Graphics.DrawString(Trim(Mid(Aline, 5, 32)), smallerFont, Brushes.Black, e.MarginBounds.Left + Colstep + 15, StartLine + 15)    'tel
                            e.Graphics.DrawString(Trim(Mid(Aline, 37, 32)), smallerFont, Brushes.Black, e.MarginBounds.Left + (Colstep * 4) + 5, StartLine + 15)    'push period
                            e.Graphics.DrawString(Trim(Mid(Aline, 69, 6)), smallerFont, Brushes.Black, e.MarginBounds.Left + (Colstep * 7) + 5, StartLine + 15)    'Apt no
                            e.Graphics.DrawString(Trim(Mid(Aline, 75, 16)), smallerFont, Brushes.Black, e.MarginBounds.Left + (Colstep * 9) + 5, StartLine + 15)    'Name
                            e.Graphics.DrawString(Trim(Mid(Aline, 91, 6)), smallerFont, Brushes.Black, e.MarginBounds.Left + (Colstep * 12) + 5, StartLine + 15)    'code
                            If Trim(Mid(Aline, 97, 1)) = "1" Then
                                e.Graphics.DrawString(RM.GetString("LaON", culture), smallerFont, Brushes.Black, e.MarginBounds.Left + (Colstep * 14) + 5, StartLine + 15)    'DTO
                            Else
                                e.Graphics.DrawString(RM.GetString("LaOFF", culture), smallerFont, Brushes.Black, e.MarginBounds.Left + (Colstep * 14) + 5, StartLine + 15)    'DTO
                            End If
                            e.Graphics.DrawString(Trim(Mid(Aline, 98, 1)), smallerFont, Brushes.Black, e.MarginBounds.Left + (Colstep * 15) + 5, StartLine + 15)    'TB

                            StartLine = StartLine + 20 'SwitchScreenSize
                        End If
                        'check that lines are not too close to the bottom
                        If (StartLine + 40) >= e.MarginBounds.Bottom Then
                            'if they are then store the value and exit the loop
                            TempAptIndex = PPInfilLoopCount + 1
                            Exit For
                        End If
                    Next
                Else
                    'IF NOT vx2

                    If DTONext = False Then
                        ' Before the switch, other devices continue the three-column button table;
                        ' after it, they draw the dial-to-open table.
                        e.Graphics.DrawLine(MyPen, e.MarginBounds.Left, StartLine, e.MarginBounds.Right, StartLine)
                        e.Graphics.DrawLine(MyPen, e.MarginBounds.Left, StartLine + 20, e.MarginBounds.Right, StartLine + 20)
                        ' draq outer boarder
                        e.Graphics.DrawLine(MyPen, e.MarginBounds.Left, e.MarginBounds.Bottom, e.MarginBounds.Right, e.MarginBounds.Bottom)
                        e.Graphics.DrawLine(MyPen, e.MarginBounds.Left, StartLine, e.MarginBounds.Left, e.MarginBounds.Bottom)
                        e.Graphics.DrawLine(MyPen, e.MarginBounds.Right, StartLine, e.MarginBounds.Right, e.MarginBounds.Bottom)

                        Dim Colstep As Integer = (e.MarginBounds.Right - e.MarginBounds.Left) \ 5

                        e.Graphics.DrawLine(MyPen, e.MarginBounds.Left + Colstep, StartLine, e.MarginBounds.Left + Colstep, e.MarginBounds.Bottom)
                        e.Graphics.DrawLine(MyPen, e.MarginBounds.Left + (Colstep * 3), StartLine, e.MarginBounds.Left + (Colstep * 3), e.MarginBounds.Bottom)

                        'write infil data headings
                        e.Graphics.DrawString(RM.GetString("Button", culture), smallerBoldFont, Brushes.Black, e.MarginBounds.Left + 5, StartLine + 5)
                        e.Graphics.DrawString(RM.GetString("TeleNo", culture), smallerBoldFont, Brushes.Black, e.MarginBounds.Left + Colstep + 5, StartLine + 5)
                        e.Graphics.DrawString(RM.GetString("DivTeleNo", culture), smallerBoldFont, Brushes.Black, e.MarginBounds.Left + (Colstep * 3) + 5, StartLine + 5)
                        StartLine = StartLine + 20

                        ' The loop resumes at the stored entry number and runs to entry 99.
                        ' TempAptIndex is cleared first, as in the VX2 branch, so a loop that
                        ' reaches its end leaves 0.
                        ResumeIndex = TempAptIndex
                        TempAptIndex = 0
                        For PPInfilLoopCount As Integer = ResumeIndex To 99
                            Aline = fVXDatFiles(PPInfilLoopCount)
                            'only print apartment line if 
                            If (Trim(Mid(Aline, 5, 32)) <> "") Or (Trim(Mid(Aline, 37, 32)) <> "") Then
                                e.Graphics.DrawString(Trim(Mid(Aline, 1, 4)), smallerFont, Brushes.Black, e.MarginBounds.Left + 5, StartLine + 15)    ' mem
                                e.Graphics.DrawString(Trim(Mid(Aline, 5, 32)), smallerFont, Brushes.Black, e.MarginBounds.Left + Colstep + 15, StartLine + 15)    'tel
                                e.Graphics.DrawString(Trim(Mid(Aline, 37, 32)), smallerFont, Brushes.Black, e.MarginBounds.Left + (Colstep * 3) + 5, StartLine + 15)    'push period
                                StartLine = StartLine + 20 'SwitchScreenSize
                            End If
                            'check that lines are not too close to the bottom
                            If (StartLine + 40) >= e.MarginBounds.Bottom Then
                                'if they are then store the value and exit the loop
                                TempAptIndex = PPInfilLoopCount + 1
                                Exit For
                            End If
                        Next
                    Else
                        'plot infil data
                        e.Graphics.DrawString(RM.GetString("DialToOpen", culture), heading1Font, Brushes.Black, e.MarginBounds.Left + 10, e.MarginBounds.Top - 10)

                        ' Dial-to-open pages carry a large heading 10 units above the top margin,
                        ' over a table that starts 20 units below it.
                        e.Graphics.DrawLine(MyPen, e.MarginBounds.Left, StartLine, e.MarginBounds.Right, StartLine)
                        e.Graphics.DrawLine(MyPen, e.MarginBounds.Left, StartLine + 20, e.MarginBounds.Right, StartLine + 20)
                        ' draq outer boarder
                        e.Graphics.DrawLine(MyPen, e.MarginBounds.Left, e.MarginBounds.Bottom, e.MarginBounds.Right, e.MarginBounds.Bottom)
                        e.Graphics.DrawLine(MyPen, e.MarginBounds.Left, StartLine, e.MarginBounds.Left, e.MarginBounds.Bottom)
                        e.Graphics.DrawLine(MyPen, e.MarginBounds.Right, StartLine, e.MarginBounds.Right, e.MarginBounds.Bottom)

                        Dim Colstep As Integer = (e.MarginBounds.Right - e.MarginBounds.Left) \ 5

                        e.Graphics.DrawLine(MyPen, e.MarginBounds.Left + Colstep, StartLine, e.MarginBounds.Left + Colstep, e.MarginBounds.Bottom)
                        e.Graphics.DrawLine(MyPen, e.MarginBounds.Left + (Colstep * 3), StartLine, e.MarginBounds.Left + (Colstep * 3), e.MarginBounds.Bottom)

                        'write infil data headings
                        e.Graphics.DrawString(RM.GetString("Location", culture), smallerBoldFont, Brushes.Black, e.MarginBounds.Left + 5, StartLine + 5)
                        e.Graphics.DrawString(RM.GetString("TeleNo", culture), smallerBoldFont, Brushes.Black, e.MarginBounds.Left + Colstep + 5, StartLine + 5)
                        e.Graphics.DrawString(RM.GetString("Name", culture), smallerBoldFont, Brushes.Black, e.MarginBounds.Left + (Colstep * 3) + 5, StartLine + 5)
                        StartLine = StartLine + 20

                        ResumeIndex = TempAptIndex
                        TempAptIndex = 0
                        ' The 0 left by the switch becomes 1, so a fresh table covers offsets 1 to
                        ' 250, which are entries 550 to 799. A stored resume offset is used as it
                        ' is. A record still qualifies by non-blank text in characters 5-36 or
                        ' 37-68, but the third column shows only characters 37-52.
                        If ResumeIndex < 1 Then ResumeIndex = 1
                        For PPInfilLoopCount As Integer = ResumeIndex To 250
                            Aline = fVXDatFiles(PPInfilLoopCount + 549)
                            'only print apartment line if 
                            If (Trim(Mid(Aline, 5, 32)) <> "") Or (Trim(Mid(Aline, 37, 32)) <> "") Then
                                e.Graphics.DrawString(Trim(Mid(Aline, 1, 4)), smallerFont, Brushes.Black, e.MarginBounds.Left + 5, StartLine + 15)    ' mem
                                e.Graphics.DrawString(Trim(Mid(Aline, 5, 32)), smallerFont, Brushes.Black, e.MarginBounds.Left + Colstep + 15, StartLine + 15)    'tel
                                e.Graphics.DrawString(Trim(Mid(Aline, 37, 16)), smallerFont, Brushes.Black, e.MarginBounds.Left + (Colstep * 3) + 5, StartLine + 15)    'name
                                StartLine = StartLine + 20 'SwitchScreenSize
                            End If
                            'check that lines are not too close to the bottom
                            If (StartLine + 40) >= e.MarginBounds.Bottom Then
                                'if they are then store the value and exit the loop
                                TempAptIndex = PPInfilLoopCount + 1
                                Exit For
                            End If
                            '''''''''''''''''''''''''''''''''''end of apt data
                        Next
                    End If
                End If
                Aline = RM.GetString("Page", culture) & " " & fPageNumber
                If Trim(fVXDatFiles.DataFileName) <> "" Then
                    Aline = Aline & "     " & Trim(fVXDatFiles.DataFileName)
                End If

                e.Graphics.DrawString(Aline, smallerBoldFont, Brushes.Black, e.MarginBounds.Left + 5, e.MarginBounds.Bottom + 20)

                'set more pages property
                'check there is a value to print in the temp apt index if there isn't then this is the last page otherwise it needs updating
                If (TempAptIndex = 0) And DTONext = True Then

                    ' A zero TempAptIndex with DTONext set means the last table has run out: for
                    ' VX2 its only table, for other devices the dial-to-open table.
                    e.HasMorePages = False
                ElseIf (DeviceType <> "VX2" And TempAptIndex = 0 And DTONext = False) Then
                    ' The button table finished on this page, so the next page starts the
                    ' dial-to-open table from its first entry.
                    e.HasMorePages = True
                    TempAptIndex = 0
                    DTONext = True
                Else
                    ' The current table still has rows, and the next call resumes it from
                    ' TempAptIndex.
                    e.HasMorePages = True
                End If

                'preview counts the number of pages before the preview is actually issued so pageindex is +1
                'when the actually printing is initiated pageindex is correct and has no +1 
                fPageNumber = fPageNumber + 1

        End Select
        ' A chosen range ends with its To page.
        If APrintRangeTo <> 0 And fPageNumber > APrintRangeTo Then e.HasMorePages = False
        'if printing is to a page there then before quitting update the control buttons
        If (APrintRangeFrom = 0 And APrintRangeTo = 0) Then
            ' Only a full pass that has just drawn its last page updates the preview controls;
            ' fPageNumber is then one past that page. Example: three pages leave fPageNumber at 4,
            ' so the label reads "1", the localized "of" word and "3", and TotalPrintPages becomes
            ' 3. A single page leaves it at 2 and does not enable page up.
            If e.HasMorePages = False Then
                LaPageNo.Text = "1 " & RM.GetString("Laof", culture) & " " & (fPageNumber - 1).ToString()   'update the label at bottom centre bar
                If fPageNumber > 2 Then

                    Me.BuPageUp.Enabled = True

                    TotalPrintPages = fPageNumber - 1
                Else
                    TotalPrintPages = 1

                End If
                ' Page 1 is both where the next pass starts and the page the preview shows, since
                ' StartPage is zero-based.
                fPageNumber = 1
                PrintPreviewControl1.StartPage = fPageNumber - 1
            End If
        End If
        ' The fonts and pen were made for this page alone.
        For Each PageFont As Drawing.Font In {fontType, UnderLineFont, italicFont, smallFont, smallBoldFont, smallerFont, smallerBoldFont, smallestFont, smallestBoldFont, heading1Font}
            PageFont.Dispose()
        Next
        MyPen.Dispose()

    End Sub

    ''' <summary>
    ''' Only the six listed texts change the zoom; any other text leaves the current zoom unchanged.
    ''' </summary>
    Private Sub TSCZoom_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TSCZoom.TextChanged
        Select Case TSCZoom.Text
            Case "25%"
                PrintPreviewControl1.Zoom = 0.25
            Case "50%"
                PrintPreviewControl1.Zoom = 0.5
            Case "100%"
                PrintPreviewControl1.Zoom = 1
            Case "150%"
                PrintPreviewControl1.Zoom = 1.5
            Case "200%"
                PrintPreviewControl1.Zoom = 2
            Case "500%"
                PrintPreviewControl1.Zoom = 5
        End Select
    End Sub

    ''' <summary>
    ''' Runs a real print. The dialog opens showing the full page range. A chosen range is clamped
    ''' to 1..TotalPrintPages and replayed from the state recorded for its first page. Afterwards
    ''' the shared paging state is put back to match the preview.
    ''' </summary>
    Private Sub TSBPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSBPrint.Click
        APrintDialog.PrinterSettings.FromPage = 1
        APrintDialog.PrinterSettings.ToPage = TotalPrintPages
        If (APrintDialog.ShowDialog() = Windows.Forms.DialogResult.OK) Then
            If (APrintDialog.PrinterSettings.PrintRange = Printing.PrintRange.SomePages) Then
                'page A
                If ((APrintDialog.PrinterSettings.FromPage > 0) And (APrintDialog.PrinterSettings.FromPage <= TotalPrintPages)) Then
                    APrintRangeFrom = APrintDialog.PrinterSettings.FromPage
                Else
                    APrintRangeFrom = 1
                End If
                If ((APrintDialog.PrinterSettings.ToPage > 0) And (APrintDialog.PrinterSettings.ToPage <= TotalPrintPages)) Then
                    APrintRangeTo = APrintDialog.PrinterSettings.ToPage
                Else
                    APrintRangeTo = TotalPrintPages
                End If
                ' fPageNumber decides which layout the first PrintPage call of this print draws,
                ' and the number shown in its footer; the table carries on where that page began.
                fPageNumber = APrintRangeFrom
                ' Restores the table position recorded for the From page in the last full pass,
                ' which holds an entry for each page from 1 to TotalPrintPages. Example: a range
                ' of 2 to 3 draws page 2, so fPageNumber becomes 3, then draws page 3; at 4 it
                ' exceeds To and the job stops.
                TempAptIndex = PageStartIndex(APrintRangeFrom)
                DTONext = PageStartDTONext(APrintRangeFrom)
            Else
                ' Whole document: the pass starts at page one, which sets DTONext itself. A full
                ' pass only finishes with TempAptIndex at 0, and a range print resets it
                ' afterwards.
                APrintRangeFrom = 0
                APrintRangeTo = 0
                fPageNumber = 1
            End If
            ' Printer, copies and collation are copied from the dialog. The page range is applied
            ' by PrintPage itself, through APrintRangeFrom and APrintRangeTo.
            aPrintDocument.PrinterSettings.PrinterName = APrintDialog.PrinterSettings.PrinterName
            aPrintDocument.PrinterSettings.Copies = APrintDialog.PrinterSettings.Copies
            aPrintDocument.PrinterSettings.Collate = APrintDialog.PrinterSettings.Collate
            ' Print() runs PrintPage for each page before returning. An exception it raises is
            ' shown, and the state below is reset either way.
            ' Mono's preview leaves its own controller on the document, which would preview again.
            aPrintDocument.PrintController = New PrintControllerWithStatusDialog(New StandardPrintController())
            Try
                aPrintDocument.Print()
            Catch ex As Exception
                ' The error box title is localized; the message text comes from the exception.
                MessageBox.Show(ex.Message, RM.GetString("LaError", culture))
            End Try

        End If
        ' Back to the no-range state with no table pending, so a later pass starts from the
        ' beginning and PrintPage again updates the page label. fPageNumber is again the page the
        ' preview shows: the one it stayed on, or page 1 after a full print.
        APrintRangeFrom = 0
        APrintRangeTo = 0
        TempAptIndex = 0
        ' After a full print, PrintPage has already set StartPage to 0. After a range print,
        ' StartPage is untouched, so the +1 turns the preview's zero-based page back into a page
        ' number.
        fPageNumber = PrintPreviewControl1.StartPage + 1
        ' Page down is enabled only when there is a page before the current one; page up is left
        ' as it was.
        BuPageDown.Enabled = fPageNumber > 1
    End Sub

    Private Sub TSBClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSBClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Moves the preview one page forward. StartPage is zero-based, so page n is shown with
    ''' StartPage n-1. Disabling the button at TotalPrintPages keeps fPageNumber within the pages of
    ''' the last pass. Example: with 3 pages, two clicks from page 1 reach page 3 and disable the
    ''' button.
    ''' </summary>
    Private Sub BuPageUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BuPageUp.Click
        fPageNumber = fPageNumber + 1
        If fPageNumber >= TotalPrintPages Then
            BuPageUp.Enabled = False
        End If
        LaPageNo.Text = fPageNumber.ToString() & " " & RM.GetString("Laof", culture) & " " & TotalPrintPages.ToString()    'update the label at bottom centre bar
        PrintPreviewControl1.StartPage = fPageNumber - 1
        BuPageDown.Enabled = True
    End Sub

    ''' <summary>
    ''' Mirror of page up: reaching page 1 disables this button, and page up is enabled again
    ''' because a later page now exists.
    ''' </summary>
    Private Sub BuPageDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BuPageDown.Click
        fPageNumber = fPageNumber - 1
        If fPageNumber = 1 Then
            BuPageDown.Enabled = False
        End If
        PrintPreviewControl1.StartPage = fPageNumber - 1

        BuPageUp.Enabled = True

        LaPageNo.Text = fPageNumber.ToString() & " " & RM.GetString("Laof", culture) & " " & TotalPrintPages.ToString()    'update the label at bottom centre bar
    End Sub
End Class
