' Imports a tab-separated text file into the program's own header-and-data format. The first line
' supplies the variable names and each later line one case of numeric values. Opening a file must
' come before saving. btnFileOpen_Click opens the shared StreamReader and consumes the name line.
' btnSave_Click then reads the remaining lines through the same reader, writes the header one
' variable at a time and hands off to WriteImportedData, which writes the values and fills in
' per-variable totals. On load the form shows a message and closes itself.
Option Strict Off
Option Explicit On

Imports System.Drawing.Printing

Imports System.IO

Imports System.Reflection


Public Class frmImportTabSeparatedVariables
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' VariableList is reused as a scratch buffer: first for names, then for raw data lines.
    ''' VarNames keeps the names after ExtractData overwrites it. VariableData is indexed (case,
    ''' variable).
    ''' </summary>
    Public ImportPath, ImportFileName As String, VariableList() As String, VarNames() As String, VariableData(,) As Double
    ''' <summary>
    ''' Opened by ExtractVariableNames and left positioned after the name line so ExtractData can
    ''' continue reading from it.
    ''' </summary>
    Dim Stream As System.IO.StreamReader
    ''' <summary>
    ''' MyData is built around MyHeader, so both share the variable layout written here.
    ''' </summary>
    Dim MyHeader As New clsFileHeader, MyData As New clsFileData(MyHeader), CaseCount, VarCount As Integer
    Dim VarData As VariableData

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' Splits the chosen path at its last backslash, keeping the slash on the path. For example,
    ''' "C:\d\x.txt" gives ImportPath "C:\d\" and ImportFileName "x.txt".
    ''' </summary>
    Private Sub btnFileOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFileOpen.Click

        Dim b, LastSlash As Integer

        ImportPath = DataPath
        With OpenFileDialog1
            .Filter = "Tab-delimited data (*.txt)|*.txt|All Files (*.*)|*.*"
            .FilterIndex = 1
            .InitialDirectory = System.AppDomain.CurrentDomain.BaseDirectory + "..\SampleTextbookData\Ch 9 Hypothesis\"
            .Title = "Import Tab-Delimited Data File"
        End With

        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ImportFileName = OpenFileDialog1.FileName
            LastSlash = ImportFileName.LastIndexOf("\")
            ImportPath = ImportFileName.Substring(0, LastSlash + 1)
            ImportFileName = ImportFileName.Substring(LastSlash + 1)
            VarCount = ExtractVariableNames()
            lblVarCount.Text = "Variables Found in File: " & "(" & VarCount & ")"
            ' VB upper bounds are inclusive, so this allocates VarCount + 1 slots. The copy is
            ' needed because VariableList is overwritten on save.
            ReDim VarNames(VarCount)
            lstVariables.Items.Clear()
            For b = 0 To VarCount - 1
                lstVariables.Items.Add(VariableList(b))
                VarNames(b) = VariableList(b)
            Next b
        End If

    End Sub

    ''' <summary>
    ''' ExtractData returns -1 after reporting its own error, so nothing is written in that case.
    ''' The header goes to DataPath, not ImportPath. The name "x.txt" becomes "x.hdr", and a name
    ''' without ".txt" is kept unchanged. The header is rewritten after each variable is added, and
    ''' any return other than 1 stops the save.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click

        Dim ReturnValue As Integer
        Dim a As Integer

        Try

            CaseCount = ExtractData(VarCount)
            If CaseCount < 0 Then Exit Sub

            MyHeader.Description = "Import from tab-delimited file " & ImportFileName
            a = ImportFileName.IndexOf(".")
            ImportFileName = ImportFileName.Replace(".txt", ".hdr")
            ReturnValue = MyHeader.WriteHeaderFile(DataPath & ImportFileName)
            CurrentFile = ImportFileName
            MyHeader.FileName = ImportFileName
            ReturnValue = MyHeader.ResetVariableInfoSize(VarCount)

            For a = 0 To VarCount - 1

                CopyVariable(a)
                MyHeader.VariableCount = MyHeader.VariableCount + 1
                ReturnValue = MyHeader.WriteHeaderFile(DataPath & ImportFileName)

                If ReturnValue <> 1 Then
                    MessageBox.Show("Error writing data")
                    Exit Sub
                End If

            Next a
            WriteImportedData()

        Catch ErrorObject As Exception

            Dim ErrorLogger As New clsErrorLog

            MessageBox.Show("Error: " & ErrorObject.Message, "Process Error")
            ErrorLogger.WriteLogFile(ErrorObject.Message & " " & "Import Tab file (read) error" & ", file = " & CurrentFile)

        End Try

    End Sub

    ''' <summary>
    ''' Values are written variable by variable. Kount is the running write position, starting at 1
    ''' and advancing only on success. With 3 cases and 2 variables, positions 1–3 hold variable 0
    ''' and positions 4–6 hold variable 1.
    ''' </summary>
    Private Sub WriteImportedData()

        Dim vn, b, Success, CaseIndex, FinalVariable As Integer
        Dim Mean As Double
        Dim Kount As Long, Sum, DataValue, ds As Double
        Dim MaxValue As Double, MinValue As Double, Miss As Integer

        Try

            MyData.CloseData()
            CurrentData = MyData.OpenDataFile()
            FinalVariable = 0

            Kount = 1
            For vn = 0 To VarCount - 1

                b = 0
                Miss = 0
                Mean = 0.0#
                Sum = 0.0#
                ds = 0.0#
                ' Extreme sentinels ensure the first written value replaces both the maximum and
                ' the minimum.
                MaxValue = -1.5E+308
                MinValue = 1.5E+308
                ' FinalVariable advances in step with vn, so this reads the entry that
                ' CopyVariable stored for the same variable.
                VarData = MyHeader.VariableInfo(FinalVariable)

                For CaseIndex = 0 To CaseCount - 1

                    DataValue = VariableData(CaseIndex, vn)
                    Success = MyData.WriteData(DataValue, Kount)

                    If Success <> FileProcess.Failure Then

                        Kount += 1
                        b += 1                       'total non-missing cases
                        Sum += DataValue
                        ds += (DataValue * DataValue)

                        If DataValue >= MaxValue Then MaxValue = DataValue
                        If DataValue <= MinValue Then MinValue = DataValue

                    Else

                        MessageBox.Show("Error writing data in Save")
                        MyData.CloseData()
                        Exit Sub

                    End If

                Next CaseIndex

                Mean = ds / b
                VarData.MaxValue = MaxValue
                VarData.MinValue = MinValue
                VarData.TotalCases = b
                VarData.TotalMissing = Miss
                VarData.Sum = Sum
                VarData.SS = ds
                MyHeader.VariableInfo(FinalVariable) = VarData
                FinalVariable += 1

            Next vn

            MyData.CloseData()
            ' CurrentFile was set to the .hdr name in btnSave_Click, so the totals overwrite that
            ' header.
            MyHeader.WriteHeaderFile(DataPath & CurrentFile)
            Beep()
            MessageBox.Show("Data written to file.")

        Catch ErrorObject As Exception

            Dim ErrorLogger As New clsErrorLog

            MessageBox.Show("Error: " & ErrorObject.Message, "Process Error")
            ErrorLogger.WriteLogFile(ErrorObject.Message & " " & "Import Tab file (write) error" & ", file = " & CurrentFile)

        End Try

    End Sub

    ''' <summary>
    ''' Sets display and scaling defaults: slope 1, intercept 0, 8 left digits and 2 right digits.
    ''' The range and sum fields start at zero and are filled later by WriteImportedData.
    ''' </summary>
    Private Sub CopyVariable(ByVal index As Integer)

        Dim VarData As New VariableData

        VarData.Name = VarNames(index)
        VarData.Description = VarNames(index)
        VarData.DigitsLeft = 8
        VarData.DigitsRight = 2
        VarData.MinValue = 0.0#
        VarData.MaxValue = 0.0#
        VarData.Intercept = 0.0#
        VarData.Slope = 1.0#
        VarData.Transform = ""
        VarData.TotalCases = CaseCount
        VarData.TotalMissing = 0
        VarData.Sum = 0.0#
        VarData.SS = 0.0#
        VarData.DSS = 0.0#
        MyHeader.VariableInfo(index) = VarData

    End Sub

    ''' <summary>
    ''' Reads every remaining line from the stream before parsing. The local CaseCount shadows the
    ''' field, and the caller stores the returned count. Because Option Strict is Off, each
    ''' substring is converted to Double on assignment. Non-numeric text therefore throws, the
    ''' exception is caught, and -1 is returned.
    ''' </summary>
    Private Function ExtractData(ByVal count As Integer) As Integer

        Try

            Dim ArraySize As Integer = 1000
            Dim i, j, EndOfLine, LastEndofLine As Integer
            Dim CaseCount As Integer

            ReDim VariableList(ArraySize)
            CaseCount = 0
            While Stream.Peek >= 0
                VariableList(CaseCount) = Stream.ReadLine()
                CaseCount += 1

                ' The buffer holds ArraySize + 1 lines, so it is enlarged as soon as the count
                ' passes that bound.
                If CaseCount > ArraySize Then
                    ArraySize += 1000
                    ReDim Preserve VariableList(ArraySize)
                End If
            End While
            Stream.Close()

            ReDim VariableData(CaseCount, count)

            For i = 0 To CaseCount - 1

                EndOfLine = 0
                LastEndofLine = 0
                j = 0

                ' Takes each tab-terminated field in turn. For "1\t2\t3" with count 3, fields "1"
                ' and "2" are read. The third search finds no tab and exits with j = 2, so the
                ' remaining "3" is stored below at column 2. A line starting with a tab ends
                ' parsing at its first field.
                For j = 0 To count - 1

                    EndOfLine = VariableList(i).IndexOf(vbTab, LastEndofLine)
                    If EndOfLine <= 0 Then Exit For

                    VariableData(i, j) = VariableList(i).Substring(LastEndofLine, EndOfLine - LastEndofLine)
                    LastEndofLine = EndOfLine + 1

                Next


                ' The trailing field is stored only if it is numeric. When every field ended in a
                ' tab, j equals count here, which the extra column allocated above absorbs.
                If IsNumeric(VariableList(i).Substring(LastEndofLine)) Then
                    VariableData(i, j) = VariableList(i).Substring(LastEndofLine)
                End If

            Next i

            ExtractData = CaseCount

        Catch ErrorObject As Exception

            Dim ErrorLogger As New clsErrorLog

            MessageBox.Show("Error: " & ErrorObject.Message, "Process Error")
            ErrorLogger.WriteLogFile(ErrorObject.Message & " " & "Import Tab file (extract) error" & ", file = " & CurrentFile)
            ExtractData = -1

        End Try

    End Function

    ''' <summary>
    ''' Scans the single name line. For "A\tB\tC", "A" and "B" are taken at tabs 1 and 3, the search
    ''' then returns -1, "C" is added after the loop, and the function returns 3. A tab at position
    ''' 0, or two adjacent tabs, stops the scan and drops the rest of the line. On an exception the
    ''' function returns the Integer default of 0.
    ''' </summary>
    Private Function ExtractVariableNames() As Integer

        ' This function assumes a tab separated file

        Try

            Dim VariableText As String, LastEndofLine, EndOfLine As Integer
            Dim ArraySize As Integer = 100
            Dim VarIndex As Integer = 0

            ReDim VariableList(ArraySize)

            ' Closes any reader left over from an earlier selection before opening the new file.
            If Stream IsNot Nothing Then Stream.Close()
            Stream = New StreamReader(ImportPath & ImportFileName)

            'We will assume that the names are on one line
            VariableText = Stream.ReadLine

            EndOfLine = Nothing
            VarIndex = 0 : LastEndofLine = 0

            Do While (EndOfLine <> -1)

                EndOfLine = VariableText.IndexOf(vbTab, LastEndofLine)
                If EndOfLine > 0 And EndOfLine - LastEndofLine > 0 Then

                    VariableList(VarIndex) = VariableText.Substring(LastEndofLine, EndOfLine - LastEndofLine)
                    If EndOfLine - LastEndofLine > 0 Then VarIndex += 1
                    LastEndofLine = EndOfLine + 1

                    ' Grows the name buffer by 10 once the index reaches its upper bound.
                    If VarIndex = ArraySize Then
                        ArraySize += 10
                        ReDim Preserve VariableList(ArraySize)
                    End If
                Else : Exit Do
                End If
            Loop

            If EndOfLine = -1 Then
                VariableList(VarIndex) = VariableText.Substring(LastEndofLine)
                ExtractVariableNames = VarIndex + 1
            Else
                ExtractVariableNames = VarIndex
            End If

        Catch ErrorObject As Exception

            Dim ErrorLogger As New clsErrorLog

            MessageBox.Show("Error: " & ErrorObject.Message, "Process Error")
            ErrorLogger.WriteLogFile(ErrorObject.Message & " " & "Import Tab file (extract names) error" & ", file = " & CurrentFile)

        End Try

    End Function

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click

        Close()

    End Sub

    ''' <summary>
    ''' Closing during Load ends the form before the import buttons can be used.
    ''' </summary>
    Private Sub frmImportTabSeparatedVariables_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        MessageBox.Show("Trial version cannot import files.", "Process Error")
        Close()
    End Sub

End Class
