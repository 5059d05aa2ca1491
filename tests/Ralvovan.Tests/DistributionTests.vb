' The Distributions menu forms and the graph windows they open. Expected values are computed
' independently (exact sums and high-precision evaluation).
Imports System.Reflection
Imports Gigasoft.ProEssentials.Enums

Public Class DistributionTests
    ''' <summary>Raises the Leave event of a text box, as when the user tabs out of it.</summary>
    Private Shared Sub Leave(box As TextBox)
        ' OnLeave is protected, so reflection calls it on the box itself to raise Leave without
        ' moving focus.
        GetType(Control).GetMethod("OnLeave", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(box, {EventArgs.Empty})
    End Sub

    Private Shared Function Windows(Of T As Form)() As List(Of T)
        ' Only visible windows count, so a closed or hidden graph window is not found.
        Return Application.OpenForms.OfType(Of T)().Where(Function(w) w.Visible).ToList()
    End Function

    <Fact>
    Public Sub BinomialTableAndMoments()
        ' GraphType 2 graphs inside the form's own Pe3d01 and opens no other window, as the
        ' graph-type test shows.
        GraphType = 2
        Using d As New Dialogs(), f As New frmBinomial()
            f.Show()
            f.txtEvents.Text = "10"
            f.txtProb.Text = ".3"
            f.btnCalc.PerformClick()
            ' There are rows for 0 to 10 events.
            Assert.Equal(11, RowCount(f.DataGrid1))
            ' P(3) = C(10, 3) * .3^3 * .7^7 = 120 * .027 * .0823543 = .26682793. The third column
            ' is the running total through 3.
            Assert.Equal({"3", ".26682793", ".64961072"}, {Cell(f.DataGrid1, 3, 0), Cell(f.DataGrid1, 3, 1), Cell(f.DataGrid1, 3, 2)})
            ' P(0) = .7^10.
            Assert.Equal(".02824752", Cell(f.DataGrid1, 0, 1))
            Assert.Equal("1.00000000", Cell(f.DataGrid1, 10, 2))
            ' The mean is np = 3, the variance np(1 - p) = 2.1, and the SD its square root.
            Assert.Equal({"3.00000000", "2.10000000", "1.44913767"}, {f.txtExpected.Text, f.txtVariance.Text, f.txtStdDev.Text})
            Assert.Empty(d.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub ChiSquareValueToProbabilityAndBack()
        Using d As New Dialogs(), f As New frmChiSquare()
            f.Show()
            f.txtDOF.Text = "10"
            f.txtCSV.Text = "18.307"
            f.btnCalc.PerformClick()
            ' txtOneMinusProb gets the upper tail and txtProb its complement.
            Assert.Equal("0.05000059", f.txtOneMinusProb.Text)
            Assert.Equal("0.94999941", f.txtProb.Text)
            ' With the value box cleared, Calculate solves for the value from the probabilities
            ' still in their boxes. The next run starts from .95 alone.
            f.txtCSV.Text = ""
            f.btnCalc.PerformClick()
            Assert.InRange(CDbl(f.txtCSV.Text), 18.3069, 18.3071)
            f.txtOneMinusProb.Text = ""
            f.txtProb.Text = ".95"
            f.btnCalc.PerformClick()
            Assert.Equal("18.30703805", f.txtCSV.Text)
            Assert.Empty(d.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub ExponentialProbabilityAndMoments()
        Using d As New Dialogs(), f As New frmExponential()
            f.Show()
            f.txtMRO.Text = "4"
            f.txtIFE.Text = ".5"
            f.btnCalc.PerformClick()
            ' Rate 4 over interval .5 gives P = 1 - e^(-4 * .5) = 1 - e^-2.
            Assert.Equal({"0.86466472", "0.13533528"}, {f.txtProb.Text, f.txtOneMinusProb.Text})
            ' The mean and SD are both 1 / 4, and the variance is 1 / 16.
            Assert.Equal({".2500", ".2500", ".0625"}, {f.txtExpVal.Text, f.txtSD.Text, f.txtVar.Text})
            Assert.Empty(d.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub FDistributionUpperTail()
        Using d As New Dialogs(), f As New frmFDistribution()
            f.Show()
            f.txtDFNum.Text = "3"
            f.txtDFDenom.Text = "10"
            f.txtFVal.Text = "3.71"
            f.btnCalc.PerformClick()
            ' txtProb holds the upper tail beyond 3.71.
            Assert.Equal({"0.04994251", "0.95005749"}, {f.txtProb.Text, f.txtProbM.Text})
            Assert.Empty(d.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub HypergeometricTableSkipsTheEmptyLeftTail()
        GraphType = 2
        Using d As New Dialogs(), f As New frmHypergeometric()
            f.Show()
            f.txtPopulation.Text = "50"
            f.txtSuccess.Text = "10"
            f.txtSample.Text = "5"
            f.btnCalc.PerformClick()
            ' A sample of 5 can hold 0 to 5 successes.
            Assert.Equal(6, RowCount(f.DataGrid1))
            ' P(0) = C(40, 5) / C(50, 5) = 658008 / 2118760 = .31056278.
            Assert.Equal({".31056278", ".43133720", ".00011894"}, {Cell(f.DataGrid1, 0, 1), Cell(f.DataGrid1, 1, 1), Cell(f.DataGrid1, 5, 1)})
            Assert.Equal({".74189998", "1.00000000"}, {Cell(f.DataGrid1, 1, 2), Cell(f.DataGrid1, 5, 2)})
            ' The mean is 5 * 10 / 50 = 1, and the variance is 5 * .2 * .8 * 45 / 49 = .73469388.
            Assert.Equal({"1.00000000", ".73469388", ".85714286"}, {f.txtExpected.Text, f.txtVariance.Text, f.txtStdDev.Text})

            f.txtPopulation.Text = "10"
            f.txtSuccess.Text = "8"
            f.btnCalc.PerformClick()
            ' With 8 successes among 10, a sample of 5 holds at least 5 - 2 = 3, so 0 to 2 get no
            ' rows. P(3) = C(8, 3) * C(2, 2) / C(10, 5) = 56 / 252, and P(4) = 70 * 2 / 252.
            Assert.Equal(3, RowCount(f.DataGrid1))
            Assert.Equal({"3", ".22222222", "4", ".55555556", "5", ".22222222"},
                         {Cell(f.DataGrid1, 0, 0), Cell(f.DataGrid1, 0, 1), Cell(f.DataGrid1, 1, 0), Cell(f.DataGrid1, 1, 1), Cell(f.DataGrid1, 2, 0), Cell(f.DataGrid1, 2, 1)})
            Assert.Empty(d.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub NormalModesTableAndDensityGraph()
        GraphType = 2
        Using d As New Dialogs(), f As New frmNormal()
            f.Show()
            ' Load builds the table for step .01 and graphs the density.
            Assert.Equal(113, RowCount(f.DataGrid1))
            ' Row 0 holds Phi(0) = .5 and Phi(.01) = .503989356; at the last row, 5.600, columns 4
            ' and 5 are blank.
            Assert.Equal({"0.000", ".500000000", ".503989356"}, {Cell(f.DataGrid1, 0, 0), Cell(f.DataGrid1, 0, 1), Cell(f.DataGrid1, 0, 2)})
            Assert.Equal({"5.600", "1.00000000", "", ""}, {Cell(f.DataGrid1, 112, 0), Cell(f.DataGrid1, 112, 3), Cell(f.DataGrid1, 112, 4), Cell(f.DataGrid1, 112, 5)})
            ' Each point is the probability of one step: Phi(-1) - Phi(-1.01), then Phi(-.99) - Phi(-1).
            Assert.Equal(0.00240761, f.Pe3d01.PeData.Y(0, 300), 7)
            Assert.Equal(0.00243181, f.Pe3d01.PeData.Y(0, 301), 7)
            Assert.Equal(0.00000142, f.Pe3d01.PeData.Y(0, 2), 7)

            ' Clear empties the boxes, so each Calculate solves from only the inputs set after it.
            f.btnClear.PerformClick()
            ' A deviate alone gives its lower-tail probability, Phi(1.96).
            f.txtDeviate.Text = "1.96"
            f.btnCalc.PerformClick()
            Assert.Equal("0.97500210", f.txtProb.Text)
            f.btnClear.PerformClick()
            f.txtMean.Text = "100"
            f.txtSD.Text = "15"
            ' The test value gives z = (130 - 100) / 15 = 2, and Phi(2) = .97724987.
            f.txtTest.Text = "130"
            f.btnCalc.PerformClick()
            Assert.Equal("0.97724987", f.txtProb.Text)
            f.btnClear.PerformClick()
            ' A probability alone is turned back into the deviate.
            f.txtProb.Text = ".975"
            f.btnCalc.PerformClick()
            Assert.Equal("1.95996398", f.txtDeviate.Text)
            Assert.Empty(d.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub PoissonTableAndRateCheck()
        GraphType = 2
        Using d As New Dialogs(), f As New frmPoisson()
            f.Show()
            f.txtMRO.Text = "4"
            f.btnCalc.PerformClick()
            ' There are rows for 0 to 20 occurrences.
            Assert.Equal(21, RowCount(f.DataGrid1))
            ' P(0) = e^-4 and P(4) = 4^4 e^-4 / 4! = .195366815, with a cumulative .628836935
            ' through 4.
            Assert.Equal({".018315639", ".195366815", ".628836935"}, {Cell(f.DataGrid1, 0, 1), Cell(f.DataGrid1, 4, 1), Cell(f.DataGrid1, 4, 2)})
            ' The mean and variance both equal the rate, so the SD is 2.
            Assert.Equal({"4.00000000", "2.00000000", "4.00000000"}, {f.txtExpected.Text, f.txtStdDev.Text, f.txtVariance.Text})
            Assert.Empty(d.Messages)

            ' Leaving the rate box checks it.
            f.txtMRO.Text = "-1"
            ' Each Leave with a bad rate raises its own message, so -1 and an empty box give two.
            Leave(f.txtMRO)
            f.txtMRO.Text = ""
            Leave(f.txtMRO)
            Assert.Equal({"Enter a positive number", "Enter a positive number"}, d.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub StudentTProbabilityAndCriticalValue()
        Using d As New Dialogs(), f As New frmStudentT()
            f.Show()
            f.txtDOF.Text = "10"
            f.txtT.Text = "2.228"
            f.txtTail.Text = "2"
            ' With two tails, this is twice the tail beyond 2.228 at 10 df.
            f.btnCalc.PerformClick()
            Assert.Equal("0.05001177", f.txtProb.Text)
            f.txtT.Text = ""
            ' With t cleared, the two-tailed probability .05 is solved back to t.
            f.txtProb.Text = ".05"
            f.btnCalc.PerformClick()
            Assert.Equal("2.22813885", f.txtT.Text)
            Assert.Empty(d.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub StudentTTwoTailsOfANegativeT()
        Using d As New Dialogs(), f As New frmStudentT()
            f.Show()
            f.txtDOF.Text = "15"
            f.txtT.Text = "-2.131"
            f.txtTail.Text = "2"
            f.btnCalc.PerformClick()
            ' A negative t's two tails are measured from its size: 2.131 at 15 df gives about .05.
            Near(0.0500425, f.txtProb.Text, 0.0000001)
        End Using
    End Sub

    <Fact>
    Public Sub PermutationsCombinationsFactorials()
        Using d As New Dialogs(), f As New frmPermuComboFact()
            f.Show()
            f.txtObjects.Text = "5"
            f.txtEach.Text = "2"
            f.btnPermutations.PerformClick()
            ' 5 * 4 = 20.
            Assert.Equal("20", f.txtResult.Text)
            f.txtObjects.Text = "52"
            f.txtEach.Text = "5"
            f.btnCombinations.PerformClick()
            ' 52! / (5! * 47!) = 2,598,960, written with group separators.
            Assert.Equal("2,598,960", f.txtResult.Text)
            f.txtObjects.Text = "25"
            f.btnFactorials.PerformClick()
            ' 25! = 15,511,210,043,330,985,984,000,000 is written out in full, with no exponent.
            Assert.StartsWith("15,511,210,043,3", f.txtResult.Text)
            Assert.DoesNotContain("E", f.txtResult.Text)
            f.txtObjects.Text = "170"
            f.btnFactorials.PerformClick()
            ' 170! is shown in E notation.
            Assert.Equal("7.25741561531E+306", f.txtResult.Text)
            Assert.Empty(d.Messages)
            f.txtObjects.Text = "five"
            f.txtEach.Text = "2"
            f.btnCombinations.PerformClick()
            ' The non-numeric object count raises the only message.
            Assert.Equal({"You must supply numeric values"}, d.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub EachGraphTypeOpensItsWindowWithTheDistribution()
        ' Closing graph windows first means each check below sees only the windows this test
        ' opens.
        DoGraph.CloseMe()
        Using d As New Dialogs(), f As New frmBinomial()
            f.Show()
            f.txtEvents.Text = "10"
            f.txtProb.Text = ".3"
            ' The same Calculate runs under each GraphType. Types 1 and 3 use a frmStackedBar
            ' window, type 4 a frmBarGraph, and type 2 the form's own chart. Each check finds at
            ' most one window, so the previous type's window is gone by then.
            For Each g In {1, 2, 3, 4}
                GraphType = g
                f.btnCalc.PerformClick()
                Dim bars = Windows(Of frmStackedBar)(), threeD = Windows(Of frmBarGraph)()
                Select Case g
                    Case 1
                        Assert.Empty(threeD)
                        Assert.Equal(GraphPlottingMethod.Bar, bars.Single().Pego1.PePlot.Method)
                        ' Y(0, 3) is P(3) from the binomial table, .26682793.
                        Assert.Equal(0.26682793, bars.Single().Pego1.PeData.Y(0, 3), 6)
                    Case 2
                        Assert.Empty(bars)
                        Assert.Empty(threeD)
                        Assert.Equal(0.26682793, f.Pe3d01.PeData.Y(0, 3), 6)
                    Case 3
                        Assert.Empty(threeD)
                        Assert.Equal(GraphPlottingMethod.Line, bars.Single().Pego1.PePlot.Method)
                        ' The line plot keeps its data in Yii rather than Y.
                        Assert.Equal(0.26682793, bars.Single().Pego1.PeData.Yii(0, 3), 6)
                    Case 4
                        Assert.Empty(bars)
                        Assert.Equal(PolyMode.Scatter, threeD.Single().Pe3do1.PePlot.PolyMode)
                        Assert.Equal(0.26682793, threeD.Single().Pe3do1.PeData.Y(0, 3), 6)
                End Select
            Next
            Assert.Empty(d.Messages)
        End Using
        ' CloseMe closes the 3-D window that type 4 left open.
        DoGraph.CloseMe()
        Assert.Empty(Windows(Of frmBarGraph)())

        ' Closing a distribution form closes the window its graph opened.
        GraphType = 1
        Using d As New Dialogs()
            Dim p As New frmPoisson()
            p.Show()
            p.txtMRO.Text = "4"
            p.btnCalc.PerformClick()
            Assert.Equal(0.195366815, Windows(Of frmStackedBar)().Single().Pego1.PeData.Y(0, 4), 6)
            ' Closing the Poisson form takes its bar window with it.
            p.Close()
            Assert.Empty(Windows(Of frmStackedBar)())
            Assert.Empty(d.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub DistributionFormsRejectBadInput()
        ' Each bad click raises one message, and the list checked below is in click order.
        Using d As New Dialogs()
            Dim b As New frmBinomial()
            b.Show()
            b.txtEvents.Text = "10"
            ' Probability 0 is refused, and then a single event.
            b.txtProb.Text = "0"
            b.btnCalc.PerformClick()
            b.txtEvents.Text = "1"
            b.txtProb.Text = ".3"
            b.btnCalc.PerformClick()
            b.Close()
            Dim p As New frmPoisson()
            p.Show()
            ' Poisson is tried with an empty rate, then with 0.
            p.btnCalc.PerformClick()
            p.txtMRO.Text = "0"
            p.btnCalc.PerformClick()
            p.Dispose()
            Dim h As New frmHypergeometric()
            h.Show()
            h.txtPopulation.Text = "10"
            ' Hypergeometric is given 0 successes.
            h.txtSuccess.Text = "0"
            h.txtSample.Text = "5"
            h.btnCalc.PerformClick()
            h.Dispose()
            Dim e As New frmExponential()
            e.Show()
            ' Exponential is run with the interval left empty.
            e.txtMRO.Text = "4"
            e.btnCalc.PerformClick()
            e.Dispose()
            Dim fd As New frmFDistribution()
            fd.Show()
            ' F with nothing entered reports the numerator df first.
            fd.btnCalc.PerformClick()
            fd.Dispose()
            Dim c As New frmPermuComboFact()
            c.Show()
            c.txtObjects.Text = "5"
            ' Permutations is run with only the object count filled in.
            c.btnPermutations.PerformClick()
            c.Dispose()
            Assert.Equal({"The probability of an event must be between 0 and 1", "The number of events must be greater than 1",
                          "Missing mean rate of occurrance.", "Mean rate of occurrance must not be zero", "No input value can be 0",
                          "Values for Mean Rate and Interval must be supplied", "No value for numerator degrees of freedom",
                          "You must supply both values"}, d.Messages)
        End Using
    End Sub
End Class
