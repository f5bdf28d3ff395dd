<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dxfForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Vecad1 = New AxVECAD_OCXLib.AxVecad
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        CType(Me.Vecad1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Vecad1
        '
        Me.Vecad1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Vecad1.Enabled = True
        Me.Vecad1.Location = New System.Drawing.Point(0, 0)
        Me.Vecad1.Name = "Vecad1"
        Me.Vecad1.Size = New System.Drawing.Size(784, 562)
        Me.Vecad1.TabIndex = 0
        '
        'dxfForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(784, 562)
        Me.Controls.Add(Me.Vecad1)
        Me.Name = "dxfForm"
        Me.Text = "Check Cutting Path"
        CType(Me.Vecad1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents Vecad1 As AxVECAD_OCXLib.AxVecad
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
End Class
