<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCrosstabs
	Inherits System.Windows.Forms.Form

	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> _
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
	Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
	Friend WithEvents rbValues As System.Windows.Forms.RadioButton
	Friend WithEvents rbTable As System.Windows.Forms.RadioButton
	Friend WithEvents DataGrid1 As System.Windows.Forms.DataGrid
	Friend WithEvents Label4 As System.Windows.Forms.Label
	Friend WithEvents Label5 As System.Windows.Forms.Label
	Friend WithEvents Label6 As System.Windows.Forms.Label
	Friend WithEvents Label7 As System.Windows.Forms.Label
	Friend WithEvents txtCSWithout As System.Windows.Forms.TextBox
	Friend WithEvents txtCSWith As System.Windows.Forms.TextBox
	Friend WithEvents txtMcNemer As System.Windows.Forms.TextBox
	Friend WithEvents Label8 As System.Windows.Forms.Label
	Friend WithEvents Label9 As System.Windows.Forms.Label
	Friend WithEvents Label10 As System.Windows.Forms.Label
	Friend WithEvents Label11 As System.Windows.Forms.Label
	Friend WithEvents txtDOFCSWO As System.Windows.Forms.TextBox
	Friend WithEvents txtDOFCSW As System.Windows.Forms.TextBox
	Friend WithEvents txtPhiCoef As System.Windows.Forms.TextBox
	Friend WithEvents txtFisher As System.Windows.Forms.TextBox
	Friend WithEvents txtPhiCS As System.Windows.Forms.TextBox
	Friend WithEvents Label12 As System.Windows.Forms.Label
	Friend WithEvents Label13 As System.Windows.Forms.Label
	Friend WithEvents txtCSWOProb As System.Windows.Forms.TextBox
	Friend WithEvents txtCSWProb As System.Windows.Forms.TextBox
	Friend WithEvents btnCalc As System.Windows.Forms.Button
	Friend WithEvents btnClear As System.Windows.Forms.Button
	Friend WithEvents cmbVariableRow As System.Windows.Forms.ComboBox
	Friend WithEvents cmbVariableCol As System.Windows.Forms.ComboBox
	Friend WithEvents btnPrint As System.Windows.Forms.Button
	Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
	Friend WithEvents btnExit As System.Windows.Forms.Button
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.  
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
		Me.cmbVariableRow = New System.Windows.Forms.ComboBox
		Me.Label1 = New System.Windows.Forms.Label
		Me.cmbVariableCol = New System.Windows.Forms.ComboBox
		Me.Label2 = New System.Windows.Forms.Label
		Me.GroupBox1 = New System.Windows.Forms.GroupBox
		Me.rbTable = New System.Windows.Forms.RadioButton
		Me.rbValues = New System.Windows.Forms.RadioButton
		Me.DataGrid1 = New System.Windows.Forms.DataGrid
		Me.Label4 = New System.Windows.Forms.Label
		Me.Label5 = New System.Windows.Forms.Label
		Me.Label6 = New System.Windows.Forms.Label
		Me.Label7 = New System.Windows.Forms.Label
		Me.txtCSWithout = New System.Windows.Forms.TextBox
		Me.txtCSWith = New System.Windows.Forms.TextBox
		Me.txtPhiCoef = New System.Windows.Forms.TextBox
		Me.txtMcNemer = New System.Windows.Forms.TextBox
		Me.Label8 = New System.Windows.Forms.Label
		Me.Label9 = New System.Windows.Forms.Label
		Me.Label10 = New System.Windows.Forms.Label
		Me.Label11 = New System.Windows.Forms.Label
		Me.txtDOFCSWO = New System.Windows.Forms.TextBox
		Me.txtDOFCSW = New System.Windows.Forms.TextBox
		Me.txtFisher = New System.Windows.Forms.TextBox
		Me.txtPhiCS = New System.Windows.Forms.TextBox
		Me.Label12 = New System.Windows.Forms.Label
		Me.Label13 = New System.Windows.Forms.Label
		Me.txtCSWOProb = New System.Windows.Forms.TextBox
		Me.txtCSWProb = New System.Windows.Forms.TextBox
		Me.btnCalc = New System.Windows.Forms.Button
		Me.btnClear = New System.Windows.Forms.Button
		Me.btnExit = New System.Windows.Forms.Button
		Me.btnPrint = New System.Windows.Forms.Button
		Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
		Me.GroupBox1.SuspendLayout()
		CType(Me.DataGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'cmbVariableRow
		'
		Me.cmbVariableRow.Location = New System.Drawing.Point(112, 8)
		Me.cmbVariableRow.Name = "cmbVariableRow"
		Me.cmbVariableRow.Size = New System.Drawing.Size(112, 21)
		Me.cmbVariableRow.TabIndex = 1
		'
		'Label1
		'
		Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label1.Location = New System.Drawing.Point(8, 8)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(104, 21)
		Me.Label1.TabIndex = 6
		Me.Label1.Text = "&Row Variable: "
		Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'cmbVariableCol
		'
		Me.cmbVariableCol.Location = New System.Drawing.Point(112, 32)
		Me.cmbVariableCol.Name = "cmbVariableCol"
		Me.cmbVariableCol.Size = New System.Drawing.Size(112, 21)
		Me.cmbVariableCol.TabIndex = 2
		'
		'Label2
		'
		Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label2.Location = New System.Drawing.Point(8, 32)
		Me.Label2.Name = "Label2"
		Me.Label2.Size = New System.Drawing.Size(104, 21)
		Me.Label2.TabIndex = 8
		Me.Label2.Text = "&Column Variable: "
		Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'GroupBox1
		'
		Me.GroupBox1.Controls.Add(Me.rbTable)
		Me.GroupBox1.Controls.Add(Me.rbValues)
		Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.GroupBox1.Location = New System.Drawing.Point(8, 66)
		Me.GroupBox1.Name = "GroupBox1"
		Me.GroupBox1.Size = New System.Drawing.Size(216, 75)
		Me.GroupBox1.TabIndex = 9
		Me.GroupBox1.TabStop = False
		Me.GroupBox1.Text = "File Contains:"
		'
		'rbTable
		'
		Me.rbTable.Location = New System.Drawing.Point(16, 53)
		Me.rbTable.Name = "rbTable"
		Me.rbTable.Size = New System.Drawing.Size(72, 16)
		Me.rbTable.TabIndex = 4
		Me.rbTable.Text = "&Table"
		'
		'rbValues
		'
		Me.rbValues.Location = New System.Drawing.Point(16, 25)
		Me.rbValues.Name = "rbValues"
		Me.rbValues.Size = New System.Drawing.Size(72, 16)
		Me.rbValues.TabIndex = 3
		Me.rbValues.Text = "&Values"
		'
		'DataGrid1
		'
		Me.DataGrid1.AlternatingBackColor = System.Drawing.Color.Lavender
		Me.DataGrid1.CaptionText = "Contingency Table"
		Me.DataGrid1.DataMember = ""
		Me.DataGrid1.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.DataGrid1.HeaderForeColor = System.Drawing.SystemColors.ControlText
		Me.DataGrid1.Location = New System.Drawing.Point(8, 157)
		Me.DataGrid1.Name = "DataGrid1"
		Me.DataGrid1.PreferredColumnWidth = 140
		Me.DataGrid1.Size = New System.Drawing.Size(616, 240)
		Me.DataGrid1.TabIndex = 10
		'
		'Label4
		'
		Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label4.Location = New System.Drawing.Point(8, 405)
		Me.Label4.Name = "Label4"
		Me.Label4.Size = New System.Drawing.Size(260, 20)
		Me.Label4.TabIndex = 12
		Me.Label4.Text = "Chi Square (without continuity correction):"
		Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'Label5
		'
		Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label5.Location = New System.Drawing.Point(8, 426)
		Me.Label5.Name = "Label5"
		Me.Label5.Size = New System.Drawing.Size(260, 20)
		Me.Label5.TabIndex = 13
		Me.Label5.Text = "Chi Square (with continuity correction):"
		Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'Label6
		'
		Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label6.Location = New System.Drawing.Point(8, 447)
		Me.Label6.Name = "Label6"
		Me.Label6.Size = New System.Drawing.Size(260, 20)
		Me.Label6.TabIndex = 14
		Me.Label6.Text = "Phi Coefficient:"
		Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'Label7
		'
		Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label7.Location = New System.Drawing.Point(8, 468)
		Me.Label7.Name = "Label7"
		Me.Label7.Size = New System.Drawing.Size(260, 20)
		Me.Label7.TabIndex = 15
		Me.Label7.Text = "McNemer Chi Square:"
		Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'txtCSWithout
		'
		Me.txtCSWithout.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtCSWithout.Location = New System.Drawing.Point(267, 406)
		Me.txtCSWithout.Name = "txtCSWithout"
		Me.txtCSWithout.Size = New System.Drawing.Size(80, 20)
		Me.txtCSWithout.TabIndex = 16
		'
		'txtCSWith
		'
		Me.txtCSWith.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtCSWith.Location = New System.Drawing.Point(267, 427)
		Me.txtCSWith.Name = "txtCSWith"
		Me.txtCSWith.Size = New System.Drawing.Size(80, 20)
		Me.txtCSWith.TabIndex = 17
		'
		'txtPhiCoef
		'
		Me.txtPhiCoef.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtPhiCoef.Location = New System.Drawing.Point(267, 448)
		Me.txtPhiCoef.Name = "txtPhiCoef"
		Me.txtPhiCoef.Size = New System.Drawing.Size(80, 20)
		Me.txtPhiCoef.TabIndex = 18
		'
		'txtMcNemer
		'
		Me.txtMcNemer.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtMcNemer.Location = New System.Drawing.Point(267, 469)
		Me.txtMcNemer.Name = "txtMcNemer"
		Me.txtMcNemer.Size = New System.Drawing.Size(80, 20)
		Me.txtMcNemer.TabIndex = 19
		'
		'Label8
		'
		Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label8.Location = New System.Drawing.Point(347, 406)
		Me.Label8.Name = "Label8"
		Me.Label8.Size = New System.Drawing.Size(96, 20)
		Me.Label8.TabIndex = 20
		Me.Label8.Text = "DOF:  "
		Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'Label9
		'
		Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label9.Location = New System.Drawing.Point(347, 427)
		Me.Label9.Name = "Label9"
		Me.Label9.Size = New System.Drawing.Size(96, 20)
		Me.Label9.TabIndex = 21
		Me.Label9.Text = "DOF:  "
		Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'Label10
		'
		Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label10.Location = New System.Drawing.Point(347, 447)
		Me.Label10.Name = "Label10"
		Me.Label10.Size = New System.Drawing.Size(96, 20)
		Me.Label10.TabIndex = 22
		Me.Label10.Text = "Phi Chi Sq.:"
		Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'Label11
		'
		Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label11.Location = New System.Drawing.Point(347, 468)
		Me.Label11.Name = "Label11"
		Me.Label11.Size = New System.Drawing.Size(96, 20)
		Me.Label11.TabIndex = 23
		Me.Label11.Text = "Fisher's Exact:"
		Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'txtDOFCSWO
		'
		Me.txtDOFCSWO.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtDOFCSWO.Location = New System.Drawing.Point(443, 406)
		Me.txtDOFCSWO.Name = "txtDOFCSWO"
		Me.txtDOFCSWO.Size = New System.Drawing.Size(72, 20)
		Me.txtDOFCSWO.TabIndex = 24
		'
		'txtDOFCSW
		'
		Me.txtDOFCSW.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtDOFCSW.Location = New System.Drawing.Point(443, 427)
		Me.txtDOFCSW.Name = "txtDOFCSW"
		Me.txtDOFCSW.Size = New System.Drawing.Size(72, 20)
		Me.txtDOFCSW.TabIndex = 25
		'
		'txtFisher
		'
		Me.txtFisher.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtFisher.Location = New System.Drawing.Point(443, 469)
		Me.txtFisher.Name = "txtFisher"
		Me.txtFisher.Size = New System.Drawing.Size(72, 20)
		Me.txtFisher.TabIndex = 26
		'
		'txtPhiCS
		'
		Me.txtPhiCS.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtPhiCS.Location = New System.Drawing.Point(443, 448)
		Me.txtPhiCS.Name = "txtPhiCS"
		Me.txtPhiCS.Size = New System.Drawing.Size(72, 20)
		Me.txtPhiCS.TabIndex = 27
		'
		'Label12
		'
		Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label12.Location = New System.Drawing.Point(515, 406)
		Me.Label12.Name = "Label12"
		Me.Label12.Size = New System.Drawing.Size(48, 20)
		Me.Label12.TabIndex = 28
		Me.Label12.Text = "Prob:"
		Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'Label13
		'
		Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label13.Location = New System.Drawing.Point(515, 427)
		Me.Label13.Name = "Label13"
		Me.Label13.Size = New System.Drawing.Size(48, 20)
		Me.Label13.TabIndex = 29
		Me.Label13.Text = "Prob:"
		Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'txtCSWOProb
		'
		Me.txtCSWOProb.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtCSWOProb.Location = New System.Drawing.Point(563, 406)
		Me.txtCSWOProb.Name = "txtCSWOProb"
		Me.txtCSWOProb.Size = New System.Drawing.Size(88, 20)
		Me.txtCSWOProb.TabIndex = 30
		'
		'txtCSWProb
		'
		Me.txtCSWProb.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtCSWProb.Location = New System.Drawing.Point(563, 427)
		Me.txtCSWProb.Name = "txtCSWProb"
		Me.txtCSWProb.Size = New System.Drawing.Size(88, 20)
		Me.txtCSWProb.TabIndex = 31
		'
		'btnCalc
		'
		Me.btnCalc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.btnCalc.Location = New System.Drawing.Point(496, 6)
		Me.btnCalc.Name = "btnCalc"
		Me.btnCalc.Size = New System.Drawing.Size(128, 24)
		Me.btnCalc.TabIndex = 32
		Me.btnCalc.Text = "Ca&lculate"
		'
		'btnClear
		'
		Me.btnClear.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.btnClear.Location = New System.Drawing.Point(496, 36)
		Me.btnClear.Name = "btnClear"
		Me.btnClear.Size = New System.Drawing.Size(128, 24)
		Me.btnClear.TabIndex = 33
		Me.btnClear.Text = "Clea&r"
		'
		'btnExit
		'
		Me.btnExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.btnExit.Location = New System.Drawing.Point(496, 109)
		Me.btnExit.Name = "btnExit"
		Me.btnExit.Size = New System.Drawing.Size(128, 24)
		Me.btnExit.TabIndex = 34
		Me.btnExit.Text = "&Close"
		'
		'btnPrint
		'
		Me.btnPrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.btnPrint.Location = New System.Drawing.Point(496, 66)
		Me.btnPrint.Name = "btnPrint"
		Me.btnPrint.Size = New System.Drawing.Size(128, 24)
		Me.btnPrint.TabIndex = 35
		Me.btnPrint.Text = "&Print"
		'
		'PrintDialog1
		'
		Me.PrintDialog1.UseEXDialog = True
		'
		'frmCrosstabs
		'
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
		Me.ClientSize = New System.Drawing.Size(663, 496)
		Me.Controls.Add(Me.btnPrint)
		Me.Controls.Add(Me.btnExit)
		Me.Controls.Add(Me.btnClear)
		Me.Controls.Add(Me.btnCalc)
		Me.Controls.Add(Me.txtCSWProb)
		Me.Controls.Add(Me.txtCSWOProb)
		Me.Controls.Add(Me.Label13)
		Me.Controls.Add(Me.Label12)
		Me.Controls.Add(Me.txtPhiCS)
		Me.Controls.Add(Me.txtFisher)
		Me.Controls.Add(Me.txtDOFCSW)
		Me.Controls.Add(Me.txtDOFCSWO)
		Me.Controls.Add(Me.Label11)
		Me.Controls.Add(Me.Label10)
		Me.Controls.Add(Me.Label9)
		Me.Controls.Add(Me.Label8)
		Me.Controls.Add(Me.txtMcNemer)
		Me.Controls.Add(Me.txtPhiCoef)
		Me.Controls.Add(Me.txtCSWith)
		Me.Controls.Add(Me.txtCSWithout)
		Me.Controls.Add(Me.Label7)
		Me.Controls.Add(Me.Label6)
		Me.Controls.Add(Me.Label5)
		Me.Controls.Add(Me.Label4)
		Me.Controls.Add(Me.DataGrid1)
		Me.Controls.Add(Me.GroupBox1)
		Me.Controls.Add(Me.cmbVariableCol)
		Me.Controls.Add(Me.Label2)
		Me.Controls.Add(Me.cmbVariableRow)
		Me.Controls.Add(Me.Label1)
		Me.Name = "frmCrosstabs"
		Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Contingency Table (Cross Tabs)"
		Me.GroupBox1.ResumeLayout(False)
		CType(Me.DataGrid1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub


End Class
