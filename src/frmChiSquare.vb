''' <summary>
''' Windows form that fills in the missing one of a chi-square value and a probability pair for
''' given degrees of freedom. The calculate handler takes the probability from txtProb, or else
''' derives it from txtOneMinusProb, and fills the other box. A zero probability sends the
''' chi-square value through DoChi, while any other probability goes through DoInverseChi.
''' Conversion failures are reported in a message box.
''' </summary>
Public Class frmChiSquare

#Region " Windows Form Designer generated code "

	Public Sub New()
		MyBase.New()

		'This call is required by the Windows Form Designer.
		InitializeComponent()

	End Sub

#End Region

    Private Sub btnExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Close()
    End Sub
    Private Sub btnCalc_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCalc.Click
        Dim curCSV As Double
        Dim curDOF As Double
        Dim curProb As Double = 0.0

        Try
            'Get current probability.
            If txtProb.Text.Length <> 0 Then
                curProb = CDbl(txtProb.Text)
                txtOneMinusProb.Text = CStr(1 - curProb)
            ElseIf txtOneMinusProb.Text.Length <> 0 Then
                curProb = 1 - CDbl(txtOneMinusProb.Text)
                txtProb.Text = CStr(curProb)
            End If

            'Get deg. of freedom.
            curDOF = CDbl(txtDOF.Text)

            ' Zero, whether typed in or left from empty probability boxes, selects the forward
            ' calculation from the chi-square value.
            If curProb = 0 Then
                'Get chi-square value.
                curCSV = CDbl(txtCSV.Text)

                Dim prob As Double = DoChi(curCSV, curDOF)

                ' The DoChi result fills txtOneMinusProb, and its complement fills txtProb.
                txtOneMinusProb.Text = Format(prob, "0.########")
                txtProb.Text = Format(1.0 - prob, "0.########")
            Else
                ' The complement is passed, so a probability of 0.95 hands 0.05 to DoInverseChi.
                curCSV = DoInverseChi(1 - curProb, curDOF)
                txtCSV.Text = Format(curCSV, "0.########")
            End If
        Catch e1 As System.Exception
            ' Empty or non-numeric text makes CDbl throw, and the error lands here.
            MessageBox.Show("Error: " + e1.Message, "Input error")
        End Try
    End Sub

End Class
