' Converts between a Student's t value and its probability for a given number of degrees of
' freedom. btnCalc reads the text boxes, using 0 for an empty one and 1 for an empty tail box. A t
' of 0 means the t value is solved from probability divided by the tail count; any other t gives
' its probability times the tail count. Errors are shown and logged.
Imports System.Diagnostics

Public Class frmStudentT
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

#End Region

    Private Sub btnCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalc.Click
        Try
            Dim probability As Double
            Dim DOF As Double
            Dim m As Double
            Dim tVal As Double
            Dim k As Double


            ' A nonzero Len counts as True, so empty input keeps the value 0.
            If Len(txtDOF.Text) Then
                DOF = CDbl(txtDOF.Text)
            Else : DOF = 0
            End If

            If Len(txtT.Text) Then
                tVal = CDbl(txtT.Text)
            Else : tVal = 0
            End If

            If Len(txtProb.Text) Then
                probability = CDbl(txtProb.Text)
            Else : probability = 0
            End If

            ' For example, k = 2 with probability 0.05 passes 0.025 to InverseTTest.
            If txtTail.Text = "" Then
                k = 1
            Else
                k = CDbl(txtTail.Text)
            End If

            If tVal = 0 Then
                Dim idof As Long
                ' Assigning to a Long rounds the value, so 4.6 becomes 5. TTest below gets DOF
                ' without rounding.
                idof = DOF
                m = Functions.InverseTTest(probability / k, idof)
                txtT.Text = Format(m, "0.########")
            Else
                m = Functions.TTest(tVal, DOF)
                m = m * k
                txtProb.Text = Format(m, "0.########")
            End If

        Catch ex As Exception
            Dim logger As New clsErrorLog
            MessageBox.Show("Error: " & ex.Message, "Process Error")
            logger.WriteLogFile(ex.Message & " Student's t error, file = " & CurrentFile)
            Exit Sub

        End Try

    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub
End Class
