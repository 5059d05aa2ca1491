' Printing through clsPrint. .ci/install makes a CUPS-PDF queue the default printer; it writes each
' job as a PDF into ~/PDF of the user who prints, a moment after the job has left the program.
Imports System.Text.RegularExpressions

Public Class PrintTests
    <Fact>
    Public Sub PrintButtonWritesTheReportToAPdf()
        WriteDataSet("pr", New DataVar("Score", {2, 4, 4, 4, 5, 5, 7, 9}))
        Dim folder = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
        Dim pdfs = Function() If(Directory.Exists(folder), Directory.GetFiles(folder, "*.pdf"), New String() {})
        Dim before = pdfs()
        Dim shown = 0
        Using d As New Dialogs(), f As New frmHypotValue()
            d.OnWindow = Sub(w)
                             shown += 1
                             CType(w.AcceptButton, Button).PerformClick() ' OK in the print dialog
                         End Sub
            f.Show()
            f.btnPrint.PerformClick()
            Assert.Equal(1, shown)
            Assert.Empty(d.Messages)
        End Using

        ' Words of the new PDF as pdftotext -bbox gives them (text and position in points).
        Dim words As MatchCollection = Nothing
        Dim text = ""
        Dim clock = Stopwatch.StartNew()
        Do While Not text.Contains("Variable: Score") AndAlso clock.Elapsed.TotalSeconds < 60
            Threading.Thread.Sleep(250)
            For Each pdf In pdfs().Except(before)
                Dim p = Process.Start(New ProcessStartInfo("pdftotext", "-bbox """ & pdf & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True})
                words = Regex.Matches(p.StandardOutput.ReadToEnd(), "<word xMin=""([\d.]+)"" yMin=""[\d.]+"" xMax=""([\d.]+)"" yMax=""[\d.]+"">([^<]*)</word>")
                p.WaitForExit()
                text = String.Join(" ", words.Cast(Of Match)().Select(Function(m) m.Groups(3).Value))
                If text.Contains("Variable: Score") Then File.Delete(pdf) : Exit For
            Next
        Loop
        Assert.Contains("Variable: Score Sample data: Mean: 5.00000000", text)
        ' Courier New 8.25 pt: 9 characters of 0.6 em make "Variable:" 44.55 pt wide on the paper.
        Dim v = words.Cast(Of Match)().First(Function(m) m.Groups(3).Value = "Variable:")
        Assert.InRange(Val(v.Groups(2).Value) - Val(v.Groups(1).Value), 43.0, 46.0)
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
