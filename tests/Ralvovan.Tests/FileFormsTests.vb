''' <summary>
''' Opens data-file forms against freshly written data sets and checks what they show or do: the
''' data grid, the file list, copying, and the two trial-limited forms. WriteDataSet and AddDataSet
''' place the files before each form is created, because every form reads them on Show. Dialogs
''' gathers the messages raised while it is in scope, and an empty Messages list means the form ran
''' without complaint.
''' </summary>
Public Class FileFormsTests
    <Fact>
    Public Sub DataCasesShowAliasNamesAndMissing()
        WriteDataSet("t2", New DataVar("Score", {72.5, MISSING}), New DataVar("Sex", {1, 2}, "Male", "Female"))
        Using d As New Dialogs(), f As New frmData()
            f.Show()
            ' Row 1 is the second case. Its missing score appears as the word MISSING, and its Sex
            ' code 2 appears as the label Female.
            Assert.Equal("MISSING", f.DataGrid1(1, 0).ToString().Trim())
            Assert.Equal("Female", f.DataGrid1(1, 1).ToString().Trim())
            Assert.Equal("Guest", f.txtCreator.Text)
            Assert.Empty(d.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub InformationListsTheDataSets()
        WriteDataSet("t3", New DataVar("Score", {1, 2, 3}))
        AddDataSet("other", New DataVar("Weight", {4}), New DataVar("Height", {5}))
        Using d As New Dialogs(), f As New frmFileSelector()
            f.Show()
            ' Sorting makes the check independent of the order the form lists files in. Each entry
            ' starts with the header name followed by its case count in brackets.
            Dim items = f.lstFiles.Items.Cast(Of String)().OrderBy(Function(s) s).ToList()
            Assert.Equal(2, items.Count)
            Assert.StartsWith("other.hdr(1)", items(0))
            Assert.Contains("Height", items(0))
            Assert.StartsWith("t3.hdr(3)", items(1))
        End Using
    End Sub

    <Fact>
    Public Sub CopyFileMakesTheCopyAndRefusesTheSameName()
        Dim folder = WriteDataSet("t4", New DataVar("Score", {1, 2, 3}))
        Using d As New Dialogs(), f As New frmFileCopy()
            ' Any window opened during the copy is answered with Cancel, so no person has to
            ' respond.
            d.OnWindow = Sub(w) w.DialogResult = DialogResult.Cancel
            f.Show()
            Assert.Equal("t4", f.txtInput.Text)
            f.txtOutput.Text = "t4"
            f.btnCopy.PerformClick()
            Assert.Equal("Input and output file names cannot be the same.", d.Messages.Last())
            f.txtOutput.Text = "copy1"
            f.btnCopy.PerformClick()
            Assert.Equal(File.ReadAllBytes(Path.Combine(folder, "t4.dat")), File.ReadAllBytes(Path.Combine(folder, "copy1.dat")))
            Assert.True(File.Exists(Path.Combine(folder, "copy1.hdr")))
            ' Copying leaves the source as the current file.
            Assert.Equal("t4.hdr", CurrentFile)
        End Using
    End Sub

    <Fact>
    Public Sub NewFileAndImportEndAtTheTrialMessage()
        WriteDataSet("t5", New DataVar("Score", {1}))
        Using d As New Dialogs()
            ' These forms are not in Using because each closes itself after its message, which the
            ' IsDisposed check confirms.
            Dim n As New frmCreateNewFile()
            n.Show()
            Dim c As New frmImportCommaSeparatedVariables()
            c.Show()
            Assert.Equal({"New data files cannot be created with trial version.", "Trial version cannot import files."}, d.Messages)
            Assert.True(n.IsDisposed And c.IsDisposed)
        End Using
    End Sub
End Class
