Option Strict Off
Option Explicit On
Partial Class frmHypotValue
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
    Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub
    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    Friend WithEvents cmbVariables As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rbUseZ As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents rbSDKnown As System.Windows.Forms.RadioButton
    Friend WithEvents rbSDUnknown As System.Windows.Forms.RadioButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtHypotValue As System.Windows.Forms.TextBox
    Friend WithEvents txtSD As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtSampleMean As System.Windows.Forms.TextBox
    Friend WithEvents txtSampleSD As System.Windows.Forms.TextBox
    Friend WithEvents txtSampleSE As System.Windows.Forms.TextBox
    Friend WithEvents txtSampleVar As System.Windows.Forms.TextBox
    Friend WithEvents txtProb2 As System.Windows.Forms.TextBox
    Friend WithEvents txtProb1 As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtDOF As System.Windows.Forms.TextBox
    Friend WithEvents txtLowerLimit As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtUpperLimit As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtStudentT As System.Windows.Forms.TextBox
    Friend WithEvents btnCalc As System.Windows.Forms.Button
    Friend WithEvents rbUset As System.Windows.Forms.RadioButton
    Friend WithEvents lblDist As System.Windows.Forms.Label
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents btnClear As System.Windows.Forms.Button
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents lblDOF As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.cmbVariables = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.rbUseZ = New System.Windows.Forms.RadioButton()
        Me.rbUset = New System.Windows.Forms.RadioButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.rbSDKnown = New System.Windows.Forms.RadioButton()
        Me.rbSDUnknown = New System.Windows.Forms.RadioButton()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtHypotValue = New System.Windows.Forms.TextBox()
        Me.txtSD = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtSampleMean = New System.Windows.Forms.TextBox()
        Me.txtSampleSD = New System.Windows.Forms.TextBox()
        Me.txtSampleSE = New System.Windows.Forms.TextBox()
        Me.txtSampleVar = New System.Windows.Forms.TextBox()
        Me.txtProb2 = New System.Windows.Forms.TextBox()
        Me.txtProb1 = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtDOF = New System.Windows.Forms.TextBox()
        Me.lblDOF = New System.Windows.Forms.Label()
        Me.txtLowerLimit = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtUpperLimit = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtStudentT = New System.Windows.Forms.TextBox()
        Me.lblDist = New System.Windows.Forms.Label()
        Me.btnCalc = New System.Windows.Forms.Button()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.btnClear = New System.Windows.Forms.Button()
        Me.btnPrint = New System.Windows.Forms.Button()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmbVariables
        '
        Me.cmbVariables.Location = New System.Drawing.Point(72, 8)
        Me.cmbVariables.Name = "cmbVariables"
        Me.cmbVariables.Size = New System.Drawing.Size(112, 21)
        Me.cmbVariables.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(64, 21)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Variable: "
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rbUseZ)
        Me.GroupBox1.Controls.Add(Me.rbUset)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(8, 40)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(120, 72)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Test Type:"
        '
        'rbUseZ
        '
        Me.rbUseZ.Location = New System.Drawing.Point(16, 40)
        Me.rbUseZ.Name = "rbUseZ"
        Me.rbUseZ.Size = New System.Drawing.Size(64, 16)
        Me.rbUseZ.TabIndex = 1
        Me.rbUseZ.Text = "Use &Z"
        '
        'rbUset
        '
        Me.rbUset.Location = New System.Drawing.Point(16, 16)
        Me.rbUset.Name = "rbUset"
        Me.rbUset.Size = New System.Drawing.Size(72, 16)
        Me.rbUset.TabIndex = 0
        Me.rbUset.Text = "Use &t"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.rbSDKnown)
        Me.GroupBox2.Controls.Add(Me.rbSDUnknown)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(136, 40)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(136, 72)
        Me.GroupBox2.TabIndex = 5
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Std. Dev:"
        '
        'rbSDKnown
        '
        Me.rbSDKnown.Location = New System.Drawing.Point(16, 40)
        Me.rbSDKnown.Name = "rbSDKnown"
        Me.rbSDKnown.Size = New System.Drawing.Size(104, 16)
        Me.rbSDKnown.TabIndex = 1
        Me.rbSDKnown.Text = "S.D. &Known"
        '
        'rbSDUnknown
        '
        Me.rbSDUnknown.Location = New System.Drawing.Point(16, 16)
        Me.rbSDUnknown.Name = "rbSDUnknown"
        Me.rbSDUnknown.Size = New System.Drawing.Size(112, 16)
        Me.rbSDUnknown.TabIndex = 0
        Me.rbSDUnknown.Text = "S.D. &Unknown"
        '
        'Label2
        '
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(272, 45)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(127, 20)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Hypothesize Value:  "
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(272, 69)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(127, 20)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "Standard Deviation:  "
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtHypotValue
        '
        Me.txtHypotValue.Location = New System.Drawing.Point(398, 44)
        Me.txtHypotValue.Name = "txtHypotValue"
        Me.txtHypotValue.Size = New System.Drawing.Size(96, 20)
        Me.txtHypotValue.TabIndex = 8
        '
        'txtSD
        '
        Me.txtSD.Location = New System.Drawing.Point(398, 69)
        Me.txtSD.Name = "txtSD"
        Me.txtSD.Size = New System.Drawing.Size(96, 20)
        Me.txtSD.TabIndex = 9
        '
        'Label4
        '
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(8, 120)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(179, 20)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "Sample"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(184, 120)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(169, 20)
        Me.Label5.TabIndex = 11
        Me.Label5.Text = "Probability"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(359, 120)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(166, 20)
        Me.Label6.TabIndex = 12
        Me.Label6.Text = "Confidence Interval (.95)"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(8, 144)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(80, 20)
        Me.Label7.TabIndex = 13
        Me.Label7.Text = "Mean:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(8, 165)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(80, 20)
        Me.Label8.TabIndex = 14
        Me.Label8.Text = "Std. Dev.:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(8, 186)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(80, 20)
        Me.Label9.TabIndex = 15
        Me.Label9.Text = "Std. Err:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(8, 207)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(80, 20)
        Me.Label10.TabIndex = 16
        Me.Label10.Text = "Variance: "
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtSampleMean
        '
        Me.txtSampleMean.Location = New System.Drawing.Point(88, 144)
        Me.txtSampleMean.Name = "txtSampleMean"
        Me.txtSampleMean.Size = New System.Drawing.Size(96, 20)
        Me.txtSampleMean.TabIndex = 10
        '
        'txtSampleSD
        '
        Me.txtSampleSD.Location = New System.Drawing.Point(88, 165)
        Me.txtSampleSD.Name = "txtSampleSD"
        Me.txtSampleSD.Size = New System.Drawing.Size(96, 20)
        Me.txtSampleSD.TabIndex = 18
        '
        'txtSampleSE
        '
        Me.txtSampleSE.Location = New System.Drawing.Point(88, 186)
        Me.txtSampleSE.Name = "txtSampleSE"
        Me.txtSampleSE.Size = New System.Drawing.Size(96, 20)
        Me.txtSampleSE.TabIndex = 19
        '
        'txtSampleVar
        '
        Me.txtSampleVar.Location = New System.Drawing.Point(88, 207)
        Me.txtSampleVar.Name = "txtSampleVar"
        Me.txtSampleVar.Size = New System.Drawing.Size(96, 20)
        Me.txtSampleVar.TabIndex = 20
        '
        'txtProb2
        '
        Me.txtProb2.Location = New System.Drawing.Point(265, 207)
        Me.txtProb2.Name = "txtProb2"
        Me.txtProb2.Size = New System.Drawing.Size(88, 20)
        Me.txtProb2.TabIndex = 24
        '
        'txtProb1
        '
        Me.txtProb1.Location = New System.Drawing.Point(265, 186)
        Me.txtProb1.Name = "txtProb1"
        Me.txtProb1.Size = New System.Drawing.Size(88, 20)
        Me.txtProb1.TabIndex = 23
        '
        'Label11
        '
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(184, 208)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(80, 20)
        Me.Label11.TabIndex = 22
        Me.Label11.Text = "2-tail: "
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(184, 188)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(80, 20)
        Me.Label12.TabIndex = 21
        Me.Label12.Text = "1-tail: "
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtDOF
        '
        Me.txtDOF.Location = New System.Drawing.Point(265, 165)
        Me.txtDOF.Name = "txtDOF"
        Me.txtDOF.Size = New System.Drawing.Size(88, 20)
        Me.txtDOF.TabIndex = 11
        '
        'lblDOF
        '
        Me.lblDOF.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDOF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDOF.Location = New System.Drawing.Point(184, 167)
        Me.lblDOF.Name = "lblDOF"
        Me.lblDOF.Size = New System.Drawing.Size(80, 20)
        Me.lblDOF.TabIndex = 25
        Me.lblDOF.Text = "DOF:  "
        Me.lblDOF.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtLowerLimit
        '
        Me.txtLowerLimit.Location = New System.Drawing.Point(437, 143)
        Me.txtLowerLimit.Name = "txtLowerLimit"
        Me.txtLowerLimit.Size = New System.Drawing.Size(88, 20)
        Me.txtLowerLimit.TabIndex = 28
        '
        'Label14
        '
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(359, 144)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(81, 20)
        Me.Label14.TabIndex = 27
        Me.Label14.Text = "Lower Limit:  "
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtUpperLimit
        '
        Me.txtUpperLimit.Location = New System.Drawing.Point(437, 164)
        Me.txtUpperLimit.Name = "txtUpperLimit"
        Me.txtUpperLimit.Size = New System.Drawing.Size(88, 20)
        Me.txtUpperLimit.TabIndex = 30
        '
        'Label15
        '
        Me.Label15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(359, 165)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(81, 20)
        Me.Label15.TabIndex = 29
        Me.Label15.Text = "Upper Limit:  "
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtStudentT
        '
        Me.txtStudentT.Location = New System.Drawing.Point(265, 144)
        Me.txtStudentT.Name = "txtStudentT"
        Me.txtStudentT.Size = New System.Drawing.Size(88, 20)
        Me.txtStudentT.TabIndex = 32
        '
        'lblDist
        '
        Me.lblDist.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDist.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDist.Location = New System.Drawing.Point(184, 144)
        Me.lblDist.Name = "lblDist"
        Me.lblDist.Size = New System.Drawing.Size(80, 20)
        Me.lblDist.TabIndex = 31
        Me.lblDist.Text = "Student's t:"
        Me.lblDist.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnCalc
        '
        Me.btnCalc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCalc.Location = New System.Drawing.Point(508, 6)
        Me.btnCalc.Name = "btnCalc"
        Me.btnCalc.Size = New System.Drawing.Size(104, 24)
        Me.btnCalc.TabIndex = 12
        Me.btnCalc.Text = "&Calculate"
        '
        'btnExit
        '
        Me.btnExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExit.Location = New System.Drawing.Point(508, 217)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(104, 24)
        Me.btnExit.TabIndex = 14
        Me.btnExit.Text = "&Close"
        '
        'btnClear
        '
        Me.btnClear.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClear.Location = New System.Drawing.Point(510, 40)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(104, 24)
        Me.btnClear.TabIndex = 13
        Me.btnClear.Text = "C&lear"
        '
        'btnPrint
        '
        Me.btnPrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrint.Location = New System.Drawing.Point(512, 80)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(104, 24)
        Me.btnPrint.TabIndex = 33
        Me.btnPrint.Text = "&Print"
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'frmHypotValue
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(626, 253)
        Me.Controls.Add(Me.btnPrint)
        Me.Controls.Add(Me.btnClear)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnCalc)
        Me.Controls.Add(Me.txtStudentT)
        Me.Controls.Add(Me.lblDist)
        Me.Controls.Add(Me.txtUpperLimit)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.txtLowerLimit)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.txtDOF)
        Me.Controls.Add(Me.lblDOF)
        Me.Controls.Add(Me.txtProb2)
        Me.Controls.Add(Me.txtProb1)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.txtSampleVar)
        Me.Controls.Add(Me.txtSampleSE)
        Me.Controls.Add(Me.txtSampleSD)
        Me.Controls.Add(Me.txtSampleMean)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtSD)
        Me.Controls.Add(Me.txtHypotValue)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.cmbVariables)
        Me.Controls.Add(Me.Label1)
        Me.Name = "frmHypotValue"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Hypothesized Value"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region 
End Class
