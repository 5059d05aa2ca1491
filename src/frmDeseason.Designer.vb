<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDeseason
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.cmbVariables = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.lblVariable = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.lstResults = New System.Windows.Forms.ListBox
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblVar = New System.Windows.Forms.Label
        Me.lstGraph = New System.Windows.Forms.ListBox
        Me.Pesgo1 = New Gigasoft.ProEssentials.Pesgo
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.rbManual = New System.Windows.Forms.RadioButton
        Me.rbFile = New System.Windows.Forms.RadioButton
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.rbAnnual = New System.Windows.Forms.RadioButton
        Me.rbQuarter = New System.Windows.Forms.RadioButton
        Me.lblPeriod = New System.Windows.Forms.Label
        Me.txtPeriod = New System.Windows.Forms.TextBox
        Me.txt1 = New System.Windows.Forms.TextBox
        Me.lbl1 = New System.Windows.Forms.Label
        Me.lbl2 = New System.Windows.Forms.Label
        Me.txt2 = New System.Windows.Forms.TextBox
        Me.lbl3 = New System.Windows.Forms.Label
        Me.txt3 = New System.Windows.Forms.TextBox
        Me.lbl4 = New System.Windows.Forms.Label
        Me.txt4 = New System.Windows.Forms.TextBox
        Me.lbl8 = New System.Windows.Forms.Label
        Me.txt8 = New System.Windows.Forms.TextBox
        Me.lbl7 = New System.Windows.Forms.Label
        Me.txt7 = New System.Windows.Forms.TextBox
        Me.lbl6 = New System.Windows.Forms.Label
        Me.txt6 = New System.Windows.Forms.TextBox
        Me.lbl5 = New System.Windows.Forms.Label
        Me.txt5 = New System.Windows.Forms.TextBox
        Me.lbl12 = New System.Windows.Forms.Label
        Me.txt12 = New System.Windows.Forms.TextBox
        Me.lbl11 = New System.Windows.Forms.Label
        Me.txt11 = New System.Windows.Forms.TextBox
        Me.lbl10 = New System.Windows.Forms.Label
        Me.txt10 = New System.Windows.Forms.TextBox
        Me.lbl9 = New System.Windows.Forms.Label
        Me.txt9 = New System.Windows.Forms.TextBox
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.btnCalc = New System.Windows.Forms.Button
        Me.btnPrint = New System.Windows.Forms.Button
        Me.btnClose = New System.Windows.Forms.Button
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.lblIndexFileName = New System.Windows.Forms.Label
        Me.txtIndexesFile = New System.Windows.Forms.TextBox
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmbVariables
        '
        Me.cmbVariables.FormattingEnabled = True
        Me.cmbVariables.Location = New System.Drawing.Point(73, 12)
        Me.cmbVariables.Name = "cmbVariables"
        Me.cmbVariables.Size = New System.Drawing.Size(124, 21)
        Me.cmbVariables.TabIndex = 13
        '
        'Label4
        '
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label4.Location = New System.Drawing.Point(9, 12)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(61, 21)
        Me.Label4.TabIndex = 12
        Me.Label4.Text = "Variable} "
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(9, 194)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(717, 334)
        Me.TabControl1.TabIndex = 14
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.lblVariable)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.lstResults)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(709, 308)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Data"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label7.Location = New System.Drawing.Point(497, 19)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(113, 21)
        Me.Label7.TabIndex = 20
        Me.Label7.Text = "Adjusted"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label6.Location = New System.Drawing.Point(384, 19)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(107, 21)
        Me.Label6.TabIndex = 19
        Me.Label6.Text = "Index"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label5.Location = New System.Drawing.Point(274, 19)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(104, 21)
        Me.Label5.TabIndex = 18
        Me.Label5.Text = "Raw to M.A."
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3.Location = New System.Drawing.Point(158, 19)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(110, 21)
        Me.Label3.TabIndex = 18
        Me.Label3.Text = "Moving Average"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblVariable
        '
        Me.lblVariable.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblVariable.Location = New System.Drawing.Point(60, 19)
        Me.lblVariable.Name = "lblVariable"
        Me.lblVariable.Size = New System.Drawing.Size(95, 21)
        Me.lblVariable.TabIndex = 18
        Me.lblVariable.Text = "Variable"
        Me.lblVariable.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label2.Location = New System.Drawing.Point(6, 19)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(51, 21)
        Me.Label2.TabIndex = 18
        Me.Label2.Text = "Case"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lstResults
        '
        Me.lstResults.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstResults.FormattingEnabled = True
        Me.lstResults.ItemHeight = 15
        Me.lstResults.Location = New System.Drawing.Point(6, 43)
        Me.lstResults.Name = "lstResults"
        Me.lstResults.ScrollAlwaysVisible = True
        Me.lstResults.Size = New System.Drawing.Size(625, 259)
        Me.lstResults.TabIndex = 0
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Label9)
        Me.TabPage2.Controls.Add(Me.Label1)
        Me.TabPage2.Controls.Add(Me.lblVar)
        Me.TabPage2.Controls.Add(Me.lstGraph)
        Me.TabPage2.Controls.Add(Me.Pesgo1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(709, 308)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Graph"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label9.Location = New System.Drawing.Point(174, 14)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(105, 20)
        Me.Label9.TabIndex = 21
        Me.Label9.Text = "Indexed"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.Location = New System.Drawing.Point(9, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(48, 20)
        Me.Label1.TabIndex = 20
        Me.Label1.Text = "Case"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblVar
        '
        Me.lblVar.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblVar.Location = New System.Drawing.Point(63, 15)
        Me.lblVar.Name = "lblVar"
        Me.lblVar.Size = New System.Drawing.Size(105, 19)
        Me.lblVar.TabIndex = 19
        Me.lblVar.Text = "Variable"
        Me.lblVar.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lstGraph
        '
        Me.lstGraph.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstGraph.FormattingEnabled = True
        Me.lstGraph.ItemHeight = 15
        Me.lstGraph.Location = New System.Drawing.Point(9, 38)
        Me.lstGraph.Name = "lstGraph"
        Me.lstGraph.ScrollAlwaysVisible = True
        Me.lstGraph.Size = New System.Drawing.Size(287, 259)
        Me.lstGraph.TabIndex = 5
        '
        'Pesgo1
        '
        Me.Pesgo1.Location = New System.Drawing.Point(302, 6)
        Me.Pesgo1.Name = "Pesgo1"
        Me.Pesgo1.Size = New System.Drawing.Size(401, 296)
        Me.Pesgo1.TabIndex = 4
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.rbManual)
        Me.GroupBox2.Controls.Add(Me.rbFile)
        Me.GroupBox2.Location = New System.Drawing.Point(9, 40)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(188, 45)
        Me.GroupBox2.TabIndex = 16
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Input of Indexes Options: "
        '
        'rbManual
        '
        Me.rbManual.AutoSize = True
        Me.rbManual.Location = New System.Drawing.Point(90, 19)
        Me.rbManual.Name = "rbManual"
        Me.rbManual.Size = New System.Drawing.Size(60, 17)
        Me.rbManual.TabIndex = 1
        Me.rbManual.TabStop = True
        Me.rbManual.Text = "Manual"
        Me.rbManual.UseVisualStyleBackColor = True
        '
        'rbFile
        '
        Me.rbFile.AutoSize = True
        Me.rbFile.Location = New System.Drawing.Point(10, 18)
        Me.rbFile.Name = "rbFile"
        Me.rbFile.Size = New System.Drawing.Size(41, 17)
        Me.rbFile.TabIndex = 0
        Me.rbFile.TabStop = True
        Me.rbFile.Text = "File"
        Me.rbFile.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.rbAnnual)
        Me.GroupBox3.Controls.Add(Me.rbQuarter)
        Me.GroupBox3.Location = New System.Drawing.Point(12, 102)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(185, 63)
        Me.GroupBox3.TabIndex = 17
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Index type:  "
        '
        'rbAnnual
        '
        Me.rbAnnual.AutoSize = True
        Me.rbAnnual.Location = New System.Drawing.Point(10, 35)
        Me.rbAnnual.Name = "rbAnnual"
        Me.rbAnnual.Size = New System.Drawing.Size(94, 17)
        Me.rbAnnual.TabIndex = 1
        Me.rbAnnual.TabStop = True
        Me.rbAnnual.Text = "Annual (>= 12)"
        Me.rbAnnual.UseVisualStyleBackColor = True
        '
        'rbQuarter
        '
        Me.rbQuarter.AutoSize = True
        Me.rbQuarter.Location = New System.Drawing.Point(10, 18)
        Me.rbQuarter.Name = "rbQuarter"
        Me.rbQuarter.Size = New System.Drawing.Size(97, 17)
        Me.rbQuarter.TabIndex = 0
        Me.rbQuarter.TabStop = True
        Me.rbQuarter.Text = "Quarterly (>= 4)"
        Me.rbQuarter.UseVisualStyleBackColor = True
        '
        'lblPeriod
        '
        Me.lblPeriod.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPeriod.Location = New System.Drawing.Point(203, 134)
        Me.lblPeriod.Name = "lblPeriod"
        Me.lblPeriod.Size = New System.Drawing.Size(96, 20)
        Me.lblPeriod.TabIndex = 18
        Me.lblPeriod.Text = "Start with quarter: "
        Me.lblPeriod.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtPeriod
        '
        Me.txtPeriod.Location = New System.Drawing.Point(300, 133)
        Me.txtPeriod.Name = "txtPeriod"
        Me.txtPeriod.Size = New System.Drawing.Size(26, 20)
        Me.txtPeriod.TabIndex = 19
        Me.txtPeriod.Text = "1"
        '
        'txt1
        '
        Me.txt1.Location = New System.Drawing.Point(235, 38)
        Me.txt1.Name = "txt1"
        Me.txt1.Size = New System.Drawing.Size(59, 20)
        Me.txt1.TabIndex = 20
        '
        'lbl1
        '
        Me.lbl1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl1.Location = New System.Drawing.Point(203, 39)
        Me.lbl1.Name = "lbl1"
        Me.lbl1.Size = New System.Drawing.Size(26, 20)
        Me.lbl1.TabIndex = 21
        Me.lbl1.Text = "1"
        Me.lbl1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl2
        '
        Me.lbl2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl2.Location = New System.Drawing.Point(203, 60)
        Me.lbl2.Name = "lbl2"
        Me.lbl2.Size = New System.Drawing.Size(26, 20)
        Me.lbl2.TabIndex = 23
        Me.lbl2.Text = "2"
        Me.lbl2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt2
        '
        Me.txt2.Location = New System.Drawing.Point(235, 61)
        Me.txt2.Name = "txt2"
        Me.txt2.Size = New System.Drawing.Size(59, 20)
        Me.txt2.TabIndex = 22
        '
        'lbl3
        '
        Me.lbl3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl3.Location = New System.Drawing.Point(203, 81)
        Me.lbl3.Name = "lbl3"
        Me.lbl3.Size = New System.Drawing.Size(26, 20)
        Me.lbl3.TabIndex = 25
        Me.lbl3.Text = "3"
        Me.lbl3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt3
        '
        Me.txt3.Location = New System.Drawing.Point(235, 82)
        Me.txt3.Name = "txt3"
        Me.txt3.Size = New System.Drawing.Size(59, 20)
        Me.txt3.TabIndex = 24
        '
        'lbl4
        '
        Me.lbl4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl4.Location = New System.Drawing.Point(203, 102)
        Me.lbl4.Name = "lbl4"
        Me.lbl4.Size = New System.Drawing.Size(26, 20)
        Me.lbl4.TabIndex = 27
        Me.lbl4.Text = "4"
        Me.lbl4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt4
        '
        Me.txt4.Location = New System.Drawing.Point(235, 104)
        Me.txt4.Name = "txt4"
        Me.txt4.Size = New System.Drawing.Size(59, 20)
        Me.txt4.TabIndex = 26
        '
        'lbl8
        '
        Me.lbl8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl8.Location = New System.Drawing.Point(299, 104)
        Me.lbl8.Name = "lbl8"
        Me.lbl8.Size = New System.Drawing.Size(26, 20)
        Me.lbl8.TabIndex = 35
        Me.lbl8.Text = "8"
        Me.lbl8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl8.Visible = False
        '
        'txt8
        '
        Me.txt8.Location = New System.Drawing.Point(331, 103)
        Me.txt8.Name = "txt8"
        Me.txt8.Size = New System.Drawing.Size(59, 20)
        Me.txt8.TabIndex = 34
        Me.txt8.Visible = False
        '
        'lbl7
        '
        Me.lbl7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl7.Location = New System.Drawing.Point(299, 81)
        Me.lbl7.Name = "lbl7"
        Me.lbl7.Size = New System.Drawing.Size(26, 20)
        Me.lbl7.TabIndex = 33
        Me.lbl7.Text = "7"
        Me.lbl7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl7.Visible = False
        '
        'txt7
        '
        Me.txt7.Location = New System.Drawing.Point(331, 82)
        Me.txt7.Name = "txt7"
        Me.txt7.Size = New System.Drawing.Size(59, 20)
        Me.txt7.TabIndex = 32
        Me.txt7.Visible = False
        '
        'lbl6
        '
        Me.lbl6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl6.Location = New System.Drawing.Point(299, 60)
        Me.lbl6.Name = "lbl6"
        Me.lbl6.Size = New System.Drawing.Size(26, 20)
        Me.lbl6.TabIndex = 31
        Me.lbl6.Text = "6"
        Me.lbl6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl6.Visible = False
        '
        'txt6
        '
        Me.txt6.Location = New System.Drawing.Point(331, 61)
        Me.txt6.Name = "txt6"
        Me.txt6.Size = New System.Drawing.Size(59, 20)
        Me.txt6.TabIndex = 30
        Me.txt6.Visible = False
        '
        'lbl5
        '
        Me.lbl5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl5.Location = New System.Drawing.Point(299, 39)
        Me.lbl5.Name = "lbl5"
        Me.lbl5.Size = New System.Drawing.Size(26, 20)
        Me.lbl5.TabIndex = 29
        Me.lbl5.Text = "5"
        Me.lbl5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl5.Visible = False
        '
        'txt5
        '
        Me.txt5.Location = New System.Drawing.Point(331, 40)
        Me.txt5.Name = "txt5"
        Me.txt5.Size = New System.Drawing.Size(59, 20)
        Me.txt5.TabIndex = 28
        Me.txt5.Visible = False
        '
        'lbl12
        '
        Me.lbl12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl12.Location = New System.Drawing.Point(395, 104)
        Me.lbl12.Name = "lbl12"
        Me.lbl12.Size = New System.Drawing.Size(26, 20)
        Me.lbl12.TabIndex = 43
        Me.lbl12.Text = "12"
        Me.lbl12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl12.Visible = False
        '
        'txt12
        '
        Me.txt12.Location = New System.Drawing.Point(427, 103)
        Me.txt12.Name = "txt12"
        Me.txt12.Size = New System.Drawing.Size(59, 20)
        Me.txt12.TabIndex = 42
        Me.txt12.Visible = False
        '
        'lbl11
        '
        Me.lbl11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl11.Location = New System.Drawing.Point(395, 81)
        Me.lbl11.Name = "lbl11"
        Me.lbl11.Size = New System.Drawing.Size(26, 20)
        Me.lbl11.TabIndex = 41
        Me.lbl11.Text = "11"
        Me.lbl11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl11.Visible = False
        '
        'txt11
        '
        Me.txt11.Location = New System.Drawing.Point(427, 82)
        Me.txt11.Name = "txt11"
        Me.txt11.Size = New System.Drawing.Size(59, 20)
        Me.txt11.TabIndex = 40
        Me.txt11.Visible = False
        '
        'lbl10
        '
        Me.lbl10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl10.Location = New System.Drawing.Point(395, 60)
        Me.lbl10.Name = "lbl10"
        Me.lbl10.Size = New System.Drawing.Size(26, 20)
        Me.lbl10.TabIndex = 39
        Me.lbl10.Text = "10"
        Me.lbl10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl10.Visible = False
        '
        'txt10
        '
        Me.txt10.Location = New System.Drawing.Point(427, 61)
        Me.txt10.Name = "txt10"
        Me.txt10.Size = New System.Drawing.Size(59, 20)
        Me.txt10.TabIndex = 38
        Me.txt10.Visible = False
        '
        'lbl9
        '
        Me.lbl9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl9.Location = New System.Drawing.Point(395, 39)
        Me.lbl9.Name = "lbl9"
        Me.lbl9.Size = New System.Drawing.Size(26, 20)
        Me.lbl9.TabIndex = 37
        Me.lbl9.Text = "9"
        Me.lbl9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl9.Visible = False
        '
        'txt9
        '
        Me.txt9.Location = New System.Drawing.Point(427, 39)
        Me.txt9.Name = "txt9"
        Me.txt9.Size = New System.Drawing.Size(59, 20)
        Me.txt9.TabIndex = 36
        Me.txt9.Visible = False
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'btnCalc
        '
        Me.btnCalc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCalc.Location = New System.Drawing.Point(598, 10)
        Me.btnCalc.Name = "btnCalc"
        Me.btnCalc.Size = New System.Drawing.Size(118, 23)
        Me.btnCalc.TabIndex = 44
        Me.btnCalc.Text = "Ca&lculate"
        Me.btnCalc.UseVisualStyleBackColor = True
        '
        'btnPrint
        '
        Me.btnPrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrint.Location = New System.Drawing.Point(598, 36)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(118, 23)
        Me.btnPrint.TabIndex = 45
        Me.btnPrint.Text = "&Print"
        Me.btnPrint.UseVisualStyleBackColor = True
        '
        'btnClose
        '
        Me.btnClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.Location = New System.Drawing.Point(598, 102)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(118, 23)
        Me.btnClose.TabIndex = 46
        Me.btnClose.Text = "&Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'lblIndexFileName
        '
        Me.lblIndexFileName.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblIndexFileName.Location = New System.Drawing.Point(203, 13)
        Me.lblIndexFileName.Name = "lblIndexFileName"
        Me.lblIndexFileName.Size = New System.Drawing.Size(123, 20)
        Me.lblIndexFileName.TabIndex = 47
        Me.lblIndexFileName.Text = "Seasonal Indexes file: "
        Me.lblIndexFileName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblIndexFileName.Visible = False
        '
        'txtIndexesFile
        '
        Me.txtIndexesFile.Location = New System.Drawing.Point(332, 12)
        Me.txtIndexesFile.Name = "txtIndexesFile"
        Me.txtIndexesFile.Size = New System.Drawing.Size(154, 20)
        Me.txtIndexesFile.TabIndex = 48
        Me.txtIndexesFile.Visible = False
        '
        'frmDeseason
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(730, 540)
        Me.Controls.Add(Me.txtIndexesFile)
        Me.Controls.Add(Me.lblIndexFileName)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnPrint)
        Me.Controls.Add(Me.btnCalc)
        Me.Controls.Add(Me.lbl12)
        Me.Controls.Add(Me.txt12)
        Me.Controls.Add(Me.lbl11)
        Me.Controls.Add(Me.txt11)
        Me.Controls.Add(Me.lbl10)
        Me.Controls.Add(Me.txt10)
        Me.Controls.Add(Me.lbl9)
        Me.Controls.Add(Me.txt9)
        Me.Controls.Add(Me.lbl8)
        Me.Controls.Add(Me.txt8)
        Me.Controls.Add(Me.lbl7)
        Me.Controls.Add(Me.txt7)
        Me.Controls.Add(Me.lbl6)
        Me.Controls.Add(Me.txt6)
        Me.Controls.Add(Me.lbl5)
        Me.Controls.Add(Me.txt5)
        Me.Controls.Add(Me.lbl4)
        Me.Controls.Add(Me.txt4)
        Me.Controls.Add(Me.lbl3)
        Me.Controls.Add(Me.txt3)
        Me.Controls.Add(Me.lbl2)
        Me.Controls.Add(Me.txt2)
        Me.Controls.Add(Me.lbl1)
        Me.Controls.Add(Me.txt1)
        Me.Controls.Add(Me.txtPeriod)
        Me.Controls.Add(Me.lblPeriod)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.cmbVariables)
        Me.Controls.Add(Me.Label4)
        Me.Name = "frmDeseason"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Deseasonalization and Centered Moving Average: "
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmbVariables As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents lstResults As System.Windows.Forms.ListBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents rbManual As System.Windows.Forms.RadioButton
    Friend WithEvents rbFile As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents rbAnnual As System.Windows.Forms.RadioButton
    Friend WithEvents rbQuarter As System.Windows.Forms.RadioButton
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblVariable As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Pesgo1 As Gigasoft.ProEssentials.Pesgo
    Friend WithEvents lblPeriod As System.Windows.Forms.Label
    Friend WithEvents txtPeriod As System.Windows.Forms.TextBox
    Friend WithEvents txt1 As System.Windows.Forms.TextBox
    Friend WithEvents lbl1 As System.Windows.Forms.Label
    Friend WithEvents lbl2 As System.Windows.Forms.Label
    Friend WithEvents txt2 As System.Windows.Forms.TextBox
    Friend WithEvents lbl3 As System.Windows.Forms.Label
    Friend WithEvents txt3 As System.Windows.Forms.TextBox
    Friend WithEvents lbl4 As System.Windows.Forms.Label
    Friend WithEvents txt4 As System.Windows.Forms.TextBox
    Friend WithEvents lbl8 As System.Windows.Forms.Label
    Friend WithEvents txt8 As System.Windows.Forms.TextBox
    Friend WithEvents lbl7 As System.Windows.Forms.Label
    Friend WithEvents txt7 As System.Windows.Forms.TextBox
    Friend WithEvents lbl6 As System.Windows.Forms.Label
    Friend WithEvents txt6 As System.Windows.Forms.TextBox
    Friend WithEvents lbl5 As System.Windows.Forms.Label
    Friend WithEvents txt5 As System.Windows.Forms.TextBox
    Friend WithEvents lbl12 As System.Windows.Forms.Label
    Friend WithEvents txt12 As System.Windows.Forms.TextBox
    Friend WithEvents lbl11 As System.Windows.Forms.Label
    Friend WithEvents txt11 As System.Windows.Forms.TextBox
    Friend WithEvents lbl10 As System.Windows.Forms.Label
    Friend WithEvents txt10 As System.Windows.Forms.TextBox
    Friend WithEvents lbl9 As System.Windows.Forms.Label
    Friend WithEvents txt9 As System.Windows.Forms.TextBox
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents btnCalc As System.Windows.Forms.Button
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents lstGraph As System.Windows.Forms.ListBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblVar As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents lblIndexFileName As System.Windows.Forms.Label
    Friend WithEvents txtIndexesFile As System.Windows.Forms.TextBox
End Class
