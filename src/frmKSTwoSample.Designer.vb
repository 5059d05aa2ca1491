<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmKSTwoSample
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
        Me.Label6 = New System.Windows.Forms.Label
        Me.btnUnselectOne = New System.Windows.Forms.Button
        Me.btnSelectOne = New System.Windows.Forms.Button
        Me.Label10 = New System.Windows.Forms.Label
        Me.lstSelected = New System.Windows.Forms.ListBox
        Me.lstAvailable = New System.Windows.Forms.ListBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.txtMean = New System.Windows.Forms.TextBox
        Me.lblMean = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.txtRankSum2 = New System.Windows.Forms.TextBox
        Me.txtRankSum1 = New System.Windows.Forms.TextBox
        Me.txtN2 = New System.Windows.Forms.TextBox
        Me.lblVar2 = New System.Windows.Forms.Label
        Me.txtN1 = New System.Windows.Forms.TextBox
        Me.lblVar1 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtZ = New System.Windows.Forms.TextBox
        Me.btnClose = New System.Windows.Forms.Button
        Me.btnPrint = New System.Windows.Forms.Button
        Me.btnCalc = New System.Windows.Forms.Button
        Me.lblWarning = New System.Windows.Forms.Label
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label6
        '
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(276, 6)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(131, 16)
        Me.Label6.TabIndex = 78
        Me.Label6.Text = "Selected Variables"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnUnselectOne
        '
        Me.btnUnselectOne.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUnselectOne.Location = New System.Drawing.Point(164, 106)
        Me.btnUnselectOne.Name = "btnUnselectOne"
        Me.btnUnselectOne.Size = New System.Drawing.Size(104, 29)
        Me.btnUnselectOne.TabIndex = 77
        Me.btnUnselectOne.Text = "<"
        Me.btnUnselectOne.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'btnSelectOne
        '
        Me.btnSelectOne.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSelectOne.Location = New System.Drawing.Point(162, 49)
        Me.btnSelectOne.Name = "btnSelectOne"
        Me.btnSelectOne.Size = New System.Drawing.Size(104, 30)
        Me.btnSelectOne.TabIndex = 76
        Me.btnSelectOne.Text = ">"
        '
        'Label10
        '
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(12, 6)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(144, 16)
        Me.Label10.TabIndex = 75
        Me.Label10.Text = "Available Variables"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lstSelected
        '
        Me.lstSelected.Location = New System.Drawing.Point(276, 22)
        Me.lstSelected.Name = "lstSelected"
        Me.lstSelected.Size = New System.Drawing.Size(131, 160)
        Me.lstSelected.TabIndex = 74
        '
        'lstAvailable
        '
        Me.lstAvailable.Location = New System.Drawing.Point(12, 22)
        Me.lstAvailable.Name = "lstAvailable"
        Me.lstAvailable.Size = New System.Drawing.Size(144, 160)
        Me.lstAvailable.TabIndex = 73
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.txtMean)
        Me.GroupBox2.Controls.Add(Me.lblMean)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.txtRankSum2)
        Me.GroupBox2.Controls.Add(Me.txtRankSum1)
        Me.GroupBox2.Controls.Add(Me.txtN2)
        Me.GroupBox2.Controls.Add(Me.lblVar2)
        Me.GroupBox2.Controls.Add(Me.txtN1)
        Me.GroupBox2.Controls.Add(Me.lblVar1)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.txtZ)
        Me.GroupBox2.Location = New System.Drawing.Point(13, 195)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(288, 129)
        Me.GroupBox2.TabIndex = 72
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Results: "
        '
        'txtMean
        '
        Me.txtMean.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMean.Location = New System.Drawing.Point(185, 80)
        Me.txtMean.Name = "txtMean"
        Me.txtMean.Size = New System.Drawing.Size(94, 21)
        Me.txtMean.TabIndex = 79
        '
        'lblMean
        '
        Me.lblMean.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMean.Location = New System.Drawing.Point(7, 80)
        Me.lblMean.Name = "lblMean"
        Me.lblMean.Size = New System.Drawing.Size(176, 20)
        Me.lblMean.TabIndex = 78
        Me.lblMean.Text = "dMax: "
        Me.lblMean.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label12.Location = New System.Drawing.Point(185, 12)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(94, 20)
        Me.Label12.TabIndex = 75
        Me.Label12.Text = "1 / N"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label11.Location = New System.Drawing.Point(131, 12)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(52, 20)
        Me.Label11.TabIndex = 74
        Me.Label11.Text = "N"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtRankSum2
        '
        Me.txtRankSum2.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRankSum2.Location = New System.Drawing.Point(185, 57)
        Me.txtRankSum2.Name = "txtRankSum2"
        Me.txtRankSum2.Size = New System.Drawing.Size(94, 21)
        Me.txtRankSum2.TabIndex = 73
        '
        'txtRankSum1
        '
        Me.txtRankSum1.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRankSum1.Location = New System.Drawing.Point(185, 35)
        Me.txtRankSum1.Name = "txtRankSum1"
        Me.txtRankSum1.Size = New System.Drawing.Size(94, 21)
        Me.txtRankSum1.TabIndex = 72
        '
        'txtN2
        '
        Me.txtN2.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtN2.Location = New System.Drawing.Point(131, 56)
        Me.txtN2.Name = "txtN2"
        Me.txtN2.Size = New System.Drawing.Size(52, 21)
        Me.txtN2.TabIndex = 71
        '
        'lblVar2
        '
        Me.lblVar2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblVar2.Location = New System.Drawing.Point(7, 56)
        Me.lblVar2.Name = "lblVar2"
        Me.lblVar2.Size = New System.Drawing.Size(118, 20)
        Me.lblVar2.TabIndex = 70
        Me.lblVar2.Text = "Value 2: "
        Me.lblVar2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtN1
        '
        Me.txtN1.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtN1.Location = New System.Drawing.Point(131, 35)
        Me.txtN1.Name = "txtN1"
        Me.txtN1.Size = New System.Drawing.Size(52, 21)
        Me.txtN1.TabIndex = 69
        '
        'lblVar1
        '
        Me.lblVar1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblVar1.Location = New System.Drawing.Point(7, 35)
        Me.lblVar1.Name = "lblVar1"
        Me.lblVar1.Size = New System.Drawing.Size(118, 20)
        Me.lblVar1.TabIndex = 68
        Me.lblVar1.Text = "Value 1: "
        Me.lblVar1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label8.Location = New System.Drawing.Point(7, 102)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(176, 20)
        Me.Label8.TabIndex = 24
        Me.Label8.Text = "Smirnov (.95 2-tail, .975 1-tail):"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtZ
        '
        Me.txtZ.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtZ.Location = New System.Drawing.Point(185, 102)
        Me.txtZ.Name = "txtZ"
        Me.txtZ.Size = New System.Drawing.Size(94, 21)
        Me.txtZ.TabIndex = 23
        '
        'btnClose
        '
        Me.btnClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.Location = New System.Drawing.Point(422, 162)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(113, 23)
        Me.btnClose.TabIndex = 71
        Me.btnClose.Text = "&Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'btnPrint
        '
        Me.btnPrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrint.Location = New System.Drawing.Point(422, 45)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(113, 23)
        Me.btnPrint.TabIndex = 70
        Me.btnPrint.Text = "&Print"
        Me.btnPrint.UseVisualStyleBackColor = True
        '
        'btnCalc
        '
        Me.btnCalc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCalc.Location = New System.Drawing.Point(422, 6)
        Me.btnCalc.Name = "btnCalc"
        Me.btnCalc.Size = New System.Drawing.Size(113, 23)
        Me.btnCalc.TabIndex = 69
        Me.btnCalc.Text = "Ca&lculate"
        Me.btnCalc.UseVisualStyleBackColor = True
        '
        'lblWarning
        '
        Me.lblWarning.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblWarning.ForeColor = System.Drawing.Color.Red
        Me.lblWarning.Location = New System.Drawing.Point(307, 283)
        Me.lblWarning.Name = "lblWarning"
        Me.lblWarning.Size = New System.Drawing.Size(228, 41)
        Me.lblWarning.TabIndex = 79
        Me.lblWarning.Text = "WARNING: Smirnov for unequal N's is approximated only when N's > 40"
        Me.lblWarning.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblWarning.Visible = False
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'frmKSTwoSample
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(542, 341)
        Me.Controls.Add(Me.lblWarning)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.btnUnselectOne)
        Me.Controls.Add(Me.btnSelectOne)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.lstSelected)
        Me.Controls.Add(Me.lstAvailable)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnPrint)
        Me.Controls.Add(Me.btnCalc)
        Me.Name = "frmKSTwoSample"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Kolmogorov-Smirnov Two Sample Distribution Test"
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents btnUnselectOne As System.Windows.Forms.Button
    Friend WithEvents btnSelectOne As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents lstSelected As System.Windows.Forms.ListBox
    Friend WithEvents lstAvailable As System.Windows.Forms.ListBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents txtMean As System.Windows.Forms.TextBox
    Friend WithEvents lblMean As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtRankSum2 As System.Windows.Forms.TextBox
    Friend WithEvents txtRankSum1 As System.Windows.Forms.TextBox
    Friend WithEvents txtN2 As System.Windows.Forms.TextBox
    Friend WithEvents lblVar2 As System.Windows.Forms.Label
    Friend WithEvents txtN1 As System.Windows.Forms.TextBox
    Friend WithEvents lblVar1 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtZ As System.Windows.Forms.TextBox
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents btnCalc As System.Windows.Forms.Button
    Friend WithEvents lblWarning As System.Windows.Forms.Label
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
End Class
