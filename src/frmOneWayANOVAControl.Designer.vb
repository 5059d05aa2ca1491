<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmOneWayAnovaControl
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents btnClear As System.Windows.Forms.Button
    Friend WithEvents btnCalc As System.Windows.Forms.Button
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents DataGrid1 As System.Windows.Forms.DataGrid
    Friend WithEvents cmbVariable2 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbVariable1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents txtTotalDOF As System.Windows.Forms.TextBox
    Friend WithEvents txtErrorDOF As System.Windows.Forms.TextBox
    Friend WithEvents txtTreatmentDOF As System.Windows.Forms.TextBox
    Friend WithEvents txtTukey As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtLSD As System.Windows.Forms.TextBox
    Friend WithEvents txtBartlett As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtProb As System.Windows.Forms.TextBox
    Friend WithEvents txtErrorMS As System.Windows.Forms.TextBox
    Friend WithEvents txtF As System.Windows.Forms.TextBox
    Friend WithEvents txtTreatmentMS As System.Windows.Forms.TextBox
    Friend WithEvents txtTotalSS As System.Windows.Forms.TextBox
    Friend WithEvents txtErrorSS As System.Windows.Forms.TextBox
    Friend WithEvents txtTreatmentSS As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents Label1 As System.Windows.Forms.Label


    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.btnExit = New System.Windows.Forms.Button
        Me.btnClear = New System.Windows.Forms.Button
        Me.btnCalc = New System.Windows.Forms.Button
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.DataGrid1 = New System.Windows.Forms.DataGrid
        Me.cmbVariable2 = New System.Windows.Forms.ComboBox
        Me.cmbVariable1 = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.btnPrint = New System.Windows.Forms.Button
        Me.txtTotalDOF = New System.Windows.Forms.TextBox
        Me.txtErrorDOF = New System.Windows.Forms.TextBox
        Me.txtTreatmentDOF = New System.Windows.Forms.TextBox
        Me.txtTukey = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.txtLSD = New System.Windows.Forms.TextBox
        Me.txtBartlett = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.txtProb = New System.Windows.Forms.TextBox
        Me.txtErrorMS = New System.Windows.Forms.TextBox
        Me.txtF = New System.Windows.Forms.TextBox
        Me.txtTreatmentMS = New System.Windows.Forms.TextBox
        Me.txtTotalSS = New System.Windows.Forms.TextBox
        Me.txtErrorSS = New System.Windows.Forms.TextBox
        Me.txtTreatmentSS = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        CType(Me.DataGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnExit
        '
        Me.btnExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExit.Location = New System.Drawing.Point(432, 131)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(128, 24)
        Me.btnExit.TabIndex = 15
        Me.btnExit.Text = "&Close"
        '
        'btnClear
        '
        Me.btnClear.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClear.Location = New System.Drawing.Point(432, 40)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(128, 24)
        Me.btnClear.TabIndex = 14
        Me.btnClear.Text = "Clea&r"
        '
        'btnCalc
        '
        Me.btnCalc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCalc.Location = New System.Drawing.Point(432, 8)
        Me.btnCalc.Name = "btnCalc"
        Me.btnCalc.Size = New System.Drawing.Size(128, 24)
        Me.btnCalc.TabIndex = 13
        Me.btnCalc.Text = "Ca&lculate"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(8, 161)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(552, 200)
        Me.TabControl1.TabIndex = 12
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.txtTotalDOF)
        Me.TabPage1.Controls.Add(Me.txtErrorDOF)
        Me.TabPage1.Controls.Add(Me.txtTreatmentDOF)
        Me.TabPage1.Controls.Add(Me.txtTukey)
        Me.TabPage1.Controls.Add(Me.Label13)
        Me.TabPage1.Controls.Add(Me.Label12)
        Me.TabPage1.Controls.Add(Me.txtLSD)
        Me.TabPage1.Controls.Add(Me.txtBartlett)
        Me.TabPage1.Controls.Add(Me.Label11)
        Me.TabPage1.Controls.Add(Me.txtProb)
        Me.TabPage1.Controls.Add(Me.txtErrorMS)
        Me.TabPage1.Controls.Add(Me.txtF)
        Me.TabPage1.Controls.Add(Me.txtTreatmentMS)
        Me.TabPage1.Controls.Add(Me.txtTotalSS)
        Me.TabPage1.Controls.Add(Me.txtErrorSS)
        Me.TabPage1.Controls.Add(Me.txtTreatmentSS)
        Me.TabPage1.Controls.Add(Me.Label10)
        Me.TabPage1.Controls.Add(Me.Label9)
        Me.TabPage1.Controls.Add(Me.Label8)
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(544, 174)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "ANOVA Table"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.DataGrid1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(544, 174)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Post Hoc"
        Me.TabPage2.Visible = False
        '
        'DataGrid1
        '
        Me.DataGrid1.DataMember = ""
        Me.DataGrid1.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.DataGrid1.Location = New System.Drawing.Point(8, 8)
        Me.DataGrid1.Name = "DataGrid1"
        Me.DataGrid1.PreferredColumnWidth = 80
        Me.DataGrid1.Size = New System.Drawing.Size(528, 152)
        Me.DataGrid1.TabIndex = 0
        '
        'cmbVariable2
        '
        Me.cmbVariable2.Location = New System.Drawing.Point(280, 16)
        Me.cmbVariable2.Name = "cmbVariable2"
        Me.cmbVariable2.Size = New System.Drawing.Size(112, 21)
        Me.cmbVariable2.TabIndex = 51
        '
        'cmbVariable1
        '
        Me.cmbVariable1.Location = New System.Drawing.Point(80, 16)
        Me.cmbVariable1.Name = "cmbVariable1"
        Me.cmbVariable1.Size = New System.Drawing.Size(112, 21)
        Me.cmbVariable1.TabIndex = 50
        '
        'Label2
        '
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(192, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(88, 21)
        Me.Label2.TabIndex = 53
        Me.Label2.Text = "Control: "
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 21)
        Me.Label1.TabIndex = 52
        Me.Label1.Text = "Data: "
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnPrint
        '
        Me.btnPrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrint.Location = New System.Drawing.Point(432, 70)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(128, 24)
        Me.btnPrint.TabIndex = 54
        Me.btnPrint.Text = "&Print"
        '
        'txtTotalDOF
        '
        Me.txtTotalDOF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotalDOF.Location = New System.Drawing.Point(212, 71)
        Me.txtTotalDOF.Name = "txtTotalDOF"
        Me.txtTotalDOF.Size = New System.Drawing.Size(40, 20)
        Me.txtTotalDOF.TabIndex = 47
        Me.txtTotalDOF.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtErrorDOF
        '
        Me.txtErrorDOF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtErrorDOF.Location = New System.Drawing.Point(212, 50)
        Me.txtErrorDOF.Name = "txtErrorDOF"
        Me.txtErrorDOF.Size = New System.Drawing.Size(40, 20)
        Me.txtErrorDOF.TabIndex = 46
        Me.txtErrorDOF.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTreatmentDOF
        '
        Me.txtTreatmentDOF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTreatmentDOF.Location = New System.Drawing.Point(212, 29)
        Me.txtTreatmentDOF.Name = "txtTreatmentDOF"
        Me.txtTreatmentDOF.Size = New System.Drawing.Size(40, 20)
        Me.txtTreatmentDOF.TabIndex = 45
        Me.txtTreatmentDOF.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTukey
        '
        Me.txtTukey.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTukey.Location = New System.Drawing.Point(436, 141)
        Me.txtTukey.Name = "txtTukey"
        Me.txtTukey.Size = New System.Drawing.Size(88, 20)
        Me.txtTukey.TabIndex = 44
        Me.txtTukey.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label13
        '
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label13.Location = New System.Drawing.Point(380, 141)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(56, 20)
        Me.Label13.TabIndex = 43
        Me.Label13.Text = "Tukey:  "
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label12.Location = New System.Drawing.Point(236, 141)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(48, 20)
        Me.Label12.TabIndex = 42
        Me.Label12.Text = "LSD:  "
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtLSD
        '
        Me.txtLSD.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLSD.Location = New System.Drawing.Point(284, 141)
        Me.txtLSD.Name = "txtLSD"
        Me.txtLSD.Size = New System.Drawing.Size(96, 20)
        Me.txtLSD.TabIndex = 41
        Me.txtLSD.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtBartlett
        '
        Me.txtBartlett.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBartlett.Location = New System.Drawing.Point(140, 141)
        Me.txtBartlett.Name = "txtBartlett"
        Me.txtBartlett.Size = New System.Drawing.Size(96, 20)
        Me.txtBartlett.TabIndex = 40
        Me.txtBartlett.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label11
        '
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label11.Location = New System.Drawing.Point(12, 141)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(128, 20)
        Me.Label11.TabIndex = 39
        Me.Label11.Text = "Barlett's Chi Square:  "
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtProb
        '
        Me.txtProb.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProb.Location = New System.Drawing.Point(444, 29)
        Me.txtProb.Name = "txtProb"
        Me.txtProb.Size = New System.Drawing.Size(88, 20)
        Me.txtProb.TabIndex = 38
        Me.txtProb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtErrorMS
        '
        Me.txtErrorMS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtErrorMS.Location = New System.Drawing.Point(252, 50)
        Me.txtErrorMS.Name = "txtErrorMS"
        Me.txtErrorMS.Size = New System.Drawing.Size(96, 20)
        Me.txtErrorMS.TabIndex = 37
        Me.txtErrorMS.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtF
        '
        Me.txtF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtF.Location = New System.Drawing.Point(348, 29)
        Me.txtF.Name = "txtF"
        Me.txtF.Size = New System.Drawing.Size(96, 20)
        Me.txtF.TabIndex = 36
        Me.txtF.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTreatmentMS
        '
        Me.txtTreatmentMS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTreatmentMS.Location = New System.Drawing.Point(252, 29)
        Me.txtTreatmentMS.Name = "txtTreatmentMS"
        Me.txtTreatmentMS.Size = New System.Drawing.Size(96, 20)
        Me.txtTreatmentMS.TabIndex = 35
        Me.txtTreatmentMS.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTotalSS
        '
        Me.txtTotalSS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotalSS.Location = New System.Drawing.Point(108, 71)
        Me.txtTotalSS.Name = "txtTotalSS"
        Me.txtTotalSS.Size = New System.Drawing.Size(104, 20)
        Me.txtTotalSS.TabIndex = 34
        Me.txtTotalSS.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtErrorSS
        '
        Me.txtErrorSS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtErrorSS.Location = New System.Drawing.Point(108, 50)
        Me.txtErrorSS.Name = "txtErrorSS"
        Me.txtErrorSS.Size = New System.Drawing.Size(104, 20)
        Me.txtErrorSS.TabIndex = 33
        Me.txtErrorSS.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTreatmentSS
        '
        Me.txtTreatmentSS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTreatmentSS.Location = New System.Drawing.Point(108, 29)
        Me.txtTreatmentSS.Name = "txtTreatmentSS"
        Me.txtTreatmentSS.Size = New System.Drawing.Size(104, 20)
        Me.txtTreatmentSS.TabIndex = 32
        Me.txtTreatmentSS.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label10
        '
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label10.Location = New System.Drawing.Point(444, 13)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(88, 16)
        Me.Label10.TabIndex = 31
        Me.Label10.Text = "Probability"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label9.Location = New System.Drawing.Point(348, 13)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(96, 16)
        Me.Label9.TabIndex = 30
        Me.Label9.Text = "F Value"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label8.Location = New System.Drawing.Point(252, 13)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(96, 16)
        Me.Label8.TabIndex = 29
        Me.Label8.Text = "Mean Squares"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label7.Location = New System.Drawing.Point(212, 13)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(40, 16)
        Me.Label7.TabIndex = 28
        Me.Label7.Text = "DOF  "
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label6.Location = New System.Drawing.Point(108, 13)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(104, 16)
        Me.Label6.TabIndex = 27
        Me.Label6.Text = "Sums of Squares"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label5.Location = New System.Drawing.Point(12, 71)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(96, 20)
        Me.Label5.TabIndex = 26
        Me.Label5.Text = "Total:  "
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label4.Location = New System.Drawing.Point(12, 50)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(96, 20)
        Me.Label4.TabIndex = 25
        Me.Label4.Text = "Error:  "
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3.Location = New System.Drawing.Point(12, 29)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(96, 20)
        Me.Label3.TabIndex = 24
        Me.Label3.Text = "Column Means:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'frmOneWayAnovaControl
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(570, 373)
        Me.Controls.Add(Me.btnPrint)
        Me.Controls.Add(Me.cmbVariable2)
        Me.Controls.Add(Me.cmbVariable1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnClear)
        Me.Controls.Add(Me.btnCalc)
        Me.Controls.Add(Me.TabControl1)
        Me.Name = "frmOneWayAnovaControl"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Oneway ANOVA with Control"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        CType(Me.DataGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
