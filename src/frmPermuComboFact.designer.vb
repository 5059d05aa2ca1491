<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPermuComboFact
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

    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtResult As System.Windows.Forms.TextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtEach As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtObjects As System.Windows.Forms.TextBox
    Friend WithEvents btnPermutations As System.Windows.Forms.Button
    Friend WithEvents btnCombinations As System.Windows.Forms.Button
    Friend WithEvents btnFactorials As System.Windows.Forms.Button

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btnExit = New System.Windows.Forms.Button
        Me.btnPermutations = New System.Windows.Forms.Button
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtResult = New System.Windows.Forms.TextBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtEach = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtObjects = New System.Windows.Forms.TextBox
        Me.btnCombinations = New System.Windows.Forms.Button
        Me.btnFactorials = New System.Windows.Forms.Button
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnExit
        '
        Me.btnExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExit.Location = New System.Drawing.Point(368, 120)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(104, 24)
        Me.btnExit.TabIndex = 23
        Me.btnExit.Text = "&Close"
        '
        'btnPermutations
        '
        Me.btnPermutations.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPermutations.Location = New System.Drawing.Point(368, 8)
        Me.btnPermutations.Name = "btnPermutations"
        Me.btnPermutations.Size = New System.Drawing.Size(104, 24)
        Me.btnPermutations.TabIndex = 22
        Me.btnPermutations.Text = "&Permutations"
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.txtResult)
        Me.Panel2.Location = New System.Drawing.Point(8, 104)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(336, 40)
        Me.Panel2.TabIndex = 25
        '
        'Label3
        '
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(8, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(104, 20)
        Me.Label3.TabIndex = 16
        Me.Label3.Text = "Result:  "
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtResult
        '
        Me.txtResult.Location = New System.Drawing.Point(112, 8)
        Me.txtResult.Name = "txtResult"
        Me.txtResult.Size = New System.Drawing.Size(208, 20)
        Me.txtResult.TabIndex = 15
        Me.txtResult.TabStop = False
        Me.txtResult.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.txtEach)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.txtObjects)
        Me.Panel1.Location = New System.Drawing.Point(8, 8)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(336, 64)
        Me.Panel1.TabIndex = 24
        '
        'Label2
        '
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(8, 32)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(208, 20)
        Me.Label2.TabIndex = 16
        Me.Label2.Text = "&Number taken each time:  "
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtEach
        '
        Me.txtEach.Location = New System.Drawing.Point(216, 32)
        Me.txtEach.Name = "txtEach"
        Me.txtEach.Size = New System.Drawing.Size(104, 20)
        Me.txtEach.TabIndex = 2
        Me.txtEach.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label1
        '
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(208, 20)
        Me.Label1.TabIndex = 14
        Me.Label1.Text = "Number of &Objects:  "
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtObjects
        '
        Me.txtObjects.Location = New System.Drawing.Point(216, 8)
        Me.txtObjects.Name = "txtObjects"
        Me.txtObjects.Size = New System.Drawing.Size(104, 20)
        Me.txtObjects.TabIndex = 1
        Me.txtObjects.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnCombinations
        '
        Me.btnCombinations.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCombinations.Location = New System.Drawing.Point(368, 40)
        Me.btnCombinations.Name = "btnCombinations"
        Me.btnCombinations.Size = New System.Drawing.Size(104, 24)
        Me.btnCombinations.TabIndex = 26
        Me.btnCombinations.Text = "Com&binations"
        '
        'btnFactorials
        '
        Me.btnFactorials.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFactorials.Location = New System.Drawing.Point(368, 72)
        Me.btnFactorials.Name = "btnFactorials"
        Me.btnFactorials.Size = New System.Drawing.Size(104, 24)
        Me.btnFactorials.TabIndex = 27
        Me.btnFactorials.Text = "&Factorials"
        '
        'frmPermuComboFact
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(480, 149)
        Me.Controls.Add(Me.btnFactorials)
        Me.Controls.Add(Me.btnCombinations)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnPermutations)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "frmPermuComboFact"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Permutations, Combinations, and Factorials"
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
