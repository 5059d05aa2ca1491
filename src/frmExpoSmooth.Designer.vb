<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmExpoSmooth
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
        Me.Label2 = New System.Windows.Forms.Label
        Me.cmbVariables = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.lblVariable = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.btnClose = New System.Windows.Forms.Button
        Me.btnPrint = New System.Windows.Forms.Button
        Me.btnCalc = New System.Windows.Forms.Button
        Me.lstMovingAve = New System.Windows.Forms.ListBox
        Me.txtSmooth = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Pesgo1 = New Gigasoft.ProEssentials.Pesgo
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.lblMSE = New System.Windows.Forms.Label
        Me.txtMSE = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label2.Location = New System.Drawing.Point(-58, 65)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(40, 20)
        Me.Label2.TabIndex = 19
        Me.Label2.Text = "Case"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbVariables
        '
        Me.cmbVariables.FormattingEnabled = True
        Me.cmbVariables.Location = New System.Drawing.Point(145, 35)
        Me.cmbVariables.Name = "cmbVariables"
        Me.cmbVariables.Size = New System.Drawing.Size(124, 21)
        Me.cmbVariables.TabIndex = 31
        '
        'Label4
        '
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label4.Location = New System.Drawing.Point(9, 35)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(137, 21)
        Me.Label4.TabIndex = 30
        Me.Label4.Text = "Variable"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3.Location = New System.Drawing.Point(190, 79)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(145, 20)
        Me.Label3.TabIndex = 29
        Me.Label3.Text = "Smoothed Value"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblVariable
        '
        Me.lblVariable.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblVariable.Location = New System.Drawing.Point(45, 79)
        Me.lblVariable.Name = "lblVariable"
        Me.lblVariable.Size = New System.Drawing.Size(146, 20)
        Me.lblVariable.TabIndex = 28
        Me.lblVariable.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.Location = New System.Drawing.Point(9, 79)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 20)
        Me.Label1.TabIndex = 27
        Me.Label1.Text = "Case"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(675, 76)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(118, 23)
        Me.btnClose.TabIndex = 26
        Me.btnClose.Text = "&Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'btnPrint
        '
        Me.btnPrint.Location = New System.Drawing.Point(675, 33)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(118, 23)
        Me.btnPrint.TabIndex = 25
        Me.btnPrint.Text = "&Print"
        Me.btnPrint.UseVisualStyleBackColor = True
        '
        'btnCalc
        '
        Me.btnCalc.Location = New System.Drawing.Point(675, 4)
        Me.btnCalc.Name = "btnCalc"
        Me.btnCalc.Size = New System.Drawing.Size(118, 23)
        Me.btnCalc.TabIndex = 24
        Me.btnCalc.Text = "Ca&lculate"
        Me.btnCalc.UseVisualStyleBackColor = True
        '
        'lstMovingAve
        '
        Me.lstMovingAve.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstMovingAve.FormattingEnabled = True
        Me.lstMovingAve.ItemHeight = 15
        Me.lstMovingAve.Location = New System.Drawing.Point(9, 108)
        Me.lstMovingAve.Name = "lstMovingAve"
        Me.lstMovingAve.ScrollAlwaysVisible = True
        Me.lstMovingAve.Size = New System.Drawing.Size(347, 364)
        Me.lstMovingAve.TabIndex = 22
        '
        'txtSmooth
        '
        Me.txtSmooth.Location = New System.Drawing.Point(145, 12)
        Me.txtSmooth.Name = "txtSmooth"
        Me.txtSmooth.Size = New System.Drawing.Size(124, 20)
        Me.txtSmooth.TabIndex = 21
        Me.txtSmooth.Text = ".1"
        '
        'Label5
        '
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label5.Location = New System.Drawing.Point(9, 12)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(137, 20)
        Me.Label5.TabIndex = 20
        Me.Label5.Text = "Smoothing factor"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Pesgo1
        '
        Me.Pesgo1.Location = New System.Drawing.Point(362, 113)
        Me.Pesgo1.Name = "Pesgo1"
        Me.Pesgo1.Size = New System.Drawing.Size(431, 384)
        Me.Pesgo1.TabIndex = 32
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'lblMSE
        '
        Me.lblMSE.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMSE.Location = New System.Drawing.Point(275, 12)
        Me.lblMSE.Name = "lblMSE"
        Me.lblMSE.Size = New System.Drawing.Size(122, 20)
        Me.lblMSE.TabIndex = 33
        Me.lblMSE.Text = "Mean Squared Error:"
        Me.lblMSE.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtMSE
        '
        Me.txtMSE.Location = New System.Drawing.Point(394, 12)
        Me.txtMSE.Name = "txtMSE"
        Me.txtMSE.Size = New System.Drawing.Size(100, 20)
        Me.txtMSE.TabIndex = 34
        '
        'frmExpoSmooth
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(801, 509)
        Me.Controls.Add(Me.txtMSE)
        Me.Controls.Add(Me.lblMSE)
        Me.Controls.Add(Me.Pesgo1)
        Me.Controls.Add(Me.cmbVariables)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.lblVariable)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnPrint)
        Me.Controls.Add(Me.btnCalc)
        Me.Controls.Add(Me.lstMovingAve)
        Me.Controls.Add(Me.txtSmooth)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label2)
        Me.Name = "frmExpoSmooth"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Exponential Smoothing: "
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmbVariables As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblVariable As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents btnCalc As System.Windows.Forms.Button
    Friend WithEvents lstMovingAve As System.Windows.Forms.ListBox
    Friend WithEvents txtSmooth As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Pesgo1 As Gigasoft.ProEssentials.Pesgo
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents lblMSE As System.Windows.Forms.Label
    Friend WithEvents txtMSE As System.Windows.Forms.TextBox
End Class
