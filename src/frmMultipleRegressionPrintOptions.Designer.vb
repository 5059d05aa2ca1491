<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMultipleRegressionPrintOptions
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.ckCoefficients = New System.Windows.Forms.CheckBox
        Me.ckAnovaTable = New System.Windows.Forms.CheckBox
        Me.ckCorrelationMatrix = New System.Windows.Forms.CheckBox
        Me.ckResiduals = New System.Windows.Forms.CheckBox
        Me.btnOk = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.ckResiduals)
        Me.GroupBox1.Controls.Add(Me.ckCorrelationMatrix)
        Me.GroupBox1.Controls.Add(Me.ckAnovaTable)
        Me.GroupBox1.Controls.Add(Me.ckCoefficients)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(257, 115)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Check printed output desired:"
        '
        'ckCoefficients
        '
        Me.ckCoefficients.AutoSize = True
        Me.ckCoefficients.Checked = True
        Me.ckCoefficients.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ckCoefficients.Location = New System.Drawing.Point(12, 19)
        Me.ckCoefficients.Name = "ckCoefficients"
        Me.ckCoefficients.Size = New System.Drawing.Size(238, 17)
        Me.ckCoefficients.TabIndex = 0
        Me.ckCoefficients.Text = "Regression coefficients and support statistics"
        Me.ckCoefficients.UseVisualStyleBackColor = True
        '
        'ckAnovaTable
        '
        Me.ckAnovaTable.AutoSize = True
        Me.ckAnovaTable.Checked = True
        Me.ckAnovaTable.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ckAnovaTable.Location = New System.Drawing.Point(12, 42)
        Me.ckAnovaTable.Name = "ckAnovaTable"
        Me.ckAnovaTable.Size = New System.Drawing.Size(89, 17)
        Me.ckAnovaTable.TabIndex = 1
        Me.ckAnovaTable.Text = "ANOVA table" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.ckAnovaTable.UseVisualStyleBackColor = True
        '
        'ckCorrelationMatrix
        '
        Me.ckCorrelationMatrix.AutoSize = True
        Me.ckCorrelationMatrix.Checked = True
        Me.ckCorrelationMatrix.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ckCorrelationMatrix.Location = New System.Drawing.Point(12, 65)
        Me.ckCorrelationMatrix.Name = "ckCorrelationMatrix"
        Me.ckCorrelationMatrix.Size = New System.Drawing.Size(107, 17)
        Me.ckCorrelationMatrix.TabIndex = 2
        Me.ckCorrelationMatrix.Text = "Correlation Matrix"
        Me.ckCorrelationMatrix.UseVisualStyleBackColor = True
        '
        'ckResiduals
        '
        Me.ckResiduals.AutoSize = True
        Me.ckResiduals.Location = New System.Drawing.Point(12, 88)
        Me.ckResiduals.Name = "ckResiduals"
        Me.ckResiduals.Size = New System.Drawing.Size(72, 17)
        Me.ckResiduals.TabIndex = 3
        Me.ckResiduals.Text = "Residuals"
        Me.ckResiduals.UseVisualStyleBackColor = True
        '
        'btnOk
        '
        Me.btnOk.Location = New System.Drawing.Point(281, 104)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(109, 23)
        Me.btnOk.TabIndex = 1
        Me.btnOk.Text = "&Ok"
        Me.btnOk.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(281, 12)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(109, 23)
        Me.btnCancel.TabIndex = 2
        Me.btnCancel.Text = "&Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'frmMultipleRegressionPrintOptions
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(402, 144)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "frmMultipleRegressionPrintOptions"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Regression Print Options"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ckAnovaTable As System.Windows.Forms.CheckBox
    Friend WithEvents ckCoefficients As System.Windows.Forms.CheckBox
    Friend WithEvents ckResiduals As System.Windows.Forms.CheckBox
    Friend WithEvents ckCorrelationMatrix As System.Windows.Forms.CheckBox
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
End Class
