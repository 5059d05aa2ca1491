<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTwowayANOVA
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
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents btnClear As System.Windows.Forms.Button
    Friend WithEvents btnCalc As System.Windows.Forms.Button
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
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
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents DataGrid1 As System.Windows.Forms.DataGrid
    Friend WithEvents btnUnselecteAll As System.Windows.Forms.Button
    Friend WithEvents btnSelectAll As System.Windows.Forms.Button
    Friend WithEvents btnUnselectOne As System.Windows.Forms.Button
    Friend WithEvents btnSelectOne As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lstSelected As System.Windows.Forms.ListBox
    Friend WithEvents lstAvailable As System.Windows.Forms.ListBox
    Friend WithEvents txtBlockDOF As System.Windows.Forms.TextBox
    Friend WithEvents txtBlockProb As System.Windows.Forms.TextBox
    Friend WithEvents txtBlockF As System.Windows.Forms.TextBox
    Friend WithEvents txtBlockMS As System.Windows.Forms.TextBox
    Friend WithEvents txtBlockSS As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents Label15 As System.Windows.Forms.Label

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btnExit = New System.Windows.Forms.Button
        Me.btnClear = New System.Windows.Forms.Button
        Me.btnCalc = New System.Windows.Forms.Button
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.txtBlockDOF = New System.Windows.Forms.TextBox
        Me.txtBlockProb = New System.Windows.Forms.TextBox
        Me.txtBlockF = New System.Windows.Forms.TextBox
        Me.txtBlockMS = New System.Windows.Forms.TextBox
        Me.txtBlockSS = New System.Windows.Forms.TextBox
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
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.DataGrid1 = New System.Windows.Forms.DataGrid
        Me.btnUnselecteAll = New System.Windows.Forms.Button
        Me.btnSelectAll = New System.Windows.Forms.Button
        Me.btnUnselectOne = New System.Windows.Forms.Button
        Me.btnSelectOne = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.lstSelected = New System.Windows.Forms.ListBox
        Me.lstAvailable = New System.Windows.Forms.ListBox
        Me.btnPrint = New System.Windows.Forms.Button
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
        Me.btnExit.Location = New System.Drawing.Point(432, 136)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(128, 24)
        Me.btnExit.TabIndex = 23
        Me.btnExit.Text = "&Close"
        '
        'btnClear
        '
        Me.btnClear.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClear.Location = New System.Drawing.Point(432, 38)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(128, 24)
        Me.btnClear.TabIndex = 22
        Me.btnClear.Text = "Clea&r"
        '
        'btnCalc
        '
        Me.btnCalc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCalc.Location = New System.Drawing.Point(432, 8)
        Me.btnCalc.Name = "btnCalc"
        Me.btnCalc.Size = New System.Drawing.Size(128, 24)
        Me.btnCalc.TabIndex = 21
        Me.btnCalc.Text = "Ca&lculate"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(8, 176)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(552, 200)
        Me.TabControl1.TabIndex = 20
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.Label15)
        Me.TabPage1.Controls.Add(Me.txtBlockDOF)
        Me.TabPage1.Controls.Add(Me.txtBlockProb)
        Me.TabPage1.Controls.Add(Me.txtBlockF)
        Me.TabPage1.Controls.Add(Me.txtBlockMS)
        Me.TabPage1.Controls.Add(Me.txtBlockSS)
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
        Me.TabPage1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(544, 174)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "ANOVA Table"
        '
        'Label3
        '
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(8, 53)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(96, 20)
        Me.Label3.TabIndex = 68
        Me.Label3.Text = "Row Means:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label15
        '
        Me.Label15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(8, 32)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(96, 20)
        Me.Label15.TabIndex = 67
        Me.Label15.Text = "Column Means: "
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtBlockDOF
        '
        Me.txtBlockDOF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBlockDOF.Location = New System.Drawing.Point(208, 53)
        Me.txtBlockDOF.Name = "txtBlockDOF"
        Me.txtBlockDOF.Size = New System.Drawing.Size(40, 20)
        Me.txtBlockDOF.TabIndex = 29
        Me.txtBlockDOF.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtBlockProb
        '
        Me.txtBlockProb.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBlockProb.Location = New System.Drawing.Point(440, 53)
        Me.txtBlockProb.Name = "txtBlockProb"
        Me.txtBlockProb.Size = New System.Drawing.Size(88, 20)
        Me.txtBlockProb.TabIndex = 28
        Me.txtBlockProb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtBlockF
        '
        Me.txtBlockF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBlockF.Location = New System.Drawing.Point(344, 53)
        Me.txtBlockF.Name = "txtBlockF"
        Me.txtBlockF.Size = New System.Drawing.Size(96, 20)
        Me.txtBlockF.TabIndex = 27
        Me.txtBlockF.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtBlockMS
        '
        Me.txtBlockMS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBlockMS.Location = New System.Drawing.Point(248, 53)
        Me.txtBlockMS.Name = "txtBlockMS"
        Me.txtBlockMS.Size = New System.Drawing.Size(96, 20)
        Me.txtBlockMS.TabIndex = 26
        Me.txtBlockMS.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtBlockSS
        '
        Me.txtBlockSS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBlockSS.Location = New System.Drawing.Point(104, 53)
        Me.txtBlockSS.Name = "txtBlockSS"
        Me.txtBlockSS.Size = New System.Drawing.Size(104, 20)
        Me.txtBlockSS.TabIndex = 25
        Me.txtBlockSS.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTotalDOF
        '
        Me.txtTotalDOF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotalDOF.Location = New System.Drawing.Point(208, 95)
        Me.txtTotalDOF.Name = "txtTotalDOF"
        Me.txtTotalDOF.Size = New System.Drawing.Size(40, 20)
        Me.txtTotalDOF.TabIndex = 23
        Me.txtTotalDOF.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtErrorDOF
        '
        Me.txtErrorDOF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtErrorDOF.Location = New System.Drawing.Point(208, 74)
        Me.txtErrorDOF.Name = "txtErrorDOF"
        Me.txtErrorDOF.Size = New System.Drawing.Size(40, 20)
        Me.txtErrorDOF.TabIndex = 22
        Me.txtErrorDOF.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTreatmentDOF
        '
        Me.txtTreatmentDOF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTreatmentDOF.Location = New System.Drawing.Point(208, 32)
        Me.txtTreatmentDOF.Name = "txtTreatmentDOF"
        Me.txtTreatmentDOF.Size = New System.Drawing.Size(40, 20)
        Me.txtTreatmentDOF.TabIndex = 21
        Me.txtTreatmentDOF.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTukey
        '
        Me.txtTukey.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTukey.Location = New System.Drawing.Point(432, 144)
        Me.txtTukey.Name = "txtTukey"
        Me.txtTukey.Size = New System.Drawing.Size(88, 20)
        Me.txtTukey.TabIndex = 20
        Me.txtTukey.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label13
        '
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label13.Location = New System.Drawing.Point(376, 144)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(56, 20)
        Me.Label13.TabIndex = 19
        Me.Label13.Text = "Tukey:  "
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label12.Location = New System.Drawing.Point(232, 144)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(48, 20)
        Me.Label12.TabIndex = 18
        Me.Label12.Text = "LSD:  "
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtLSD
        '
        Me.txtLSD.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLSD.Location = New System.Drawing.Point(280, 144)
        Me.txtLSD.Name = "txtLSD"
        Me.txtLSD.Size = New System.Drawing.Size(96, 20)
        Me.txtLSD.TabIndex = 17
        Me.txtLSD.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtBartlett
        '
        Me.txtBartlett.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBartlett.Location = New System.Drawing.Point(136, 144)
        Me.txtBartlett.Name = "txtBartlett"
        Me.txtBartlett.Size = New System.Drawing.Size(96, 20)
        Me.txtBartlett.TabIndex = 16
        Me.txtBartlett.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label11
        '
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label11.Location = New System.Drawing.Point(8, 144)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(128, 20)
        Me.Label11.TabIndex = 15
        Me.Label11.Text = "Barlett's Chi Square:  "
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtProb
        '
        Me.txtProb.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProb.Location = New System.Drawing.Point(440, 32)
        Me.txtProb.Name = "txtProb"
        Me.txtProb.Size = New System.Drawing.Size(88, 20)
        Me.txtProb.TabIndex = 14
        Me.txtProb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtErrorMS
        '
        Me.txtErrorMS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtErrorMS.Location = New System.Drawing.Point(248, 74)
        Me.txtErrorMS.Name = "txtErrorMS"
        Me.txtErrorMS.Size = New System.Drawing.Size(96, 20)
        Me.txtErrorMS.TabIndex = 13
        Me.txtErrorMS.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtF
        '
        Me.txtF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtF.Location = New System.Drawing.Point(344, 32)
        Me.txtF.Name = "txtF"
        Me.txtF.Size = New System.Drawing.Size(96, 20)
        Me.txtF.TabIndex = 12
        Me.txtF.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTreatmentMS
        '
        Me.txtTreatmentMS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTreatmentMS.Location = New System.Drawing.Point(248, 32)
        Me.txtTreatmentMS.Name = "txtTreatmentMS"
        Me.txtTreatmentMS.Size = New System.Drawing.Size(96, 20)
        Me.txtTreatmentMS.TabIndex = 11
        Me.txtTreatmentMS.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTotalSS
        '
        Me.txtTotalSS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotalSS.Location = New System.Drawing.Point(104, 95)
        Me.txtTotalSS.Name = "txtTotalSS"
        Me.txtTotalSS.Size = New System.Drawing.Size(104, 20)
        Me.txtTotalSS.TabIndex = 10
        Me.txtTotalSS.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtErrorSS
        '
        Me.txtErrorSS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtErrorSS.Location = New System.Drawing.Point(104, 74)
        Me.txtErrorSS.Name = "txtErrorSS"
        Me.txtErrorSS.Size = New System.Drawing.Size(104, 20)
        Me.txtErrorSS.TabIndex = 9
        Me.txtErrorSS.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTreatmentSS
        '
        Me.txtTreatmentSS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTreatmentSS.Location = New System.Drawing.Point(104, 32)
        Me.txtTreatmentSS.Name = "txtTreatmentSS"
        Me.txtTreatmentSS.Size = New System.Drawing.Size(104, 20)
        Me.txtTreatmentSS.TabIndex = 8
        Me.txtTreatmentSS.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label10
        '
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label10.Location = New System.Drawing.Point(440, 16)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(88, 16)
        Me.Label10.TabIndex = 7
        Me.Label10.Text = "Probability"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label9.Location = New System.Drawing.Point(344, 16)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(96, 16)
        Me.Label9.TabIndex = 6
        Me.Label9.Text = "F Value"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label8.Location = New System.Drawing.Point(248, 16)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(96, 16)
        Me.Label8.TabIndex = 5
        Me.Label8.Text = "Mean Squares"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label7.Location = New System.Drawing.Point(208, 16)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(40, 16)
        Me.Label7.TabIndex = 4
        Me.Label7.Text = "DOF  "
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label6.Location = New System.Drawing.Point(104, 16)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(104, 16)
        Me.Label6.TabIndex = 3
        Me.Label6.Text = "Sums of Squares"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label5.Location = New System.Drawing.Point(8, 95)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(96, 20)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "Total:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label4.Location = New System.Drawing.Point(8, 74)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(96, 20)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "Error:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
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
        'btnUnselecteAll
        '
        Me.btnUnselecteAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUnselecteAll.Location = New System.Drawing.Point(160, 104)
        Me.btnUnselecteAll.Name = "btnUnselecteAll"
        Me.btnUnselecteAll.Size = New System.Drawing.Size(104, 24)
        Me.btnUnselecteAll.TabIndex = 19
        Me.btnUnselecteAll.Text = "< &Remove All"
        '
        'btnSelectAll
        '
        Me.btnSelectAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSelectAll.Location = New System.Drawing.Point(160, 56)
        Me.btnSelectAll.Name = "btnSelectAll"
        Me.btnSelectAll.Size = New System.Drawing.Size(104, 24)
        Me.btnSelectAll.TabIndex = 18
        Me.btnSelectAll.Text = "&Add All >"
        '
        'btnUnselectOne
        '
        Me.btnUnselectOne.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUnselectOne.Location = New System.Drawing.Point(160, 134)
        Me.btnUnselectOne.Name = "btnUnselectOne"
        Me.btnUnselectOne.Size = New System.Drawing.Size(104, 26)
        Me.btnUnselectOne.TabIndex = 17
        Me.btnUnselectOne.Text = "<"
        '
        'btnSelectOne
        '
        Me.btnSelectOne.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSelectOne.Location = New System.Drawing.Point(160, 24)
        Me.btnSelectOne.Name = "btnSelectOne"
        Me.btnSelectOne.Size = New System.Drawing.Size(104, 26)
        Me.btnSelectOne.TabIndex = 16
        Me.btnSelectOne.Text = ">"
        '
        'Label2
        '
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(272, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(144, 16)
        Me.Label2.TabIndex = 15
        Me.Label2.Text = "Selected Variables"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(144, 16)
        Me.Label1.TabIndex = 14
        Me.Label1.Text = "Available Variables"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lstSelected
        '
        Me.lstSelected.Location = New System.Drawing.Point(272, 24)
        Me.lstSelected.Name = "lstSelected"
        Me.lstSelected.Size = New System.Drawing.Size(144, 134)
        Me.lstSelected.TabIndex = 13
        '
        'lstAvailable
        '
        Me.lstAvailable.Location = New System.Drawing.Point(8, 24)
        Me.lstAvailable.Name = "lstAvailable"
        Me.lstAvailable.Size = New System.Drawing.Size(144, 134)
        Me.lstAvailable.TabIndex = 12
        '
        'btnPrint
        '
        Me.btnPrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrint.Location = New System.Drawing.Point(432, 80)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(128, 24)
        Me.btnPrint.TabIndex = 24
        Me.btnPrint.Text = "&Print"
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'frmTwowayANOVA
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(568, 381)
        Me.Controls.Add(Me.btnPrint)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnClear)
        Me.Controls.Add(Me.btnCalc)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.btnUnselecteAll)
        Me.Controls.Add(Me.btnSelectAll)
        Me.Controls.Add(Me.btnUnselectOne)
        Me.Controls.Add(Me.btnSelectOne)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lstSelected)
        Me.Controls.Add(Me.lstAvailable)
        Me.Name = "frmTwowayANOVA"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Two-way ANOVA"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        CType(Me.DataGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
