<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TaperCalculator
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		Try
			If Disposing Then
				If Not components Is Nothing Then
					components.Dispose()
				End If
			End If
		Finally
			MyBase.Dispose(Disposing)
		End Try
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public WithEvents Frame2 As System.Windows.Forms.GroupBox
	Public WithEvents Vecad1 As AxVECAD_OCXLib.AxVecad
	Public WithEvents Frame1 As System.Windows.Forms.GroupBox
	Public WithEvents Command5 As System.Windows.Forms.Button
	Public WithEvents Command4 As System.Windows.Forms.Button
	Public WithEvents Done As System.Windows.Forms.Button
	Public WithEvents Transfer As System.Windows.Forms.Button
	Public WithEvents Command3 As System.Windows.Forms.Button
	Public WithEvents Distance As System.Windows.Forms.TextBox
	Public WithEvents Xaxis As System.Windows.Forms.TextBox
	Public WithEvents Command1 As System.Windows.Forms.Button
	Public WithEvents Calculate As System.Windows.Forms.Button
	Public WithEvents Label15 As System.Windows.Forms.Label
	Public WithEvents Line3 As System.Windows.Forms.Label
	Public WithEvents Line1 As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
	Friend WithEvents mnuTaper As System.Windows.Forms.ContextMenuStrip
	Friend WithEvents ZoomExtentsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents ZoomWindowToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents ZoomPreviousToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents ZoomRealtimeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents TaperInfo As System.Windows.Forms.GroupBox
	Friend WithEvents Label9 As System.Windows.Forms.Label
	Friend WithEvents Label8 As System.Windows.Forms.Label
	Friend WithEvents Label7 As System.Windows.Forms.Label
	Friend WithEvents Label6 As System.Windows.Forms.Label
	Friend WithEvents Label5 As System.Windows.Forms.Label
	Friend WithEvents Label4 As System.Windows.Forms.Label
	Friend WithEvents Label3 As System.Windows.Forms.Label
	Friend WithEvents Label14 As System.Windows.Forms.Label
	Friend WithEvents Label13 As System.Windows.Forms.Label
	Friend WithEvents Label12 As System.Windows.Forms.Label
	Friend WithEvents Label11 As System.Windows.Forms.Label
	Friend WithEvents Label10 As System.Windows.Forms.Label
	Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
	Friend WithEvents LineShape1 As Microsoft.VisualBasic.PowerPacks.LineShape
	Friend WithEvents DesiredX1 As System.Windows.Forms.TextBox
	Friend WithEvents X1Distance As System.Windows.Forms.TextBox
	Friend WithEvents HorizontalSpan As System.Windows.Forms.TextBox
	Friend WithEvents BackOffset As System.Windows.Forms.TextBox
	Friend WithEvents ForwardOffset As System.Windows.Forms.TextBox
	Friend WithEvents DesiredX2 As System.Windows.Forms.TextBox
	Friend WithEvents X2Scale As System.Windows.Forms.TextBox
	Friend WithEvents X1Scale As System.Windows.Forms.TextBox
	Friend WithEvents CalculatedX2 As System.Windows.Forms.TextBox
	Friend WithEvents CalculatedX1 As System.Windows.Forms.TextBox
	Friend WithEvents Button2 As System.Windows.Forms.Button
	Friend WithEvents Button1 As System.Windows.Forms.Button
	Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
	Friend WithEvents MeasureDistanceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TaperCalculator))
        Me.Frame2 = New System.Windows.Forms.GroupBox
        Me.TaperInfo = New System.Windows.Forms.GroupBox
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.X2Scale = New System.Windows.Forms.TextBox
        Me.X1Scale = New System.Windows.Forms.TextBox
        Me.CalculatedX2 = New System.Windows.Forms.TextBox
        Me.CalculatedX1 = New System.Windows.Forms.TextBox
        Me.X1Distance = New System.Windows.Forms.TextBox
        Me.HorizontalSpan = New System.Windows.Forms.TextBox
        Me.BackOffset = New System.Windows.Forms.TextBox
        Me.ForwardOffset = New System.Windows.Forms.TextBox
        Me.DesiredX2 = New System.Windows.Forms.TextBox
        Me.DesiredX1 = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
        Me.LineShape1 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Vecad1 = New AxVECAD_OCXLib.AxVecad
        Me.Frame1 = New System.Windows.Forms.GroupBox
        Me.Command5 = New System.Windows.Forms.Button
        Me.Command4 = New System.Windows.Forms.Button
        Me.Done = New System.Windows.Forms.Button
        Me.Transfer = New System.Windows.Forms.Button
        Me.Command3 = New System.Windows.Forms.Button
        Me.Distance = New System.Windows.Forms.TextBox
        Me.Xaxis = New System.Windows.Forms.TextBox
        Me.Command1 = New System.Windows.Forms.Button
        Me.Calculate = New System.Windows.Forms.Button
        Me.Label15 = New System.Windows.Forms.Label
        Me.Line3 = New System.Windows.Forms.Label
        Me.Line1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.mnuTaper = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ZoomExtentsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ZoomWindowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ZoomPreviousToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ZoomRealtimeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.MeasureDistanceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Frame2.SuspendLayout()
        Me.TaperInfo.SuspendLayout()
        CType(Me.Vecad1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Frame1.SuspendLayout()
        Me.mnuTaper.SuspendLayout()
        Me.SuspendLayout()
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.SystemColors.Control
        Me.Frame2.Controls.Add(Me.TaperInfo)
        Me.Frame2.Controls.Add(Me.Vecad1)
        Me.Frame2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.Location = New System.Drawing.Point(128, 12)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame2.Size = New System.Drawing.Size(791, 654)
        Me.Frame2.TabIndex = 17
        Me.Frame2.TabStop = False
        Me.Frame2.Text = "Taper Calculator"
        '
        'TaperInfo
        '
        Me.TaperInfo.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TaperInfo.Controls.Add(Me.Button2)
        Me.TaperInfo.Controls.Add(Me.Button1)
        Me.TaperInfo.Controls.Add(Me.X2Scale)
        Me.TaperInfo.Controls.Add(Me.X1Scale)
        Me.TaperInfo.Controls.Add(Me.CalculatedX2)
        Me.TaperInfo.Controls.Add(Me.CalculatedX1)
        Me.TaperInfo.Controls.Add(Me.X1Distance)
        Me.TaperInfo.Controls.Add(Me.HorizontalSpan)
        Me.TaperInfo.Controls.Add(Me.BackOffset)
        Me.TaperInfo.Controls.Add(Me.ForwardOffset)
        Me.TaperInfo.Controls.Add(Me.DesiredX2)
        Me.TaperInfo.Controls.Add(Me.DesiredX1)
        Me.TaperInfo.Controls.Add(Me.Label14)
        Me.TaperInfo.Controls.Add(Me.Label13)
        Me.TaperInfo.Controls.Add(Me.Label12)
        Me.TaperInfo.Controls.Add(Me.Label11)
        Me.TaperInfo.Controls.Add(Me.Label10)
        Me.TaperInfo.Controls.Add(Me.Label9)
        Me.TaperInfo.Controls.Add(Me.Label8)
        Me.TaperInfo.Controls.Add(Me.Label7)
        Me.TaperInfo.Controls.Add(Me.Label6)
        Me.TaperInfo.Controls.Add(Me.Label5)
        Me.TaperInfo.Controls.Add(Me.Label4)
        Me.TaperInfo.Controls.Add(Me.Label3)
        Me.TaperInfo.Controls.Add(Me.ShapeContainer1)
        Me.TaperInfo.Location = New System.Drawing.Point(310, 19)
        Me.TaperInfo.Name = "TaperInfo"
        Me.TaperInfo.Size = New System.Drawing.Size(459, 450)
        Me.TaperInfo.TabIndex = 10
        Me.TaperInfo.TabStop = False
        Me.TaperInfo.Text = "Tapered Cut Information"
        '
        'Button2
        '
        Me.Button2.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Image)
        Me.Button2.Location = New System.Drawing.Point(389, 16)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(30, 24)
        Me.Button2.TabIndex = 24
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.Location = New System.Drawing.Point(355, 16)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(30, 24)
        Me.Button1.TabIndex = 23
        Me.Button1.UseVisualStyleBackColor = True
        '
        'X2Scale
        '
        Me.X2Scale.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.X2Scale.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.X2Scale.Enabled = False
        Me.X2Scale.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.X2Scale.Location = New System.Drawing.Point(278, 402)
        Me.X2Scale.Name = "X2Scale"
        Me.X2Scale.Size = New System.Drawing.Size(150, 26)
        Me.X2Scale.TabIndex = 22
        Me.X2Scale.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'X1Scale
        '
        Me.X1Scale.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.X1Scale.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.X1Scale.Enabled = False
        Me.X1Scale.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.X1Scale.Location = New System.Drawing.Point(278, 368)
        Me.X1Scale.Name = "X1Scale"
        Me.X1Scale.Size = New System.Drawing.Size(150, 26)
        Me.X1Scale.TabIndex = 21
        Me.X1Scale.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CalculatedX2
        '
        Me.CalculatedX2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.CalculatedX2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CalculatedX2.Enabled = False
        Me.CalculatedX2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CalculatedX2.Location = New System.Drawing.Point(278, 336)
        Me.CalculatedX2.Name = "CalculatedX2"
        Me.CalculatedX2.Size = New System.Drawing.Size(150, 26)
        Me.CalculatedX2.TabIndex = 20
        Me.CalculatedX2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CalculatedX1
        '
        Me.CalculatedX1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.CalculatedX1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CalculatedX1.Enabled = False
        Me.CalculatedX1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CalculatedX1.Location = New System.Drawing.Point(278, 304)
        Me.CalculatedX1.Name = "CalculatedX1"
        Me.CalculatedX1.Size = New System.Drawing.Size(150, 26)
        Me.CalculatedX1.TabIndex = 19
        Me.CalculatedX1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'X1Distance
        '
        Me.X1Distance.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.X1Distance.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.X1Distance.Location = New System.Drawing.Point(278, 214)
        Me.X1Distance.Name = "X1Distance"
        Me.X1Distance.Size = New System.Drawing.Size(150, 26)
        Me.X1Distance.TabIndex = 18
        Me.X1Distance.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'HorizontalSpan
        '
        Me.HorizontalSpan.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.HorizontalSpan.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HorizontalSpan.Location = New System.Drawing.Point(278, 182)
        Me.HorizontalSpan.Name = "HorizontalSpan"
        Me.HorizontalSpan.Size = New System.Drawing.Size(150, 26)
        Me.HorizontalSpan.TabIndex = 17
        Me.HorizontalSpan.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'BackOffset
        '
        Me.BackOffset.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BackOffset.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BackOffset.Location = New System.Drawing.Point(278, 149)
        Me.BackOffset.Name = "BackOffset"
        Me.BackOffset.Size = New System.Drawing.Size(150, 26)
        Me.BackOffset.TabIndex = 16
        Me.BackOffset.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ForwardOffset
        '
        Me.ForwardOffset.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ForwardOffset.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForwardOffset.Location = New System.Drawing.Point(278, 115)
        Me.ForwardOffset.Name = "ForwardOffset"
        Me.ForwardOffset.Size = New System.Drawing.Size(150, 26)
        Me.ForwardOffset.TabIndex = 15
        Me.ForwardOffset.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'DesiredX2
        '
        Me.DesiredX2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DesiredX2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DesiredX2.Location = New System.Drawing.Point(278, 81)
        Me.DesiredX2.Name = "DesiredX2"
        Me.DesiredX2.Size = New System.Drawing.Size(150, 26)
        Me.DesiredX2.TabIndex = 14
        Me.DesiredX2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'DesiredX1
        '
        Me.DesiredX1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DesiredX1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DesiredX1.Location = New System.Drawing.Point(278, 47)
        Me.DesiredX1.Name = "DesiredX1"
        Me.DesiredX1.Size = New System.Drawing.Size(150, 26)
        Me.DesiredX1.TabIndex = 13
        Me.DesiredX1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(37, 404)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(118, 20)
        Me.Label14.TabIndex = 12
        Me.Label14.Text = "X2 Scale Value"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(37, 370)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(118, 20)
        Me.Label13.TabIndex = 11
        Me.Label13.Text = "X1 Scale Value"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(37, 338)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(176, 20)
        Me.Label12.TabIndex = 10
        Me.Label12.Text = "Calculated X2 Axis Size"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(37, 306)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(176, 20)
        Me.Label11.TabIndex = 9
        Me.Label11.Text = "Calculated X1 Axis Size" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(31, 269)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(145, 20)
        Me.Label10.TabIndex = 8
        Me.Label10.Text = "Calculated Value"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(37, 214)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(151, 20)
        Me.Label9.TabIndex = 6
        Me.Label9.Text = "Offset From X1 Axis"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(39, 184)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(73, 20)
        Me.Label8.TabIndex = 5
        Me.Label8.Text = "Part Size"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(38, 151)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(138, 20)
        Me.Label7.TabIndex = 4
        Me.Label7.Text = "Back Offset Value"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(39, 117)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(160, 20)
        Me.Label6.TabIndex = 3
        Me.Label6.Text = "Forward Offset Value" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(37, 83)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(204, 20)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "Desired X2 Axis Profile Size"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(37, 49)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(204, 20)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "Desired X1 Axis Profile Size"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(30, 19)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(234, 20)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Enter Taper Cut Parameters"
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(3, 16)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape1})
        Me.ShapeContainer1.Size = New System.Drawing.Size(453, 431)
        Me.ShapeContainer1.TabIndex = 7
        Me.ShapeContainer1.TabStop = False
        '
        'LineShape1
        '
        Me.LineShape1.Name = "LineShape1"
        Me.LineShape1.X1 = 32
        Me.LineShape1.X2 = 424
        Me.LineShape1.Y1 = 242
        Me.LineShape1.Y2 = 242
        '
        'Vecad1
        '
        Me.Vecad1.Enabled = True
        Me.Vecad1.Location = New System.Drawing.Point(16, 24)
        Me.Vecad1.Name = "Vecad1"
        Me.Vecad1.OcxState = CType(resources.GetObject("Vecad1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.Vecad1.Size = New System.Drawing.Size(493, 541)
        Me.Vecad1.TabIndex = 9
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.Command5)
        Me.Frame1.Controls.Add(Me.Command4)
        Me.Frame1.Controls.Add(Me.Done)
        Me.Frame1.Controls.Add(Me.Transfer)
        Me.Frame1.Controls.Add(Me.Command3)
        Me.Frame1.Controls.Add(Me.Distance)
        Me.Frame1.Controls.Add(Me.Xaxis)
        Me.Frame1.Controls.Add(Me.Command1)
        Me.Frame1.Controls.Add(Me.Calculate)
        Me.Frame1.Controls.Add(Me.Label15)
        Me.Frame1.Controls.Add(Me.Line3)
        Me.Frame1.Controls.Add(Me.Line1)
        Me.Frame1.Controls.Add(Me.Label2)
        Me.Frame1.Controls.Add(Me.Label1)
        Me.Frame1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(12, 12)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(101, 581)
        Me.Frame1.TabIndex = 18
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "Controls"
        '
        'Command5
        '
        Me.Command5.BackColor = System.Drawing.SystemColors.Control
        Me.Command5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Command5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command5.Location = New System.Drawing.Point(12, 288)
        Me.Command5.Name = "Command5"
        Me.Command5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command5.Size = New System.Drawing.Size(77, 34)
        Me.Command5.TabIndex = 14
        Me.Command5.Text = "Print Drawing"
        Me.Command5.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Command5.UseVisualStyleBackColor = False
        '
        'Command4
        '
        Me.Command4.BackColor = System.Drawing.SystemColors.Control
        Me.Command4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Command4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command4.Location = New System.Drawing.Point(12, 244)
        Me.Command4.Name = "Command4"
        Me.Command4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command4.Size = New System.Drawing.Size(77, 34)
        Me.Command4.TabIndex = 12
        Me.Command4.Text = "Measure Distance"
        Me.Command4.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Command4.UseVisualStyleBackColor = False
        '
        'Done
        '
        Me.Done.BackColor = System.Drawing.SystemColors.Control
        Me.Done.Cursor = System.Windows.Forms.Cursors.Default
        Me.Done.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Done.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Done.Location = New System.Drawing.Point(12, 156)
        Me.Done.Name = "Done"
        Me.Done.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Done.Size = New System.Drawing.Size(77, 34)
        Me.Done.TabIndex = 11
        Me.Done.TabStop = False
        Me.Done.Text = "Done"
        Me.Done.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Done.UseVisualStyleBackColor = False
        '
        'Transfer
        '
        Me.Transfer.BackColor = System.Drawing.SystemColors.Control
        Me.Transfer.Cursor = System.Windows.Forms.Cursors.Default
        Me.Transfer.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Transfer.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Transfer.Location = New System.Drawing.Point(12, 112)
        Me.Transfer.Name = "Transfer"
        Me.Transfer.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Transfer.Size = New System.Drawing.Size(77, 34)
        Me.Transfer.TabIndex = 10
        Me.Transfer.TabStop = False
        Me.Transfer.Text = "Transfer Values"
        Me.Transfer.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Transfer.UseVisualStyleBackColor = False
        '
        'Command3
        '
        Me.Command3.BackColor = System.Drawing.SystemColors.Control
        Me.Command3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Command3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command3.Location = New System.Drawing.Point(12, 364)
        Me.Command3.Name = "Command3"
        Me.Command3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command3.Size = New System.Drawing.Size(77, 34)
        Me.Command3.TabIndex = 7
        Me.Command3.TabStop = False
        Me.Command3.Text = "Save Default Values"
        Me.Command3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Command3.UseVisualStyleBackColor = False
        '
        'Distance
        '
        Me.Distance.AcceptsReturn = True
        Me.Distance.BackColor = System.Drawing.SystemColors.Window
        Me.Distance.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Distance.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Distance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Distance.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Distance.Location = New System.Drawing.Point(24, 476)
        Me.Distance.MaxLength = 0
        Me.Distance.Name = "Distance"
        Me.Distance.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Distance.Size = New System.Drawing.Size(47, 20)
        Me.Distance.TabIndex = 5
        Me.Distance.TabStop = False
        Me.Distance.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Xaxis
        '
        Me.Xaxis.AcceptsReturn = True
        Me.Xaxis.BackColor = System.Drawing.SystemColors.Window
        Me.Xaxis.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Xaxis.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Xaxis.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Xaxis.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Xaxis.Location = New System.Drawing.Point(24, 412)
        Me.Xaxis.MaxLength = 0
        Me.Xaxis.Name = "Xaxis"
        Me.Xaxis.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Xaxis.Size = New System.Drawing.Size(47, 20)
        Me.Xaxis.TabIndex = 3
        Me.Xaxis.TabStop = False
        Me.Xaxis.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Command1
        '
        Me.Command1.BackColor = System.Drawing.SystemColors.Control
        Me.Command1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command1.Location = New System.Drawing.Point(12, 68)
        Me.Command1.Name = "Command1"
        Me.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command1.Size = New System.Drawing.Size(77, 34)
        Me.Command1.TabIndex = 2
        Me.Command1.TabStop = False
        Me.Command1.Text = "Reset Values"
        Me.Command1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Command1.UseVisualStyleBackColor = False
        '
        'Calculate
        '
        Me.Calculate.BackColor = System.Drawing.SystemColors.Control
        Me.Calculate.Cursor = System.Windows.Forms.Cursors.Default
        Me.Calculate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Calculate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Calculate.Location = New System.Drawing.Point(12, 24)
        Me.Calculate.Name = "Calculate"
        Me.Calculate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Calculate.Size = New System.Drawing.Size(77, 34)
        Me.Calculate.TabIndex = 0
        Me.Calculate.Text = "Calculate Values"
        Me.Calculate.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Calculate.UseVisualStyleBackColor = False
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.SystemColors.Control
        Me.Label15.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.Location = New System.Drawing.Point(12, 220)
        Me.Label15.Name = "Label15"
        Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label15.Size = New System.Drawing.Size(57, 17)
        Me.Label15.TabIndex = 13
        Me.Label15.Text = "Tools"
        '
        'Line3
        '
        Me.Line3.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.Line3.Enabled = False
        Me.Line3.Location = New System.Drawing.Point(12, 208)
        Me.Line3.Name = "Line3"
        Me.Line3.Size = New System.Drawing.Size(76, 1)
        Me.Line3.TabIndex = 15
        '
        'Line1
        '
        Me.Line1.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.Line1.Enabled = False
        Me.Line1.Location = New System.Drawing.Point(12, 344)
        Me.Line1.Name = "Line1"
        Me.Line1.Size = New System.Drawing.Size(76, 1)
        Me.Line1.TabIndex = 16
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(12, 504)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(77, 41)
        Me.Label2.TabIndex = 6
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(16, 436)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(73, 29)
        Me.Label1.TabIndex = 4
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'mnuTaper
        '
        Me.mnuTaper.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ZoomExtentsToolStripMenuItem, Me.ZoomWindowToolStripMenuItem, Me.ZoomPreviousToolStripMenuItem, Me.ZoomRealtimeToolStripMenuItem, Me.ToolStripSeparator1, Me.MeasureDistanceToolStripMenuItem})
        Me.mnuTaper.Name = "mnuTaper"
        Me.mnuTaper.Size = New System.Drawing.Size(160, 120)
        '
        'ZoomExtentsToolStripMenuItem
        '
        Me.ZoomExtentsToolStripMenuItem.Name = "ZoomExtentsToolStripMenuItem"
        Me.ZoomExtentsToolStripMenuItem.Size = New System.Drawing.Size(159, 22)
        Me.ZoomExtentsToolStripMenuItem.Text = "Zoom Extents"
        '
        'ZoomWindowToolStripMenuItem
        '
        Me.ZoomWindowToolStripMenuItem.Name = "ZoomWindowToolStripMenuItem"
        Me.ZoomWindowToolStripMenuItem.Size = New System.Drawing.Size(159, 22)
        Me.ZoomWindowToolStripMenuItem.Text = "Zooom Window"
        '
        'ZoomPreviousToolStripMenuItem
        '
        Me.ZoomPreviousToolStripMenuItem.Name = "ZoomPreviousToolStripMenuItem"
        Me.ZoomPreviousToolStripMenuItem.Size = New System.Drawing.Size(159, 22)
        Me.ZoomPreviousToolStripMenuItem.Text = "Zoom Previous"
        '
        'ZoomRealtimeToolStripMenuItem
        '
        Me.ZoomRealtimeToolStripMenuItem.Name = "ZoomRealtimeToolStripMenuItem"
        Me.ZoomRealtimeToolStripMenuItem.Size = New System.Drawing.Size(159, 22)
        Me.ZoomRealtimeToolStripMenuItem.Text = "Zoom Realtime"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(156, 6)
        '
        'MeasureDistanceToolStripMenuItem
        '
        Me.MeasureDistanceToolStripMenuItem.Name = "MeasureDistanceToolStripMenuItem"
        Me.MeasureDistanceToolStripMenuItem.Size = New System.Drawing.Size(159, 22)
        Me.MeasureDistanceToolStripMenuItem.Text = "Measure Distance"
        '
        'TaperCalculator
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.ClientSize = New System.Drawing.Size(965, 690)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.Frame2)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "TaperCalculator"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Taper Cut Calculator"
        Me.Frame2.ResumeLayout(False)
        Me.TaperInfo.ResumeLayout(False)
        Me.TaperInfo.PerformLayout()
        CType(Me.Vecad1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        Me.mnuTaper.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
#End Region 
End Class
