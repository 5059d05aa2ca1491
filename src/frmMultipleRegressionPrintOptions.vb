Public Class frmMultipleRegressionPrintOptions

    ''' <summary>
    ''' Defaults match the designer's initial check states: the first three boxes checked, Residuals
    ''' unchecked. Keep both in step so the array agrees with the boxes before any button is
    ''' pressed.
    ''' </summary>
    Private Sub frmMultipleRegressionPrintOptions_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Globals.PrinterOptions(0) = 1
        Globals.PrinterOptions(1) = 1
        Globals.PrinterOptions(2) = 1
        Globals.PrinterOptions(3) = 0
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        ' Slots are 0 coefficients, 1 ANOVA, 2 correlation, 3 residuals; 1 prints that section, 0
        ' skips it.
        If ckCoefficients.Checked = True Then
            Globals.PrinterOptions(0) = 1
        Else
            Globals.PrinterOptions(0) = 0
        End If
        If ckAnovaTable.Checked = True Then
            Globals.PrinterOptions(1) = 1
        Else
            Globals.PrinterOptions(1) = 0
        End If
        If ckCorrelationMatrix.Checked = True Then
            Globals.PrinterOptions(2) = 1
        Else
            Globals.PrinterOptions(2) = 0
        End If
        If ckResiduals.Checked = True Then
            Globals.PrinterOptions(3) = 1
        Else
            Globals.PrinterOptions(3) = 0
        End If
        Me.Close()
    End Sub

    ''' <summary>
    ''' Cancel clears every slot, so no section is printed.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Globals.PrinterOptions(0) = 0
        Globals.PrinterOptions(1) = 0
        Globals.PrinterOptions(2) = 0
        Globals.PrinterOptions(3) = 0
        Me.Close()
    End Sub

End Class
