' Test helpers shared by the tests: reading a form's grid and comparing a number it shows.
Public Module Checks
    ''' <summary>The trimmed text of a grid cell.</summary>
    Public Function Cell(grid As DataGrid, r As Integer, c As Integer) As String
        Return grid(r, c).ToString().Trim()
    End Function

    Public Function RowCount(grid As DataGrid) As Integer
        Return CType(grid.DataSource, System.Data.DataSet).Tables(0).Rows.Count
    End Function

    ''' <summary>Asserts that a number, or the number a text shows, is within tol of expected.</summary>
    Public Sub Near(expected As Double, actual As Object, Optional tol As Double = 0.000001)
        Assert.InRange(CDbl(actual), expected - tol, expected + tol)
    End Sub
End Module
