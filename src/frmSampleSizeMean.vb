' Works out the sample size needed either to estimate a mean to a given precision or to detect a
' gap between an actual and a hypothesized mean with a given power. On load the form defaults to
' the precision-only mode, and the radio button handler enables the power inputs only when that
' mode is chosen. The calculate handler pads and parses the text boxes, gets normal deviates from
' Functions.NormalDev, rounds the result up and writes it back. The print handler builds its
' report from whatever the boxes hold at the time, so it shows the last calculation only if Calc
' has been run since the inputs changed.
Option Strict On
Option Explicit On 

Imports System

Public Class frmSampleSizeMean
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

#End Region

    ''' <summary>
    ''' Any parse or arithmetic failure in here drops to the Catch, which reports it instead of
    ''' letting it escape the click handler.
    ''' </summary>
    Private Sub btnCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalc.Click

        Try

            ' This check runs before the padding below, so a plain Length test is enough here.
            If txtSD.Text.Length = 0 Or txtPrecision.Text.Length = 0 Then
                MessageBox.Show("You must enter values for the standard deviation and precision.")
                Exit Sub
            End If

            'Right justify the numbers to 12 taking up 12 characters if different that txtboxes
            txtPrecision.Text = String.Format("{0,12}", txtPrecision.Text)
            txtSD.Text = String.Format("{0,12}", txtSD.Text)
            txtSignificance.Text = String.Format("{0,12}", txtSignificance.Text)
            txtPower.Text = String.Format("{0,12}", txtPower.Text)
            txtActualMean.Text = String.Format("{0,12}", txtActualMean.Text)
            txtHypoMean.Text = String.Format("{0,12}", txtHypoMean.Text)
            txtSampleSize.Text = String.Format("{0,12}", txtSampleSize.Text)

            Dim StandardDev As Double
            Dim Precision, Probability, zHalfAlpha As Double
            Dim Power, Actual, Hypo, Beta, Expected As Double
            Dim Size As Integer
            Dim Test As Double

            ' The padding to 12 characters leaves text that is already 12 or longer untouched, so
            ' repeated clicks don't keep widening it, and CDbl accepts the leading spaces it adds.
            Precision = CDbl(txtPrecision.Text)
            StandardDev = CDbl(txtSD.Text)
            Probability = CDbl(txtSignificance.Text)
            ' The precision path takes the two-sided z (1.96 at .05).
            zHalfAlpha = Functions.NormalDev(Probability / 2.0#)

            ' Only the significance, standard deviation and precision are used on this path; the
            ' mean and power boxes are ignored.
            If rbNoPower.Checked Then
                ' With zHalfAlpha 1.96, standard deviation 10 and precision 2: 1.96 * 10 / 2 = 9.8,
                ' squared 96.04, giving a sample size of 97.
                Test = zHalfAlpha * StandardDev / Precision
                Test = Test * Test
            Else
                ' Trim is needed here because the padding above has already filled empty boxes
                ' with spaces.
                If txtPower.Text.Trim.Length = 0 Or txtActualMean.Text.Trim.Length = 0 Or txtHypoMean.Text.Trim.Length = 0 Then
                    MessageBox.Show("You must enter values for the means and power.")
                    Exit Sub
                End If

                Power = CDbl(txtPower.Text)
                Actual = CDbl(txtActualMean.Text)
                Hypo = CDbl(txtHypoMean.Text)

                Dim sigal As Double
                Dim sigbe As Double

                sigal = Functions.NormalDev(1.0# - Probability)
                sigbe = Functions.NormalDev(1.0# - Power)

                ' Beta and Expected are both squared below, so their signs don't matter, and it
                ' makes no difference which mean is larger.
                Beta = sigal - sigbe

                Expected = Hypo - Actual

                ' Equal means make Expected zero, so Test becomes infinite and the CInt conversion
                ' below overflows into the Catch.
                Test = (StandardDev * StandardDev * Beta * Beta) / (Expected * Expected)

            End If

            ' The result is rounded up to a whole sample: a Test of 96.04 truncates to 96, which
            ' differs from Test, so Size becomes 97; a Test of exactly 97 stays 97.
            Size = CInt(Int(Test))
            If Size <> Test Then Size = Size + 1
            txtSampleSize.Text = String.Format("{0,12}", Size)

        Catch ex As System.Exception

            ' The error is both shown to the user and written to the log together with
            ' CurrentFile.
            Dim LogError As New clsErrorLog

            MessageBox.Show("Error: " & ex.Message, "Process Error")
            LogError.WriteLogFile(ex.Message & " Sample size (calc) error, file = " & CurrentFile)

        End Try

    End Sub

   
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click

        'Exit the form.
        Me.Close()

    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click

        'Clear the text boxes and reset to start up condition.
        txtPrecision.Text = ""
        txtSD.Text = ""
        txtSignificance.Text = ""
        txtPower.Text = ""
        txtActualMean.Text = ""
        txtHypoMean.Text = ""
        txtSampleSize.Text = ""

    End Sub

    Private Sub frmSampleSizeMean_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Starting in the precision-only mode with .05 significance matches the power boxes being
        ' disabled.
        rbNoPower.Checked = True
        txtSignificance.Text = ".05"
        txtPower.Enabled = False
        txtActualMean.Enabled = False
        txtHypoMean.Enabled = False

    End Sub

    Private Sub rbUsePower_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbUsePower.CheckedChanged

        ' This also fires when the button is unchecked, which is what disables the boxes again.
        If rbUsePower.Checked Then
            txtPower.Enabled = True
            txtActualMean.Enabled = True
            txtHypoMean.Enabled = True
        Else
            txtPower.Enabled = False
            txtActualMean.Enabled = False
            txtHypoMean.Enabled = False
        End If

    End Sub

 
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click

        Dim PrintRpt As New clsPrint
        Dim strbuffer As String

        ' Each label is right-aligned in 25 characters and each value in 15, so the columns line
        ' up in the printout.
        strbuffer = String.Format("{0,25} {1,15}", "Significance level:", txtSignificance.Text) & ControlChars.CrLf
        strbuffer &= String.Format("{0,25} {1,15}", "Standard Deviation:", txtSD.Text) & ControlChars.CrLf
        strbuffer &= String.Format("{0,25} {1,15}", "Required Precision:", txtPrecision.Text) & ControlChars.CrLf

        ' The mean and power lines are printed only in power mode, matching the inputs that the
        ' calculation used.
        If rbUsePower.Checked Then
            strbuffer &= String.Format("{0,25} {1,15}", "Actual Mean:", txtActualMean.Text) & ControlChars.CrLf
            strbuffer &= String.Format("{0,25} {1,15}", "Hypothesized Mean:", txtHypoMean.Text) & ControlChars.CrLf
            strbuffer &= String.Format("{0,25} {1,15}", "Power Required:", txtPower.Text) & ControlChars.CrLf
        End If

        strbuffer &= String.Format("{0,25} {1,15}", "Sample Size:", txtSampleSize.Text) & ControlChars.CrLf

        PrintRpt.PrintReport("Sample Size Determination: Mean", PrintDialog1, strbuffer)

    End Sub

  
End Class
