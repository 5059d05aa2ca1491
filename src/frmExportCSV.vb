' Exports the data of the current file to a comma- or tab-separated text file. On load the form
' proposes an output name next to the input file. The save button confirms the path in a dialog,
' stores it in OutputFileName, then calls SaveCSV. SaveCSV reads names and values through the
' shared CurrentFileHeader and CurrentFileData objects.
Option Strict On
Option Explicit On 

Public Class frmExportCSV
    Dim OutputFileName As String
    Private Sub frmExportCSV_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim lastdot As Integer
        ' Everything after the last dot is replaced: data.sav gives lastdot 4 and data.csv. With
        ' no dot, lastdot is -1 and the name becomes just csv.
        lastdot = CurrentFile.LastIndexOf(".")
        OutputFileName = CurrentFile.Substring(0, lastdot + 1) + "csv"
        txtInputFileName.Text = CurrentFile
        txtOutputFileName.Text = OutputFileName

    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()

    End Sub

    ''' <summary>
    ''' Returns 0 on success and -1 after showing and logging an exception raised inside the Try;
    ''' btnSave_Click tests for 0.
    ''' </summary>
    Private Function SaveCSV() As Integer
        Dim FileID As Integer
        Dim Value As String
        Dim iReturn As Integer = 0

        CurrentFileHeader.ReadHeaderFile(CurrentFile)
        Try
            FileID = FreeFile()
            FileOpen(FileID, OutputFileName, OpenMode.Output)
            If CurrentFileHeader.VariableCount > 0 Then
                Dim i As Integer
                Dim rows As Integer = 0
                ' The row count is the largest case count, so variables with 3 and 5 cases give 5
                ' rows.
                For i = 0 To CurrentFileHeader.VariableCount - 1
                    rows = Math.Max(rows, CurrentFileHeader.CaseCount(i))
                    ' TAB mode prints raw names, each followed by a tab, including the last one;
                    ' otherwise Write emits comma-separated, quoted fields.
                    If CurrentExportType = ExportType.TAB Then
                        Print(FileID, CurrentFileHeader.GetVariableName(i) + vbTab)
                    Else
                        Write(FileID, CurrentFileHeader.GetVariableName(i))
                    End If
                Next
                WriteLine(FileID)
                CurrentFileData.OpenDataFile()
                For i = 0 To rows - 1
                    Dim j As Integer
                    For j = 0 To CurrentFileHeader.VariableCount - 1
                        ' Variables shorter than the longest give empty strings, so every row has
                        ' one field per variable.
                        Value = If(i < CurrentFileHeader.CaseCount(j), Convert.ToString(CurrentFileData.ReadOneValue(j, i, INCLUDEMISSINGDATA)), "")

                        If CurrentExportType = ExportType.TAB Then
                            Print(FileID, Value + vbTab)
                        Else
                            Write(FileID, Value)
                        End If
                    Next
                    WriteLine(FileID)
                Next
            End If
            FileClose(FileID)
            Return iReturn
        Catch ex As Exception
            Dim log As New clsErrorLog
            MessageBox.Show("Error: " + ex.Message, "Process Error")
            log.WriteLogFile(ex.Message + " File export error, file = " + CurrentFile)
            If FileID <> 0 Then
                FileClose(FileID)
            End If
            Return -1
        End Try
    End Function

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        With SaveFileDialog1
            .CheckFileExists = False
            .Filter = "Comma Separated files|*.csv|All Files|*.*"
            .FilterIndex = 0
            .FileName = txtOutputFileName.Text
            If .ShowDialog = System.Windows.Forms.DialogResult.OK Then
                OutputFileName = .FileName
                If SaveCSV() = 0 Then
                    MessageBox.Show("CSV file written successfully")
                Else
                    MessageBox.Show("Error Writing file")
                End If
            End If
        End With
        ' Reached after a cancelled dialog too, so the form closes whether or not a file was
        ' written.
        Me.Close()
    End Sub
End Class
