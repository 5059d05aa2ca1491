' Windows form that works out F-distribution probabilities. It reads numerator and denominator
' degrees of freedom and an F value from three text boxes and stores them in the CalcDist field.
' It then passes that field to Functions.F_Distribution and writes its two probability results
' back to the form. Option Strict Off lets the text be assigned to the CalcDist members without
' explicit conversion.
Option Strict Off
Option Explicit On
Public Class frmFDistribution
	Inherits System.Windows.Forms.Form

	Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
    '**********************************************************
    '**********************************************************
    '********** F Distribution / frmFDistribution.frm *********
    '**********************************************************
    '**********************************************************
    '** Declaration of Local Variables ****************************************************
    Private CalcDist As Globals.Distribution
    '***************************************************************************************

    Private Sub btnCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalc.Click
        '***************************************************************************************
        '** Declaration of Local Variables ****************************************************
        '***************************************************************************************
        '** Process Data **********************************************************************
        Try
            '** Store Current Values
            If Len(txtDFNum.Text) <> 0 Then
                ' Any exception raised while storing these values or calculating goes to the Catch
                ' block below.
                CalcDist.DF1 = txtDFNum.Text
            Else
                ' Each empty box stops processing with a message and refocuses that box, so only
                ' the first missing value in order is reported.
                MessageBox.Show("No value for numerator degrees of freedom")
                txtDFNum.Focus()
                Exit Sub
            End If
            If Len(txtDFDenom.Text) <> 0 Then
                CalcDist.DF2 = txtDFDenom.Text
            Else
                MessageBox.Show("No value for denominator degrees of freedom")
                txtDFDenom.Focus()
                Exit Sub
            End If
            If Len(txtFVal.Text) <> 0 Then
                CalcDist.Stat = txtFVal.Text
            Else
                MessageBox.Show("No F value")
                txtFVal.Focus()
                Exit Sub
            End If
            '** Call the Function to calculate the probabilities
            '** Return the Values to the screen
            If Functions.F_Distribution(CalcDist) Then
                ' If F_Distribution returns False, both result boxes keep their earlier text. The
                ' format "0.########" always shows a leading digit and up to eight decimals, so
                ' 0.123456789 appears as 0.12345679 and 0.05 as 0.05.
                txtProb.Text = Format(CalcDist.Prob1, "0.########")
                txtProbM.Text = Format(CalcDist.Prob2, "0.########")
            End If
        Catch exErr As Exception
            '*** Failure! ***************************************************
            '*** Log error in Error Log  file
            Dim newError As New clsErrorLog
            ' The error is shown to the user first, then logged together with Globals.CurrentFile.
            MessageBox.Show("Error: " + exErr.Message, "Process Error")
            newError.WriteLogFile(exErr.Message + " F distribution error, file = " + Globals.CurrentFile)
        End Try

    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub
End Class
