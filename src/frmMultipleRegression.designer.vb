Partial Class frmMultipleRegression
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents btnUnselecteAll As System.Windows.Forms.Button
    Friend WithEvents btnSelectAll As System.Windows.Forms.Button
    Friend WithEvents btnUnselectOne As System.Windows.Forms.Button
    Friend WithEvents btnSelectOne As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lstSelected As System.Windows.Forms.ListBox
    Friend WithEvents lstAvailable As System.Windows.Forms.ListBox
    Friend WithEvents btnControlSelect As System.Windows.Forms.Button
    Friend WithEvents btnControlUnselect As System.Windows.Forms.Button
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents btnClear As System.Windows.Forms.Button
    Friend WithEvents btnCalc As System.Windows.Forms.Button
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtIntercept As System.Windows.Forms.TextBox
    Friend WithEvents txtF As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtSE As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtSEDOF As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtDW As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtProporReduced As System.Windows.Forms.TextBox
    Friend WithEvents txtDOF As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtR2DOF As System.Windows.Forms.TextBox
    Friend WithEvents txtR2 As System.Windows.Forms.TextBox
    Friend WithEvents txtTotalDOF As System.Windows.Forms.TextBox
    Friend WithEvents txtErrorDOF As System.Windows.Forms.TextBox
    Friend WithEvents txtTreatmentDOF As System.Windows.Forms.TextBox
    Friend WithEvents txtProb As System.Windows.Forms.TextBox
    Friend WithEvents txtErrorMS As System.Windows.Forms.TextBox
    Friend WithEvents txtAnovaF As System.Windows.Forms.TextBox
    Friend WithEvents txtTreatmentMS As System.Windows.Forms.TextBox
    Friend WithEvents txtTotalSS As System.Windows.Forms.TextBox
    Friend WithEvents txtErrorSS As System.Windows.Forms.TextBox
    Friend WithEvents txtTreatmentSS As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents DGCorr As System.Windows.Forms.DataGrid
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents txtResult As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents txtMeansSD As System.Windows.Forms.TextBox
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents Pesgo1 As Gigasoft.ProEssentials.Pesgo
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents lstResiduals As System.Windows.Forms.ListBox
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents txtDependentVariable As System.Windows.Forms.TextBox

    'NOTE: The following procedure is required by the Windows Form Designer 
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.btnUnselecteAll = New System.Windows.Forms.Button
        Me.btnSelectAll = New System.Windows.Forms.Button
        Me.btnUnselectOne = New System.Windows.Forms.Button
        Me.btnSelectOne = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.lstSelected = New System.Windows.Forms.ListBox
        Me.lstAvailable = New System.Windows.Forms.ListBox
        Me.btnControlSelect = New System.Windows.Forms.Button
        Me.btnControlUnselect = New System.Windows.Forms.Button
        Me.txtDependentVariable = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.btnExit = New System.Windows.Forms.Button
        Me.btnClear = New System.Windows.Forms.Button
        Me.btnCalc = New System.Windows.Forms.Button
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.txtResult = New System.Windows.Forms.TextBox
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.txtTotalDOF = New System.Windows.Forms.TextBox
        Me.txtErrorDOF = New System.Windows.Forms.TextBox
        Me.txtTreatmentDOF = New System.Windows.Forms.TextBox
        Me.txtProb = New System.Windows.Forms.TextBox
        Me.txtErrorMS = New System.Windows.Forms.TextBox
        Me.txtAnovaF = New System.Windows.Forms.TextBox
        Me.txtTreatmentMS = New System.Windows.Forms.TextBox
        Me.txtTotalSS = New System.Windows.Forms.TextBox
        Me.txtErrorSS = New System.Windows.Forms.TextBox
        Me.txtTreatmentSS = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.DGCorr = New System.Windows.Forms.DataGrid
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.txtMeansSD = New System.Windows.Forms.TextBox
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.lstResiduals = New System.Windows.Forms.ListBox
        Me.Pesgo1 = New Gigasoft.ProEssentials.Pesgo
        Me.txtIntercept = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.txtF = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtSE = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtSEDOF = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtDW = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtProporReduced = New System.Windows.Forms.TextBox
        Me.txtDOF = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtR2DOF = New System.Windows.Forms.TextBox
        Me.txtR2 = New System.Windows.Forms.TextBox
        Me.btnPrint = New System.Windows.Forms.Button
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        CType(Me.DGCorr, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage4.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnUnselecteAll
        '
        Me.btnUnselecteAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUnselecteAll.Location = New System.Drawing.Point(162, 80)
        Me.btnUnselecteAll.Name = "btnUnselecteAll"
        Me.btnUnselecteAll.Size = New System.Drawing.Size(104, 30)
        Me.btnUnselecteAll.TabIndex = 38
        Me.btnUnselecteAll.Text = "< &Remove All"
        '
        'btnSelectAll
        '
        Me.btnSelectAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSelectAll.Location = New System.Drawing.Point(160, 44)
        Me.btnSelectAll.Name = "btnSelectAll"
        Me.btnSelectAll.Size = New System.Drawing.Size(104, 32)
        Me.btnSelectAll.TabIndex = 37
        Me.btnSelectAll.Text = "&Add All >"
        '
        'btnUnselectOne
        '
        Me.btnUnselectOne.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUnselectOne.Location = New System.Drawing.Point(160, 116)
        Me.btnUnselectOne.Name = "btnUnselectOne"
        Me.btnUnselectOne.Size = New System.Drawing.Size(104, 29)
        Me.btnUnselectOne.TabIndex = 36
        Me.btnUnselectOne.Text = "<"
        Me.btnUnselectOne.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'btnSelectOne
        '
        Me.btnSelectOne.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSelectOne.Location = New System.Drawing.Point(160, 8)
        Me.btnSelectOne.Name = "btnSelectOne"
        Me.btnSelectOne.Size = New System.Drawing.Size(104, 30)
        Me.btnSelectOne.TabIndex = 35
        Me.btnSelectOne.Text = ">"
        '
        'Label1
        '
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(144, 16)
        Me.Label1.TabIndex = 34
        Me.Label1.Text = "Available Variables"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lstSelected
        '
        Me.lstSelected.Location = New System.Drawing.Point(272, 24)
        Me.lstSelected.Name = "lstSelected"
        Me.lstSelected.Size = New System.Drawing.Size(144, 121)
        Me.lstSelected.TabIndex = 33
        '
        'lstAvailable
        '
        Me.lstAvailable.Location = New System.Drawing.Point(8, 24)
        Me.lstAvailable.Name = "lstAvailable"
        Me.lstAvailable.Size = New System.Drawing.Size(144, 160)
        Me.lstAvailable.TabIndex = 32
        '
        'btnControlSelect
        '
        Me.btnControlSelect.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnControlSelect.Location = New System.Drawing.Point(220, 153)
        Me.btnControlSelect.Name = "btnControlSelect"
        Me.btnControlSelect.Size = New System.Drawing.Size(32, 33)
        Me.btnControlSelect.TabIndex = 44
        Me.btnControlSelect.Text = ">"
        '
        'btnControlUnselect
        '
        Me.btnControlUnselect.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnControlUnselect.Location = New System.Drawing.Point(170, 153)
        Me.btnControlUnselect.Name = "btnControlUnselect"
        Me.btnControlUnselect.Size = New System.Drawing.Size(32, 34)
        Me.btnControlUnselect.TabIndex = 43
        Me.btnControlUnselect.Text = "<"
        '
        'txtDependentVariable
        '
        Me.txtDependentVariable.Location = New System.Drawing.Point(272, 166)
        Me.txtDependentVariable.Name = "txtDependentVariable"
        Me.txtDependentVariable.Size = New System.Drawing.Size(144, 20)
        Me.txtDependentVariable.TabIndex = 42
        '
        'Label16
        '
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(272, 150)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(144, 16)
        Me.Label16.TabIndex = 41
        Me.Label16.Text = "Dependent Variable"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(272, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(144, 16)
        Me.Label2.TabIndex = 40
        Me.Label2.Text = "Independent Variables"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnExit
        '
        Me.btnExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExit.Location = New System.Drawing.Point(712, 226)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(127, 29)
        Me.btnExit.TabIndex = 47
        Me.btnExit.Text = "&Close"
        '
        'btnClear
        '
        Me.btnClear.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClear.Location = New System.Drawing.Point(708, 52)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(127, 29)
        Me.btnClear.TabIndex = 46
        Me.btnClear.Text = "Clea&r"
        '
        'btnCalc
        '
        Me.btnCalc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCalc.Location = New System.Drawing.Point(708, 4)
        Me.btnCalc.Name = "btnCalc"
        Me.btnCalc.Size = New System.Drawing.Size(127, 29)
        Me.btnCalc.TabIndex = 45
        Me.btnCalc.Text = "Ca&lculate"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(8, 266)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(831, 349)
        Me.TabControl1.TabIndex = 48
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.txtResult)
        Me.TabPage1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(823, 323)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Coefficients"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'txtResult
        '
        Me.txtResult.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtResult.Location = New System.Drawing.Point(0, 0)
        Me.txtResult.Multiline = True
        Me.txtResult.Name = "txtResult"
        Me.txtResult.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtResult.Size = New System.Drawing.Size(808, 293)
        Me.txtResult.TabIndex = 0
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.txtTotalDOF)
        Me.TabPage2.Controls.Add(Me.txtErrorDOF)
        Me.TabPage2.Controls.Add(Me.txtTreatmentDOF)
        Me.TabPage2.Controls.Add(Me.txtProb)
        Me.TabPage2.Controls.Add(Me.txtErrorMS)
        Me.TabPage2.Controls.Add(Me.txtAnovaF)
        Me.TabPage2.Controls.Add(Me.txtTreatmentMS)
        Me.TabPage2.Controls.Add(Me.txtTotalSS)
        Me.TabPage2.Controls.Add(Me.txtErrorSS)
        Me.TabPage2.Controls.Add(Me.txtTreatmentSS)
        Me.TabPage2.Controls.Add(Me.Label12)
        Me.TabPage2.Controls.Add(Me.Label13)
        Me.TabPage2.Controls.Add(Me.Label14)
        Me.TabPage2.Controls.Add(Me.Label15)
        Me.TabPage2.Controls.Add(Me.Label17)
        Me.TabPage2.Controls.Add(Me.Label18)
        Me.TabPage2.Controls.Add(Me.Label19)
        Me.TabPage2.Controls.Add(Me.Label20)
        Me.TabPage2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(823, 323)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Anova Table"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'txtTotalDOF
        '
        Me.txtTotalDOF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotalDOF.Location = New System.Drawing.Point(230, 97)
        Me.txtTotalDOF.Name = "txtTotalDOF"
        Me.txtTotalDOF.Size = New System.Drawing.Size(72, 20)
        Me.txtTotalDOF.TabIndex = 41
        Me.txtTotalDOF.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtErrorDOF
        '
        Me.txtErrorDOF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtErrorDOF.Location = New System.Drawing.Point(230, 71)
        Me.txtErrorDOF.Name = "txtErrorDOF"
        Me.txtErrorDOF.Size = New System.Drawing.Size(72, 20)
        Me.txtErrorDOF.TabIndex = 40
        Me.txtErrorDOF.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTreatmentDOF
        '
        Me.txtTreatmentDOF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTreatmentDOF.Location = New System.Drawing.Point(230, 48)
        Me.txtTreatmentDOF.Name = "txtTreatmentDOF"
        Me.txtTreatmentDOF.Size = New System.Drawing.Size(72, 20)
        Me.txtTreatmentDOF.TabIndex = 39
        Me.txtTreatmentDOF.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtProb
        '
        Me.txtProb.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProb.Location = New System.Drawing.Point(512, 48)
        Me.txtProb.Name = "txtProb"
        Me.txtProb.Size = New System.Drawing.Size(88, 20)
        Me.txtProb.TabIndex = 38
        Me.txtProb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtErrorMS
        '
        Me.txtErrorMS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtErrorMS.Location = New System.Drawing.Point(308, 72)
        Me.txtErrorMS.Name = "txtErrorMS"
        Me.txtErrorMS.Size = New System.Drawing.Size(96, 20)
        Me.txtErrorMS.TabIndex = 37
        Me.txtErrorMS.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtAnovaF
        '
        Me.txtAnovaF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAnovaF.Location = New System.Drawing.Point(410, 49)
        Me.txtAnovaF.Name = "txtAnovaF"
        Me.txtAnovaF.Size = New System.Drawing.Size(96, 20)
        Me.txtAnovaF.TabIndex = 36
        Me.txtAnovaF.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTreatmentMS
        '
        Me.txtTreatmentMS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTreatmentMS.Location = New System.Drawing.Point(308, 48)
        Me.txtTreatmentMS.Name = "txtTreatmentMS"
        Me.txtTreatmentMS.Size = New System.Drawing.Size(96, 20)
        Me.txtTreatmentMS.TabIndex = 35
        Me.txtTreatmentMS.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTotalSS
        '
        Me.txtTotalSS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotalSS.Location = New System.Drawing.Point(120, 96)
        Me.txtTotalSS.Name = "txtTotalSS"
        Me.txtTotalSS.Size = New System.Drawing.Size(104, 20)
        Me.txtTotalSS.TabIndex = 34
        Me.txtTotalSS.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtErrorSS
        '
        Me.txtErrorSS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtErrorSS.Location = New System.Drawing.Point(120, 72)
        Me.txtErrorSS.Name = "txtErrorSS"
        Me.txtErrorSS.Size = New System.Drawing.Size(104, 20)
        Me.txtErrorSS.TabIndex = 33
        Me.txtErrorSS.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTreatmentSS
        '
        Me.txtTreatmentSS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTreatmentSS.Location = New System.Drawing.Point(120, 48)
        Me.txtTreatmentSS.Name = "txtTreatmentSS"
        Me.txtTreatmentSS.Size = New System.Drawing.Size(104, 20)
        Me.txtTreatmentSS.TabIndex = 32
        Me.txtTreatmentSS.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label12
        '
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(512, 29)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(88, 16)
        Me.Label12.TabIndex = 31
        Me.Label12.Text = "Probability"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label13
        '
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(410, 29)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(96, 16)
        Me.Label13.TabIndex = 30
        Me.Label13.Text = "F Ratio"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label14
        '
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(308, 29)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(96, 16)
        Me.Label14.TabIndex = 29
        Me.Label14.Text = "Mean Squares"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label15
        '
        Me.Label15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(230, 29)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(72, 16)
        Me.Label15.TabIndex = 28
        Me.Label15.Text = "DOF  "
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label17
        '
        Me.Label17.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(120, 29)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(104, 16)
        Me.Label17.TabIndex = 27
        Me.Label17.Text = "Sums of Squares"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label18
        '
        Me.Label18.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(16, 96)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(104, 20)
        Me.Label18.TabIndex = 26
        Me.Label18.Text = "Total:  "
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label19
        '
        Me.Label19.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(16, 72)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(104, 20)
        Me.Label19.TabIndex = 25
        Me.Label19.Text = "Residual:  "
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label20
        '
        Me.Label20.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(16, 48)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(104, 20)
        Me.Label20.TabIndex = 24
        Me.Label20.Text = "Regression:  "
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.DGCorr)
        Me.TabPage3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(823, 323)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Correlation Matrix"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'DGCorr
        '
        Me.DGCorr.AlternatingBackColor = System.Drawing.Color.Lavender
        Me.DGCorr.CaptionText = "Correlation Matrix"
        Me.DGCorr.DataMember = ""
        Me.DGCorr.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.DGCorr.Location = New System.Drawing.Point(3, 8)
        Me.DGCorr.Name = "DGCorr"
        Me.DGCorr.PreferredColumnWidth = 90
        Me.DGCorr.Size = New System.Drawing.Size(806, 311)
        Me.DGCorr.TabIndex = 1
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.Label24)
        Me.TabPage4.Controls.Add(Me.Label23)
        Me.TabPage4.Controls.Add(Me.Label22)
        Me.TabPage4.Controls.Add(Me.Label21)
        Me.TabPage4.Controls.Add(Me.txtMeansSD)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(823, 323)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Means and Std. Dev."
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(78, 296)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(139, 13)
        Me.Label24.TabIndex = 4
        Me.Label24.Text = "* = Dependent Variable"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(463, 11)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(116, 13)
        Me.Label23.TabIndex = 3
        Me.Label23.Text = "Standard Deviation"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(310, 11)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(38, 13)
        Me.Label22.TabIndex = 2
        Me.Label22.Text = "Mean"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(95, 11)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(89, 13)
        Me.Label21.TabIndex = 1
        Me.Label21.Text = "Variable Name"
        '
        'txtMeansSD
        '
        Me.txtMeansSD.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMeansSD.Location = New System.Drawing.Point(81, 27)
        Me.txtMeansSD.Multiline = True
        Me.txtMeansSD.Name = "txtMeansSD"
        Me.txtMeansSD.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtMeansSD.Size = New System.Drawing.Size(521, 266)
        Me.txtMeansSD.TabIndex = 0
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.Label28)
        Me.TabPage5.Controls.Add(Me.Label27)
        Me.TabPage5.Controls.Add(Me.Label26)
        Me.TabPage5.Controls.Add(Me.Label25)
        Me.TabPage5.Controls.Add(Me.lstResiduals)
        Me.TabPage5.Controls.Add(Me.Pesgo1)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(823, 323)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Residuals"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(309, 9)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(56, 13)
        Me.Label28.TabIndex = 6
        Me.Label28.Text = "Residual"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(97, 9)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(43, 13)
        Me.Label27.TabIndex = 5
        Me.Label27.Text = "Actual"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(191, 9)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(61, 13)
        Me.Label26.TabIndex = 4
        Me.Label26.Text = "Predicted"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(3, 12)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(35, 13)
        Me.Label25.TabIndex = 3
        Me.Label25.Text = "Case"
        '
        'lstResiduals
        '
        Me.lstResiduals.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstResiduals.FormattingEnabled = True
        Me.lstResiduals.ItemHeight = 14
        Me.lstResiduals.Location = New System.Drawing.Point(4, 28)
        Me.lstResiduals.Name = "lstResiduals"
        Me.lstResiduals.ScrollAlwaysVisible = True
        Me.lstResiduals.Size = New System.Drawing.Size(388, 284)
        Me.lstResiduals.TabIndex = 2
        '
        'Pesgo1
        '
        Me.Pesgo1.Location = New System.Drawing.Point(410, 3)
        Me.Pesgo1.Name = "Pesgo1"
        Me.Pesgo1.Size = New System.Drawing.Size(405, 309)
        Me.Pesgo1.TabIndex = 1
        Me.Pesgo1.Text = "Pesgo1"
        '
        'txtIntercept
        '
        Me.txtIntercept.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIntercept.Location = New System.Drawing.Point(136, 192)
        Me.txtIntercept.Name = "txtIntercept"
        Me.txtIntercept.Size = New System.Drawing.Size(96, 20)
        Me.txtIntercept.TabIndex = 50
        Me.txtIntercept.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label11
        '
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(8, 192)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(128, 20)
        Me.Label11.TabIndex = 49
        Me.Label11.Text = "Intercept:  "
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtF
        '
        Me.txtF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtF.Location = New System.Drawing.Point(136, 214)
        Me.txtF.Name = "txtF"
        Me.txtF.Size = New System.Drawing.Size(96, 20)
        Me.txtF.TabIndex = 52
        Me.txtF.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(8, 213)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(128, 20)
        Me.Label3.TabIndex = 51
        Me.Label3.Text = "F Value:  "
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtSE
        '
        Me.txtSE.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSE.Location = New System.Drawing.Point(360, 192)
        Me.txtSE.Name = "txtSE"
        Me.txtSE.Size = New System.Drawing.Size(96, 20)
        Me.txtSE.TabIndex = 54
        Me.txtSE.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label4
        '
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(232, 192)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(128, 20)
        Me.Label4.TabIndex = 53
        Me.Label4.Text = "Standard Error:  "
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtSEDOF
        '
        Me.txtSEDOF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSEDOF.Location = New System.Drawing.Point(360, 214)
        Me.txtSEDOF.Name = "txtSEDOF"
        Me.txtSEDOF.Size = New System.Drawing.Size(96, 20)
        Me.txtSEDOF.TabIndex = 56
        Me.txtSEDOF.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label5
        '
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(232, 214)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(128, 20)
        Me.Label5.TabIndex = 55
        Me.Label5.Text = "Std Error (DOF):  "
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtDW
        '
        Me.txtDW.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDW.Location = New System.Drawing.Point(136, 235)
        Me.txtDW.Name = "txtDW"
        Me.txtDW.Size = New System.Drawing.Size(96, 20)
        Me.txtDW.TabIndex = 58
        Me.txtDW.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label6
        '
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(8, 234)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(128, 20)
        Me.Label6.TabIndex = 57
        Me.Label6.Text = "Durbin-Watson:  "
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(232, 235)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(128, 20)
        Me.Label7.TabIndex = 59
        Me.Label7.Text = "Proportion reduced:  "
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtProporReduced
        '
        Me.txtProporReduced.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProporReduced.Location = New System.Drawing.Point(360, 235)
        Me.txtProporReduced.Name = "txtProporReduced"
        Me.txtProporReduced.Size = New System.Drawing.Size(96, 20)
        Me.txtProporReduced.TabIndex = 60
        Me.txtProporReduced.Text = "0"
        Me.txtProporReduced.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDOF
        '
        Me.txtDOF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDOF.Location = New System.Drawing.Point(536, 192)
        Me.txtDOF.Name = "txtDOF"
        Me.txtDOF.Size = New System.Drawing.Size(96, 20)
        Me.txtDOF.TabIndex = 62
        Me.txtDOF.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label8
        '
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(456, 192)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(80, 20)
        Me.Label8.TabIndex = 61
        Me.Label8.Text = "DOF:  "
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(456, 235)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(80, 20)
        Me.Label9.TabIndex = 63
        Me.Label9.Text = "R^2 (DOF):  "
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(456, 214)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(80, 20)
        Me.Label10.TabIndex = 64
        Me.Label10.Text = "R^2:  "
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtR2DOF
        '
        Me.txtR2DOF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtR2DOF.Location = New System.Drawing.Point(536, 235)
        Me.txtR2DOF.Name = "txtR2DOF"
        Me.txtR2DOF.Size = New System.Drawing.Size(96, 20)
        Me.txtR2DOF.TabIndex = 65
        Me.txtR2DOF.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtR2
        '
        Me.txtR2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtR2.Location = New System.Drawing.Point(536, 214)
        Me.txtR2.Name = "txtR2"
        Me.txtR2.Size = New System.Drawing.Size(96, 20)
        Me.txtR2.TabIndex = 66
        Me.txtR2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnPrint
        '
        Me.btnPrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrint.Location = New System.Drawing.Point(708, 103)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(127, 29)
        Me.btnPrint.TabIndex = 74
        Me.btnPrint.Text = "&Print"
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'frmMultipleRegression
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(851, 616)
        Me.Controls.Add(Me.btnPrint)
        Me.Controls.Add(Me.txtR2)
        Me.Controls.Add(Me.txtR2DOF)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.txtDOF)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.txtProporReduced)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txtDW)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txtSEDOF)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtSE)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtF)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtIntercept)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnClear)
        Me.Controls.Add(Me.btnCalc)
        Me.Controls.Add(Me.btnControlSelect)
        Me.Controls.Add(Me.btnControlUnselect)
        Me.Controls.Add(Me.txtDependentVariable)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.btnUnselecteAll)
        Me.Controls.Add(Me.btnSelectAll)
        Me.Controls.Add(Me.btnUnselectOne)
        Me.Controls.Add(Me.btnSelectOne)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lstSelected)
        Me.Controls.Add(Me.lstAvailable)
        Me.Location = New System.Drawing.Point(50, 50)
        Me.Name = "frmMultipleRegression"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Regression Analysis"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        CType(Me.DGCorr, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
