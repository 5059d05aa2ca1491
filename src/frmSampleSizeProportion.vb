' Computes a minimum sample size for estimating or testing a proportion. The Calc handler reads
' the text boxes and gets normal deviates from Functions.NormalDev. It then applies either a
' precision-only formula or a power formula, chosen by the radio buttons, rounds up, and writes
' the tidied inputs and result back to the boxes. The power inputs are enabled only on the power
' path, and Print reports whatever the boxes hold at that moment.
Option Strict On
Imports System.Math, Microsoft.VisualBasic, System.IO
Public Class frmSampleSizeProportion

    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

#End Region

    Private Sub btnCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalc.Click
        Dim ActualProp As Double
        Dim Pwr As Double
        Dim Precision As Double
        Dim SigLevel As Double
        Dim HypoMean As Double
        Dim DN As Double
        Dim z1 As Double
        Dim z2 As Double
        Dim SampLen As Double
        Dim Nwhole As Integer
        Dim ExceptionError As clsErrorLog


        ' Any failure in parsing or computing, such as a non-numeric entry, falls to the Catch,
        ' which shows the message and logs it with the current file name.
        Try
            If txtPrecision.Text.Length() = 0 Then
                MessageBox.Show("You must enter values for the precision.")
                Exit Sub
            Else
                ' Only precision is checked for emptiness; an empty significance box makes its
                ' conversion throw, and the Catch reports it.
                Precision = CType(txtPrecision.Text, Double)
                SigLevel = CType(txtSignificance.Text, Double)
                ' The precision path takes the two-sided z (1.96 at .05).
                DN = Functions.NormalDev(SigLevel / 2)
                ' The precision-only formula uses 0.25, the largest value of p(1-p), so the size
                ' covers any true proportion. With DN of 1.96 and precision 0.05 it gives 384.16,
                ' which rounds up to 385.
                If rbNoPower.Checked = True Then
                    'No power
                    SampLen = 0.25 * DN * DN / (Precision * Precision)
                Else
                    If txtPower.Text.Length = 0 Or txtActualMean.Text.Length = 0 Or txtHypoMean.Text.Length = 0 Then
                        MessageBox.Show("You must enter values for the proportions and power.")
                        Exit Sub
                    End If
                    Pwr = CType(txtPower.Text, Double)
                    ActualProp = CType(txtActualMean.Text, Double)
                    HypoMean = CType(txtHypoMean.Text, Double)
                    ' These deviates take one-sided tail areas, 1 - SigLevel and 1 - Pwr, unlike
                    ' the halved level used on the precision path.
                    z1 = Functions.NormalDev(1 - SigLevel)
                    z2 = Functions.NormalDev(1 - Pwr)
                    Dim B2 As Double
                    Dim B1 As Double
                    B1 = z2 * Sqrt(ActualProp * (1 - ActualProp))
                    B2 = z1 * Sqrt(HypoMean * (1 - HypoMean))
                    ' The result is ((B1 - B2) / (p0 - p1)) squared, so the sign of either
                    ' difference drops out. Equal proportions divide by zero, and the later
                    ' Integer conversion of the infinite or NaN value throws into the Catch.
                    SampLen = (B1 - B2) / ((HypoMean - ActualProp))
                    SampLen = SampLen * SampLen

                End If
                ' Int drops the fraction. A whole result is kept; otherwise one is added. For
                ' example, 96.04 becomes 96 and then 97.
                Nwhole = CType(Int(SampLen), Integer)
                If Nwhole <> SampLen Then Nwhole = Nwhole + 1
                ' Inputs are written back right-aligned in ten characters with five decimals; the
                ' power inputs are rewritten only on the power path.
                txtPrecision.Text = String.Format("{0,10}", Format(Precision, "0.00000"))
                txtSignificance.Text = String.Format("{0,10}", Format(SigLevel, "0.00000"))
                If rbUsePower.Checked = True Then
                    txtPower.Text = String.Format("{0,10}", Format(Pwr, "0.00000"))
                    txtActualMean.Text = String.Format("{0,10}", Format(ActualProp, "0.00000"))
                    txtHypoMean.Text = String.Format("{0,10}", Format(HypoMean, "0.00000"))
                End If
                ' The "#####" pattern shows a size of zero as blank.
                txtSampleSize.Text = String.Format("{0,10}", Format(Nwhole, "#####"))
            End If
        Catch ex As Exception
            ExceptionError = New clsErrorLog
            MessageBox.Show("Error: " & ex.Message, "Process Error")
            ExceptionError.WriteLogFile(ex.Message & " Sample size (calc proportions) error, file = " & Globals.CurrentFile)
        End Try

    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Close()
    End Sub

    ''' <summary>
    ''' Empties every input and result box but leaves the radio buttons and enabled states
    ''' unchanged.
    ''' </summary>
    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        txtPrecision.Text = ""
        txtSignificance.Text = ""
        txtPower.Text = ""
        txtActualMean.Text = ""
        txtHypoMean.Text = ""
        txtSampleSize.Text = ""
    End Sub

    ''' <summary>
    ''' Starts on the precision-only path with the power inputs disabled; rbUsePower_CheckedChanged
    ''' enables them when that path is chosen.
    ''' </summary>
    Private Sub frmSampleSizeProportion_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        rbNoPower.Checked = True
        txtPower.Enabled = False
        txtActualMean.Enabled = False
        txtHypoMean.Enabled = False
    End Sub

    Private Sub rbUsePower_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbUsePower.CheckedChanged
        If rbUsePower.Checked = True Then
            txtPower.Enabled = True
            txtActualMean.Enabled = True
            txtHypoMean.Enabled = True
        Else
            txtPower.Enabled = False
            txtActualMean.Enabled = False
            txtHypoMean.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Each report line pairs a label right-aligned in 25 characters with the box text in 15. The
    ''' power lines appear only while the power option is checked.
    ''' </summary>
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Dim r As clsPrint
        Dim s As String
        r = New clsPrint()
        s = String.Format("{0,25} {1,15}", "Significance level:", txtSignificance.Text) + Constants.vbCrLf
        s += String.Format("{0,25} {1,15}", "Required Precision:", txtPrecision.Text) + Constants.vbCrLf
        s += String.Format("{0,25} {1,15}", "Actual Proportion:", txtActualMean.Text) + Constants.vbCrLf
        If Me.rbUsePower.Checked Then
            s += String.Format("{0,25} {1,15}", "Actual Mean:", txtActualMean.Text) + Constants.vbCrLf
            s += String.Format("{0,25} {1,15}", "Hypothesized Mean:", txtHypoMean.Text) + Constants.vbCrLf
            s += String.Format("{0,25} {1,15}", "Power Required:", txtPower.Text) + Constants.vbCrLf
        End If
        s += String.Format("{0,25} {1,15}", "Sample Size:", txtSampleSize.Text) + Constants.vbCrLf

        r.PrintReport("Sample Size Determination: Proportion", PrintDialog1, s)
    End Sub


End Class
