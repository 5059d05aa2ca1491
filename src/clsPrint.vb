''' <summary>
''' Prints one text report at a time. Line position and count live in fields that carry across
''' PrintPage events.
''' </summary>
Public Class clsPrint
    Public Sub New()
    End Sub

    'Declarations for printing
    Private mPrintFont As Font
    Dim mDocName As String 'Title for print document
    Dim mReport As String ' String for print report
    ''' <summary>
    ''' New String(200) gives indexes 0 to 200, and mArraySize tracks that upper bound.
    ''' </summary>
    Dim mOutput() As String = New String(200) {} 'Incoming string array for printing
    Dim mArraySize As Integer = 200 'Number of entries in this array

    Private mFromPage As Integer 'First page to print
    Private mToPage As Integer 'Last page to print
    Private mLinesPerPage As Single 'Number of lines to print per page
    Private mLineCounter As Integer 'Line counter variable
    Private mReportLines As Integer 'Number of lines on report
    Private mLeftMargin As Single 'Printer left margin
    Private mRightMargin As Single 'Printer right margin
    Private mPtr As PrintDialog ' common dialog control from form
    Private mVerticalPosition As Single 'Vertical position
    Private mTopMargin As Single 'Printer top margin
    Private mDoc As New System.Drawing.Printing.PrintDocument

    Private WithEvents PrintDoc As Drawing.Printing.PrintDocument
    Dim currentPage As Integer
    Dim lastPage As Integer
    'End printing stuff


    Public Sub PrintReport(ByVal header As String, ByVal ptr As PrintDialog, ByVal str As String)
        'Printing using PrintDocument. Provides a header, then a TextBox
        'where the header, str variable. mPtr is the common dialog needed in the form passed
        'so that the same printer is used as selected by the user. only one print
        'document is printed at a time. Used to print the ANOVA report only. 
        Try
            mDocName = header
            ' The header ends with a line break followed by one empty line, then the body.
            mReport = header & vbCrLf & vbCrLf & str
            mPtr = ptr
            mPtr.AllowPrintToFile = False
            mPtr.AllowSelection = False
            mPtr.AllowSomePages = False

            mDoc.DocumentName = mDocName
            ' A fresh PrinterSettings replaces any settings already on the dialog, so each call
            ' starts from the default printer.
            mPtr.PrinterSettings = New System.Drawing.Printing.PrinterSettings
            mPtr.Document = mDoc
            'Strip down the incoming string and determine the number of
            'lines on the sheet.
            mReportLines = BreakoutString(mReport)

            ' An empty report, or one BreakoutString failed on, shows no dialog.
            If mReportLines = 0 Then Exit Sub

            With mDoc
                ' Margins are in hundredths of an inch, so 50 is half an inch.
                .DefaultPageSettings.Margins.Left = 50
                .DefaultPageSettings.Margins.Top = 50
            End With
            If Not mPtr.ShowDialog = Windows.Forms.DialogResult.OK Then Exit Sub
            'Now we have a string of appropriate length to print
            If mPrintFont Is Nothing Then mPrintFont = New Font("Courier New", 8.25)
            'assign the print event
            RemoveHandler mDoc.PrintPage, AddressOf PrintDocument_PrintPage
            AddHandler mDoc.PrintPage, AddressOf PrintDocument_PrintPage
            mDoc.PrinterSettings = mPtr.PrinterSettings
            ' Reset so page one begins at the first stored line.
            mLineCounter = 0
            mDoc.Print()
        Catch myError As Exception
            MessageBox.Show("Printer error: " & myError.Message, "Printer Error")
        End Try
    End Sub


    Private Sub PrintDocument_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        'Prints the diagnostics to the page and checks for more pages
        Dim i As Integer
        Try
            ' On Unix, libgdiplus draws a printer page unit (1/100 inch) as one point, so the page came
            ' out 100/72 too large and lost its bottom and right parts. The transform carries over from
            ' the last page under Mono, so it is reset before scaling.
            e.Graphics.ResetTransform()
            If Environment.OSVersion.Platform = PlatformID.Unix Then e.Graphics.ScaleTransform(0.72F, 0.72F)
            mLeftMargin = e.MarginBounds.Left
            mTopMargin = e.MarginBounds.Top

            ' Kept as a Single. With a height of 1000 and a line height of 12.5 this gives 80, so
            ' i runs 0 to 79.
            mLinesPerPage = e.MarginBounds.Height / mPrintFont.GetHeight(e.Graphics)


            ' Print each line of the file.
            'Draws line by line until the page is full (mLinesPerPage) or
            'reportline counter has gone around (mlineCounter) 
            While i < mLinesPerPage And mLineCounter < mReportLines
                mVerticalPosition = mTopMargin + (i * mPrintFont.GetHeight(e.Graphics))
                ' Each stored line still carries its trailing line break from BreakoutString.
                e.Graphics.DrawString(mOutput(mLineCounter), mPrintFont, Brushes.Black, mLeftMargin, mVerticalPosition, New StringFormat)
                mLineCounter = mLineCounter + 1
                i = i + 1
            End While


            ' does page have more data?
            If mReportLines > mLineCounter Then
                ' Triggers another PrintPage that continues from mLineCounter.
                e.HasMorePages = True
            Else
                e.HasMorePages = False
            End If
        Catch myError As Exception
            ' After an exception HasMorePages keeps its default of False, so printing stops.
            MessageBox.Show("Printer error: " & myError.Message, "Printer Error")
        End Try
    End Sub


    ''' <summary>
    ''' Splits at each CrLf into mOutput, keeping the break on each entry, and returns the line
    ''' count. "A" CrLf "B" yields two entries. Any exception returns 0.
    ''' </summary>
    Public Function BreakoutString(ByVal str As String) As Integer
        'Breaks the long passed string into chunks that fit on the printed page
        'and puts into a string array for page-by-page printing
        Dim strTest As String
        Dim num As Integer
        Dim endof As Integer
        Dim lastEndof As Integer
        Dim length As Integer
        Dim start As Integer
        Try
            num = 0
            start = 0

            'Get the length and report the string
            length = str.Length

            While length > start
                'Find nextcrlf. 
                endof = str.IndexOf(vbCrLf, start)

                ' A break two characters after the previous one means the line between was empty.
                ' In "A" CrLf CrLf "B" the breaks fall at 1 and 3. Before the first break there is
                ' no previous one, so a first line of two characters is kept.
                If endof - lastEndof = 2 And num > 0 Then
                    'Handle an empty line
                    mOutput(num) = vbCrLf
                    num = num + 1
                    start = endof + 2
                    lastEndof = endof
                    ' Grows by 50 once full, so the next index always exists.
                    If num >= mArraySize Then
                        mArraySize = mArraySize + 50
                        ReDim Preserve mOutput(mArraySize)
                    End If

                ElseIf endof > 0 Then 'if we found an end

                    'Put this chunk of string into array
                    strTest = str.Substring(start, endof - start + 2)
                    mOutput(num) = strTest
                    num = num + 1

                    'get new start point
                    start = endof + 2
                    lastEndof = endof
                    strTest = ""
                    'Resize array if needed
                    If num >= mArraySize Then
                        mArraySize = mArraySize + 50
                        ReDim Preserve mOutput(mArraySize)
                    End If

                ElseIf endof < 0 Then
                    'Last line without a line break
                    mOutput(num) = str.Substring(start)
                    num = num + 1
                    start = length

                Else
                    ' A report that begins with a line break (an empty header) counts as empty.
                    Exit While
                End If

            End While

        Catch myError As Exception
            num = 0
        End Try
        BreakoutString = num
    End Function


End Class
