Public Class frmPermuComboFact
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub btnPermutations_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPermutations.Click
        'Calculates the permutation of numbers
        'The Permutation Function is as follows:
        'First calculate the Logarithm of the whole number x factorial.
        'Next calculate the Logarithm of x-y factorial.
        'Subtract Log10Fact(x-y) from the Log10Fact(x)

        If txtObjects.Text = "" Or txtEach.Text = "" Then
            Beep()
            MsgBox("You must supply both values")
            Exit Sub
        End If

        Dim nx As Double, ny As Double, log10 As Double, permresult As String


        If Not Double.TryParse(txtObjects.Text, nx) OrElse Not Double.TryParse(txtEach.Text, ny) Then
            Beep()
            MsgBox("You must supply numeric values")
            Exit Sub
        End If
        ' For 5 objects taken 2 at a time, log10 is about 1.301, which FormatPCF shows as 20.
        log10 = Log10Perm(nx, ny)       'Result is a logarithm of a permutation
        permresult = FormatPCF(log10)   ' format output from logarithm
     
    End Sub


    ''' <summary>
    ''' Takes a base-ten logarithm, writes the formatted value into txtResult and returns that text.
    ''' </summary>
    Private Function FormatPCF(ByVal result As Double) As String
        'This function formats the output for Permutations, combinations,
        'and factorials and converts the Logarithm to the result and formats
        'for scientific notation.

        Try
            Dim ndx As Double, temp As String

            ndx = dint(result)                          'The power has to be an integer
            ' Below 300 the antilog stays within the Double range of about 1.8E308, so the value
            ' can be shown in full.
            If result < 300 Then
                'up to 299.999999999 is the range allowed for direct P,C,and F
                result = power(10, result)          'Power function base ten log
                If ndx <= 16 Then                   'based on display size 11 characters
                    'without E+00
                    txtResult.Text = Format(result, "##,###,###")
                Else
                    'With E+00
                    txtResult.Text = Format(result, "#,###,###,###,###,###")
                End If
            Else
                'Display with E+00 only  
                result = power(10, result - ndx)    'Subtract I part From total logarithm
                ' With ndx as the whole part of the logarithm, only the fraction is raised, so
                ' 400.398 gives about 2.5 and the box shows 2.5E+400.
                txtResult.Text = Format(result, "#.###########")    'display number and digits
                If ndx > 0 Then
                    If ndx > 100000000000000 Then
                        temp = "E+" & Format(ndx, "#,###,###,###,###,###")
                    Else
                        temp = "E+" & Format(ndx, "##,###,###")
                    End If
                    txtResult.Text = txtResult.Text & temp
                End If

            End If
        Catch ex As System.Exception
            Dim LogError As New clsErrorLog
            System.Windows.Forms.MessageBox.Show("Error: " & ex.Message, "Process Error")
            LogError.WriteLogFile(ex.Message & " PFC format error, file = " & Globals.CurrentFile)
        End Try

        ' If formatting failed, the box still holds the previous result, so that text is returned.
        Return txtResult.Text

    End Function

    Private Sub btnCombinations_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCombinations.Click
        'Calculates the number of combinations of numbers.


        If txtObjects.Text = "" Or txtEach.Text = "" Then
            Beep()
            MsgBox("You must supply both values")
            Exit Sub
        End If

        Dim nx As Double, ny As Double, log10 As Double, comresult As String


        If Not Double.TryParse(txtObjects.Text, nx) OrElse Not Double.TryParse(txtEach.Text, ny) Then
            Beep()
            MsgBox("You must supply numeric values")
            Exit Sub
        End If
        log10 = Log10Comb(nx, ny)   'Result is a logarithm of a combination
        comresult = FormatPCF(log10)

    End Sub

    Private Sub btnFactorials_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFactorials.Click
        'Calculates Factorial
        Dim nx As Double, result As String, factresult As Double
        ' A factorial uses only the number of objects, so the second box is cleared to match the
        ' result shown.
        txtEach.Text = ""
        If txtObjects.Text = "" Then
            Beep()
            MsgBox("You must supply value for Number of Objects")
            Exit Sub
        End If
        If Not Double.TryParse(txtObjects.Text, nx) Then
            Beep()
            MsgBox("You must supply a numeric value for Number of Objects")
            Exit Sub
        End If
       
        factresult = Log10Fact(nx)       'Result is a logarithm of Factorial
        result = FormatPCF(factresult)


    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        ' Disposing the form closes the window.
        Me.Close()
    End Sub

End Class
