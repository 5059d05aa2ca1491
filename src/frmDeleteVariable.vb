Public Class frmDeleteVariable

    'Declare core class instances - must pass filehandle to constructor
    Private MyHeader As New clsFileHeader
    Private VarData As VariableData
    Private MyData As New clsFileData(MyHeader)

    Private Sub frmDeleteVariable_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) _
            Handles MyBase.Load

        Try
            'Set the caption of this form to the current filename in use
            Me.Text = Me.Text & ":   " & CurrentFile

            ' The trial edition stops here: the message shows and the form is closed before any
            ' variable can be picked.
            MessageBox.Show("You cannot delete variables with trial version.", "Process Error")
            Me.Close()

        Catch exc As Exception
            MessageBox.Show("Init error: " & exc.Message, "Process Error")
        End Try

    End Sub

    Private Sub InitListbox()
        Dim I As Integer

        If MyHeader.VariableCount > 0 Then
            For I = 0 To MyHeader.VariableCount - 1
                lstAvailable.Items.Add(MyHeader.VariableInfo(I).Name)
            Next

            ' Preselecting the first name keeps lstAvailable.Text non-empty, so the select button
            ' has something to move.
            lstAvailable.SelectedIndex = 0
        End If
    End Sub

    Private Sub btnSelectOne_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles btnSelectOne.Click

        'Move one variable
        If lstAvailable.Text = "" Then Exit Sub

        'Move one variable and remove from list of available
        txtSelected.Text = lstAvailable.Text
        ' Removal is by text, so if two variables share a name, the first match leaves the list.
        lstAvailable.Items.Remove(lstAvailable.Text)
        ' Index 0 is set only when items remain, because setting it on an empty list would be out
        ' of range.
        If lstAvailable.Items.Count > 0 Then lstAvailable.SelectedIndex = 0
    End Sub

    Private Sub btnUnselectOne_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles btnUnselectOne.Click

        'Move one variable
        If txtSelected.Text = "" Then Exit Sub

        'Add to available list and remove from selected
        lstAvailable.Items.Add(txtSelected.Text)
        txtSelected.Text = ""
        If lstAvailable.Items.Count > 0 Then lstAvailable.SelectedIndex = 0

    End Sub

    Private Sub lstAvailable_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles lstAvailable.DoubleClick

        ' A double-click does the same work as the select button.
        btnSelectOne_Click(sender, e)
    End Sub

    Private Sub txtSelected_DoubleClick1(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles txtSelected.DoubleClick

        btnUnselectOne_Click(sender, e)
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles btnDelete.Click

        'Delete the variable from the file
        'We will take the source file and copy it, excluding for the variable to delete
        'To do so, we must adjust variable locations and case count within the data file

        Dim LoopCounter, I, J As Integer
        Dim StartPosition, B As Long
        Dim CasesRead As Integer
        Dim MyHeader2 As New clsFileHeader()
        Dim OutHEADERFilename, OutDATAFilename As String
        Dim VarData As New VariableData
        Dim MyData2 As New clsFileData(MyHeader)
        Dim ReadData() As Double
        Dim TotalVariableCount As Integer
        Dim VariableToDelete As Integer

        Try

            'make sure the user hasnt put a filename with an extension in the input file box
            B = txtNewFileName.Text.IndexOf(".")
            'this operator returns a zero-based index of the location of a string value
            'so if no period is found, will return a value of -1
            If B > 0 Then
                MessageBox.Show("Do not add a file extension to the new file name.", "Input Error")
                txtNewFileName.Focus()
                Exit Sub
            End If

            'Set output filename
            OutHEADERFilename = txtNewFileName.Text & ".hdr"
            OutDATAFilename = txtNewFileName.Text & ".dat"

            TotalVariableCount = MyHeader.VariableCount
            I = TotalVariableCount - 1

            'Get current variable
            VariableToDelete = MyHeader.GetVariableIndex(txtSelected.Text)
            CasesRead = MyHeader.VariableInfo(VariableToDelete).TotalCases

            'Check for a duplicate file
            ErrorFlag = MyHeader.ReadHeaderFile(OutHEADERFilename)
            ' Only a return of 1 lets the copy go ahead; any other value is taken to mean the
            ' output header already exists.
            If ErrorFlag <> 1 Then
                MessageBox.Show("Output file name already exist. Enter different name and try again.", _
                    "Duplicate Temporary File Name")
                txtNewFileName.Focus()
                Exit Sub
            End If

            'Create new header based on current header
            MyHeader2.ReadHeaderFile(MyHeader.FileName)
            MyHeader2.VariableCount = MyHeader.VariableCount - 1
            MyHeader2.FileName = OutDATAFilename

            'Copy the remaining variables into the new header
            J = 0
            ' With a single variable the copy loop is skipped, and the new header holds no
            ' variables.
            If TotalVariableCount > 1 Then
                For LoopCounter = 0 To TotalVariableCount - 1
                    'Do not add the one to delete to the new header file
                    If LoopCounter <> VariableToDelete Then
                        VarData.Name = MyHeader.VariableInfo(LoopCounter).Name
                        VarData.Description = MyHeader.VariableInfo(LoopCounter).Description
                        VarData.DigitsLeft = MyHeader.VariableInfo(LoopCounter).DigitsLeft
                        VarData.DigitsRight = MyHeader.VariableInfo(LoopCounter).DigitsRight
                        VarData.MinValue = MyHeader.VariableInfo(LoopCounter).MinValue
                        VarData.MaxValue = MyHeader.VariableInfo(LoopCounter).MaxValue
                        VarData.Intercept = MyHeader.VariableInfo(LoopCounter).Intercept
                        VarData.Slope = MyHeader.VariableInfo(LoopCounter).Slope
                        VarData.Transform = MyHeader.VariableInfo(LoopCounter).Transform
                        VarData.TotalCases = MyHeader.VariableInfo(LoopCounter).TotalCases
                        VarData.TotalMissing = MyHeader.VariableInfo(LoopCounter).TotalMissing
                        VarData.Sum = MyHeader.VariableInfo(LoopCounter).Sum
                        VarData.SS = MyHeader.VariableInfo(LoopCounter).SS
                        VarData.DSS = MyHeader.VariableInfo(LoopCounter).DSS
                        VarData.AliasCount = MyHeader.VariableInfo(LoopCounter).AliasCount
                        If MyHeader.VariableInfo(LoopCounter).AliasCount > 0 Then
                            VarData.AliasCount = MyHeader.VariableInfo(LoopCounter).AliasCount
                            ' ReDim takes an upper bound, so AliasCount 3 gives slots 0 to 4,
                            ' enough for indexes 0 to 2.
                            ReDim Preserve VarData.ThisAlias(VarData.AliasCount + 1)
                            For I = 0 To MyHeader.VariableInfo(LoopCounter).AliasCount - 1
                                VarData.ThisAlias(I).Name = MyHeader.VariableInfo(LoopCounter).ThisAlias(I).Name
                                VarData.ThisAlias(I).Value = MyHeader.VariableInfo(LoopCounter).ThisAlias(I).Value
                            Next I
                        End If
                        'Set the variables in the new header file
                        MyHeader2.VariableInfo(J) = VarData
                        J = J + 1
                    End If
                Next LoopCounter
            End If

            'We no longer have the one variable
            MyHeader2.VariableCount = TotalVariableCount - 1

            'Reset the file save positions
            CasesRead = 1
            ' File locations are 1-based, and the deleted variable takes no space. If the kept
            ' variables hold 10 cases plus 2 missing and then 8 plus 0, they start at 1 and 13.
            J = 0
            For LoopCounter = 0 To TotalVariableCount - 1
                If LoopCounter <> VariableToDelete Then
                    'Set starting location to be saved
                    MyHeader2.FileLocation(J) = CasesRead
                    'Set for next variable
                    CasesRead = CasesRead + MyHeader.VariableInfo(LoopCounter).TotalCases + _
                        MyHeader.VariableInfo(LoopCounter).TotalMissing
                    J = J + 1 'Counter for new variable location
                End If
            Next LoopCounter

            'Get data for all variables (but skips missing)
            ReDim ReadData(MyHeader.CaseCount(0))

            'Write to disk the adjusted information
            MyHeader2.WriteHeaderFile(OutHEADERFilename)

            'Copy the data from previous data file (original)
            MyData2.SetFileName = OutDATAFilename
            MyData2.OpenDataFile()
            ' Values are written one per position in kept-variable order, so the output packs the
            ' variables in the same order as the new header.
            StartPosition = 1

            For LoopCounter = 0 To TotalVariableCount - 1
                If LoopCounter <> VariableToDelete Then
                    'Close input data file and read one variables data
                    MyData.CloseData()
                    MyData.ReadOneVariable(ReadData, LoopCounter, INCLUDEMISSINGDATA)

                    For I = 0 To MyHeader.CaseCount(LoopCounter) - 1
                        MyData2.WriteData((ReadData(I)), StartPosition)
                        StartPosition = StartPosition + 1
                    Next I
                End If
            Next LoopCounter

            MyData2.CloseData()

            MessageBox.Show("Variable " & txtSelected.Text & " has been deleted.", "Variable Deleted")
            ' Later dialogs pick up the new header as the current file.
            CurrentFile = OutHEADERFilename
            Me.Close()

        Catch exc As Exception
            MyData2.CloseData()
            MessageBox.Show("Error deleting file:" & exc.Message, "Disk Write Error")
            ErrorFlag = 1
        End Try

    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles btnClose.Click
        Me.Close()
    End Sub
End Class
