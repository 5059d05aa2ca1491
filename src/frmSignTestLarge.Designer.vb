<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSignTestLarge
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
        Me.txtProb = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblSelected = New System.Windows.Forms.Label
        Me.btnUnselectOne = New System.Windows.Forms.Button
        Me.btnSelectOne = New System.Windows.Forms.Button
        Me.lblAvailable = New System.Windows.Forms.Label
        Me.lstSelected = New System.Windows.Forms.ListBox
        Me.lstAvailable = New System.Windows.Forms.ListBox
        Me.gbOutput = New System.Windows.Forms.GroupBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtZ = New System.Windows.Forms.TextBox
        Me.txtNegativeN = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtProb2 = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.txtPositiveN = New System.Windows.Forms.TextBox
        Me.lblVar2 = New System.Windows.Forms.Label
        Me.txtN = New System.Windows.Forms.TextBox
        Me.lblVar1 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtProb1 = New System.Windows.Forms.TextBox
        Me.btnClose = New System.Windows.Forms.Button
        Me.btnPrint = New System.Windows.Forms.Button
        Me.btnCalc = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.rbManual = New System.Windows.Forms.RadioButton
        Me.rbFile = New System.Windows.Forms.RadioButton
        Me.txtSize = New System.Windows.Forms.TextBox
        Me.lblSize = New System.Windows.Forms.Label
        Me.txtTestValue = New System.Windows.Forms.TextBox
        Me.lblTestValue = New System.Windows.Forms.Label
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.gbOutput.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtProb
        '
        Me.txtProb.Location = New System.Drawing.Point(159, 257)
        Me.txtProb.Name = "txtProb"
        Me.txtProb.Size = New System.Drawing.Size(52, 20)
        Me.txtProb.TabIndex = 3
        Me.txtProb.Text = ".50"
        '
        'Label1
        '
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.Location = New System.Drawing.Point(7, 257)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(150, 20)
        Me.Label1.TabIndex = 91
        Me.Label1.Text = "Probability--negative result:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblSelected
        '
        Me.lblSelected.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSelected.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSelected.Location = New System.Drawing.Point(271, 77)
        Me.lblSelected.Name = "lblSelected"
        Me.lblSelected.Size = New System.Drawing.Size(131, 16)
        Me.lblSelected.TabIndex = 90
        Me.lblSelected.Text = "Selected Variables"
        Me.lblSelected.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnUnselectOne
        '
        Me.btnUnselectOne.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUnselectOne.Location = New System.Drawing.Point(163, 177)
        Me.btnUnselectOne.Name = "btnUnselectOne"
        Me.btnUnselectOne.Size = New System.Drawing.Size(102, 29)
        Me.btnUnselectOne.TabIndex = 89
        Me.btnUnselectOne.Text = "<"
        Me.btnUnselectOne.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'btnSelectOne
        '
        Me.btnSelectOne.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSelectOne.Location = New System.Drawing.Point(163, 120)
        Me.btnSelectOne.Name = "btnSelectOne"
        Me.btnSelectOne.Size = New System.Drawing.Size(102, 30)
        Me.btnSelectOne.TabIndex = 88
        Me.btnSelectOne.Text = ">"
        '
        'lblAvailable
        '
        Me.lblAvailable.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblAvailable.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAvailable.Location = New System.Drawing.Point(7, 74)
        Me.lblAvailable.Name = "lblAvailable"
        Me.lblAvailable.Size = New System.Drawing.Size(150, 16)
        Me.lblAvailable.TabIndex = 87
        Me.lblAvailable.Text = "Available Variables"
        Me.lblAvailable.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lstSelected
        '
        Me.lstSelected.Location = New System.Drawing.Point(271, 93)
        Me.lstSelected.Name = "lstSelected"
        Me.lstSelected.Size = New System.Drawing.Size(131, 160)
        Me.lstSelected.TabIndex = 86
        '
        'lstAvailable
        '
        Me.lstAvailable.Location = New System.Drawing.Point(7, 93)
        Me.lstAvailable.Name = "lstAvailable"
        Me.lstAvailable.Size = New System.Drawing.Size(150, 160)
        Me.lstAvailable.TabIndex = 85
        '
        'gbOutput
        '
        Me.gbOutput.Controls.Add(Me.Label6)
        Me.gbOutput.Controls.Add(Me.txtZ)
        Me.gbOutput.Controls.Add(Me.txtNegativeN)
        Me.gbOutput.Controls.Add(Me.Label5)
        Me.gbOutput.Controls.Add(Me.txtProb2)
        Me.gbOutput.Controls.Add(Me.Label11)
        Me.gbOutput.Controls.Add(Me.txtPositiveN)
        Me.gbOutput.Controls.Add(Me.lblVar2)
        Me.gbOutput.Controls.Add(Me.txtN)
        Me.gbOutput.Controls.Add(Me.lblVar1)
        Me.gbOutput.Controls.Add(Me.Label9)
        Me.gbOutput.Controls.Add(Me.txtProb1)
        Me.gbOutput.Location = New System.Drawing.Point(7, 293)
        Me.gbOutput.Name = "gbOutput"
        Me.gbOutput.Size = New System.Drawing.Size(448, 91)
        Me.gbOutput.TabIndex = 84
        Me.gbOutput.TabStop = False
        Me.gbOutput.Text = "Results: "
        '
        'Label6
        '
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label6.Location = New System.Drawing.Point(199, 16)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(131, 20)
        Me.Label6.TabIndex = 91
        Me.Label6.Text = "Z: "
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtZ
        '
        Me.txtZ.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtZ.Location = New System.Drawing.Point(331, 16)
        Me.txtZ.Name = "txtZ"
        Me.txtZ.Size = New System.Drawing.Size(102, 20)
        Me.txtZ.TabIndex = 90
        '
        'txtNegativeN
        '
        Me.txtNegativeN.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNegativeN.Location = New System.Drawing.Point(125, 59)
        Me.txtNegativeN.Name = "txtNegativeN"
        Me.txtNegativeN.Size = New System.Drawing.Size(72, 20)
        Me.txtNegativeN.TabIndex = 82
        '
        'Label5
        '
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label5.Location = New System.Drawing.Point(199, 37)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(131, 20)
        Me.Label5.TabIndex = 77
        Me.Label5.Text = "Test probability (1 - tail): "
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtProb2
        '
        Me.txtProb2.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProb2.Location = New System.Drawing.Point(331, 58)
        Me.txtProb2.Name = "txtProb2"
        Me.txtProb2.Size = New System.Drawing.Size(102, 20)
        Me.txtProb2.TabIndex = 76
        '
        'Label11
        '
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label11.Location = New System.Drawing.Point(6, 37)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(118, 20)
        Me.Label11.TabIndex = 74
        Me.Label11.Text = "Positive signs: "
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtPositiveN
        '
        Me.txtPositiveN.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPositiveN.Location = New System.Drawing.Point(125, 38)
        Me.txtPositiveN.Name = "txtPositiveN"
        Me.txtPositiveN.Size = New System.Drawing.Size(72, 20)
        Me.txtPositiveN.TabIndex = 71
        '
        'lblVar2
        '
        Me.lblVar2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblVar2.Location = New System.Drawing.Point(6, 58)
        Me.lblVar2.Name = "lblVar2"
        Me.lblVar2.Size = New System.Drawing.Size(118, 20)
        Me.lblVar2.TabIndex = 70
        Me.lblVar2.Text = "Negative signs: "
        Me.lblVar2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtN
        '
        Me.txtN.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtN.Location = New System.Drawing.Point(125, 16)
        Me.txtN.Name = "txtN"
        Me.txtN.Size = New System.Drawing.Size(72, 20)
        Me.txtN.TabIndex = 69
        '
        'lblVar1
        '
        Me.lblVar1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblVar1.Location = New System.Drawing.Point(6, 16)
        Me.lblVar1.Name = "lblVar1"
        Me.lblVar1.Size = New System.Drawing.Size(118, 20)
        Me.lblVar1.TabIndex = 68
        Me.lblVar1.Text = "Cases: "
        Me.lblVar1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label9.Location = New System.Drawing.Point(199, 58)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(131, 20)
        Me.Label9.TabIndex = 26
        Me.Label9.Text = "Test probability (2 - tail): "
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtProb1
        '
        Me.txtProb1.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProb1.Location = New System.Drawing.Point(331, 37)
        Me.txtProb1.Name = "txtProb1"
        Me.txtProb1.Size = New System.Drawing.Size(102, 20)
        Me.txtProb1.TabIndex = 25
        '
        'btnClose
        '
        Me.btnClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.Location = New System.Drawing.Point(425, 230)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(113, 23)
        Me.btnClose.TabIndex = 83
        Me.btnClose.Text = "&Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'btnPrint
        '
        Me.btnPrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrint.Location = New System.Drawing.Point(425, 57)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(113, 23)
        Me.btnPrint.TabIndex = 82
        Me.btnPrint.Text = "&Print"
        Me.btnPrint.UseVisualStyleBackColor = True
        '
        'btnCalc
        '
        Me.btnCalc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCalc.Location = New System.Drawing.Point(425, 12)
        Me.btnCalc.Name = "btnCalc"
        Me.btnCalc.Size = New System.Drawing.Size(113, 23)
        Me.btnCalc.TabIndex = 4
        Me.btnCalc.Text = "Ca&lculate"
        Me.btnCalc.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rbManual)
        Me.GroupBox1.Controls.Add(Me.rbFile)
        Me.GroupBox1.Location = New System.Drawing.Point(7, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(150, 49)
        Me.GroupBox1.TabIndex = 93
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Data Source:"
        '
        'rbManual
        '
        Me.rbManual.AutoSize = True
        Me.rbManual.Location = New System.Drawing.Point(75, 24)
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
        Me.rbFile.Location = New System.Drawing.Point(6, 24)
        Me.rbFile.Name = "rbFile"
        Me.rbFile.Size = New System.Drawing.Size(41, 17)
        Me.rbFile.TabIndex = 0
        Me.rbFile.TabStop = True
        Me.rbFile.Text = "File"
        Me.rbFile.UseVisualStyleBackColor = True
        '
        'txtSize
        '
        Me.txtSize.Location = New System.Drawing.Point(325, 19)
        Me.txtSize.Name = "txtSize"
        Me.txtSize.Size = New System.Drawing.Size(77, 20)
        Me.txtSize.TabIndex = 1
        Me.txtSize.Visible = False
        '
        'lblSize
        '
        Me.lblSize.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSize.Location = New System.Drawing.Point(163, 19)
        Me.lblSize.Name = "lblSize"
        Me.lblSize.Size = New System.Drawing.Size(156, 20)
        Me.lblSize.TabIndex = 94
        Me.lblSize.Text = "Sample size: "
        Me.lblSize.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblSize.Visible = False
        '
        'txtTestValue
        '
        Me.txtTestValue.Location = New System.Drawing.Point(325, 40)
        Me.txtTestValue.Name = "txtTestValue"
        Me.txtTestValue.Size = New System.Drawing.Size(77, 20)
        Me.txtTestValue.TabIndex = 2
        Me.txtTestValue.Visible = False
        '
        'lblTestValue
        '
        Me.lblTestValue.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTestValue.Location = New System.Drawing.Point(163, 40)
        Me.lblTestValue.Name = "lblTestValue"
        Me.lblTestValue.Size = New System.Drawing.Size(156, 20)
        Me.lblTestValue.TabIndex = 96
        Me.lblTestValue.Text = "Positive values: "
        Me.lblTestValue.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblTestValue.Visible = False
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'frmSignTestLarge
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(547, 391)
        Me.Controls.Add(Me.txtTestValue)
        Me.Controls.Add(Me.lblTestValue)
        Me.Controls.Add(Me.txtSize)
        Me.Controls.Add(Me.lblSize)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.txtProb)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblSelected)
        Me.Controls.Add(Me.btnUnselectOne)
        Me.Controls.Add(Me.btnSelectOne)
        Me.Controls.Add(Me.lblAvailable)
        Me.Controls.Add(Me.lstSelected)
        Me.Controls.Add(Me.lstAvailable)
        Me.Controls.Add(Me.gbOutput)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnPrint)
        Me.Controls.Add(Me.btnCalc)
        Me.Name = "frmSignTestLarge"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Sign Test, Large Sample: "
        Me.gbOutput.ResumeLayout(False)
        Me.gbOutput.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtProb As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblSelected As System.Windows.Forms.Label
    Friend WithEvents btnUnselectOne As System.Windows.Forms.Button
    Friend WithEvents btnSelectOne As System.Windows.Forms.Button
    Friend WithEvents lblAvailable As System.Windows.Forms.Label
    Friend WithEvents lstSelected As System.Windows.Forms.ListBox
    Friend WithEvents lstAvailable As System.Windows.Forms.ListBox
    Friend WithEvents gbOutput As System.Windows.Forms.GroupBox
    Friend WithEvents txtNegativeN As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtProb2 As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtPositiveN As System.Windows.Forms.TextBox
    Friend WithEvents lblVar2 As System.Windows.Forms.Label
    Friend WithEvents txtN As System.Windows.Forms.TextBox
    Friend WithEvents lblVar1 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtProb1 As System.Windows.Forms.TextBox
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents btnCalc As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rbManual As System.Windows.Forms.RadioButton
    Friend WithEvents rbFile As System.Windows.Forms.RadioButton
    Friend WithEvents txtSize As System.Windows.Forms.TextBox
    Friend WithEvents lblSize As System.Windows.Forms.Label
    Friend WithEvents txtTestValue As System.Windows.Forms.TextBox
    Friend WithEvents lblTestValue As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtZ As System.Windows.Forms.TextBox
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
End Class
