Public Class frmCreateNewFile
    Private MyHeader As New clsFileHeader

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Close()
    End Sub

    Private Sub btnFileCreate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFileCreate.Click
        Try
            MyHeader.VariableCount = 0
            MyHeader.Creator = txtCreator.Text
            MyHeader.Description = txtDescription.Text
            ' 1 restricts access to the creator and 0 leaves it open.
            If rbSecure.Checked = True Then : MyHeader.Security = 1
            Else : MyHeader.Security = 0
            End If
            MyHeader.DateCreated = Now()
            MyHeader.DateModified = Now()

            Dim result As Integer = MyHeader.WriteHeaderFile(DataPath & CurrentFile)

            Beep()
            If result <> 0 Then
                MessageBox.Show("Error detected writing data file header. Abort")
                Exit Sub
            End If
            MessageBox.Show("Data file created successfully")

        Catch ex As Exception
            MessageBox.Show("File creation error: " & ex.Message, "Process Error")
        End Try

    End Sub

    Private Sub frmCreateNewFile_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtCreator.Text = CurrentUser
        rbUnsecure.Checked = True
        MessageBox.Show("New data files cannot be created with trial version.", "Process Error")
        ' Closing during Load closes the window before the user can reach the Create button.
        Close()
    End Sub

    Private Sub txtNewFileName_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNewFileName.Leave
        ' If user types an entry with period (.) or without, filename must end with .hdr 
        If txtNewFileName.Text.Length = 0 Then Exit Sub

        Dim strEntered As String = txtNewFileName.Text
        ' does entered string contain a period?
        Dim periodPos As Integer = strEntered.IndexOf(".")

        If periodPos = -1 Then
            ' no period, simply add the extension
            strEntered = strEntered & ".hdr"
        Else
            ' some user-defined extension has been entered, force to HDR
            Dim extensionPart As String = strEntered.Substring(periodPos)
            ' The substring runs from the first period to the end, so this drops everything after
            ' the first period, e.g. "survey.v2.txt" becomes "survey.hdr".
            strEntered = strEntered.Replace(extensionPart, ".hdr")
        End If

        ' The create handler writes to DataPath & CurrentFile, which is updated only when this
        ' field loses focus.
        CurrentFile = strEntered
        MyHeader.FileName = CurrentFile
    End Sub

End Class
