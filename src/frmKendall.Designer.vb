<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmKendall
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
        Me.btnUnselecteAll = New System.Windows.Forms.Button
        Me.btnSelectAll = New System.Windows.Forms.Button
        Me.lblSelected = New System.Windows.Forms.Label
        Me.btnUnselectOne = New System.Windows.Forms.Button
        Me.btnSelectOne = New System.Windows.Forms.Button
        Me.lblAvailable = New System.Windows.Forms.Label
        Me.lstSelected = New System.Windows.Forms.ListBox
        Me.lstAvailable = New System.Windows.Forms.ListBox
        Me.gbOutput = New System.Windows.Forms.GroupBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtChi = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtW = New System.Windows.Forms.TextBox
        Me.lblVar1 = New System.Windows.Forms.Label
        Me.txtProb = New System.Windows.Forms.TextBox
        Me.btnClose = New System.Windows.Forms.Button
        Me.btnPrint = New System.Windows.Forms.Button
        Me.btnCalc = New System.Windows.Forms.Button
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.gbOutput.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnUnselecteAll
        '
        Me.btnUnselecteAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUnselecteAll.Location = New System.Drawing.Point(160, 109)
        Me.btnUnselecteAll.Name = "btnUnselecteAll"
        Me.btnUnselecteAll.Size = New System.Drawing.Size(102, 30)
        Me.btnUnselecteAll.TabIndex = 133
        Me.btnUnselecteAll.Text = "< &Remove All"
        '
        'btnSelectAll
        '
        Me.btnSelectAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSelectAll.Location = New System.Drawing.Point(160, 73)
        Me.btnSelectAll.Name = "btnSelectAll"
        Me.btnSelectAll.Size = New System.Drawing.Size(102, 32)
        Me.btnSelectAll.TabIndex = 132
        Me.btnSelectAll.Text = "&Add All >"
        '
        'lblSelected
        '
        Me.lblSelected.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSelected.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSelected.Location = New System.Drawing.Point(276, 9)
        Me.lblSelected.Name = "lblSelected"
        Me.lblSelected.Size = New System.Drawing.Size(135, 16)
        Me.lblSelected.TabIndex = 131
        Me.lblSelected.Text = "Selected Variables"
        Me.lblSelected.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnUnselectOne
        '
        Me.btnUnselectOne.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUnselectOne.Location = New System.Drawing.Point(160, 158)
        Me.btnUnselectOne.Name = "btnUnselectOne"
        Me.btnUnselectOne.Size = New System.Drawing.Size(102, 29)
        Me.btnUnselectOne.TabIndex = 130
        Me.btnUnselectOne.Text = "<"
        Me.btnUnselectOne.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'btnSelectOne
        '
        Me.btnSelectOne.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSelectOne.Location = New System.Drawing.Point(160, 28)
        Me.btnSelectOne.Name = "btnSelectOne"
        Me.btnSelectOne.Size = New System.Drawing.Size(102, 30)
        Me.btnSelectOne.TabIndex = 129
        Me.btnSelectOne.Text = ">"
        '
        'lblAvailable
        '
        Me.lblAvailable.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblAvailable.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAvailable.Location = New System.Drawing.Point(12, 9)
        Me.lblAvailable.Name = "lblAvailable"
        Me.lblAvailable.Size = New System.Drawing.Size(135, 16)
        Me.lblAvailable.TabIndex = 128
        Me.lblAvailable.Text = "Available Variables"
        Me.lblAvailable.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lstSelected
        '
        Me.lstSelected.Location = New System.Drawing.Point(276, 28)
        Me.lstSelected.Name = "lstSelected"
        Me.lstSelected.Size = New System.Drawing.Size(135, 160)
        Me.lstSelected.TabIndex = 127
        '
        'lstAvailable
        '
        Me.lstAvailable.Location = New System.Drawing.Point(12, 28)
        Me.lstAvailable.Name = "lstAvailable"
        Me.lstAvailable.Size = New System.Drawing.Size(135, 160)
        Me.lstAvailable.TabIndex = 126
        '
        'gbOutput
        '
        Me.gbOutput.Controls.Add(Me.Label6)
        Me.gbOutput.Controls.Add(Me.txtChi)
        Me.gbOutput.Controls.Add(Me.Label5)
        Me.gbOutput.Controls.Add(Me.txtW)
        Me.gbOutput.Controls.Add(Me.lblVar1)
        Me.gbOutput.Controls.Add(Me.txtProb)
        Me.gbOutput.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbOutput.Location = New System.Drawing.Point(11, 194)
        Me.gbOutput.Name = "gbOutput"
        Me.gbOutput.Size = New System.Drawing.Size(265, 95)
        Me.gbOutput.TabIndex = 125
        Me.gbOutput.TabStop = False
        Me.gbOutput.Text = "Results: "
        '
        'Label6
        '
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label6.Location = New System.Drawing.Point(7, 40)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(142, 20)
        Me.Label6.TabIndex = 91
        Me.Label6.Text = "Chi-Square Statistic:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtChi
        '
        Me.txtChi.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtChi.Location = New System.Drawing.Point(149, 40)
        Me.txtChi.Name = "txtChi"
        Me.txtChi.Size = New System.Drawing.Size(102, 21)
        Me.txtChi.TabIndex = 90
        '
        'Label5
        '
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label5.Location = New System.Drawing.Point(7, 61)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(142, 20)
        Me.Label5.TabIndex = 77
        Me.Label5.Text = "Probability (1 - tail):"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtW
        '
        Me.txtW.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtW.Location = New System.Drawing.Point(149, 19)
        Me.txtW.Name = "txtW"
        Me.txtW.Size = New System.Drawing.Size(102, 21)
        Me.txtW.TabIndex = 69
        '
        'lblVar1
        '
        Me.lblVar1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblVar1.Location = New System.Drawing.Point(5, 19)
        Me.lblVar1.Name = "lblVar1"
        Me.lblVar1.Size = New System.Drawing.Size(144, 20)
        Me.lblVar1.TabIndex = 68
        Me.lblVar1.Text = "Kendall's Concordance:"
        Me.lblVar1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtProb
        '
        Me.txtProb.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProb.Location = New System.Drawing.Point(149, 61)
        Me.txtProb.Name = "txtProb"
        Me.txtProb.Size = New System.Drawing.Size(102, 21)
        Me.txtProb.TabIndex = 25
        '
        'btnClose
        '
        Me.btnClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.Location = New System.Drawing.Point(426, 165)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(113, 23)
        Me.btnClose.TabIndex = 124
        Me.btnClose.Text = "&Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'btnPrint
        '
        Me.btnPrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrint.Location = New System.Drawing.Point(426, 58)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(113, 23)
        Me.btnPrint.TabIndex = 123
        Me.btnPrint.Text = "&Print"
        Me.btnPrint.UseVisualStyleBackColor = True
        '
        'btnCalc
        '
        Me.btnCalc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCalc.Location = New System.Drawing.Point(426, 9)
        Me.btnCalc.Name = "btnCalc"
        Me.btnCalc.Size = New System.Drawing.Size(113, 23)
        Me.btnCalc.TabIndex = 122
        Me.btnCalc.Text = "Ca&lculate"
        Me.btnCalc.UseVisualStyleBackColor = True
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'frmKendall
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(546, 301)
        Me.Controls.Add(Me.btnUnselecteAll)
        Me.Controls.Add(Me.btnSelectAll)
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
        Me.Name = "frmKendall"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Kendall's Coefficient of Concordance: "
        Me.gbOutput.ResumeLayout(False)
        Me.gbOutput.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnUnselecteAll As System.Windows.Forms.Button
    Friend WithEvents btnSelectAll As System.Windows.Forms.Button
    Friend WithEvents lblSelected As System.Windows.Forms.Label
    Friend WithEvents btnUnselectOne As System.Windows.Forms.Button
    Friend WithEvents btnSelectOne As System.Windows.Forms.Button
    Friend WithEvents lblAvailable As System.Windows.Forms.Label
    Friend WithEvents lstSelected As System.Windows.Forms.ListBox
    Friend WithEvents lstAvailable As System.Windows.Forms.ListBox
    Friend WithEvents gbOutput As System.Windows.Forms.GroupBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtChi As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtW As System.Windows.Forms.TextBox
    Friend WithEvents lblVar1 As System.Windows.Forms.Label
    Friend WithEvents txtProb As System.Windows.Forms.TextBox
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents btnCalc As System.Windows.Forms.Button
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog

End Class
