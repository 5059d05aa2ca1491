<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmStackedBar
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Pego1 As Gigasoft.ProEssentials.Pego
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.Pego1 = New Gigasoft.ProEssentials.Pego
        Me.SuspendLayout()
        '
        'Pego1
        '
        Me.Pego1.Location = New System.Drawing.Point(8, 8)
        Me.Pego1.Name = "Pego1"
        Me.Pego1.Size = New System.Drawing.Size(368, 392)
        Me.Pego1.TabIndex = 0
        Me.Pego1.Text = "Pego1"
        '
        'frmStackedBar
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(392, 413)
        Me.Controls.Add(Me.Pego1)
        Me.Name = "frmStackedBar"
        Me.Text = "2D Graph"
        Me.ResumeLayout(False)

    End Sub

End Class
