''' <summary>
''' Windows form that reads a mean rate and an interval, passes both to exponential, and shows the
''' returned value and its complement along with moments derived from the rate alone.
''' </summary>
Public Class frmExponential
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub btnCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalc.Click
        Try
            ' Only empty text is rejected here; non-numeric text passes and CDbl then throws,
            ' which the Catch below reports.
            If txtMRO.Text = "" Or txtIFE.Text = "" Then
                Beep()
                MessageBox.Show("Values for Mean Rate and Interval must be supplied")
                Exit Sub
            End If
            Dim interval As Double = CDbl(txtIFE.Text)
            Dim meanRate As Double = CDbl(txtMRO.Text)
            Dim Y As Double = exponential(interval, meanRate)
            ' Y goes in the one-minus box, so the probability shown is 1 - Y.
            txtProb.Text = Format(1 - Y, "0.########")
            txtOneMinusProb.Text = Format(Y, "0.########")
            ' Mean and standard deviation are both 1/rate; a rate of 4 gives 0.2500 for each and
            ' 0.0625 for the variance.
            txtExpVal.Text = Format(1 / meanRate, "#####.0000")
            txtSD.Text = Format(1 / meanRate, "#####.0000")
            txtVar.Text = Format(1 / (meanRate * meanRate), "#####.0000")

        Catch ex As Exception
            ' Conversion failures are both shown to the user and logged with CurrentFile.
            Dim objErrorLog As New clsErrorLog
            MessageBox.Show("Error: " & ex.Message, "Process Error")
            objErrorLog.WriteLogFile(ex.Message & " Exponential distribution error, file = " & CurrentFile)
        End Try

    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()

    End Sub

End Class
