' Printing through clsPrint. .ci/install makes a CUPS-PDF queue the default printer; it writes each
' job as a PDF into ~/PDF of the user who prints, a moment after the job has left the program.
Imports System.Text.RegularExpressions

Public Class PrintTests
    ''' <summary>
    ''' Clicks print, answers OK in the print dialog and waits for the new PDF whose text holds expect. Returns its
    ''' pages, each as the words pdftotext -raw -bbox gives in drawing order (groups: xMin and xMax in points, text).
    ''' </summary>
    Private Shared Function PrintedPages(d As Dialogs, print As Button, expect As String) As Match()()
        Dim folder = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
        Dim pdfs = Function() If(Directory.Exists(folder), Directory.GetFiles(folder, "*.pdf"), New String() {})
        Dim before = pdfs()
        Dim shown = 0
        d.OnWindow = Sub(w)
                         shown += 1
                         CType(w.AcceptButton, Button).PerformClick() ' OK in the print dialog
                     End Sub
        print.PerformClick()
        Assert.Equal(1, shown)
        Assert.Empty(d.Messages)

        Dim pages As Match()() = {}
        Dim text = ""
        Dim clock = Stopwatch.StartNew()
        Do While Not text.Contains(expect) AndAlso clock.Elapsed.TotalSeconds < 60
            Threading.Thread.Sleep(250)
            For Each pdf In pdfs().Except(before)
                Dim p = Process.Start(New ProcessStartInfo("pdftotext", "-raw -bbox """ & pdf & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True})
                pages = p.StandardOutput.ReadToEnd().Split({"<page "}, StringSplitOptions.None).Skip(1).Select(Function(pg) Regex.Matches(pg, "<word xMin=""([\d.]+)"" yMin=""[\d.]+"" xMax=""([\d.]+)"" yMax=""[\d.]+"">([^<]*)</word>").Cast(Of Match)().ToArray()).ToArray()
                p.WaitForExit()
                text = String.Join(" ", pages.SelectMany(Function(pg) pg).Select(Function(m) m.Groups(3).Value))
                If text.Contains(expect) Then File.Delete(pdf) : Exit For
            Next
        Loop
        Assert.Contains(expect, text)
        Return pages
    End Function

    <Fact>
    Public Sub PrintButtonWritesTheReportToAPdf()
        WriteDataSet("pr", New DataVar("Score", {2, 4, 4, 4, 5, 5, 7, 9}))
        Using d As New Dialogs(), f As New frmHypotValue()
            f.Show()
            Dim words = PrintedPages(d, f.btnPrint, "Variable: Score Sample data: Mean: 5.00000000")(0)
            ' Courier New 8.25 pt: 9 characters of 0.6 em make "Variable:" 44.55 pt wide on the paper.
            Dim v = words.First(Function(m) m.Groups(3).Value = "Variable:")
            Assert.InRange(Val(v.Groups(2).Value) - Val(v.Groups(1).Value), 43.0, 46.0)
        End Using
    End Sub

    <Fact>
    Public Sub EveryPageOfALongReportPrintsAtOneSize()
        WriteDataSet("pl", New DataVar("Sales", Enumerable.Range(1, 250).Select(Function(i) CDbl(i)).ToArray()))
        Using d As New Dialogs(), f As New frmMovingAverage()
            f.Show()
            f.btnCalc.PerformClick()
            ' Term 3: the last row averages 248, 249 and 250.
            Dim pages = PrintedPages(d, f.btnPrint, "250 250.00000 249.00000")
            Assert.InRange(pages.Length, 2, 10)
            ' Every character of Courier New 8.25 pt is 0.6 em = 4.95 pt wide, on every page.
            Dim widths = pages.Select(Function(pg) pg.Average(Function(w) (Val(w.Groups(2).Value) - Val(w.Groups(1).Value)) / w.Groups(3).Length))
            Assert.All(widths, Sub(w) Assert.InRange(w, 4.8, 5.1))
        End Using
    End Sub

    <Fact>
    Public Sub PowerOfMeanPrintKeepsTheShift()
        Using d As New Dialogs(), f As New frmPowerMean()
            f.Show()
            f.txtMean.Text = "100" : f.txtSD.Text = "10" : f.txtSize.Text = "25" : f.txtShift.Text = "2"
            f.btnCalc.PerformClick()
            PrintedPages(d, f.btnPrint, "Shift Amount: 2 Shift Amount")
            Assert.Equal("2", f.txtShift.Text)
        End Using
    End Sub

    <Fact>
    Public Sub CorrelationPrintNamesThePickedVariable()
        WriteDataSet("pc", New DataVar("Id", {1, 2, 3, 4}), New DataVar("Score", {72.5, 65, 88, 91.5}))
        Using d As New Dialogs(), f As New frmCorrelation()
            f.Show()
            f.cmbSelect.SelectedIndex = 1
            f.btnCalc.PerformClick()
            PrintedPages(d, f.btnPrint, "Variable: Score Correlation Matrix:")
        End Using
    End Sub

    <Fact>
    Public Sub SampleSizeForProportionPrintsTheActualProportion()
        Using d As New Dialogs(), f As New frmSampleSizeProportion()
            f.Show()
            f.txtPrecision.Text = ".1" : f.txtSignificance.Text = ".05"
            f.rbUsePower.Checked = True
            f.txtPower.Text = ".8" : f.txtActualMean.Text = ".6" : f.txtHypoMean.Text = ".5"
            f.btnCalc.PerformClick()
            PrintedPages(d, f.btnPrint, "Actual Proportion: 0.60000")
        End Using
    End Sub

    <Fact>
    Public Sub EmptyReportShowsNoDialog()
        Using d As New Dialogs(), dlg As New PrintDialog()
            Dim shown = False
            d.OnWindow = Sub(w)
                             shown = True
                             w.DialogResult = DialogResult.Cancel
                         End Sub
            Call New clsPrint().PrintReport("", dlg, "")
            Assert.False(shown)
            Assert.Empty(d.Messages)
        End Using
    End Sub
End Class
