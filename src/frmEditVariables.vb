''' <summary>
''' Edits the name, description, digits and transform of a variable of the open data set.
''' </summary>
Public Class frmEditVariables
    ''' <summary>
    ''' Holds the header read when the form loads; the edits are made to this copy and written back
    ''' from it on save.
    ''' </summary>
    Private MyHeader As New clsFileHeader

    Private Sub frmEditVariables_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text &= CurrentFile
        If CurrentFile = "" Then
            MessageBox.Show("No file is currently open. Use File-Open menu options")
            Exit Sub
        End If
        ' A nonzero result means the header could not be used, so the form closes without filling
        ' the variable list.
        ErrorFlag = MyHeader.ReadHeaderFile(CurrentFile)
        If ErrorFlag <> 0 Then
            MessageBox.Show("Too many cases/variables for this version", "Version Limitation")
            Me.Close()
            Exit Sub
        End If
        ' The list is filled from MyHeader, and the code below treats a list index as the index
        ' into MyHeader.VariableInfo.
        InitVariableList(cmbVariables, MyHeader)
    End Sub

    Private Sub cmbVariables_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbVariables.SelectedIndexChanged
        ' The list index selects the variable directly, so the list must stay in header order.
        Dim v As VariableData = MyHeader.VariableInfo(cmbVariables.SelectedIndex)
        txtName.Text = v.Name
        txtDescription.Text = v.Description
        txtDigitsLeft.Text = v.DigitsLeft.ToString
        txtDigitsRight.Text = v.DigitsRight.ToString
        txtTransform.Text = v.Transform
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim i As Integer = cmbVariables.SelectedIndex
        If i < 0 Then Exit Sub
        ' A result of -1 is treated as no variable having that name.
        Dim other As Integer = MyHeader.GetVariableIndex(txtName.Text.Trim())
        ' A match at i itself is the variable keeping its own name and is allowed. Renaming
        ' variable 2 to the name of variable 0 gives other = 0, which is not 2, so it is rejected.
        If txtName.Text.Trim() = "" Or (other <> -1 And other <> i) Then
            MessageBox.Show("Enter a name that no other variable of this file has.", "Input Error")
            Exit Sub
        End If
        ' IsNumeric accepts decimals, which CInt then rounds to even. For example, "2.5" is stored
        ' as 2 and "3.5" as 4.
        If Not IsNumeric(txtDigitsLeft.Text) Or Not IsNumeric(txtDigitsRight.Text) Then
            MessageBox.Show("Digits left and right must be numbers.", "Input Error")
            Exit Sub
        End If
        ' The case statistics and aliases are kept as they are.
        Dim v As VariableData = MyHeader.VariableInfo(i)
        v.Name = txtName.Text.Trim()
        v.Description = txtDescription.Text
        v.DigitsLeft = CInt(txtDigitsLeft.Text)
        v.DigitsRight = CInt(txtDigitsRight.Text)
        v.Transform = txtTransform.Text
        ' Storing v back keeps the edit in MyHeader even if VariableData is a structure and v is
        ' only a copy.
        MyHeader.VariableInfo(i) = v
        ' If the write fails, the list keeps its old text and no success message is shown.
        If MyHeader.WriteHeaderFile(DataPath & CurrentFile) <> 0 Then Exit Sub
        ' The list entry is renamed only after a successful write, so it matches the saved name.
        cmbVariables.Items(i) = v.Name
        MessageBox.Show("Variable saved.")
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
