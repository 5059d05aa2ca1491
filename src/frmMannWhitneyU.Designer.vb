<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMannWhitneyU
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.txtRankSum2 = New System.Windows.Forms.TextBox
        Me.txtRankSum1 = New System.Windows.Forms.TextBox
        Me.txtN2 = New System.Windows.Forms.TextBox
        Me.lblVar2 = New System.Windows.Forms.Label
        Me.txtN1 = New System.Windows.Forms.TextBox
        Me.lblVar1 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtProb = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtZ = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtSD = New System.Windows.Forms.TextBox
        Me.txtMean = New System.Windows.Forms.TextBox
        Me.lblMean = New System.Windows.Forms.Label
        Me.btnClose = New System.Windows.Forms.Button
        Me.btnPrint = New System.Windows.Forms.Button
        Me.btnCalc = New System.Windows.Forms.Button
        Me.Label6 = New System.Windows.Forms.Label
        Me.btnUnselectOne = New System.Windows.Forms.Button
        Me.btnSelectOne = New System.Windows.Forms.Button
        Me.Label10 = New System.Windows.Forms.Label
        Me.lstSelected = New System.Windows.Forms.ListBox
        Me.lstAvailable = New System.Windows.Forms.ListBox
        Me.gbSmallSample = New System.Windows.Forms.GroupBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.txt05N2 = New System.Windows.Forms.TextBox
        Me.txt01N2 = New System.Windows.Forms.TextBox
        Me.txt05N1 = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txt01N1 = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.GroupBox2.SuspendLayout()
        Me.gbSmallSample.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.txtRankSum2)
        Me.GroupBox2.Controls.Add(Me.txtRankSum1)
        Me.GroupBox2.Controls.Add(Me.txtN2)
        Me.GroupBox2.Controls.Add(Me.lblVar2)
        Me.GroupBox2.Controls.Add(Me.txtN1)
        Me.GroupBox2.Controls.Add(Me.lblVar1)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.txtProb)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.txtZ)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.txtSD)
        Me.GroupBox2.Controls.Add(Me.txtMean)
        Me.GroupBox2.Controls.Add(Me.lblMean)
        Me.GroupBox2.Location = New System.Drawing.Point(16, 187)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(287, 197)
        Me.GroupBox2.TabIndex = 47
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Results: "
        '
        'Label12
        '
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label12.Location = New System.Drawing.Point(181, 17)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(94, 21)
        Me.Label12.TabIndex = 75
        Me.Label12.Text = "Rank Sum"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(127, 17)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(52, 21)
        Me.Label11.TabIndex = 74
        Me.Label11.Text = "N"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtRankSum2
        '
        Me.txtRankSum2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRankSum2.Location = New System.Drawing.Point(181, 62)
        Me.txtRankSum2.Name = "txtRankSum2"
        Me.txtRankSum2.Size = New System.Drawing.Size(94, 21)
        Me.txtRankSum2.TabIndex = 73
        '
        'txtRankSum1
        '
        Me.txtRankSum1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRankSum1.Location = New System.Drawing.Point(181, 40)
        Me.txtRankSum1.Name = "txtRankSum1"
        Me.txtRankSum1.Size = New System.Drawing.Size(94, 21)
        Me.txtRankSum1.TabIndex = 72
        '
        'txtN2
        '
        Me.txtN2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtN2.Location = New System.Drawing.Point(127, 62)
        Me.txtN2.Name = "txtN2"
        Me.txtN2.Size = New System.Drawing.Size(52, 21)
        Me.txtN2.TabIndex = 71
        '
        'lblVar2
        '
        Me.lblVar2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblVar2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVar2.Location = New System.Drawing.Point(7, 61)
        Me.lblVar2.Name = "lblVar2"
        Me.lblVar2.Size = New System.Drawing.Size(118, 21)
        Me.lblVar2.TabIndex = 70
        Me.lblVar2.Text = "Value 2: "
        Me.lblVar2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtN1
        '
        Me.txtN1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtN1.Location = New System.Drawing.Point(127, 40)
        Me.txtN1.Name = "txtN1"
        Me.txtN1.Size = New System.Drawing.Size(52, 21)
        Me.txtN1.TabIndex = 69
        '
        'lblVar1
        '
        Me.lblVar1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblVar1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVar1.Location = New System.Drawing.Point(7, 40)
        Me.lblVar1.Name = "lblVar1"
        Me.lblVar1.Size = New System.Drawing.Size(118, 21)
        Me.lblVar1.TabIndex = 68
        Me.lblVar1.Text = "Value 1: "
        Me.lblVar1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(7, 164)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(118, 21)
        Me.Label9.TabIndex = 26
        Me.Label9.Text = "Probability (1- tail): "
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtProb
        '
        Me.txtProb.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProb.Location = New System.Drawing.Point(127, 163)
        Me.txtProb.Name = "txtProb"
        Me.txtProb.Size = New System.Drawing.Size(148, 21)
        Me.txtProb.TabIndex = 25
        '
        'Label8
        '
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(7, 143)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(118, 21)
        Me.Label8.TabIndex = 24
        Me.Label8.Text = "Z: "
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtZ
        '
        Me.txtZ.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtZ.Location = New System.Drawing.Point(127, 142)
        Me.txtZ.Name = "txtZ"
        Me.txtZ.Size = New System.Drawing.Size(148, 21)
        Me.txtZ.TabIndex = 23
        '
        'Label5
        '
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(7, 122)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(118, 21)
        Me.Label5.TabIndex = 20
        Me.Label5.Text = "Standard Deviation: "
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtSD
        '
        Me.txtSD.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSD.Location = New System.Drawing.Point(127, 121)
        Me.txtSD.Name = "txtSD"
        Me.txtSD.Size = New System.Drawing.Size(148, 21)
        Me.txtSD.TabIndex = 19
        '
        'txtMean
        '
        Me.txtMean.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMean.Location = New System.Drawing.Point(127, 100)
        Me.txtMean.Name = "txtMean"
        Me.txtMean.Size = New System.Drawing.Size(148, 21)
        Me.txtMean.TabIndex = 18
        '
        'lblMean
        '
        Me.lblMean.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMean.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMean.Location = New System.Drawing.Point(7, 101)
        Me.lblMean.Name = "lblMean"
        Me.lblMean.Size = New System.Drawing.Size(118, 21)
        Me.lblMean.TabIndex = 17
        Me.lblMean.Text = "Mean: "
        Me.lblMean.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnClose
        '
        Me.btnClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.Location = New System.Drawing.Point(426, 152)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(113, 23)
        Me.btnClose.TabIndex = 38
        Me.btnClose.Text = "&Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'btnPrint
        '
        Me.btnPrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrint.Location = New System.Drawing.Point(426, 35)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(113, 23)
        Me.btnPrint.TabIndex = 36
        Me.btnPrint.Text = "&Print"
        Me.btnPrint.UseVisualStyleBackColor = True
        '
        'btnCalc
        '
        Me.btnCalc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCalc.Location = New System.Drawing.Point(426, 6)
        Me.btnCalc.Name = "btnCalc"
        Me.btnCalc.Size = New System.Drawing.Size(113, 23)
        Me.btnCalc.TabIndex = 35
        Me.btnCalc.Text = "Ca&lculate"
        Me.btnCalc.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(280, 5)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(131, 16)
        Me.Label6.TabIndex = 57
        Me.Label6.Text = "Selected Variables"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnUnselectOne
        '
        Me.btnUnselectOne.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUnselectOne.Location = New System.Drawing.Point(168, 105)
        Me.btnUnselectOne.Name = "btnUnselectOne"
        Me.btnUnselectOne.Size = New System.Drawing.Size(104, 29)
        Me.btnUnselectOne.TabIndex = 54
        Me.btnUnselectOne.Text = "<"
        Me.btnUnselectOne.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'btnSelectOne
        '
        Me.btnSelectOne.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSelectOne.Location = New System.Drawing.Point(166, 48)
        Me.btnSelectOne.Name = "btnSelectOne"
        Me.btnSelectOne.Size = New System.Drawing.Size(104, 30)
        Me.btnSelectOne.TabIndex = 53
        Me.btnSelectOne.Text = ">"
        '
        'Label10
        '
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(16, 5)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(144, 16)
        Me.Label10.TabIndex = 52
        Me.Label10.Text = "Available Variables"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lstSelected
        '
        Me.lstSelected.Location = New System.Drawing.Point(280, 21)
        Me.lstSelected.Name = "lstSelected"
        Me.lstSelected.Size = New System.Drawing.Size(131, 160)
        Me.lstSelected.TabIndex = 51
        '
        'lstAvailable
        '
        Me.lstAvailable.Location = New System.Drawing.Point(16, 21)
        Me.lstAvailable.Name = "lstAvailable"
        Me.lstAvailable.Size = New System.Drawing.Size(144, 160)
        Me.lstAvailable.TabIndex = 50
        '
        'gbSmallSample
        '
        Me.gbSmallSample.Controls.Add(Me.Label2)
        Me.gbSmallSample.Controls.Add(Me.Label3)
        Me.gbSmallSample.Controls.Add(Me.txt05N2)
        Me.gbSmallSample.Controls.Add(Me.txt01N2)
        Me.gbSmallSample.Controls.Add(Me.txt05N1)
        Me.gbSmallSample.Controls.Add(Me.Label4)
        Me.gbSmallSample.Controls.Add(Me.txt01N1)
        Me.gbSmallSample.Controls.Add(Me.Label7)
        Me.gbSmallSample.Controls.Add(Me.Label1)
        Me.gbSmallSample.Location = New System.Drawing.Point(309, 187)
        Me.gbSmallSample.Name = "gbSmallSample"
        Me.gbSmallSample.Size = New System.Drawing.Size(230, 111)
        Me.gbSmallSample.TabIndex = 58
        Me.gbSmallSample.TabStop = False
        Me.gbSmallSample.Text = "WARNING: Sample size too small for Z"
        Me.gbSmallSample.Visible = False
        '
        'Label2
        '
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(151, 40)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(52, 20)
        Me.Label2.TabIndex = 83
        Me.Label2.Text = "T-hi"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(99, 40)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(52, 20)
        Me.Label3.TabIndex = 82
        Me.Label3.Text = "T-lo"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txt05N2
        '
        Me.txt05N2.Location = New System.Drawing.Point(151, 84)
        Me.txt05N2.Name = "txt05N2"
        Me.txt05N2.Size = New System.Drawing.Size(52, 20)
        Me.txt05N2.TabIndex = 81
        '
        'txt01N2
        '
        Me.txt01N2.Location = New System.Drawing.Point(151, 64)
        Me.txt01N2.Name = "txt01N2"
        Me.txt01N2.Size = New System.Drawing.Size(52, 20)
        Me.txt01N2.TabIndex = 80
        '
        'txt05N1
        '
        Me.txt05N1.Location = New System.Drawing.Point(99, 84)
        Me.txt05N1.Name = "txt05N1"
        Me.txt05N1.Size = New System.Drawing.Size(52, 20)
        Me.txt05N1.TabIndex = 79
        '
        'Label4
        '
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(22, 84)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(75, 20)
        Me.Label4.TabIndex = 78
        Me.Label4.Text = "alpha = .05"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt01N1
        '
        Me.txt01N1.Location = New System.Drawing.Point(99, 64)
        Me.txt01N1.Name = "txt01N1"
        Me.txt01N1.Size = New System.Drawing.Size(52, 20)
        Me.txt01N1.TabIndex = 77
        '
        'Label7
        '
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(22, 64)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(75, 20)
        Me.Label7.TabIndex = 76
        Me.Label7.Text = "alpha = .01 "
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.Location = New System.Drawing.Point(22, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(181, 20)
        Me.Label1.TabIndex = 69
        Me.Label1.Text = "Small sample critical values:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'frmMannWhitneyU
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(551, 397)
        Me.Controls.Add(Me.gbSmallSample)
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
        Me.Name = "frmMannWhitneyU"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Mann-Whitney U Test: "
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.gbSmallSample.ResumeLayout(False)
        Me.gbSmallSample.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtProb As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtZ As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtSD As System.Windows.Forms.TextBox
    Friend WithEvents txtMean As System.Windows.Forms.TextBox
    Friend WithEvents lblMean As System.Windows.Forms.Label
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents btnCalc As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents btnUnselectOne As System.Windows.Forms.Button
    Friend WithEvents btnSelectOne As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents lstSelected As System.Windows.Forms.ListBox
    Friend WithEvents lstAvailable As System.Windows.Forms.ListBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtRankSum2 As System.Windows.Forms.TextBox
    Friend WithEvents txtRankSum1 As System.Windows.Forms.TextBox
    Friend WithEvents txtN2 As System.Windows.Forms.TextBox
    Friend WithEvents lblVar2 As System.Windows.Forms.Label
    Friend WithEvents txtN1 As System.Windows.Forms.TextBox
    Friend WithEvents lblVar1 As System.Windows.Forms.Label
    Friend WithEvents gbSmallSample As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txt05N2 As System.Windows.Forms.TextBox
    Friend WithEvents txt01N2 As System.Windows.Forms.TextBox
    Friend WithEvents txt05N1 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txt01N1 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
End Class
