''' <summary>
''' Adds a variable, with no cases yet, after the last variable of the open data set's header; its
''' values are entered later under Data > Cases.
''' </summary>
Public Class frmCreateNewVariables
    Private MyHeader As New clsFileHeader

    ''' <summary>
    ''' The title gets the file name before the check, and when no file is open the load stops with
    ''' MyHeader unread and the variable list empty.
    ''' </summary>
    Private Sub frmCreateNewVariables_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text &= CurrentFile
        If CurrentFile = "" Then
            MessageBox.Show("No file is currently open. Use File-Open menu options")
            Exit Sub
        End If
        ' ReadHeaderFile gets only the bare file name and so relies on the working directory that
        ' OpenFile sets, while Add writes to DataPath & CurrentFile.
        ErrorFlag = MyHeader.ReadHeaderFile(CurrentFile)
        If ErrorFlag <> 0 Then
            MessageBox.Show("Too many cases/variables for this version", "Version Limitation")
            Me.Close()
            Exit Sub
        End If
        For k As Integer = 0 To MyHeader.VariableCount - 1
            lstVariables.Items.Add(MyHeader.GetVariableName(k))
        Next
    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Dim v As New VariableData
        ' A name is refused when it is blank after trimming or when GetVariableIndex finds a
        ' variable with that name (anything other than -1).
        If txtName.Text.Trim() = "" Or MyHeader.GetVariableIndex(txtName.Text.Trim()) <> -1 Then
            MessageBox.Show("Enter a name that no variable of this file has.", "Input Error")
            Exit Sub
        End If
        If Not IsNumeric(txtDigitsLeft.Text) Or Not IsNumeric(txtDigitsRight.Text) Then
            MessageBox.Show("Digits left and right must be numbers.", "Input Error")
            Exit Sub
        End If
        v.Name = txtName.Text.Trim()
        v.Description = txtDescription.Text
        v.DigitsLeft = CInt(txtDigitsLeft.Text)
        v.DigitsRight = CInt(txtDigitsRight.Text)
        v.Slope = 1
        v.Transform = ""
        ReDim v.ThisAlias(1)
        ' ReadHeaderFile leaves a spare slot after the last variable.
        MyHeader.VariableInfo(MyHeader.VariableCount) = v
        ' The count is raised before the write so that the new variable is written. It is lowered
        ' again if the write fails, which keeps the in-memory header in step with the file; the
        ' slot filled above is simply reused by the next Add.
        MyHeader.VariableCount += 1
        If MyHeader.WriteHeaderFile(DataPath & CurrentFile) <> 0 Then
            MyHeader.VariableCount -= 1
            Exit Sub
        End If
        lstVariables.Items.Add(v.Name)
        MessageBox.Show("Variable added.")
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
