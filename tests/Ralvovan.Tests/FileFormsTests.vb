Public Class FileFormsTests
    <Fact>
    Public Sub DataCasesShowAliasNamesAndMissing()
        WriteDataSet("t2", New DataVar("Score", {72.5, MISSING}), New DataVar("Sex", {1, 2}, "Male", "Female"))
        Using d As New Dialogs(), f As New frmData()
            f.Show()
            Assert.Equal("MISSING", f.DataGrid1(1, 0).ToString().Trim())
            Assert.Equal("Female", f.DataGrid1(1, 1).ToString().Trim())
            Assert.Equal("Guest", f.txtCreator.Text)
            Assert.Empty(d.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub NewFileEndsAtTheTrialMessage()
        WriteDataSet("t5", New DataVar("Score", {1}))
        Using d As New Dialogs()
            Dim n As New frmCreateNewFile()
            n.Show()
            Assert.Equal({"New data files cannot be created with trial version."}, d.Messages)
            Assert.True(n.IsDisposed)
        End Using
    End Sub
End Class
