Option Explicit On

''' <summary>
''' Lists each .hdr file in DataPath with its case count and first five variable names; a
''' double-click opens one.
''' </summary>
Public Class frmFileSelector

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Dim MyHeader As New clsFileHeader
    Dim VarData As New VariableData

    Private Sub frmFileSelector_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'lists the first five variables of each data file in the listbox
        Dim iCount As Integer
        Dim k As Integer
        Dim sFile As String
        Dim sLine As String
        Dim sCurrentFile As String
        Dim iCases As Integer
        Dim sTemp(5) As String

        Try
            'set current file 
            If CurrentFile <> vbNullString Then
                sCurrentFile = CurrentFile
            Else
                sCurrentFile = ""
            End If
            ' Widths are 42 for name and cases, 15 per variable and 5 for the "*" marker; the
            ' Courier New list font keeps the columns aligned.
            sLine = "{0,-42}{1,-15}{2,-15}{3,-15}{4,-15}{5,-15}{6,-5}"
            ' Dir returns bare names, so DataPath must be the working directory for
            ' ReadHeaderFile.
            ChDir(DataPath)
            Me.Text = "Variables in Data Files for directory:  " & CurDir()

            'read all files
            sFile = Dir("*.hdr")

            'if initial file name is blank, set it to first header file
            If CurrentFile = "" Then
                CurrentFile = sFile
                sCurrentFile = sFile
            End If
            Do While sFile <> vbNullString
                ErrorFlag = MyHeader.ReadHeaderFile(sFile)
                If ErrorFlag = 1 Then
                    sFile = Dir()
                    Continue Do
                End If
                sTemp(0) = ""
                sTemp(1) = ""
                sTemp(2) = ""
                sTemp(3) = ""
                sTemp(4) = ""
                sTemp(5) = ""
                iCount = MyHeader.VariableCount - 1
                For k = 0 To iCount
                    sTemp(k) = MyHeader.VariableInfo(k).Name
                    ' Names over 15 characters keep 14, leaving a gap before the next column.
                    If sTemp(k).Length > 15 Then sTemp(k) = sTemp(k).Substring(0, 14)
                    If k = 4 Then Exit For
                Next k
                ' sTemp(5) is never filled, so the last column shows "*" only beyond five
                ' variables.
                If iCount > 4 Then
                    sTemp(5) = sTemp(5) & "*"
                End If
                iCases = MyHeader.VariableInfo(0).TotalCases
                sFile = sFile & "(" & iCases.ToString & ")"
                lstFiles.Items.Add(String.Format(sLine, sFile, sTemp(0), sTemp(1), sTemp(2), sTemp(3), sTemp(4), sTemp(5)))
                sFile = Dir()
            Loop
            ' MyHeader now holds the last listed file, so the current file is read again.
            If sCurrentFile <> vbNullString Then
                CurrentFile = sCurrentFile
                ErrorFlag = MyHeader.ReadHeaderFile(CurrentFile)
                If ErrorFlag <> 0 Then
                    MessageBox.Show("Too many cases/variables for this version", "Version Limitation")
                    Me.Close()
                    Exit Sub
                End If

            End If

        Catch ex As Exception
            Dim MyLog As New clsErrorLog
            MessageBox.Show("Error: " & ex.Message, "Process Error")
            MyLog.WriteLogFile(ex.Message & " File selector error, file = " & CurrentFile)
        End Try
    End Sub


    Private Sub btnExit_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub lstFiles_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstFiles.DoubleClick
        'open the file selected fromlist of files in directory
        'this action performs the same as the menu file-open
        Dim i As Integer
        i = lstFiles.SelectedIndex
        If i < 0 Then Exit Sub
        CurrentFile = lstFiles.Items(i)
        'strip the case count from file name by skipping to first (
        Dim iPos As Integer
        ' Removes the "(cases)" suffix added in Load, so "survey.hdr(120)" becomes "survey.hdr".
        iPos = CurrentFile.IndexOf("(")
        If iPos > 0 Then
            CurrentFile = CurrentFile.Substring(0, iPos)
        End If

        Me.Close()
        frmMainMenu.Text = MAINMENUTITLEBAR & CurrentFile
    End Sub
End Class
