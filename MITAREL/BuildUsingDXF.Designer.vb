<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BuildUsingDXF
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BuildUsingDXF))
        Me.Frame1 = New System.Windows.Forms.GroupBox
        Me.Taper = New System.Windows.Forms.Button
        Me.X2Offset = New System.Windows.Forms.TextBox
        Me.BeginCut = New System.Windows.Forms.Button
        Me.X1Offset = New System.Windows.Forms.TextBox
        Me.SaveProfile = New System.Windows.Forms.Button
        Me.X2Y2Scale = New System.Windows.Forms.TextBox
        Me.X1Y1Scale = New System.Windows.Forms.TextBox
        Me.Tapered = New System.Windows.Forms.CheckBox
        Me.Done = New System.Windows.Forms.Button
        Me.AddDelay = New System.Windows.Forms.Button
        Me.Reset = New System.Windows.Forms.Button
        Me.BuildProfile = New System.Windows.Forms.Button
        Me.Label8 = New System.Windows.Forms.Label
        Me.Line3 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Frame2 = New System.Windows.Forms.GroupBox
        Me.btnRefresh = New System.Windows.Forms.Button
        Me.Command6 = New System.Windows.Forms.Button
        Me.X2Y2Filename = New System.Windows.Forms.TextBox
        Me.X2Y2Size = New System.Windows.Forms.TextBox
        Me.Command5 = New System.Windows.Forms.Button
        Me.X1Y1Filename = New System.Windows.Forms.TextBox
        Me.X1Y1Size = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.TabStrip1 = New System.Windows.Forms.TabControl
        Me._TabStrip1_Tab1 = New System.Windows.Forms.TabPage
        Me.G_code = New System.Windows.Forms.GroupBox
        Me.Gcode_listbox = New System.Windows.Forms.ListBox
        Me.Command2 = New System.Windows.Forms.Button
        Me.Command3 = New System.Windows.Forms.Button
        Me.mnuVecad1Zoom = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ZoomExtentsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ZoomWindowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ZoomPreviousToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ZoomRealTimeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me._TabStrip1_Tab2 = New System.Windows.Forms.TabPage
        Me.mnuVecad2Zoom = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ZoomExtentsToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ZoomPreviousToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ZoomWindowToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ZoomRealTimeToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Vecad1 = New AxVECAD_OCXLib.AxVecad
        Me.Vecad2 = New AxVECAD_OCXLib.AxVecad
        Me.Frame1.SuspendLayout()
        Me.Frame2.SuspendLayout()
        Me.TabStrip1.SuspendLayout()
        Me._TabStrip1_Tab1.SuspendLayout()
        Me.G_code.SuspendLayout()
        Me.mnuVecad1Zoom.SuspendLayout()
        Me._TabStrip1_Tab2.SuspendLayout()
        Me.mnuVecad2Zoom.SuspendLayout()
        CType(Me.Vecad1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Vecad2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.Taper)
        Me.Frame1.Controls.Add(Me.X2Offset)
        Me.Frame1.Controls.Add(Me.BeginCut)
        Me.Frame1.Controls.Add(Me.X1Offset)
        Me.Frame1.Controls.Add(Me.SaveProfile)
        Me.Frame1.Controls.Add(Me.X2Y2Scale)
        Me.Frame1.Controls.Add(Me.X1Y1Scale)
        Me.Frame1.Controls.Add(Me.Tapered)
        Me.Frame1.Controls.Add(Me.Done)
        Me.Frame1.Controls.Add(Me.AddDelay)
        Me.Frame1.Controls.Add(Me.Reset)
        Me.Frame1.Controls.Add(Me.BuildProfile)
        Me.Frame1.Controls.Add(Me.Label8)
        Me.Frame1.Controls.Add(Me.Line3)
        Me.Frame1.Controls.Add(Me.Label7)
        Me.Frame1.Controls.Add(Me.Label2)
        Me.Frame1.Controls.Add(Me.Label1)
        Me.Frame1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(12, 6)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(100, 636)
        Me.Frame1.TabIndex = 1
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "Controls"
        '
        'Taper
        '
        Me.Taper.BackColor = System.Drawing.SystemColors.Control
        Me.Taper.Cursor = System.Windows.Forms.Cursors.Default
        Me.Taper.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Taper.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Taper.Location = New System.Drawing.Point(12, 192)
        Me.Taper.Name = "Taper"
        Me.Taper.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Taper.Size = New System.Drawing.Size(77, 34)
        Me.Taper.TabIndex = 32
        Me.Taper.Text = "Tapered Calculator"
        Me.Taper.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Taper.UseVisualStyleBackColor = False
        '
        'X2Offset
        '
        Me.X2Offset.AcceptsReturn = True
        Me.X2Offset.BackColor = System.Drawing.Color.White
        Me.X2Offset.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.X2Offset.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.X2Offset.Enabled = False
        Me.X2Offset.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.X2Offset.ForeColor = System.Drawing.SystemColors.WindowText
        Me.X2Offset.Location = New System.Drawing.Point(24, 564)
        Me.X2Offset.MaxLength = 0
        Me.X2Offset.Name = "X2Offset"
        Me.X2Offset.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.X2Offset.Size = New System.Drawing.Size(47, 20)
        Me.X2Offset.TabIndex = 30
        Me.X2Offset.Text = "0"
        Me.X2Offset.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'BeginCut
        '
        Me.BeginCut.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.BeginCut.Cursor = System.Windows.Forms.Cursors.Default
        Me.BeginCut.Enabled = False
        Me.BeginCut.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BeginCut.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BeginCut.Location = New System.Drawing.Point(12, 236)
        Me.BeginCut.Name = "BeginCut"
        Me.BeginCut.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BeginCut.Size = New System.Drawing.Size(77, 34)
        Me.BeginCut.TabIndex = 27
        Me.BeginCut.Text = "View Simulation"
        Me.BeginCut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.BeginCut.UseVisualStyleBackColor = False
        Me.BeginCut.Visible = False
        '
        'X1Offset
        '
        Me.X1Offset.AcceptsReturn = True
        Me.X1Offset.BackColor = System.Drawing.Color.White
        Me.X1Offset.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.X1Offset.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.X1Offset.Enabled = False
        Me.X1Offset.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.X1Offset.ForeColor = System.Drawing.SystemColors.WindowText
        Me.X1Offset.Location = New System.Drawing.Point(24, 496)
        Me.X1Offset.MaxLength = 0
        Me.X1Offset.Name = "X1Offset"
        Me.X1Offset.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.X1Offset.Size = New System.Drawing.Size(47, 20)
        Me.X1Offset.TabIndex = 25
        Me.X1Offset.Text = "0"
        Me.X1Offset.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'SaveProfile
        '
        Me.SaveProfile.BackColor = System.Drawing.SystemColors.Control
        Me.SaveProfile.Cursor = System.Windows.Forms.Cursors.Default
        Me.SaveProfile.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SaveProfile.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SaveProfile.Location = New System.Drawing.Point(12, 60)
        Me.SaveProfile.Name = "SaveProfile"
        Me.SaveProfile.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SaveProfile.Size = New System.Drawing.Size(77, 34)
        Me.SaveProfile.TabIndex = 10
        Me.SaveProfile.Text = "Save G-Code"
        Me.SaveProfile.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.SaveProfile.UseVisualStyleBackColor = False
        '
        'X2Y2Scale
        '
        Me.X2Y2Scale.AcceptsReturn = True
        Me.X2Y2Scale.BackColor = System.Drawing.Color.White
        Me.X2Y2Scale.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.X2Y2Scale.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.X2Y2Scale.Enabled = False
        Me.X2Y2Scale.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.X2Y2Scale.ForeColor = System.Drawing.SystemColors.WindowText
        Me.X2Y2Scale.Location = New System.Drawing.Point(23, 424)
        Me.X2Y2Scale.MaxLength = 0
        Me.X2Y2Scale.Name = "X2Y2Scale"
        Me.X2Y2Scale.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.X2Y2Scale.Size = New System.Drawing.Size(47, 20)
        Me.X2Y2Scale.TabIndex = 9
        Me.X2Y2Scale.Text = "1"
        Me.X2Y2Scale.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'X1Y1Scale
        '
        Me.X1Y1Scale.AcceptsReturn = True
        Me.X1Y1Scale.BackColor = System.Drawing.Color.White
        Me.X1Y1Scale.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.X1Y1Scale.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.X1Y1Scale.Enabled = False
        Me.X1Y1Scale.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.X1Y1Scale.ForeColor = System.Drawing.SystemColors.WindowText
        Me.X1Y1Scale.Location = New System.Drawing.Point(24, 356)
        Me.X1Y1Scale.MaxLength = 0
        Me.X1Y1Scale.Name = "X1Y1Scale"
        Me.X1Y1Scale.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.X1Y1Scale.Size = New System.Drawing.Size(47, 20)
        Me.X1Y1Scale.TabIndex = 7
        Me.X1Y1Scale.Text = "1"
        Me.X1Y1Scale.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Tapered
        '
        Me.Tapered.BackColor = System.Drawing.SystemColors.Control
        Me.Tapered.Checked = True
        Me.Tapered.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Tapered.Cursor = System.Windows.Forms.Cursors.Default
        Me.Tapered.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tapered.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Tapered.Location = New System.Drawing.Point(8, 328)
        Me.Tapered.Name = "Tapered"
        Me.Tapered.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Tapered.Size = New System.Drawing.Size(87, 22)
        Me.Tapered.TabIndex = 5
        Me.Tapered.Text = "Tapered Cut"
        Me.Tapered.UseVisualStyleBackColor = False
        '
        'Done
        '
        Me.Done.BackColor = System.Drawing.SystemColors.Control
        Me.Done.Cursor = System.Windows.Forms.Cursors.Default
        Me.Done.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Done.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Done.Location = New System.Drawing.Point(12, 280)
        Me.Done.Name = "Done"
        Me.Done.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Done.Size = New System.Drawing.Size(77, 34)
        Me.Done.TabIndex = 4
        Me.Done.Text = "Done"
        Me.Done.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Done.UseVisualStyleBackColor = False
        '
        'AddDelay
        '
        Me.AddDelay.BackColor = System.Drawing.SystemColors.Control
        Me.AddDelay.Cursor = System.Windows.Forms.Cursors.Default
        Me.AddDelay.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AddDelay.ForeColor = System.Drawing.SystemColors.ControlText
        Me.AddDelay.Location = New System.Drawing.Point(12, 148)
        Me.AddDelay.Name = "AddDelay"
        Me.AddDelay.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.AddDelay.Size = New System.Drawing.Size(77, 34)
        Me.AddDelay.TabIndex = 3
        Me.AddDelay.Text = "Add Delay Points"
        Me.AddDelay.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.AddDelay.UseVisualStyleBackColor = False
        '
        'Reset
        '
        Me.Reset.BackColor = System.Drawing.SystemColors.Control
        Me.Reset.Cursor = System.Windows.Forms.Cursors.Default
        Me.Reset.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Reset.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Reset.Location = New System.Drawing.Point(12, 104)
        Me.Reset.Name = "Reset"
        Me.Reset.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Reset.Size = New System.Drawing.Size(77, 34)
        Me.Reset.TabIndex = 2
        Me.Reset.Text = "Reset Values"
        Me.Reset.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Reset.UseVisualStyleBackColor = False
        '
        'BuildProfile
        '
        Me.BuildProfile.BackColor = System.Drawing.SystemColors.Control
        Me.BuildProfile.Cursor = System.Windows.Forms.Cursors.Default
        Me.BuildProfile.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BuildProfile.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BuildProfile.Location = New System.Drawing.Point(12, 16)
        Me.BuildProfile.Name = "BuildProfile"
        Me.BuildProfile.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BuildProfile.Size = New System.Drawing.Size(77, 34)
        Me.BuildProfile.TabIndex = 1
        Me.BuildProfile.Text = "Generate G-Code"
        Me.BuildProfile.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.BuildProfile.UseVisualStyleBackColor = False
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.SystemColors.Control
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(12, 587)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(70, 28)
        Me.Label8.TabIndex = 31
        Me.Label8.Text = "X2 Tapered Offset  Value"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Line3
        '
        Me.Line3.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.Line3.Enabled = False
        Me.Line3.Location = New System.Drawing.Point(12, 324)
        Me.Line3.Name = "Line3"
        Me.Line3.Size = New System.Drawing.Size(72, 1)
        Me.Line3.TabIndex = 33
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.SystemColors.Control
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(11, 519)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(74, 31)
        Me.Label7.TabIndex = 26
        Me.Label7.Text = "X1 Tapered Offset  Value"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(11, 448)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(72, 29)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "X2/Y2 Scale Value"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(8, 380)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(87, 30)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "X1/Y1 Scale Value"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.SystemColors.Control
        Me.Frame2.Controls.Add(Me.btnRefresh)
        Me.Frame2.Controls.Add(Me.Command6)
        Me.Frame2.Controls.Add(Me.X2Y2Filename)
        Me.Frame2.Controls.Add(Me.X2Y2Size)
        Me.Frame2.Controls.Add(Me.Command5)
        Me.Frame2.Controls.Add(Me.X1Y1Filename)
        Me.Frame2.Controls.Add(Me.X1Y1Size)
        Me.Frame2.Controls.Add(Me.Label6)
        Me.Frame2.Controls.Add(Me.Label5)
        Me.Frame2.Controls.Add(Me.Label4)
        Me.Frame2.Controls.Add(Me.Label3)
        Me.Frame2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.Location = New System.Drawing.Point(119, 525)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame2.Size = New System.Drawing.Size(932, 117)
        Me.Frame2.TabIndex = 35
        Me.Frame2.TabStop = False
        Me.Frame2.Text = "DXF Filenames"
        '
        'btnRefresh
        '
        Me.btnRefresh.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btnRefresh.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRefresh.Location = New System.Drawing.Point(623, 32)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(107, 25)
        Me.btnRefresh.TabIndex = 25
        Me.btnRefresh.Text = "Refresh Drawings"
        Me.btnRefresh.UseVisualStyleBackColor = False
        '
        'Command6
        '
        Me.Command6.BackColor = System.Drawing.SystemColors.Control
        Me.Command6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Command6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command6.Location = New System.Drawing.Point(520, 80)
        Me.Command6.Name = "Command6"
        Me.Command6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command6.Size = New System.Drawing.Size(65, 25)
        Me.Command6.TabIndex = 24
        Me.Command6.Text = "Browse"
        Me.Command6.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Command6.UseVisualStyleBackColor = False
        '
        'X2Y2Filename
        '
        Me.X2Y2Filename.AcceptsReturn = True
        Me.X2Y2Filename.BackColor = System.Drawing.SystemColors.Window
        Me.X2Y2Filename.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.X2Y2Filename.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.X2Y2Filename.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.X2Y2Filename.ForeColor = System.Drawing.SystemColors.WindowText
        Me.X2Y2Filename.Location = New System.Drawing.Point(20, 84)
        Me.X2Y2Filename.MaxLength = 0
        Me.X2Y2Filename.Name = "X2Y2Filename"
        Me.X2Y2Filename.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.X2Y2Filename.Size = New System.Drawing.Size(477, 20)
        Me.X2Y2Filename.TabIndex = 23
        '
        'X2Y2Size
        '
        Me.X2Y2Size.AcceptsReturn = True
        Me.X2Y2Size.BackColor = System.Drawing.SystemColors.Window
        Me.X2Y2Size.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.X2Y2Size.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.X2Y2Size.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.X2Y2Size.ForeColor = System.Drawing.SystemColors.WindowText
        Me.X2Y2Size.Location = New System.Drawing.Point(20, 84)
        Me.X2Y2Size.MaxLength = 0
        Me.X2Y2Size.Name = "X2Y2Size"
        Me.X2Y2Size.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.X2Y2Size.Size = New System.Drawing.Size(47, 20)
        Me.X2Y2Size.TabIndex = 20
        Me.X2Y2Size.Text = "1"
        Me.X2Y2Size.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.X2Y2Size.Visible = False
        '
        'Command5
        '
        Me.Command5.BackColor = System.Drawing.SystemColors.Control
        Me.Command5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Command5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command5.Location = New System.Drawing.Point(520, 32)
        Me.Command5.Name = "Command5"
        Me.Command5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command5.Size = New System.Drawing.Size(65, 25)
        Me.Command5.TabIndex = 19
        Me.Command5.Text = "Browse"
        Me.Command5.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Command5.UseVisualStyleBackColor = False
        '
        'X1Y1Filename
        '
        Me.X1Y1Filename.AcceptsReturn = True
        Me.X1Y1Filename.BackColor = System.Drawing.SystemColors.Window
        Me.X1Y1Filename.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.X1Y1Filename.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.X1Y1Filename.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.X1Y1Filename.ForeColor = System.Drawing.SystemColors.WindowText
        Me.X1Y1Filename.Location = New System.Drawing.Point(20, 36)
        Me.X1Y1Filename.MaxLength = 0
        Me.X1Y1Filename.Name = "X1Y1Filename"
        Me.X1Y1Filename.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.X1Y1Filename.Size = New System.Drawing.Size(477, 20)
        Me.X1Y1Filename.TabIndex = 18
        '
        'X1Y1Size
        '
        Me.X1Y1Size.AcceptsReturn = True
        Me.X1Y1Size.BackColor = System.Drawing.SystemColors.Window
        Me.X1Y1Size.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.X1Y1Size.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.X1Y1Size.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.X1Y1Size.ForeColor = System.Drawing.SystemColors.WindowText
        Me.X1Y1Size.Location = New System.Drawing.Point(20, 36)
        Me.X1Y1Size.MaxLength = 0
        Me.X1Y1Size.Name = "X1Y1Size"
        Me.X1Y1Size.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.X1Y1Size.Size = New System.Drawing.Size(47, 20)
        Me.X1Y1Size.TabIndex = 15
        Me.X1Y1Size.Text = "1"
        Me.X1Y1Size.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.X1Y1Size.Visible = False
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(20, 68)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(221, 17)
        Me.Label6.TabIndex = 22
        Me.Label6.Text = "X2/Y2 DXF Filename"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(20, 68)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(141, 17)
        Me.Label5.TabIndex = 21
        Me.Label5.Text = "X2/Y2 Horizontal Size"
        Me.Label5.Visible = False
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(20, 20)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(221, 17)
        Me.Label4.TabIndex = 17
        Me.Label4.Text = "X1/Y1 DXF Filename"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(20, 20)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(141, 17)
        Me.Label3.TabIndex = 16
        Me.Label3.Text = "X1/Y1 Horizontal Size"
        Me.Label3.Visible = False
        '
        'TabStrip1
        '
        Me.TabStrip1.Controls.Add(Me._TabStrip1_Tab1)
        Me.TabStrip1.Controls.Add(Me._TabStrip1_Tab2)
        Me.TabStrip1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabStrip1.Location = New System.Drawing.Point(119, 6)
        Me.TabStrip1.Name = "TabStrip1"
        Me.TabStrip1.SelectedIndex = 0
        Me.TabStrip1.Size = New System.Drawing.Size(932, 513)
        Me.TabStrip1.TabIndex = 36
        '
        '_TabStrip1_Tab1
        '
        Me._TabStrip1_Tab1.Controls.Add(Me.G_code)
        Me._TabStrip1_Tab1.Controls.Add(Me.Vecad1)
        Me._TabStrip1_Tab1.Location = New System.Drawing.Point(4, 22)
        Me._TabStrip1_Tab1.Name = "_TabStrip1_Tab1"
        Me._TabStrip1_Tab1.Size = New System.Drawing.Size(924, 487)
        Me._TabStrip1_Tab1.TabIndex = 0
        Me._TabStrip1_Tab1.Text = "X1/Y1 Profile"
        '
        'G_code
        '
        Me.G_code.BackColor = System.Drawing.SystemColors.Control
        Me.G_code.Controls.Add(Me.Gcode_listbox)
        Me.G_code.Controls.Add(Me.Command2)
        Me.G_code.Controls.Add(Me.Command3)
        Me.G_code.Cursor = System.Windows.Forms.Cursors.Default
        Me.G_code.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.G_code.ForeColor = System.Drawing.SystemColors.ControlText
        Me.G_code.Location = New System.Drawing.Point(619, 15)
        Me.G_code.Name = "G_code"
        Me.G_code.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.G_code.Size = New System.Drawing.Size(289, 440)
        Me.G_code.TabIndex = 38
        Me.G_code.TabStop = False
        Me.G_code.Text = "G-Code Listing"
        '
        'Gcode_listbox
        '
        Me.Gcode_listbox.BackColor = System.Drawing.SystemColors.Window
        Me.Gcode_listbox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Gcode_listbox.Cursor = System.Windows.Forms.Cursors.Default
        Me.Gcode_listbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Gcode_listbox.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Gcode_listbox.Location = New System.Drawing.Point(16, 40)
        Me.Gcode_listbox.Name = "Gcode_listbox"
        Me.Gcode_listbox.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Gcode_listbox.Size = New System.Drawing.Size(257, 366)
        Me.Gcode_listbox.TabIndex = 36
        '
        'Command2
        '
        Me.Command2.BackColor = System.Drawing.SystemColors.Control
        Me.Command2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Command2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command2.Image = CType(resources.GetObject("Command2.Image"), System.Drawing.Image)
        Me.Command2.Location = New System.Drawing.Point(248, 13)
        Me.Command2.Name = "Command2"
        Me.Command2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command2.Size = New System.Drawing.Size(25, 21)
        Me.Command2.TabIndex = 35
        Me.Command2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Command2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Command2.UseVisualStyleBackColor = False
        '
        'Command3
        '
        Me.Command3.BackColor = System.Drawing.SystemColors.Control
        Me.Command3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Command3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command3.Image = CType(resources.GetObject("Command3.Image"), System.Drawing.Image)
        Me.Command3.Location = New System.Drawing.Point(217, 13)
        Me.Command3.Name = "Command3"
        Me.Command3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command3.Size = New System.Drawing.Size(25, 21)
        Me.Command3.TabIndex = 34
        Me.Command3.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Command3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Command3.UseVisualStyleBackColor = False
        '
        'mnuVecad1Zoom
        '
        Me.mnuVecad1Zoom.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ZoomExtentsToolStripMenuItem, Me.ZoomWindowToolStripMenuItem, Me.ZoomPreviousToolStripMenuItem, Me.ZoomRealTimeToolStripMenuItem})
        Me.mnuVecad1Zoom.Name = "mnuVecad1Zoom"
        Me.mnuVecad1Zoom.Size = New System.Drawing.Size(150, 92)
        '
        'ZoomExtentsToolStripMenuItem
        '
        Me.ZoomExtentsToolStripMenuItem.Name = "ZoomExtentsToolStripMenuItem"
        Me.ZoomExtentsToolStripMenuItem.Size = New System.Drawing.Size(149, 22)
        Me.ZoomExtentsToolStripMenuItem.Text = "Zoom Extents"
        '
        'ZoomWindowToolStripMenuItem
        '
        Me.ZoomWindowToolStripMenuItem.Name = "ZoomWindowToolStripMenuItem"
        Me.ZoomWindowToolStripMenuItem.Size = New System.Drawing.Size(149, 22)
        Me.ZoomWindowToolStripMenuItem.Text = "Zoom Window"
        '
        'ZoomPreviousToolStripMenuItem
        '
        Me.ZoomPreviousToolStripMenuItem.Name = "ZoomPreviousToolStripMenuItem"
        Me.ZoomPreviousToolStripMenuItem.Size = New System.Drawing.Size(149, 22)
        Me.ZoomPreviousToolStripMenuItem.Text = " Zoom Previous"
        '
        'ZoomRealTimeToolStripMenuItem
        '
        Me.ZoomRealTimeToolStripMenuItem.Name = "ZoomRealTimeToolStripMenuItem"
        Me.ZoomRealTimeToolStripMenuItem.Size = New System.Drawing.Size(149, 22)
        Me.ZoomRealTimeToolStripMenuItem.Text = "Zoom Real Time"
        '
        '_TabStrip1_Tab2
        '
        Me._TabStrip1_Tab2.Controls.Add(Me.Vecad2)
        Me._TabStrip1_Tab2.Location = New System.Drawing.Point(4, 22)
        Me._TabStrip1_Tab2.Name = "_TabStrip1_Tab2"
        Me._TabStrip1_Tab2.Size = New System.Drawing.Size(924, 487)
        Me._TabStrip1_Tab2.TabIndex = 1
        Me._TabStrip1_Tab2.Text = "X2/Y2 Profile"
        '
        'mnuVecad2Zoom
        '
        Me.mnuVecad2Zoom.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ZoomExtentsToolStripMenuItem1, Me.ZoomPreviousToolStripMenuItem1, Me.ZoomWindowToolStripMenuItem1, Me.ZoomRealTimeToolStripMenuItem1})
        Me.mnuVecad2Zoom.Name = "mnuVecad2Zoom"
        Me.mnuVecad2Zoom.Size = New System.Drawing.Size(150, 92)
        '
        'ZoomExtentsToolStripMenuItem1
        '
        Me.ZoomExtentsToolStripMenuItem1.Name = "ZoomExtentsToolStripMenuItem1"
        Me.ZoomExtentsToolStripMenuItem1.Size = New System.Drawing.Size(149, 22)
        Me.ZoomExtentsToolStripMenuItem1.Text = "Zoom Extents"
        '
        'ZoomPreviousToolStripMenuItem1
        '
        Me.ZoomPreviousToolStripMenuItem1.Name = "ZoomPreviousToolStripMenuItem1"
        Me.ZoomPreviousToolStripMenuItem1.Size = New System.Drawing.Size(149, 22)
        Me.ZoomPreviousToolStripMenuItem1.Text = "Zoom Previous"
        '
        'ZoomWindowToolStripMenuItem1
        '
        Me.ZoomWindowToolStripMenuItem1.Name = "ZoomWindowToolStripMenuItem1"
        Me.ZoomWindowToolStripMenuItem1.Size = New System.Drawing.Size(149, 22)
        Me.ZoomWindowToolStripMenuItem1.Text = "Zoom Window"
        '
        'ZoomRealTimeToolStripMenuItem1
        '
        Me.ZoomRealTimeToolStripMenuItem1.Name = "ZoomRealTimeToolStripMenuItem1"
        Me.ZoomRealTimeToolStripMenuItem1.Size = New System.Drawing.Size(149, 22)
        Me.ZoomRealTimeToolStripMenuItem1.Text = "Zoom Real Time"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'Vecad1
        '
        Me.Vecad1.ContextMenuStrip = Me.mnuVecad1Zoom
        Me.Vecad1.Enabled = True
        Me.Vecad1.Location = New System.Drawing.Point(52, 82)
        Me.Vecad1.Name = "Vecad1"
        Me.Vecad1.OcxState = CType(resources.GetObject("Vecad1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.Vecad1.Size = New System.Drawing.Size(459, 244)
        Me.Vecad1.TabIndex = 0
        '
        'Vecad2
        '
        Me.Vecad2.ContextMenuStrip = Me.mnuVecad2Zoom
        Me.Vecad2.Enabled = True
        Me.Vecad2.Location = New System.Drawing.Point(31, 38)
        Me.Vecad2.Name = "Vecad2"
        Me.Vecad2.OcxState = CType(resources.GetObject("Vecad2.OcxState"), System.Windows.Forms.AxHost.State)
        Me.Vecad2.Size = New System.Drawing.Size(586, 269)
        Me.Vecad2.TabIndex = 0
        '
        'BuildUsingDXF
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.ClientSize = New System.Drawing.Size(1063, 654)
        Me.Controls.Add(Me.TabStrip1)
        Me.Controls.Add(Me.Frame2)
        Me.Controls.Add(Me.Frame1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "BuildUsingDXF"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Generate G-code Using DXF File"
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        Me.Frame2.ResumeLayout(False)
        Me.Frame2.PerformLayout()
        Me.TabStrip1.ResumeLayout(False)
        Me._TabStrip1_Tab1.ResumeLayout(False)
        Me.G_code.ResumeLayout(False)
        Me.mnuVecad1Zoom.ResumeLayout(False)
        Me._TabStrip1_Tab2.ResumeLayout(False)
        Me.mnuVecad2Zoom.ResumeLayout(False)
        CType(Me.Vecad1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Vecad2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    Public WithEvents Taper As System.Windows.Forms.Button
    Public WithEvents X2Offset As System.Windows.Forms.TextBox
    Public WithEvents BeginCut As System.Windows.Forms.Button
    Public WithEvents X1Offset As System.Windows.Forms.TextBox
    Public WithEvents SaveProfile As System.Windows.Forms.Button
    Public WithEvents X2Y2Scale As System.Windows.Forms.TextBox
    Public WithEvents X1Y1Scale As System.Windows.Forms.TextBox
    Public WithEvents Tapered As System.Windows.Forms.CheckBox
    Public WithEvents Done As System.Windows.Forms.Button
    Public WithEvents AddDelay As System.Windows.Forms.Button
    Public WithEvents Reset As System.Windows.Forms.Button
    Public WithEvents BuildProfile As System.Windows.Forms.Button
    Public WithEvents Label8 As System.Windows.Forms.Label
    Public WithEvents Line3 As System.Windows.Forms.Label
    Public WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Frame2 As System.Windows.Forms.GroupBox
    Public WithEvents Command6 As System.Windows.Forms.Button
    Public WithEvents X2Y2Filename As System.Windows.Forms.TextBox
    Public WithEvents X2Y2Size As System.Windows.Forms.TextBox
    Public WithEvents Command5 As System.Windows.Forms.Button
    Public WithEvents X1Y1Filename As System.Windows.Forms.TextBox
    Public WithEvents X1Y1Size As System.Windows.Forms.TextBox
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents TabStrip1 As System.Windows.Forms.TabControl
    Private WithEvents _TabStrip1_Tab1 As System.Windows.Forms.TabPage
    Friend WithEvents Vecad1 As AxVECAD_OCXLib.AxVecad
    Private WithEvents _TabStrip1_Tab2 As System.Windows.Forms.TabPage
    Friend WithEvents Vecad2 As AxVECAD_OCXLib.AxVecad
    Friend WithEvents mnuVecad1Zoom As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ZoomExtentsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ZoomWindowToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ZoomPreviousToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ZoomRealTimeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuVecad2Zoom As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ZoomExtentsToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ZoomPreviousToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ZoomWindowToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ZoomRealTimeToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents G_code As System.Windows.Forms.GroupBox
    Public WithEvents Gcode_listbox As System.Windows.Forms.ListBox
    Public WithEvents Command2 As System.Windows.Forms.Button
    Public WithEvents Command3 As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents btnRefresh As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
