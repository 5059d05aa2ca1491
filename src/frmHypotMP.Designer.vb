<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmHypotMP
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmbVariable1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtCases1 As System.Windows.Forms.TextBox
    Friend WithEvents txtCases2 As System.Windows.Forms.TextBox
    Friend WithEvents txtDOF2 As System.Windows.Forms.TextBox
    Friend WithEvents txtDOF1 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rbTwoEqual As System.Windows.Forms.RadioButton
    Friend WithEvents rbDifferences As System.Windows.Forms.RadioButton
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtHypotVal As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents btnCalc As System.Windows.Forms.Button
    Friend WithEvents lblProb As System.Windows.Forms.Label
    Friend WithEvents cmbVariable2 As System.Windows.Forms.ComboBox
    Friend WithEvents txtDOF As System.Windows.Forms.TextBox
    Friend WithEvents txtStudent As System.Windows.Forms.TextBox
    Friend WithEvents txtSD As System.Windows.Forms.TextBox
    Friend WithEvents txtMean As System.Windows.Forms.TextBox
    Friend WithEvents txtVar As System.Windows.Forms.TextBox
    Friend WithEvents txtSE As System.Windows.Forms.TextBox
    Friend WithEvents txt2Tail As System.Windows.Forms.TextBox
    Friend WithEvents txt1Tail As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents txtLower As System.Windows.Forms.TextBox
    Friend WithEvents txtUpper As System.Windows.Forms.TextBox
    Friend WithEvents lblZorT As System.Windows.Forms.Label
    Friend WithEvents lblSampleData As System.Windows.Forms.Label
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents btnClear As System.Windows.Forms.Button

    'This call is required by the Windows Form Designer.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cmbVariable1 = New System.Windows.Forms.ComboBox()
        Me.cmbVariable2 = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtCases1 = New System.Windows.Forms.TextBox()
        Me.txtCases2 = New System.Windows.Forms.TextBox()
        Me.txtDOF2 = New System.Windows.Forms.TextBox()
        Me.txtDOF1 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.rbDifferences = New System.Windows.Forms.RadioButton()
        Me.rbTwoEqual = New System.Windows.Forms.RadioButton()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtHypotVal = New System.Windows.Forms.TextBox()
        Me.txtSD = New System.Windows.Forms.TextBox()
        Me.txtMean = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.lblSampleData = New System.Windows.Forms.Label()
        Me.txtVar = New System.Windows.Forms.TextBox()
        Me.txtSE = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.lblProb = New System.Windows.Forms.Label()
        Me.txt2Tail = New System.Windows.Forms.TextBox()
        Me.txt1Tail = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtDOF = New System.Windows.Forms.TextBox()
        Me.txtStudent = New System.Windows.Forms.TextBox()
        Me.lblZorT = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.btnCalc = New System.Windows.Forms.Button()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txtLower = New System.Windows.Forms.TextBox()
        Me.txtUpper = New System.Windows.Forms.TextBox()
        Me.btnClear = New System.Windows.Forms.Button()
        Me.btnPrint = New System.Windows.Forms.Button()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 56)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 21)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Variable 1: "
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(8, 80)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 21)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Variable 2: "
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbVariable1
        '
        Me.cmbVariable1.Location = New System.Drawing.Point(80, 56)
        Me.cmbVariable1.Name = "cmbVariable1"
        Me.cmbVariable1.Size = New System.Drawing.Size(112, 21)
        Me.cmbVariable1.TabIndex = 5
        '
        'cmbVariable2
        '
        Me.cmbVariable2.Location = New System.Drawing.Point(80, 80)
        Me.cmbVariable2.Name = "cmbVariable2"
        Me.cmbVariable2.Size = New System.Drawing.Size(112, 21)
        Me.cmbVariable2.TabIndex = 6
        '
        'Label3
        '
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(192, 80)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(72, 20)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "Cases 2: "
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(192, 56)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(72, 20)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "Cases 1: "
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCases1
        '
        Me.txtCases1.Location = New System.Drawing.Point(264, 56)
        Me.txtCases1.Name = "txtCases1"
        Me.txtCases1.Size = New System.Drawing.Size(64, 20)
        Me.txtCases1.TabIndex = 9
        '
        'txtCases2
        '
        Me.txtCases2.Location = New System.Drawing.Point(264, 80)
        Me.txtCases2.Name = "txtCases2"
        Me.txtCases2.Size = New System.Drawing.Size(64, 20)
        Me.txtCases2.TabIndex = 10
        '
        'txtDOF2
        '
        Me.txtDOF2.Location = New System.Drawing.Point(400, 80)
        Me.txtDOF2.Name = "txtDOF2"
        Me.txtDOF2.Size = New System.Drawing.Size(64, 20)
        Me.txtDOF2.TabIndex = 14
        '
        'txtDOF1
        '
        Me.txtDOF1.Location = New System.Drawing.Point(400, 56)
        Me.txtDOF1.Name = "txtDOF1"
        Me.txtDOF1.Size = New System.Drawing.Size(64, 20)
        Me.txtDOF1.TabIndex = 13
        '
        'Label5
        '
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(328, 56)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(72, 20)
        Me.Label5.TabIndex = 12
        Me.Label5.Text = "DOF: "
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(328, 80)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(72, 20)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "DOF: "
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rbDifferences)
        Me.GroupBox1.Controls.Add(Me.rbTwoEqual)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(456, 40)
        Me.GroupBox1.TabIndex = 15
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Data is :"
        '
        'rbDifferences
        '
        Me.rbDifferences.Location = New System.Drawing.Point(208, 16)
        Me.rbDifferences.Name = "rbDifferences"
        Me.rbDifferences.Size = New System.Drawing.Size(232, 16)
        Me.rbDifferences.TabIndex = 2
        Me.rbDifferences.Text = "&Differences Stored in One Variable"
        '
        'rbTwoEqual
        '
        Me.rbTwoEqual.Location = New System.Drawing.Point(16, 16)
        Me.rbTwoEqual.Name = "rbTwoEqual"
        Me.rbTwoEqual.Size = New System.Drawing.Size(136, 16)
        Me.rbTwoEqual.TabIndex = 0
        Me.rbTwoEqual.Text = "&Two Variables"
        '
        'Label7
        '
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(8, 104)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(184, 20)
        Me.Label7.TabIndex = 16
        Me.Label7.Text = "Hypothesized Value: "
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtHypotVal
        '
        Me.txtHypotVal.Location = New System.Drawing.Point(192, 104)
        Me.txtHypotVal.Name = "txtHypotVal"
        Me.txtHypotVal.Size = New System.Drawing.Size(72, 20)
        Me.txtHypotVal.TabIndex = 17
        '
        'txtSD
        '
        Me.txtSD.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSD.Location = New System.Drawing.Point(80, 189)
        Me.txtSD.Name = "txtSD"
        Me.txtSD.Size = New System.Drawing.Size(112, 21)
        Me.txtSD.TabIndex = 21
        '
        'txtMean
        '
        Me.txtMean.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMean.Location = New System.Drawing.Point(80, 165)
        Me.txtMean.Name = "txtMean"
        Me.txtMean.Size = New System.Drawing.Size(112, 21)
        Me.txtMean.TabIndex = 20
        '
        'Label8
        '
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(8, 165)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(72, 20)
        Me.Label8.TabIndex = 19
        Me.Label8.Text = "Mean: "
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(8, 189)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(72, 20)
        Me.Label9.TabIndex = 18
        Me.Label9.Text = "Std.Dev.: "
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblSampleData
        '
        Me.lblSampleData.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSampleData.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSampleData.Location = New System.Drawing.Point(8, 141)
        Me.lblSampleData.Name = "lblSampleData"
        Me.lblSampleData.Size = New System.Drawing.Size(184, 20)
        Me.lblSampleData.TabIndex = 22
        Me.lblSampleData.Text = "Sample Data"
        Me.lblSampleData.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtVar
        '
        Me.txtVar.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVar.Location = New System.Drawing.Point(80, 237)
        Me.txtVar.Name = "txtVar"
        Me.txtVar.Size = New System.Drawing.Size(112, 21)
        Me.txtVar.TabIndex = 26
        '
        'txtSE
        '
        Me.txtSE.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSE.Location = New System.Drawing.Point(80, 213)
        Me.txtSE.Name = "txtSE"
        Me.txtSE.Size = New System.Drawing.Size(112, 21)
        Me.txtSE.TabIndex = 25
        '
        'Label11
        '
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(8, 213)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(72, 20)
        Me.Label11.TabIndex = 24
        Me.Label11.Text = "Std. Err: "
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(8, 237)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(72, 20)
        Me.Label12.TabIndex = 23
        Me.Label12.Text = "Variance: "
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblProb
        '
        Me.lblProb.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblProb.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProb.Location = New System.Drawing.Point(192, 141)
        Me.lblProb.Name = "lblProb"
        Me.lblProb.Size = New System.Drawing.Size(272, 20)
        Me.lblProb.TabIndex = 27
        Me.lblProb.Text = "Probabilities, Given t"
        Me.lblProb.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txt2Tail
        '
        Me.txt2Tail.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt2Tail.Location = New System.Drawing.Point(352, 189)
        Me.txt2Tail.Name = "txt2Tail"
        Me.txt2Tail.Size = New System.Drawing.Size(112, 21)
        Me.txt2Tail.TabIndex = 31
        '
        'txt1Tail
        '
        Me.txt1Tail.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt1Tail.Location = New System.Drawing.Point(352, 165)
        Me.txt1Tail.Name = "txt1Tail"
        Me.txt1Tail.Size = New System.Drawing.Size(112, 21)
        Me.txt1Tail.TabIndex = 30
        '
        'Label14
        '
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(280, 165)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(72, 20)
        Me.Label14.TabIndex = 29
        Me.Label14.Text = "1-tail:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label15
        '
        Me.Label15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(280, 189)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(72, 20)
        Me.Label15.TabIndex = 28
        Me.Label15.Text = "2-tail:"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtDOF
        '
        Me.txtDOF.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDOF.Location = New System.Drawing.Point(352, 237)
        Me.txtDOF.Name = "txtDOF"
        Me.txtDOF.Size = New System.Drawing.Size(112, 21)
        Me.txtDOF.TabIndex = 35
        '
        'txtStudent
        '
        Me.txtStudent.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStudent.Location = New System.Drawing.Point(352, 213)
        Me.txtStudent.Name = "txtStudent"
        Me.txtStudent.Size = New System.Drawing.Size(112, 21)
        Me.txtStudent.TabIndex = 34
        '
        'lblZorT
        '
        Me.lblZorT.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblZorT.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblZorT.Location = New System.Drawing.Point(280, 213)
        Me.lblZorT.Name = "lblZorT"
        Me.lblZorT.Size = New System.Drawing.Size(72, 20)
        Me.lblZorT.TabIndex = 33
        Me.lblZorT.Text = "Student t:"
        Me.lblZorT.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label17
        '
        Me.Label17.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(280, 237)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(72, 20)
        Me.Label17.TabIndex = 32
        Me.Label17.Text = "DOF:"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnExit
        '
        Me.btnExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExit.Location = New System.Drawing.Point(486, 283)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(126, 24)
        Me.btnExit.TabIndex = 38
        Me.btnExit.Text = "&Close"
        '
        'btnCalc
        '
        Me.btnCalc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCalc.Location = New System.Drawing.Point(486, 8)
        Me.btnCalc.Name = "btnCalc"
        Me.btnCalc.Size = New System.Drawing.Size(126, 24)
        Me.btnCalc.TabIndex = 37
        Me.btnCalc.Text = "Ca&lculate"
        '
        'Label13
        '
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(8, 261)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(456, 20)
        Me.Label13.TabIndex = 39
        Me.Label13.Text = "Confidence Interval @ 95%"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label19
        '
        Me.Label19.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(8, 285)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(104, 20)
        Me.Label19.TabIndex = 40
        Me.Label19.Text = "Lower Limit:  "
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label20
        '
        Me.Label20.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(232, 285)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(112, 20)
        Me.Label20.TabIndex = 41
        Me.Label20.Text = "Upper Limit:  "
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtLower
        '
        Me.txtLower.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLower.Location = New System.Drawing.Point(112, 285)
        Me.txtLower.Name = "txtLower"
        Me.txtLower.Size = New System.Drawing.Size(120, 21)
        Me.txtLower.TabIndex = 42
        '
        'txtUpper
        '
        Me.txtUpper.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUpper.Location = New System.Drawing.Point(344, 285)
        Me.txtUpper.Name = "txtUpper"
        Me.txtUpper.Size = New System.Drawing.Size(120, 21)
        Me.txtUpper.TabIndex = 43
        '
        'btnClear
        '
        Me.btnClear.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClear.Location = New System.Drawing.Point(486, 52)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(126, 24)
        Me.btnClear.TabIndex = 44
        Me.btnClear.Text = "Clea&r"
        '
        'btnPrint
        '
        Me.btnPrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrint.Location = New System.Drawing.Point(486, 100)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(126, 24)
        Me.btnPrint.TabIndex = 45
        Me.btnPrint.Text = "&Print"
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'frmHypotMP
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(624, 322)
        Me.Controls.Add(Me.btnPrint)
        Me.Controls.Add(Me.btnClear)
        Me.Controls.Add(Me.txtUpper)
        Me.Controls.Add(Me.txtLower)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnCalc)
        Me.Controls.Add(Me.txtDOF)
        Me.Controls.Add(Me.txtStudent)
        Me.Controls.Add(Me.lblZorT)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.txt2Tail)
        Me.Controls.Add(Me.txt1Tail)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.lblProb)
        Me.Controls.Add(Me.txtVar)
        Me.Controls.Add(Me.txtSE)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.lblSampleData)
        Me.Controls.Add(Me.txtSD)
        Me.Controls.Add(Me.txtMean)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.txtHypotVal)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.txtDOF2)
        Me.Controls.Add(Me.txtDOF1)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txtCases2)
        Me.Controls.Add(Me.txtCases1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.cmbVariable2)
        Me.Controls.Add(Me.cmbVariable1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Name = "frmHypotMP"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Hypothesis Test, Independent Samples"
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
