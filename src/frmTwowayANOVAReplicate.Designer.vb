<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTwowayANOVAReplicate
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents btnClear As System.Windows.Forms.Button
    Friend WithEvents btnCalc As System.Windows.Forms.Button
    Friend WithEvents txtInteractionDOF As System.Windows.Forms.TextBox
    Friend WithEvents txtInteractionProb As System.Windows.Forms.TextBox
    Friend WithEvents txtInteractionF As System.Windows.Forms.TextBox
    Friend WithEvents txtInteractionMS As System.Windows.Forms.TextBox
    Friend WithEvents txtInteractionSS As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtBlockDOF As System.Windows.Forms.TextBox
    Friend WithEvents txtBlockProb As System.Windows.Forms.TextBox
    Friend WithEvents txtBlockF As System.Windows.Forms.TextBox
    Friend WithEvents txtBlockMS As System.Windows.Forms.TextBox
    Friend WithEvents txtBlockSS As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtTotalDOF As System.Windows.Forms.TextBox
    Friend WithEvents txtErrorDOF As System.Windows.Forms.TextBox
    Friend WithEvents txtTreatmentDOF As System.Windows.Forms.TextBox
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
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents btnUnselecteAll As System.Windows.Forms.Button
    Friend WithEvents btnSelectAll As System.Windows.Forms.Button
    Friend WithEvents btnUnselectOne As System.Windows.Forms.Button
    Friend WithEvents btnSelectOne As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lstSelected As System.Windows.Forms.ListBox
    Friend WithEvents lstAvailable As System.Windows.Forms.ListBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents txtReplicates As System.Windows.Forms.TextBox

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.btnExit = New System.Windows.Forms.Button
        Me.btnClear = New System.Windows.Forms.Button
        Me.btnCalc = New System.Windows.Forms.Button
        Me.txtInteractionDOF = New System.Windows.Forms.TextBox
        Me.txtInteractionProb = New System.Windows.Forms.TextBox
        Me.txtInteractionF = New System.Windows.Forms.TextBox
        Me.txtInteractionMS = New System.Windows.Forms.TextBox
        Me.txtInteractionSS = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.txtBlockDOF = New System.Windows.Forms.TextBox
        Me.txtBlockProb = New System.Windows.Forms.TextBox
        Me.txtBlockF = New System.Windows.Forms.TextBox
        Me.txtBlockMS = New System.Windows.Forms.TextBox
        Me.txtBlockSS = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.txtTotalDOF = New System.Windows.Forms.TextBox
        Me.txtErrorDOF = New System.Windows.Forms.TextBox
        Me.txtTreatmentDOF = New System.Windows.Forms.TextBox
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
        Me.txtReplicates = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.btnUnselecteAll = New System.Windows.Forms.Button
        Me.btnSelectAll = New System.Windows.Forms.Button
        Me.btnUnselectOne = New System.Windows.Forms.Button
        Me.btnSelectOne = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.lstSelected = New System.Windows.Forms.ListBox
        Me.lstAvailable = New System.Windows.Forms.ListBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.SuspendLayout()
        '
        'btnExit
        '
        Me.btnExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExit.Location = New System.Drawing.Point(432, 160)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(128, 24)
        Me.btnExit.TabIndex = 5
        Me.btnExit.Text = "&Close"
        '
        'btnClear
        '
        Me.btnClear.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClear.Location = New System.Drawing.Point(432, 56)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(128, 24)
        Me.btnClear.TabIndex = 46
        Me.btnClear.Text = "Clea&r"
        '
        'btnCalc
        '
        Me.btnCalc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCalc.Location = New System.Drawing.Point(432, 16)
        Me.btnCalc.Name = "btnCalc"
        Me.btnCalc.Size = New System.Drawing.Size(128, 24)
        Me.btnCalc.TabIndex = 4
        Me.btnCalc.Text = "Ca&lculate"
        '
        'txtInteractionDOF
        '
        Me.txtInteractionDOF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInteractionDOF.Location = New System.Drawing.Point(208, 267)
        Me.txtInteractionDOF.Name = "txtInteractionDOF"
        Me.txtInteractionDOF.Size = New System.Drawing.Size(40, 20)
        Me.txtInteractionDOF.TabIndex = 77
        Me.txtInteractionDOF.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtInteractionProb
        '
        Me.txtInteractionProb.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInteractionProb.Location = New System.Drawing.Point(440, 267)
        Me.txtInteractionProb.Name = "txtInteractionProb"
        Me.txtInteractionProb.Size = New System.Drawing.Size(88, 20)
        Me.txtInteractionProb.TabIndex = 76
        Me.txtInteractionProb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtInteractionF
        '
        Me.txtInteractionF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInteractionF.Location = New System.Drawing.Point(344, 267)
        Me.txtInteractionF.Name = "txtInteractionF"
        Me.txtInteractionF.Size = New System.Drawing.Size(96, 20)
        Me.txtInteractionF.TabIndex = 75
        Me.txtInteractionF.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtInteractionMS
        '
        Me.txtInteractionMS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInteractionMS.Location = New System.Drawing.Point(248, 267)
        Me.txtInteractionMS.Name = "txtInteractionMS"
        Me.txtInteractionMS.Size = New System.Drawing.Size(96, 20)
        Me.txtInteractionMS.TabIndex = 74
        Me.txtInteractionMS.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtInteractionSS
        '
        Me.txtInteractionSS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInteractionSS.Location = New System.Drawing.Point(104, 267)
        Me.txtInteractionSS.Name = "txtInteractionSS"
        Me.txtInteractionSS.Size = New System.Drawing.Size(104, 20)
        Me.txtInteractionSS.TabIndex = 73
        Me.txtInteractionSS.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label15
        '
        Me.Label15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(8, 266)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(96, 20)
        Me.Label15.TabIndex = 72
        Me.Label15.Text = "Interaction:  "
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtBlockDOF
        '
        Me.txtBlockDOF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBlockDOF.Location = New System.Drawing.Point(208, 246)
        Me.txtBlockDOF.Name = "txtBlockDOF"
        Me.txtBlockDOF.Size = New System.Drawing.Size(40, 20)
        Me.txtBlockDOF.TabIndex = 71
        Me.txtBlockDOF.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtBlockProb
        '
        Me.txtBlockProb.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBlockProb.Location = New System.Drawing.Point(440, 246)
        Me.txtBlockProb.Name = "txtBlockProb"
        Me.txtBlockProb.Size = New System.Drawing.Size(88, 20)
        Me.txtBlockProb.TabIndex = 70
        Me.txtBlockProb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtBlockF
        '
        Me.txtBlockF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBlockF.Location = New System.Drawing.Point(344, 246)
        Me.txtBlockF.Name = "txtBlockF"
        Me.txtBlockF.Size = New System.Drawing.Size(96, 20)
        Me.txtBlockF.TabIndex = 69
        Me.txtBlockF.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtBlockMS
        '
        Me.txtBlockMS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBlockMS.Location = New System.Drawing.Point(248, 246)
        Me.txtBlockMS.Name = "txtBlockMS"
        Me.txtBlockMS.Size = New System.Drawing.Size(96, 20)
        Me.txtBlockMS.TabIndex = 68
        Me.txtBlockMS.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtBlockSS
        '
        Me.txtBlockSS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBlockSS.Location = New System.Drawing.Point(104, 246)
        Me.txtBlockSS.Name = "txtBlockSS"
        Me.txtBlockSS.Size = New System.Drawing.Size(104, 20)
        Me.txtBlockSS.TabIndex = 67
        Me.txtBlockSS.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label14
        '
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(8, 245)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(96, 20)
        Me.Label14.TabIndex = 66
        Me.Label14.Text = "Row Means:  "
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtTotalDOF
        '
        Me.txtTotalDOF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotalDOF.Location = New System.Drawing.Point(208, 309)
        Me.txtTotalDOF.Name = "txtTotalDOF"
        Me.txtTotalDOF.Size = New System.Drawing.Size(40, 20)
        Me.txtTotalDOF.TabIndex = 65
        Me.txtTotalDOF.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtErrorDOF
        '
        Me.txtErrorDOF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtErrorDOF.Location = New System.Drawing.Point(208, 288)
        Me.txtErrorDOF.Name = "txtErrorDOF"
        Me.txtErrorDOF.Size = New System.Drawing.Size(40, 20)
        Me.txtErrorDOF.TabIndex = 64
        Me.txtErrorDOF.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTreatmentDOF
        '
        Me.txtTreatmentDOF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTreatmentDOF.Location = New System.Drawing.Point(208, 224)
        Me.txtTreatmentDOF.Name = "txtTreatmentDOF"
        Me.txtTreatmentDOF.Size = New System.Drawing.Size(40, 20)
        Me.txtTreatmentDOF.TabIndex = 63
        Me.txtTreatmentDOF.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtProb
        '
        Me.txtProb.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProb.Location = New System.Drawing.Point(440, 224)
        Me.txtProb.Name = "txtProb"
        Me.txtProb.Size = New System.Drawing.Size(88, 20)
        Me.txtProb.TabIndex = 62
        Me.txtProb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtErrorMS
        '
        Me.txtErrorMS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtErrorMS.Location = New System.Drawing.Point(248, 288)
        Me.txtErrorMS.Name = "txtErrorMS"
        Me.txtErrorMS.Size = New System.Drawing.Size(96, 20)
        Me.txtErrorMS.TabIndex = 61
        Me.txtErrorMS.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtF
        '
        Me.txtF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtF.Location = New System.Drawing.Point(344, 224)
        Me.txtF.Name = "txtF"
        Me.txtF.Size = New System.Drawing.Size(96, 20)
        Me.txtF.TabIndex = 60
        Me.txtF.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTreatmentMS
        '
        Me.txtTreatmentMS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTreatmentMS.Location = New System.Drawing.Point(248, 224)
        Me.txtTreatmentMS.Name = "txtTreatmentMS"
        Me.txtTreatmentMS.Size = New System.Drawing.Size(96, 20)
        Me.txtTreatmentMS.TabIndex = 59
        Me.txtTreatmentMS.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTotalSS
        '
        Me.txtTotalSS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotalSS.Location = New System.Drawing.Point(104, 309)
        Me.txtTotalSS.Name = "txtTotalSS"
        Me.txtTotalSS.Size = New System.Drawing.Size(104, 20)
        Me.txtTotalSS.TabIndex = 58
        Me.txtTotalSS.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtErrorSS
        '
        Me.txtErrorSS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtErrorSS.Location = New System.Drawing.Point(104, 288)
        Me.txtErrorSS.Name = "txtErrorSS"
        Me.txtErrorSS.Size = New System.Drawing.Size(104, 20)
        Me.txtErrorSS.TabIndex = 57
        Me.txtErrorSS.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTreatmentSS
        '
        Me.txtTreatmentSS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTreatmentSS.Location = New System.Drawing.Point(104, 224)
        Me.txtTreatmentSS.Name = "txtTreatmentSS"
        Me.txtTreatmentSS.Size = New System.Drawing.Size(104, 20)
        Me.txtTreatmentSS.TabIndex = 56
        Me.txtTreatmentSS.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label10
        '
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(440, 205)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(88, 16)
        Me.Label10.TabIndex = 55
        Me.Label10.Text = "Probability"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(344, 205)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(96, 16)
        Me.Label9.TabIndex = 54
        Me.Label9.Text = "F Value"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(248, 205)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(96, 16)
        Me.Label8.TabIndex = 53
        Me.Label8.Text = "Mean Squares"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(208, 205)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(40, 16)
        Me.Label7.TabIndex = 52
        Me.Label7.Text = "DOF  "
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(104, 205)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(104, 16)
        Me.Label6.TabIndex = 51
        Me.Label6.Text = "Sums of Squares"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(8, 308)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(96, 20)
        Me.Label5.TabIndex = 50
        Me.Label5.Text = "Total:  "
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(8, 287)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(96, 20)
        Me.Label4.TabIndex = 49
        Me.Label4.Text = "Error:  "
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(8, 224)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(96, 20)
        Me.Label3.TabIndex = 48
        Me.Label3.Text = "Column Means: "
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtReplicates
        '
        Me.txtReplicates.Location = New System.Drawing.Point(352, 164)
        Me.txtReplicates.Name = "txtReplicates"
        Me.txtReplicates.Size = New System.Drawing.Size(64, 20)
        Me.txtReplicates.TabIndex = 3
        '
        'Label16
        '
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(160, 164)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(192, 20)
        Me.Label16.TabIndex = 86
        Me.Label16.Text = "Number of Cases in Replicate:  "
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnUnselecteAll
        '
        Me.btnUnselecteAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUnselecteAll.Location = New System.Drawing.Point(160, 97)
        Me.btnUnselecteAll.Name = "btnUnselecteAll"
        Me.btnUnselecteAll.Size = New System.Drawing.Size(104, 24)
        Me.btnUnselecteAll.TabIndex = 6
        Me.btnUnselecteAll.Text = "< &Remove All"
        '
        'btnSelectAll
        '
        Me.btnSelectAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSelectAll.Location = New System.Drawing.Point(160, 56)
        Me.btnSelectAll.Name = "btnSelectAll"
        Me.btnSelectAll.Size = New System.Drawing.Size(104, 24)
        Me.btnSelectAll.TabIndex = 2
        Me.btnSelectAll.Text = "&Add All >"
        '
        'btnUnselectOne
        '
        Me.btnUnselectOne.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUnselectOne.Location = New System.Drawing.Point(160, 127)
        Me.btnUnselectOne.Name = "btnUnselectOne"
        Me.btnUnselectOne.Size = New System.Drawing.Size(104, 31)
        Me.btnUnselectOne.TabIndex = 7
        Me.btnUnselectOne.Text = "<"
        '
        'btnSelectOne
        '
        Me.btnSelectOne.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSelectOne.Location = New System.Drawing.Point(158, 18)
        Me.btnSelectOne.Name = "btnSelectOne"
        Me.btnSelectOne.Size = New System.Drawing.Size(104, 32)
        Me.btnSelectOne.TabIndex = 1
        Me.btnSelectOne.Text = ">"
        '
        'Label2
        '
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(272, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(144, 16)
        Me.Label2.TabIndex = 81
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
        Me.Label1.TabIndex = 80
        Me.Label1.Text = "Available Variables"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lstSelected
        '
        Me.lstSelected.Location = New System.Drawing.Point(272, 24)
        Me.lstSelected.Name = "lstSelected"
        Me.lstSelected.Size = New System.Drawing.Size(144, 134)
        Me.lstSelected.TabIndex = 79
        '
        'lstAvailable
        '
        Me.lstAvailable.Location = New System.Drawing.Point(8, 24)
        Me.lstAvailable.Name = "lstAvailable"
        Me.lstAvailable.Size = New System.Drawing.Size(144, 160)
        Me.lstAvailable.TabIndex = 78
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(432, 97)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(128, 24)
        Me.Button1.TabIndex = 87
        Me.Button1.Text = "&Print"
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'frmTwowayANOVAReplicate
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(568, 349)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.txtReplicates)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.btnUnselecteAll)
        Me.Controls.Add(Me.btnSelectAll)
        Me.Controls.Add(Me.btnUnselectOne)
        Me.Controls.Add(Me.btnSelectOne)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lstSelected)
        Me.Controls.Add(Me.lstAvailable)
        Me.Controls.Add(Me.txtInteractionDOF)
        Me.Controls.Add(Me.txtInteractionProb)
        Me.Controls.Add(Me.txtInteractionF)
        Me.Controls.Add(Me.txtInteractionMS)
        Me.Controls.Add(Me.txtInteractionSS)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.txtBlockDOF)
        Me.Controls.Add(Me.txtBlockProb)
        Me.Controls.Add(Me.txtBlockF)
        Me.Controls.Add(Me.txtBlockMS)
        Me.Controls.Add(Me.txtBlockSS)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.txtTotalDOF)
        Me.Controls.Add(Me.txtErrorDOF)
        Me.Controls.Add(Me.txtTreatmentDOF)
        Me.Controls.Add(Me.txtProb)
        Me.Controls.Add(Me.txtErrorMS)
        Me.Controls.Add(Me.txtF)
        Me.Controls.Add(Me.txtTreatmentMS)
        Me.Controls.Add(Me.txtTotalSS)
        Me.Controls.Add(Me.txtErrorSS)
        Me.Controls.Add(Me.txtTreatmentSS)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnClear)
        Me.Controls.Add(Me.btnCalc)
        Me.Name = "frmTwowayANOVAReplicate"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Two-way ANOVA with Replicate"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
