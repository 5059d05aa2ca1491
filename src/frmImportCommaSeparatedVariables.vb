''' <summary>
''' Imports a comma-delimited text file into a header file and data file pair. Choosing a file
''' parses it with a TextFieldParser, which takes the first row as variable names and the later rows
''' as numeric cases in the shared VariableData grid. Empty fields are stored as the missing marker
''' 1e-308. Save writes a header under DataPath with a default record per variable, streams every
''' value to the data file through MyData, then rewrites the header with each variable's count,
''' missing count, sum, sum of squares, min and max. On load the form disables Save, shows a message
''' and closes itself.
''' </summary>
Public Class frmImportCommaSeparatedVariables
    Inherits System.Windows.Forms.Form

    ' Global variables used in class.
    Public ImportPath As String
    Public ImportFileName As String
    Public VariableList() As String
    Public VarNames() As String
    ''' <summary>
    ''' Parsed values indexed (row, variable); row 0 is the name row and holds no data, so cases sit
    ''' in rows 1 to CaseCount.
    ''' </summary>
    Public VariableData(,) As Double
    Dim Stream As System.IO.StreamReader
    Dim MyHeader As New clsFileHeader
    ''' <summary>
    ''' Built over MyHeader, so the data writer works against the same header object that Save fills
    ''' in.
    ''' </summary>
    Dim MyData As New clsFileData(MyHeader)
    ''' <summary>
    ''' Number of data rows, set by ExtractVariableNames as rows read minus the name row.
    ''' </summary>
    Dim CaseCount As Integer
    Dim VarCount As Integer
    ''' <summary>
    ''' Scratch record reused for each variable while its totals are filled in.
    ''' </summary>
    Dim VarData As VariableData

    Private Sub btnFileOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFileOpen.Click
        ' Open data file.
        ImportPath = DataPath

        ' Show dialog and let user choose a file.
        Dim FilePos As Integer
        Dim I As Integer
        With OpenFileDialog1
            ' comma-delimited(*.csv) is first choice since
            ' this option reads that type file.
            .Filter = "Comma-delimited data (*.csv)|*.csv|All Files (*.*)|*.*"
            .FilterIndex = 1
            .InitialDirectory = System.AppDomain.CurrentDomain.BaseDirectory & "..\BeldaLioData\Ch 9 Hypothesis\"
            .Title = "Import Comma-Delimited Data File"
        End With
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ImportFileName = OpenFileDialog1.FileName
            ' Splits the chosen path at its last backslash; e.g. C:\d\x.csv gives ImportPath C:\d\
            ' and ImportFileName x.csv, which ExtractVariableNames joins back together.
            FilePos = ImportFileName.LastIndexOf("\")
            ImportPath = ImportFileName.Substring(0, FilePos + 1)
            ImportFileName = ImportFileName.Substring(FilePos + 1)
        Else
            Exit Sub
        End If

        ' Determine variable count for file and initialize
        ' the variable names array.
        VarCount = ExtractVariableNames()
        lblVarCount.Text = "Variables Found in File: (" & VarCount & ")"
        ' ReDim takes an upper bound, so this gives VarCount + 1 slots, indexes 0 to VarCount.
        ReDim VarNames(VarCount)

        ' Populate Variable listbox.  The fields are comma-delimited.
        lstVariables.Items.Clear()
        For I = 0 To VarCount - 1
            lstVariables.Items.Add(VariableList(I))
            VarNames(I) = VariableList(I)
        Next

        ' Enable Save option.
        btnSave.Enabled = True
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim Status As Integer
        Dim I As Integer
        Try
            ' Assign a description and reset the file name.
            MyHeader.Description = "Imported from CSV file " & ImportFileName
            I = ImportFileName.IndexOf(".")
            ' Replace is case-sensitive, so only a lowercase .csv is swapped; e.g. survey.csv
            ' becomes survey.hdr, while survey.CSV keeps its name.
            ImportFileName = ImportFileName.Replace(".csv", ".hdr")
            ' Write the new header file using settings from file
            ' being imported.
            Status = MyHeader.WriteHeaderFile(DataPath & ImportFileName)
            CurrentFile = ImportFileName
            MyHeader.FileName = ImportFileName

            ' Reset the variable count and write data file.
            Status = MyHeader.ResetVariableInfoSize(VarCount)
            For I = 0 To VarCount - 1
                CopyVariable(I)
                MyHeader.VariableCount += 1
                Status = MyHeader.WriteHeaderFile(DataPath & ImportFileName)
                If Status = 1 Then
                    MessageBox.Show("Error writing data")
                    Exit Sub
                End If
            Next

            ' Write data to file
            WriteImportedData()

            ' Change Miveria title bar to reflect file name.
            frmMainMenu.Text = MAINMENUTITLEBAR & CurrentFile
        Catch ex As Exception
            Dim myerror As New clsErrorLog
            MessageBox.Show("Error: " & ex.Message, "Process Error")
            myerror.WriteLogFile(ex.Message & " Import CSV file error, file = " & CurrentFile)
        End Try
    End Sub

    Private Sub WriteImportedData()
        Dim ComputedSum As Double
        Dim ComputedSumSquared As Double
        Dim ComputedCaseCount As Integer
        Dim MissingCaseCount As Integer
        Dim CaseNumber As Long
        Dim VariableIndex As Integer
        Dim CaseIndex As Integer
        Dim ImportValue As Double
        Dim Mean As Double
        Dim VarNumber As Integer

        Dim Status As Integer

        Try
            ' Open the new .dat file
            ' Open the data file.
            MyData.CloseData()
            ' Any data file left open is closed first so OpenDataFile starts fresh.
            CurrentData = MyData.OpenDataFile
            Dim Max As Double
            Dim Min As Double
            VarNumber = 0
            ' CaseNumber is not reset per variable, so values are written variable after variable;
            ' with 4 cases, variable 0 fills case numbers 1-4 and variable 1 fills 5-8.
            CaseNumber = 1
            For VariableIndex = 0 To VarCount - 1
                ' Initialize sum fields.
                ComputedCaseCount = 0
                MissingCaseCount = 0
                Mean = 0.0
                ComputedSum = 0.0
                ComputedSumSquared = 0.0
                ' Sentinels near the Double limits so the first present value replaces both; if
                ' every value of a variable is missing, MaxValue and MinValue keep these
                ' sentinels.
                Max = -1.5 * (10 ^ 308)
                Min = 1.5 * (10 ^ 308)

                ' Get variable information (max digits).
                VarData = MyHeader.VariableInfo(VarNumber)
                ' Get data. 
                For CaseIndex = 1 To CaseCount
                    ' Get the value for the variable/case.
                    ImportValue = VariableData(CaseIndex, VariableIndex)
                    ' Write imported data to file.
                    Status = MyData.WriteData(ImportValue, CaseNumber)
                    ' WriteData returning 1 means failure; any other status counts as written and
                    ' advances the case number.
                    If Status <> 1 Then
                        ' Increment case number.
                        CaseNumber += 1

                        ' Do not compute for missing data.
                        If ImportValue <> 10 ^ -308 Then
                            ' Only values other than the 1e-308 marker reach here; e.g. values 2,
                            ' missing, 4 give count 2, sum 6, sum of squares 20 and one missing.
                            ComputedCaseCount += 1
                            ComputedSum += ImportValue
                            ComputedSumSquared += ImportValue * ImportValue
                            If ImportValue >= Max Then
                                Max = ImportValue
                            End If
                            If ImportValue <= Min Then
                                Min = ImportValue
                            End If

                        Else
                            ' Increment missing number.
                            MissingCaseCount += 1
                        End If
                    Else
                        ' Error writing to file.
                        MessageBox.Show("Error writing data in Save")
                        ' Closing before returning leaves no data file open; the header is not
                        ' rewritten on this path.
                        MyData.CloseData()
                        Exit Sub
                    End If
                Next
                Mean = ComputedSumSquared / ComputedCaseCount

                ' Complete header data.
                VarData.MaxValue = Max
                VarData.MinValue = Min
                VarData.TotalCases = ComputedCaseCount
                VarData.TotalMissing = MissingCaseCount
                VarData.Sum = ComputedSum
                VarData.SS = ComputedSumSquared
                ' Stores the updated record back at the position CopyVariable filled, keeping its
                ' name and digit settings.
                MyHeader.VariableInfo(VarNumber) = VarData
                VarNumber += 1
            Next

            ' Close data file.
            MyData.CloseData()

            ' Write updated header file.
            MyHeader.WriteHeaderFile(DataPath & CurrentFile)
            Beep()
            MessageBox.Show("Data written to file.")
        Catch ex As Exception
            Dim myerror As New clsErrorLog
            MessageBox.Show("Error: " & ex.Message, "Process Error")
            myerror.WriteLogFile(ex.Message & " Import CSV file (write) error, file = " & CurrentFile)
        End Try
    End Sub

    ''' <summary>
    ''' Builds a default header record for column index: name and description both take the column
    ''' name, 8 digits left and 2 right, slope 1, intercept 0, TotalCases from CaseCount and all
    ''' totals zero; WriteImportedData later overwrites the totals, min and max.
    ''' </summary>
    Private Sub CopyVariable(ByVal index As Integer)
        ' Copy a variable's information from file being imported.
        Dim Variable As New VariableData
        Variable.Name = VarNames(index)
        Variable.Description = VarNames(index)
        Variable.DigitsLeft = 8
        Variable.DigitsRight = 2
        Variable.MinValue = 0
        Variable.MaxValue = 0
        Variable.Intercept = 0
        Variable.Slope = 1
        Variable.Transform = ""
        Variable.TotalCases = CaseCount
        Variable.TotalMissing = 0
        Variable.Sum = 0.0
        Variable.SS = 0.0
        Variable.DSS = 0.0

        ' Add newest variable header to array.
        MyHeader.VariableInfo(index) = Variable
    End Sub

    ''' <summary>
    ''' Counts records with a StreamReader, splits rows of VariableList on commas into VariableData
    ''' with 1e-308 for missing fields, and returns the record count; on an exception it shows and
    ''' logs the message and the function returns 0.
    ''' </summary>
    Private Function ExtractData(ByVal count As Integer) As Integer
        ' Extract data from file imported.
        Try
            Dim MaxListSize As Integer = 100000
            ReDim VariableList(MaxListSize)
            Stream = New System.IO.StreamReader(ImportPath & ImportFileName)
            Dim RecNum As Integer
            Dim Rec As String

            RecNum = 0
            Rec = Stream.ReadLine
            ' ReadLine returns Nothing at end of file, which VB string comparison treats as equal
            ' to an empty string, so this counts the lines before the first blank line or the end.
            Do While Rec <> ""
                Rec = Stream.ReadLine
                RecNum += 1
            Loop
            ReDim VariableData(MaxListSize + 2, count)

            ' Extract values from comma-separate fields in file.
            Dim Idx As Integer
            Dim End_pos As Integer
            Dim Start_pos As Integer
            Dim RowIdx As Integer
            ' Each field runs from Start_pos to the next comma; e.g. "3,,7" stores 3, then the
            ' marker because the comma sits at Start_pos, then 7 once no comma remains; a trailing
            ' comma leaves Start_pos at the line length, which stores the marker.
            For RowIdx = 0 To RecNum - 1
                End_pos = 0
                Start_pos = 0
                Idx = 0
                ' Get each field and store in array.
                For Idx = 0 To count - 1
                    ' Get next comma-delimited field.
                    End_pos = VariableList(RowIdx).IndexOf(",", Start_pos)

                    ' Check for end of record but store values in 
                    ' order.
                    If End_pos - Start_pos > 0 Then
                        ' The substring is converted to Double on assignment; text that is not
                        ' numeric throws and ends the parse in the Catch.
                        VariableData(RowIdx, Idx) = VariableList(RowIdx).Substring(Start_pos, End_pos - Start_pos)
                        Start_pos = End_pos + 1
                    Else
                        ' Two adjacent commas signify a missing value.
                        If End_pos <> -1 Then
                            VariableData(RowIdx, Idx) = 10 ^ -308
                            Start_pos = End_pos + 1
                        End If
                        ' If search string not found, store last value.
                        If End_pos = -1 Then
                            ' If last value was missing data, store 1e-308,
                            ' otherwise, store the last non-comma(,) value.
                            If VariableList(RowIdx).Length = Start_pos Then
                                VariableData(RowIdx, Idx) = 10 ^ -308
                            Else
                                VariableData(RowIdx, Idx) = VariableList(RowIdx).Substring(Start_pos)
                            End If
                        End If
                    End If
                Next
            Next

            Return (RecNum)
        Catch ex As Exception
            Dim myerror As New clsErrorLog
            MessageBox.Show("Error: " & ex.Message, "Process Error")
            myerror.WriteLogFile(ex.Message & " Import CSV file (extract) error, file = " & CurrentFile)
        End Try
    End Function

    ''' <summary>
    ''' Parses the import file into VariableList (names from the first row) and VariableData (values
    ''' from later rows), sets CaseCount and VarCount, and returns the name count.
    ''' </summary>
    Private Function ExtractVariableNames() As Integer
        ' Extract data from file imported.

        ' Initialize arrays.
        Dim LineFeed As String
        Dim FieldCount As Integer
        Dim MaxListSize As Integer = 1000
        ' Starting sizes; the growth step below enlarges both once FieldCount reaches MaxListSize.
        ReDim VariableList(MaxListSize * 2)
        ReDim VariableData(MaxListSize, MaxListSize * 2)

        ' Extract values from comma-separate fields in file.
        Dim field As String
        FieldCount = 0
        Dim varCntr As Integer
        Dim NameCount As Integer = Nothing
        Dim firstLine As Integer = 0
        Dim LineIndex As Integer
        Dim FieldIndex As Integer
        Dim counter As Double
        ' Use Microsoft.VisualBasic.dll file to extract data.
        ' ProEssentials can also do this.
        Using MyReader = New Microsoft.VisualBasic.FileIO.TextFieldParser(ImportPath & ImportFileName)
            ' Initialize variables to start extraction.
            MyReader.TextFieldType = FileIO.FieldType.Delimited
            MyReader.SetDelimiters(",")
            MyReader.TrimWhiteSpace = True
            LineFeed = vbLf
            Dim returnChar = vbCr
            LineIndex = 0
            Do While Not MyReader.EndOfData
                Try
                    ' Read the data line(row).
                    Dim currentRow As String()
                    currentRow = MyReader.ReadFields()

                    ' Loop through the columns(fields) in the line.
                    FieldIndex = 0
                    For Each currentfield In currentRow
                        Dim start_pos As Integer = 0
                        Dim sp As Integer = 0
                        Do While start_pos <> -1
                            ' Replaces each line feed inside a field with a space and searches
                            ' again from that position, so a field with line feeds between a, b
                            ' and c becomes "a b c".
                            start_pos = currentfield.IndexOfAny(CType(LineFeed, Char()), start_pos)
                            If start_pos <> -1 Then
                                currentfield = currentfield.Substring(sp, start_pos) & " " & currentfield.Substring(start_pos + 1)
                                sp = 0
                            End If
                        Loop
                        If firstLine = 0 Then
                            ' The first line is the list of variable names [Miveria 7].
                            VariableList(FieldCount) = currentfield
                            ' NameCount is only updated on the first row, so it ends as the number
                            ' of names.
                            NameCount = FieldCount + 1
                        Else
                            If currentfield.Length = 0 Then
                                ' An empty field is stored as the missing marker 1e-308; text CDbl
                                ' cannot convert throws and is reported by the general Catch
                                ' below.
                                VariableData(LineIndex, FieldIndex) = 10 ^ -308
                            Else
                                VariableData(LineIndex, FieldIndex) = CDbl(currentfield)
                            End If
                            FieldIndex += 1
                        End If
                        ' FieldCount counts every field of every row read, not per row, so growth
                        ' is driven by the total number of fields read.
                        FieldCount += 1

                        ' See comments in frmImportSPSS.
                        If (FieldCount >= MaxListSize) Then
                            MaxListSize += 100
                            ReDim Preserve VariableList(MaxListSize)
                            ' VariableList gains 100 slots each time; VariableData is replaced by
                            ' a 250001-row grid with NameCount + 2 columns and the old values
                            ' copied over, which happens at most once because the new upper bound
                            ' is no longer below 250000.
                            If VariableData.GetUpperBound(0) < 250000 Then
                                Dim Grown(250000, NameCount + 1) As Double
                                For GrowRow As Integer = 0 To VariableData.GetUpperBound(0)
                                    For GrowCol As Integer = 0 To Math.Min(VariableData.GetUpperBound(1), NameCount + 1)
                                        Grown(GrowRow, GrowCol) = VariableData(GrowRow, GrowCol)
                                    Next
                                Next
                                VariableData = Grown
                            End If
                        End If
                    Next
                    ' LineIndex and firstLine advance only after a whole row succeeds; a row that
                    ' throws is reported and its slot is reused by the next row.
                    LineIndex += 1
                    firstLine = 1
                Catch ex As Microsoft.VisualBasic.FileIO.MalformedLineException
                    MsgBox("Line " & ex.Message & "is not valid and will be skipped.")

                Catch ex As Exception
                    MsgBox("Error: " & ex.Message)
                End Try
            Loop
        End Using
        ' Rows read minus the name row; e.g. a name row plus 3 data rows leaves LineIndex 4 and
        ' CaseCount 3, with cases in rows 1 to 3.
        CaseCount = LineIndex - 1

        ' The next few lines are for testing the imported data.
        VarCount = NameCount
        Dim index As Integer
        For index = 0 To NameCount - 1
            field = VariableList(index)
        Next
        For varCntr = 1 To LineIndex
            For index = 0 To NameCount - 1
                counter = VariableData(varCntr, index)
            Next
        Next
        Return (NameCount)
    End Function

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Save stays disabled and the form closes right after the message.
    ''' </summary>
    Private Sub frmImportCommaSeparatedVariables_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        btnSave.Enabled = False
        MessageBox.Show("Trial version cannot import files.", "Process Error")
        Me.Close()
    End Sub
End Class
