Option Explicit On

''' <summary>
''' Copies the open data set's header and data files to a new base name in DataPath.
''' </summary>
Public Class frmFileCopy

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    'class declarations
    Dim MyHeader As New clsFileHeader
    Dim MyData As New clsFileData(MyHeader)


    ''' <summary>
    ''' Fills the input box with the current file's base name, the text before its first dot, so
    ''' "survey.hdr" shows "survey".
    ''' </summary>
    Private Sub frmFileCopy_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Text &= CurrentFile       'echo file name to title bar

        If CurrentFile = "" Then
            MessageBox.Show("No file is currently open. Use File-Open menu options")
            Exit Sub
        End If

        'place file base name in input file text box
        Dim FileName As String
        FileName = CurrentFile
        txtInput.Text = FileName.Substring(0, FileName.IndexOf("."))        'IndexOf(".") is the position of the extension

    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click

        'closes this form
        Me.Close()
    End Sub

    Private Sub btnCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopy.Click


        Try
            'enter the current and new values here temporarily
            Dim sDataExt As String = ".dat"
            Dim sHdrExt As String = ".hdr"
            Dim sInput As String = txtInput.Text
            Dim sOutput As String = txtOutput.Text

            If sInput = sOutput Then
                MessageBox.Show("Input and output file names cannot be the same.", "Input Error")
                txtOutput.Focus()
                Exit Sub
            End If
            Try

                ' File.Copy without overwrite throws if the target exists, so an existing data set
                ' is never replaced.
                System.IO.File.Copy(DataPath & sInput & sHdrExt, DataPath & sOutput & sHdrExt)
                System.IO.File.Copy(DataPath & sInput & sDataExt, DataPath & sOutput & sDataExt)

            Catch exFile As Exception
                MessageBox.Show("Error: " & exFile.Message, "Process Error")
                Exit Sub
            End Try
            Dim xChoice As String
            xChoice = InputBox("Copy completed. Do you wish to make the new file the current working file?", "Change Working File", "Yes")
            ' Only the exact reply "Yes" switches files; Cancel returns an empty string and keeps
            ' the current file.
            If xChoice = "Yes" Then
                ' Stored with the .hdr extension so Load's split at the first dot still finds the
                ' base name.
                CurrentFile = sOutput & sHdrExt
                frmMainMenu.Text = MAINMENUTITLEBAR & CurrentFile
            End If


        Catch ex As Exception
            Dim MyLog As New clsErrorLog
            MessageBox.Show("Error: " & ex.Message, "Process Error")
            MyLog.WriteLogFile(ex.Message & " File copy error, file = " & CurrentFile)
        End Try
    End Sub

End Class
