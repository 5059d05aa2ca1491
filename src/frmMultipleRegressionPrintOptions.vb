''' <summary>
''' Collects which multiple-regression sections to print and stores each choice as a 1 or 0 flag in
''' the shared Globals.PrinterOptions array.
''' </summary>
Public Class frmMultipleRegressionPrintOptions

    ''' <summary>
    ''' Each time the form loads, the shared flags are reset to coefficients, ANOVA table and
    ''' correlation matrix on and residuals off, overwriting any earlier selection.
    ''' </summary>
    Private Sub frmMultipleRegressionPrintOptions_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Globals.PrinterOptions(Globals.COEFFICIENTS) = 1
        Globals.PrinterOptions(Globals.ANOVATABLE) = 1
        Globals.PrinterOptions(Globals.CORRELATION) = 1
        Globals.PrinterOptions(Globals.REGRESIDUALS) = 0
    End Sub

    ''' <summary>
    ''' Writes each checkbox state to its flag, 1 when checked and 0 otherwise, so the flags match
    ''' the dialog and the Load defaults are replaced.
    ''' </summary>
    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        If ckCoefficients.Checked = True Then
            Globals.PrinterOptions(Globals.COEFFICIENTS) = 1
        Else
            Globals.PrinterOptions(Globals.COEFFICIENTS) = 0
        End If
        If ckAnovaTable.Checked = True Then
            Globals.PrinterOptions(Globals.ANOVATABLE) = 1
        Else
            Globals.PrinterOptions(Globals.ANOVATABLE) = 0
        End If
        If ckCorrelationMatrix.Checked = True Then
            Globals.PrinterOptions(Globals.CORRELATION) = 1
        Else
            Globals.PrinterOptions(Globals.CORRELATION) = 0
        End If
        If ckResiduals.Checked = True Then
            Globals.PrinterOptions(Globals.REGRESIDUALS) = 1
        Else
            Globals.PrinterOptions(Globals.REGRESIDUALS) = 0
        End If
        Me.Close()
    End Sub

    ''' <summary>
    ''' Zeroes all four flags instead of keeping the defaults or earlier values, so a cancelled
    ''' dialog leaves no section selected.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Globals.PrinterOptions(Globals.COEFFICIENTS) = 0
        Globals.PrinterOptions(Globals.ANOVATABLE) = 0
        Globals.PrinterOptions(Globals.CORRELATION) = 0
        Globals.PrinterOptions(Globals.REGRESIDUALS) = 0
        Me.Close()
    End Sub

End Class
