<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Notes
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
        Me.NotesText = New System.Windows.Forms.TextBox
        Me.SaveNotes = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'NotesText
        '
        Me.NotesText.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NotesText.Location = New System.Drawing.Point(12, 12)
        Me.NotesText.Multiline = True
        Me.NotesText.Name = "NotesText"
        Me.NotesText.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.NotesText.Size = New System.Drawing.Size(460, 300)
        Me.NotesText.TabIndex = 0
        '
        'SaveNotes
        '
        Me.SaveNotes.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SaveNotes.Location = New System.Drawing.Point(397, 322)
        Me.SaveNotes.Name = "SaveNotes"
        Me.SaveNotes.Size = New System.Drawing.Size(75, 23)
        Me.SaveNotes.TabIndex = 1
        Me.SaveNotes.Text = "Save"
        Me.SaveNotes.UseVisualStyleBackColor = True
        '
        'Notes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(484, 357)
        Me.Controls.Add(Me.SaveNotes)
        Me.Controls.Add(Me.NotesText)
        Me.Name = "Notes"
        Me.Text = "Notes"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents NotesText As System.Windows.Forms.TextBox
    Friend WithEvents SaveNotes As System.Windows.Forms.Button
End Class
