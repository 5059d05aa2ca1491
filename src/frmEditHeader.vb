''' <summary>
''' Edits the open data set's description, creator and security.
''' </summary>
Public Class frmEditHeader
    ''' <summary>
    ''' This is the form's own copy of the header, read at load; Save writes the whole of it back
    ''' with only the edited fields changed.
    ''' </summary>
    Private MyHeader As New clsFileHeader

    Private Sub frmEditHeader_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text &= CurrentFile
        If CurrentFile = "" Then
            MessageBox.Show("No file is currently open. Use File-Open menu options")
            Exit Sub
        End If
        ErrorFlag = MyHeader.ReadHeaderFile(CurrentFile)
        If ErrorFlag <> 0 Then
            MessageBox.Show("Too many cases/variables for this version", "Version Limitation")
            Me.Close()
            Exit Sub
        End If
        txtFileName.Text = CurrentFile
        txtCreator.Text = MyHeader.Creator
        txtDescription.Text = MyHeader.Description
        ' 1 restricts access to the creator and 0 leaves it open, as in frmCreateNewFile.
        rbSecure.Checked = (MyHeader.Security = 1)
        ' Exactly one button is checked, and any stored value other than 1 shows as unsecure.
        rbUnsecure.Checked = (MyHeader.Security <> 1)
        txtCreated.Text = MyHeader.DateCreated.ToString
        txtModified.Text = MyHeader.DateModified.ToString
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' Both fields are required; the trimmed text is what gets stored.
        If txtCreator.Text.Trim() = "" Or txtDescription.Text.Trim() = "" Then
            MessageBox.Show("Enter a creator and a description.", "Input Error")
            Exit Sub
        End If
        MyHeader.Creator = txtCreator.Text.Trim()
        MyHeader.Description = txtDescription.Text.Trim()
        ' Only 1 or 0 is ever written, so any other stored value becomes 0 on Save.
        If rbSecure.Checked = True Then : MyHeader.Security = 1
        Else : MyHeader.Security = 0
        End If
        ' The new modified date is set before the write; if the write fails, the box keeps showing
        ' the old date.
        MyHeader.DateModified = Now()
        If MyHeader.WriteHeaderFile(DataPath & CurrentFile) <> 0 Then Exit Sub
        txtModified.Text = MyHeader.DateModified.ToString
        MessageBox.Show("Header saved.")
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
