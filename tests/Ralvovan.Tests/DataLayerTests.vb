<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class DataLayerTests
    Private Shared Function Sample() As String
        ' Group has three records, while Sex has four, one of them MISSING, with aliases Male and
        ' Female.
        Return WriteDataSet("t1", New DataVar("Group", {1, 2, 3}), New DataVar("Sex", {1, 2, MISSING, 1}, "Male", "Female"))
    End Function

    <Fact>
    Public Sub HeaderReadsBackWithOffsetsAndAliases()
        Sample()
        Dim h As New clsFileHeader
        Assert.Equal(0, h.ReadHeaderFile(CurrentFile))
        Assert.Equal(2, h.VariableCount)
        ' Group's three values start at offset 1, so Sex starts at 1 + 3 = 4.
        Assert.Equal({1L, 4L}, {h(0), h(1)})
        Assert.Equal(3, h.GetCases(1))
        Assert.Equal(1, h.GetMissing(1))
        Dim a As Aliases = Nothing
        h.GetAlias(1, 1, a)
        Assert.Equal("Female", a.Name)
        Assert.Equal(2.0, a.Value)
    End Sub

    <Fact>
    Public Sub ReadOneVariableKeepsOrDropsMissing()
        Sample()
        Dim h As New clsFileHeader
        h.ReadHeaderFile(CurrentFile)
        Dim d As New clsFileData(h), v(3) As Double
        ' A last argument of 0 keeps MISSING and returns 4; 1 drops it and returns 3.
        Assert.Equal(4, d.ReadOneVariable(v, 1, 0))
        Assert.Equal(MISSING, v(2))
        Assert.Equal(3, d.ReadOneVariable(v, 1, 1))
        Assert.Equal({1.0, 2.0, 1.0}, v.Take(3).ToArray())
        d.OpenDataFile()
        d.ReadData(0)
        Assert.Equal(0, d.ResetFilePointer())
        ' After ResetFilePointer returns 0, sequential reading starts over at Group's first value.
        Assert.Equal("1.0000", d.ReadData(0))
        d.ReadOneVariable(v, 1, 0)
        ' ReadOneVariable between sequential reads leaves their position alone, so this read gives
        ' Group's second value.
        Assert.Equal("2.0000", d.ReadData(0))
        d.CloseData()
    End Sub
End Class
