''' <summary>
''' Appends one line, stamped with the current time and CurrentFile, to a log text file in DataPath,
''' opening and closing the file on every call. Returns 0, or 1 after showing a message box when any
''' step fails.
''' </summary>
Public Class clsErrorLog
    Private mErrorLogFileName As String = "MiveriaErrorLog.txt"
    Private mErrorLogPathName As String = DataPath
    Private mFileNumber As Integer


    'Default constructor
    Public Sub New()
    End Sub

    Public Function WriteLogFile(ByVal str As String) As Integer
        Dim result As Integer = 0

        Try
            mFileNumber = FreeFile()
            FileOpen(mFileNumber, System.IO.Path.Combine(DataPath, mErrorLogFileName), OpenMode.Append)
            Write(mFileNumber, Now.ToString & ": " & CurrentFile & ": " & str & ChrW(&HD) & ChrW(&HA))
        Catch ex As Exception
            MessageBox.Show("Error Writing file")
            result = 1
        End Try

        FileClose(mFileNumber)
        Return result
    End Function

End Class
