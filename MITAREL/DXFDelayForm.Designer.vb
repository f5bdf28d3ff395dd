<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DXFDelayForm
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

    Public WithEvents Frame4 As System.Windows.Forms.GroupBox
    Public WithEvents DelayDXFPauseValue As System.Windows.Forms.TextBox
    Public WithEvents Done As System.Windows.Forms.Button
    Public WithEvents Manage As System.Windows.Forms.Button
    Public WithEvents DelayTools As System.Windows.Forms.Button
    Public WithEvents SaveDelay As System.Windows.Forms.Button
    Public WithEvents OpenRight As System.Windows.Forms.Button
    Public WithEvents OpenLeft As System.Windows.Forms.Button
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Frame2 As System.Windows.Forms.GroupBox
    Public WithEvents Vecad1 As AxVECAD_OCXLib.AxVecad
    Public WithEvents Frame3 As System.Windows.Forms.GroupBox
    Public WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    Public WithEvents List1 As System.Windows.Forms.ListBox
    Friend WithEvents mnuDXFDelayList As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ClearAllDelayPointsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClearSelectedDelayPointsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDXFDelayTools As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ZoomsExtentsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ZoomsPreviousToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ZoomWindowToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ZoomRealtimeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ClearSelectedToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DXFDelayForm))
        Me.Frame4 = New System.Windows.Forms.GroupBox
        Me.DelayDXFPauseValue = New System.Windows.Forms.TextBox
        Me.Done = New System.Windows.Forms.Button
        Me.Manage = New System.Windows.Forms.Button
        Me.DelayTools = New System.Windows.Forms.Button
        Me.SaveDelay = New System.Windows.Forms.Button
        Me.OpenRight = New System.Windows.Forms.Button
        Me.OpenLeft = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.Frame2 = New System.Windows.Forms.GroupBox
        Me.Frame3 = New System.Windows.Forms.GroupBox
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        Me.Frame1 = New System.Windows.Forms.GroupBox
        Me.List1 = New System.Windows.Forms.ListBox
        Me.mnuDXFDelayList = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ClearAllDelayPointsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ClearSelectedDelayPointsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDXFDelayTools = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ZoomsExtentsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ZoomsPreviousToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ZoomWindowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ZoomRealtimeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.ClearSelectedToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Vecad1 = New AxVECAD_OCXLib.AxVecad
        Me.Frame4.SuspendLayout()
        Me.Frame2.SuspendLayout()
        Me.Frame3.SuspendLayout()
        Me.Frame1.SuspendLayout()
        Me.mnuDXFDelayList.SuspendLayout()
        Me.mnuDXFDelayTools.SuspendLayout()
        CType(Me.Vecad1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Frame4
        '
        Me.Frame4.BackColor = System.Drawing.SystemColors.Control
        Me.Frame4.Controls.Add(Me.DelayDXFPauseValue)
        Me.Frame4.Controls.Add(Me.Done)
        Me.Frame4.Controls.Add(Me.Manage)
        Me.Frame4.Controls.Add(Me.DelayTools)
        Me.Frame4.Controls.Add(Me.SaveDelay)
        Me.Frame4.Controls.Add(Me.OpenRight)
        Me.Frame4.Controls.Add(Me.OpenLeft)
        Me.Frame4.Controls.Add(Me.Label1)
        Me.Frame4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame4.Location = New System.Drawing.Point(12, 12)
        Me.Frame4.Name = "Frame4"
        Me.Frame4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame4.Size = New System.Drawing.Size(100, 517)
        Me.Frame4.TabIndex = 9
        Me.Frame4.TabStop = False
        Me.Frame4.Text = "Controls"
        '
        'DelayDXFPauseValue
        '
        Me.DelayDXFPauseValue.AcceptsReturn = True
        Me.DelayDXFPauseValue.BackColor = System.Drawing.SystemColors.Window
        Me.DelayDXFPauseValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DelayDXFPauseValue.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.DelayDXFPauseValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DelayDXFPauseValue.ForeColor = System.Drawing.SystemColors.WindowText
        Me.DelayDXFPauseValue.Location = New System.Drawing.Point(24, 360)
        Me.DelayDXFPauseValue.MaxLength = 0
        Me.DelayDXFPauseValue.Name = "DelayDXFPauseValue"
        Me.DelayDXFPauseValue.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DelayDXFPauseValue.Size = New System.Drawing.Size(47, 20)
        Me.DelayDXFPauseValue.TabIndex = 13
        Me.DelayDXFPauseValue.Text = "0"
        Me.DelayDXFPauseValue.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Done
        '
        Me.Done.BackColor = System.Drawing.SystemColors.Control
        Me.Done.Cursor = System.Windows.Forms.Cursors.Default
        Me.Done.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Done.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Done.Location = New System.Drawing.Point(12, 284)
        Me.Done.Name = "Done"
        Me.Done.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Done.Size = New System.Drawing.Size(77, 34)
        Me.Done.TabIndex = 12
        Me.Done.Text = "Done"
        Me.Done.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Done.UseVisualStyleBackColor = False
        '
        'Manage
        '
        Me.Manage.BackColor = System.Drawing.SystemColors.Control
        Me.Manage.Cursor = System.Windows.Forms.Cursors.Default
        Me.Manage.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Manage.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Manage.Location = New System.Drawing.Point(12, 232)
        Me.Manage.Name = "Manage"
        Me.Manage.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Manage.Size = New System.Drawing.Size(77, 34)
        Me.Manage.TabIndex = 11
        Me.Manage.Text = "MangeList"
        Me.Manage.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Manage.UseVisualStyleBackColor = False
        '
        'DelayTools
        '
        Me.DelayTools.BackColor = System.Drawing.SystemColors.Control
        Me.DelayTools.Cursor = System.Windows.Forms.Cursors.Default
        Me.DelayTools.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DelayTools.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DelayTools.Location = New System.Drawing.Point(12, 180)
        Me.DelayTools.Name = "DelayTools"
        Me.DelayTools.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DelayTools.Size = New System.Drawing.Size(77, 34)
        Me.DelayTools.TabIndex = 10
        Me.DelayTools.Text = "Delay Point Tools"
        Me.DelayTools.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.DelayTools.UseVisualStyleBackColor = False
        '
        'SaveDelay
        '
        Me.SaveDelay.BackColor = System.Drawing.SystemColors.Control
        Me.SaveDelay.Cursor = System.Windows.Forms.Cursors.Default
        Me.SaveDelay.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SaveDelay.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SaveDelay.Location = New System.Drawing.Point(12, 128)
        Me.SaveDelay.Name = "SaveDelay"
        Me.SaveDelay.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SaveDelay.Size = New System.Drawing.Size(77, 34)
        Me.SaveDelay.TabIndex = 9
        Me.SaveDelay.Text = "Save Delay Points"
        Me.SaveDelay.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.SaveDelay.UseVisualStyleBackColor = False
        '
        'OpenRight
        '
        Me.OpenRight.BackColor = System.Drawing.SystemColors.Control
        Me.OpenRight.Cursor = System.Windows.Forms.Cursors.Default
        Me.OpenRight.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OpenRight.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OpenRight.Location = New System.Drawing.Point(12, 76)
        Me.OpenRight.Name = "OpenRight"
        Me.OpenRight.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OpenRight.Size = New System.Drawing.Size(77, 34)
        Me.OpenRight.TabIndex = 8
        Me.OpenRight.Text = "Open Right Profile"
        Me.OpenRight.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.OpenRight.UseVisualStyleBackColor = False
        '
        'OpenLeft
        '
        Me.OpenLeft.BackColor = System.Drawing.SystemColors.Control
        Me.OpenLeft.Cursor = System.Windows.Forms.Cursors.Default
        Me.OpenLeft.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OpenLeft.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OpenLeft.Location = New System.Drawing.Point(12, 24)
        Me.OpenLeft.Name = "OpenLeft"
        Me.OpenLeft.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OpenLeft.Size = New System.Drawing.Size(77, 34)
        Me.OpenLeft.TabIndex = 7
        Me.OpenLeft.Text = "Open Left Profile"
        Me.OpenLeft.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.OpenLeft.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(16, 392)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(65, 61)
        Me.Label1.TabIndex = 14
        Me.Label1.Text = "Enter desired delay value in seconds"
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.SystemColors.Control
        Me.Frame2.Controls.Add(Me.Vecad1)
        Me.Frame2.Controls.Add(Me.Frame3)
        Me.Frame2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.Location = New System.Drawing.Point(260, 12)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame2.Size = New System.Drawing.Size(571, 517)
        Me.Frame2.TabIndex = 8
        Me.Frame2.TabStop = False
        '
        'Frame3
        '
        Me.Frame3.BackColor = System.Drawing.SystemColors.Control
        Me.Frame3.Controls.Add(Me.ProgressBar1)
        Me.Frame3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame3.Location = New System.Drawing.Point(36, 196)
        Me.Frame3.Name = "Frame3"
        Me.Frame3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame3.Size = New System.Drawing.Size(234, 54)
        Me.Frame3.TabIndex = 3
        Me.Frame3.TabStop = False
        Me.Frame3.Text = "Loading Drawing"
        Me.Frame3.Visible = False
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(6, 22)
        Me.ProgressBar1.Minimum = 1
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(219, 19)
        Me.ProgressBar1.TabIndex = 4
        Me.ProgressBar1.Value = 1
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.List1)
        Me.Frame1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(132, 12)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(109, 517)
        Me.Frame1.TabIndex = 7
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "Delay Points"
        '
        'List1
        '
        Me.List1.BackColor = System.Drawing.SystemColors.Window
        Me.List1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.List1.Cursor = System.Windows.Forms.Cursors.Default
        Me.List1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.List1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.List1.Location = New System.Drawing.Point(12, 20)
        Me.List1.Name = "List1"
        Me.List1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.List1.Size = New System.Drawing.Size(85, 483)
        Me.List1.TabIndex = 2
        '
        'mnuDXFDelayList
        '
        Me.mnuDXFDelayList.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ClearAllDelayPointsToolStripMenuItem, Me.ClearSelectedDelayPointsToolStripMenuItem})
        Me.mnuDXFDelayList.Name = "mnuDXFDelayList"
        Me.mnuDXFDelayList.Size = New System.Drawing.Size(206, 48)
        '
        'ClearAllDelayPointsToolStripMenuItem
        '
        Me.ClearAllDelayPointsToolStripMenuItem.Name = "ClearAllDelayPointsToolStripMenuItem"
        Me.ClearAllDelayPointsToolStripMenuItem.Size = New System.Drawing.Size(205, 22)
        Me.ClearAllDelayPointsToolStripMenuItem.Text = "Clear All Delay Points"
        '
        'ClearSelectedDelayPointsToolStripMenuItem
        '
        Me.ClearSelectedDelayPointsToolStripMenuItem.Name = "ClearSelectedDelayPointsToolStripMenuItem"
        Me.ClearSelectedDelayPointsToolStripMenuItem.Size = New System.Drawing.Size(205, 22)
        Me.ClearSelectedDelayPointsToolStripMenuItem.Text = "Clear Selected Delay Points"
        '
        'mnuDXFDelayTools
        '
        Me.mnuDXFDelayTools.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.mnuDXFDelayTools.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ZoomsExtentsToolStripMenuItem, Me.ZoomsPreviousToolStripMenuItem, Me.ZoomWindowToolStripMenuItem, Me.ZoomRealtimeToolStripMenuItem, Me.ToolStripSeparator1, Me.ClearSelectedToolStripMenuItem})
        Me.mnuDXFDelayTools.Name = "mnuDXFDelayTools"
        Me.mnuDXFDelayTools.Size = New System.Drawing.Size(150, 120)
        '
        'ZoomsExtentsToolStripMenuItem
        '
        Me.ZoomsExtentsToolStripMenuItem.Name = "ZoomsExtentsToolStripMenuItem"
        Me.ZoomsExtentsToolStripMenuItem.Size = New System.Drawing.Size(149, 22)
        Me.ZoomsExtentsToolStripMenuItem.Text = "Zooms Extents"
        '
        'ZoomsPreviousToolStripMenuItem
        '
        Me.ZoomsPreviousToolStripMenuItem.Name = "ZoomsPreviousToolStripMenuItem"
        Me.ZoomsPreviousToolStripMenuItem.Size = New System.Drawing.Size(149, 22)
        Me.ZoomsPreviousToolStripMenuItem.Text = "Zooms Previous"
        '
        'ZoomWindowToolStripMenuItem
        '
        Me.ZoomWindowToolStripMenuItem.Name = "ZoomWindowToolStripMenuItem"
        Me.ZoomWindowToolStripMenuItem.Size = New System.Drawing.Size(149, 22)
        Me.ZoomWindowToolStripMenuItem.Text = "Zoom Window"
        '
        'ZoomRealtimeToolStripMenuItem
        '
        Me.ZoomRealtimeToolStripMenuItem.Name = "ZoomRealtimeToolStripMenuItem"
        Me.ZoomRealtimeToolStripMenuItem.Size = New System.Drawing.Size(149, 22)
        Me.ZoomRealtimeToolStripMenuItem.Text = "Zoom Realtime"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(146, 6)
        '
        'ClearSelectedToolStripMenuItem
        '
        Me.ClearSelectedToolStripMenuItem.Name = "ClearSelectedToolStripMenuItem"
        Me.ClearSelectedToolStripMenuItem.Size = New System.Drawing.Size(149, 22)
        Me.ClearSelectedToolStripMenuItem.Text = "Clear Selected"
        '
        'Vecad1
        '
        Me.Vecad1.Enabled = True
        Me.Vecad1.Location = New System.Drawing.Point(6, 14)
        Me.Vecad1.Name = "Vecad1"
        Me.Vecad1.OcxState = CType(resources.GetObject("Vecad1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.Vecad1.Size = New System.Drawing.Size(553, 489)
        Me.Vecad1.TabIndex = 5
        '
        'DXFDelayForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.ClientSize = New System.Drawing.Size(932, 652)
        Me.Controls.Add(Me.Frame4)
        Me.Controls.Add(Me.Frame2)
        Me.Controls.Add(Me.Frame1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "DXFDelayForm"
        Me.Text = "Add Delay Points"
        Me.Frame4.ResumeLayout(False)
        Me.Frame4.PerformLayout()
        Me.Frame2.ResumeLayout(False)
        Me.Frame3.ResumeLayout(False)
        Me.Frame1.ResumeLayout(False)
        Me.mnuDXFDelayList.ResumeLayout(False)
        Me.mnuDXFDelayTools.ResumeLayout(False)
        CType(Me.Vecad1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
