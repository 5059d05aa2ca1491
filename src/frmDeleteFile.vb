''' <summary>
''' Deletes a data set's header and data files from DataPath after a confirmation; deleting the
''' open data set closes it.
''' </summary>
Public Class frmDeleteFile

    Private Sub frmDeleteFile_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Dir with a pattern starts a listing and each later bare Dir() returns the next match,
        ' ending with an empty string; the names come back without the folder.
        Dim sFile As String = Dir(DataPath & "*.hdr")
        Do While sFile <> vbNullString
            lstFiles.Items.Add(sFile)
            sFile = Dir()
        Loop
        ' This preselects the open data set when it is listed; otherwise nothing is selected and
        ' Delete asks for a choice.
        lstFiles.SelectedItem = CurrentFile
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        If lstFiles.SelectedIndex < 0 Then
            MessageBox.Show("Select a data file to delete.", "Input Error")
            Exit Sub
        End If
        Dim sFile As String = lstFiles.SelectedItem.ToString
        ' The base name is cut at the first dot, and both the .hdr and .dat paths are built from
        ' it.
        Dim sBase As String = sFile.Substring(0, sFile.IndexOf("."))
        If MessageBox.Show("Delete the data file " & sBase & " and its data?", "Delete Data File", MessageBoxButtons.YesNo) <> DialogResult.Yes Then Exit Sub
        Try
            ' If deleting the header throws, the .dat deletion is not attempted and the list keeps
            ' the entry.
            IO.File.Delete(DataPath & sBase & ".hdr")
            IO.File.Delete(DataPath & sBase & ".dat")
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "Process Error")
            Exit Sub
        End Try
        lstFiles.Items.Remove(sFile)
        ' The main menu closes the data set only when the deleted one is the open one, and only
        ' after the list entry is gone.
        If sFile = CurrentFile Then frmMainMenu.CloseFile()
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
