<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class Setup
#Region "Windows Form Designer generated code "
    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Public ToolTipMain As System.Windows.Forms.ToolTip
    Public WithEvents MM_RB As System.Windows.Forms.RadioButton
    Public WithEvents Inches_RB As System.Windows.Forms.RadioButton
    Public WithEvents Label17 As System.Windows.Forms.Label
    Public WithEvents Gcode As System.Windows.Forms.GroupBox
    Public WithEvents X2_letter As System.Windows.Forms.ComboBox
    Public WithEvents Label26 As System.Windows.Forms.Label
    Public WithEvents Label25 As System.Windows.Forms.Label
    Public WithEvents Label24 As System.Windows.Forms.Label
    Public WithEvents Label23 As System.Windows.Forms.Label
    Public WithEvents Frame9 As System.Windows.Forms.GroupBox
    Public WithEvents Initial_Speed As System.Windows.Forms.TextBox
    Public WithEvents Label22 As System.Windows.Forms.Label
    Public WithEvents Label21 As System.Windows.Forms.Label
    Public WithEvents Speed As System.Windows.Forms.GroupBox
    Public WithEvents UseBLComp_Y As System.Windows.Forms.CheckBox
    Public WithEvents BLComp_Y As System.Windows.Forms.TextBox
    Public WithEvents BLComp_X As System.Windows.Forms.TextBox
    Public WithEvents UseBLComp_X As System.Windows.Forms.CheckBox
    Public WithEvents Label16 As System.Windows.Forms.Label
    Public WithEvents Label15 As System.Windows.Forms.Label
    Public WithEvents Line2 As System.Windows.Forms.Label
    Public WithEvents Label14 As System.Windows.Forms.Label
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents Frame7 As System.Windows.Forms.GroupBox
    Public WithEvents CloseForm As System.Windows.Forms.Button
    Public WithEvents ResetDefault As System.Windows.Forms.Button
    Public WithEvents Frame8 As System.Windows.Forms.GroupBox
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Setup))
        Me.ToolTipMain = New System.Windows.Forms.ToolTip(Me.components)
        Me.Gcode = New System.Windows.Forms.GroupBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Kerf_G40 = New System.Windows.Forms.RadioButton
        Me.Kerf_G42 = New System.Windows.Forms.RadioButton
        Me.Kerf_G41 = New System.Windows.Forms.RadioButton
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.MM_RB = New System.Windows.Forms.RadioButton
        Me.Inches_RB = New System.Windows.Forms.RadioButton
        Me.Frame9 = New System.Windows.Forms.GroupBox
        Me.X1_letter = New System.Windows.Forms.TextBox
        Me.Y1_letter = New System.Windows.Forms.TextBox
        Me.Y2_letter = New System.Windows.Forms.TextBox
        Me.X2_letter = New System.Windows.Forms.ComboBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Speed = New System.Windows.Forms.GroupBox
        Me.Initial_Speed = New System.Windows.Forms.TextBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Frame7 = New System.Windows.Forms.GroupBox
        Me.UseBLComp_Y = New System.Windows.Forms.CheckBox
        Me.BLComp_Y = New System.Windows.Forms.TextBox
        Me.BLComp_X = New System.Windows.Forms.TextBox
        Me.UseBLComp_X = New System.Windows.Forms.CheckBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Line2 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Frame8 = New System.Windows.Forms.GroupBox
        Me.CloseForm = New System.Windows.Forms.Button
        Me.ResetDefault = New System.Windows.Forms.Button
        Me.Gcode.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Frame9.SuspendLayout()
        Me.Speed.SuspendLayout()
        Me.Frame7.SuspendLayout()
        Me.Frame8.SuspendLayout()
        Me.SuspendLayout()
        '
        'Gcode
        '
        Me.Gcode.BackColor = System.Drawing.SystemColors.Control
        Me.Gcode.Controls.Add(Me.GroupBox2)
        Me.Gcode.Controls.Add(Me.GroupBox1)
        Me.Gcode.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Gcode.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Gcode.Location = New System.Drawing.Point(124, 217)
        Me.Gcode.Name = "Gcode"
        Me.Gcode.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Gcode.Size = New System.Drawing.Size(421, 362)
        Me.Gcode.TabIndex = 64
        Me.Gcode.TabStop = False
        Me.Gcode.Text = "G-Code Setup Values"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.Kerf_G40)
        Me.GroupBox2.Controls.Add(Me.Kerf_G42)
        Me.GroupBox2.Controls.Add(Me.Kerf_G41)
        Me.GroupBox2.Location = New System.Drawing.Point(24, 173)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(377, 177)
        Me.GroupBox2.TabIndex = 68
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Hot Wire Kerf Compensation"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(13, 126)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(340, 25)
        Me.Label1.TabIndex = 3
        '
        'Kerf_G40
        '
        Me.Kerf_G40.AutoSize = True
        Me.Kerf_G40.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Kerf_G40.ForeColor = System.Drawing.Color.Red
        Me.Kerf_G40.Location = New System.Drawing.Point(16, 28)
        Me.Kerf_G40.Name = "Kerf_G40"
        Me.Kerf_G40.Size = New System.Drawing.Size(195, 17)
        Me.Kerf_G40.TabIndex = 0
        Me.Kerf_G40.Text = "G40 - Tool Compensation OFF"
        Me.Kerf_G40.UseVisualStyleBackColor = True
        '
        'Kerf_G42
        '
        Me.Kerf_G42.AutoSize = True
        Me.Kerf_G42.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Kerf_G42.ForeColor = System.Drawing.Color.Red
        Me.Kerf_G42.Location = New System.Drawing.Point(16, 94)
        Me.Kerf_G42.Name = "Kerf_G42"
        Me.Kerf_G42.Size = New System.Drawing.Size(265, 17)
        Me.Kerf_G42.TabIndex = 2
        Me.Kerf_G42.Text = "G42 - Tool Compensation Right of Contour"
        Me.Kerf_G42.UseVisualStyleBackColor = True
        '
        'Kerf_G41
        '
        Me.Kerf_G41.AutoSize = True
        Me.Kerf_G41.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Kerf_G41.ForeColor = System.Drawing.Color.Red
        Me.Kerf_G41.Location = New System.Drawing.Point(16, 60)
        Me.Kerf_G41.Name = "Kerf_G41"
        Me.Kerf_G41.Size = New System.Drawing.Size(257, 17)
        Me.Kerf_G41.TabIndex = 1
        Me.Kerf_G41.Text = "G41 - Tool Compensation Left of Contour"
        Me.Kerf_G41.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.MM_RB)
        Me.GroupBox1.Controls.Add(Me.Inches_RB)
        Me.GroupBox1.Location = New System.Drawing.Point(24, 20)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(377, 132)
        Me.GroupBox1.TabIndex = 67
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Units"
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.Label17.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label17.Location = New System.Drawing.Point(13, 88)
        Me.Label17.Name = "Label17"
        Me.Label17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label17.Size = New System.Drawing.Size(296, 25)
        Me.Label17.TabIndex = 69
        '
        'MM_RB
        '
        Me.MM_RB.BackColor = System.Drawing.SystemColors.Control
        Me.MM_RB.Cursor = System.Windows.Forms.Cursors.Default
        Me.MM_RB.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MM_RB.ForeColor = System.Drawing.Color.Red
        Me.MM_RB.Location = New System.Drawing.Point(16, 60)
        Me.MM_RB.Name = "MM_RB"
        Me.MM_RB.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.MM_RB.Size = New System.Drawing.Size(145, 25)
        Me.MM_RB.TabIndex = 68
        Me.MM_RB.TabStop = True
        Me.MM_RB.Text = "Units in Millimeters"
        Me.MM_RB.UseVisualStyleBackColor = False
        '
        'Inches_RB
        '
        Me.Inches_RB.BackColor = System.Drawing.SystemColors.Control
        Me.Inches_RB.Cursor = System.Windows.Forms.Cursors.Default
        Me.Inches_RB.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Inches_RB.ForeColor = System.Drawing.Color.Red
        Me.Inches_RB.Location = New System.Drawing.Point(16, 29)
        Me.Inches_RB.Name = "Inches_RB"
        Me.Inches_RB.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Inches_RB.Size = New System.Drawing.Size(137, 25)
        Me.Inches_RB.TabIndex = 67
        Me.Inches_RB.TabStop = True
        Me.Inches_RB.Text = "Units in Inches"
        Me.Inches_RB.UseVisualStyleBackColor = False
        '
        'Frame9
        '
        Me.Frame9.BackColor = System.Drawing.SystemColors.Control
        Me.Frame9.Controls.Add(Me.X1_letter)
        Me.Frame9.Controls.Add(Me.Y1_letter)
        Me.Frame9.Controls.Add(Me.Y2_letter)
        Me.Frame9.Controls.Add(Me.X2_letter)
        Me.Frame9.Controls.Add(Me.Label26)
        Me.Frame9.Controls.Add(Me.Label25)
        Me.Frame9.Controls.Add(Me.Label24)
        Me.Frame9.Controls.Add(Me.Label23)
        Me.Frame9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame9.Location = New System.Drawing.Point(128, 16)
        Me.Frame9.Name = "Frame9"
        Me.Frame9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame9.Size = New System.Drawing.Size(201, 185)
        Me.Frame9.TabIndex = 55
        Me.Frame9.TabStop = False
        Me.Frame9.Text = "Axis Designation"
        '
        'X1_letter
        '
        Me.X1_letter.Enabled = False
        Me.X1_letter.Location = New System.Drawing.Point(137, 21)
        Me.X1_letter.Name = "X1_letter"
        Me.X1_letter.Size = New System.Drawing.Size(50, 20)
        Me.X1_letter.TabIndex = 66
        Me.X1_letter.Text = "X"
        '
        'Y1_letter
        '
        Me.Y1_letter.Enabled = False
        Me.Y1_letter.Location = New System.Drawing.Point(137, 61)
        Me.Y1_letter.Name = "Y1_letter"
        Me.Y1_letter.Size = New System.Drawing.Size(50, 20)
        Me.Y1_letter.TabIndex = 65
        Me.Y1_letter.Text = "Y"
        '
        'Y2_letter
        '
        Me.Y2_letter.Enabled = False
        Me.Y2_letter.Location = New System.Drawing.Point(136, 145)
        Me.Y2_letter.Name = "Y2_letter"
        Me.Y2_letter.Size = New System.Drawing.Size(50, 20)
        Me.Y2_letter.TabIndex = 64
        '
        'X2_letter
        '
        Me.X2_letter.BackColor = System.Drawing.SystemColors.Window
        Me.X2_letter.Cursor = System.Windows.Forms.Cursors.Default
        Me.X2_letter.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.X2_letter.ForeColor = System.Drawing.SystemColors.WindowText
        Me.X2_letter.Items.AddRange(New Object() {"Z", "A", "U"})
        Me.X2_letter.Location = New System.Drawing.Point(135, 101)
        Me.X2_letter.Name = "X2_letter"
        Me.X2_letter.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.X2_letter.Size = New System.Drawing.Size(52, 21)
        Me.X2_letter.TabIndex = 57
        Me.X2_letter.Text = "A"
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.SystemColors.Control
        Me.Label26.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label26.Location = New System.Drawing.Point(16, 24)
        Me.Label26.Name = "Label26"
        Me.Label26.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label26.Size = New System.Drawing.Size(113, 25)
        Me.Label26.TabIndex = 63
        Me.Label26.Text = "X1 Axis Designation (Left)"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.SystemColors.Control
        Me.Label25.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label25.Location = New System.Drawing.Point(16, 64)
        Me.Label25.Name = "Label25"
        Me.Label25.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label25.Size = New System.Drawing.Size(113, 25)
        Me.Label25.TabIndex = 62
        Me.Label25.Text = "Y1 Axis Designation (Left)"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.SystemColors.Control
        Me.Label24.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label24.Location = New System.Drawing.Point(16, 104)
        Me.Label24.Name = "Label24"
        Me.Label24.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label24.Size = New System.Drawing.Size(113, 33)
        Me.Label24.TabIndex = 61
        Me.Label24.Text = "X2 Axis Designation (Right)"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.SystemColors.Control
        Me.Label23.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label23.Location = New System.Drawing.Point(16, 144)
        Me.Label23.Name = "Label23"
        Me.Label23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label23.Size = New System.Drawing.Size(113, 33)
        Me.Label23.TabIndex = 60
        Me.Label23.Text = "Y2 Axis Designation (Right)"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Speed
        '
        Me.Speed.BackColor = System.Drawing.SystemColors.Control
        Me.Speed.Controls.Add(Me.Initial_Speed)
        Me.Speed.Controls.Add(Me.Label22)
        Me.Speed.Controls.Add(Me.Label21)
        Me.Speed.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Speed.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Speed.Location = New System.Drawing.Point(344, 16)
        Me.Speed.Name = "Speed"
        Me.Speed.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Speed.Size = New System.Drawing.Size(201, 185)
        Me.Speed.TabIndex = 51
        Me.Speed.TabStop = False
        Me.Speed.Text = "Starting Speed Setting"
        '
        'Initial_Speed
        '
        Me.Initial_Speed.AcceptsReturn = True
        Me.Initial_Speed.BackColor = System.Drawing.SystemColors.Window
        Me.Initial_Speed.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Initial_Speed.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Initial_Speed.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Initial_Speed.Location = New System.Drawing.Point(136, 72)
        Me.Initial_Speed.MaxLength = 0
        Me.Initial_Speed.Name = "Initial_Speed"
        Me.Initial_Speed.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Initial_Speed.Size = New System.Drawing.Size(57, 20)
        Me.Initial_Speed.TabIndex = 53
        Me.Initial_Speed.Text = "6"
        Me.Initial_Speed.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.SystemColors.Control
        Me.Label22.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Red
        Me.Label22.Location = New System.Drawing.Point(32, 112)
        Me.Label22.Name = "Label22"
        Me.Label22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label22.Size = New System.Drawing.Size(137, 57)
        Me.Label22.TabIndex = 54
        Me.Label22.Text = "Initial speed setting is desired inches per minutes cutting speed"
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.SystemColors.Control
        Me.Label21.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label21.Location = New System.Drawing.Point(16, 64)
        Me.Label21.Name = "Label21"
        Me.Label21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label21.Size = New System.Drawing.Size(97, 33)
        Me.Label21.TabIndex = 52
        Me.Label21.Text = "Initial speed setting for the start of a cut"
        '
        'Frame7
        '
        Me.Frame7.BackColor = System.Drawing.SystemColors.Control
        Me.Frame7.Controls.Add(Me.UseBLComp_Y)
        Me.Frame7.Controls.Add(Me.BLComp_Y)
        Me.Frame7.Controls.Add(Me.BLComp_X)
        Me.Frame7.Controls.Add(Me.UseBLComp_X)
        Me.Frame7.Controls.Add(Me.Label16)
        Me.Frame7.Controls.Add(Me.Label15)
        Me.Frame7.Controls.Add(Me.Line2)
        Me.Frame7.Controls.Add(Me.Label14)
        Me.Frame7.Controls.Add(Me.Label6)
        Me.Frame7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame7.Location = New System.Drawing.Point(344, 16)
        Me.Frame7.Name = "Frame7"
        Me.Frame7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame7.Size = New System.Drawing.Size(201, 173)
        Me.Frame7.TabIndex = 40
        Me.Frame7.TabStop = False
        Me.Frame7.Text = "Backlash Compensation"
        Me.Frame7.Visible = False
        '
        'UseBLComp_Y
        '
        Me.UseBLComp_Y.BackColor = System.Drawing.SystemColors.Control
        Me.UseBLComp_Y.Cursor = System.Windows.Forms.Cursors.Default
        Me.UseBLComp_Y.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UseBLComp_Y.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UseBLComp_Y.Location = New System.Drawing.Point(24, 104)
        Me.UseBLComp_Y.Name = "UseBLComp_Y"
        Me.UseBLComp_Y.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UseBLComp_Y.Size = New System.Drawing.Size(13, 13)
        Me.UseBLComp_Y.TabIndex = 46
        Me.UseBLComp_Y.Text = "Check1"
        Me.UseBLComp_Y.UseVisualStyleBackColor = False
        '
        'BLComp_Y
        '
        Me.BLComp_Y.AcceptsReturn = True
        Me.BLComp_Y.BackColor = System.Drawing.SystemColors.Window
        Me.BLComp_Y.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BLComp_Y.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.BLComp_Y.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BLComp_Y.ForeColor = System.Drawing.SystemColors.WindowText
        Me.BLComp_Y.Location = New System.Drawing.Point(8, 136)
        Me.BLComp_Y.MaxLength = 0
        Me.BLComp_Y.Name = "BLComp_Y"
        Me.BLComp_Y.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BLComp_Y.Size = New System.Drawing.Size(53, 20)
        Me.BLComp_Y.TabIndex = 45
        Me.BLComp_Y.Text = ".001"
        Me.BLComp_Y.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'BLComp_X
        '
        Me.BLComp_X.AcceptsReturn = True
        Me.BLComp_X.BackColor = System.Drawing.SystemColors.Window
        Me.BLComp_X.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BLComp_X.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.BLComp_X.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BLComp_X.ForeColor = System.Drawing.SystemColors.WindowText
        Me.BLComp_X.Location = New System.Drawing.Point(8, 56)
        Me.BLComp_X.MaxLength = 0
        Me.BLComp_X.Name = "BLComp_X"
        Me.BLComp_X.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BLComp_X.Size = New System.Drawing.Size(53, 20)
        Me.BLComp_X.TabIndex = 43
        Me.BLComp_X.Text = ".001"
        Me.BLComp_X.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'UseBLComp_X
        '
        Me.UseBLComp_X.BackColor = System.Drawing.SystemColors.Control
        Me.UseBLComp_X.Cursor = System.Windows.Forms.Cursors.Default
        Me.UseBLComp_X.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UseBLComp_X.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UseBLComp_X.Location = New System.Drawing.Point(20, 24)
        Me.UseBLComp_X.Name = "UseBLComp_X"
        Me.UseBLComp_X.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UseBLComp_X.Size = New System.Drawing.Size(13, 13)
        Me.UseBLComp_X.TabIndex = 41
        Me.UseBLComp_X.Text = "Check1"
        Me.UseBLComp_X.UseVisualStyleBackColor = False
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.SystemColors.Control
        Me.Label16.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16.Location = New System.Drawing.Point(48, 100)
        Me.Label16.Name = "Label16"
        Me.Label16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label16.Size = New System.Drawing.Size(113, 25)
        Me.Label16.TabIndex = 48
        Me.Label16.Text = "Use Y-axis Backlash Compensation"
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.SystemColors.Control
        Me.Label15.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.Location = New System.Drawing.Point(72, 132)
        Me.Label15.Name = "Label15"
        Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label15.Size = New System.Drawing.Size(121, 29)
        Me.Label15.TabIndex = 47
        Me.Label15.Text = "Y-axis, Enter Value in Thousandths (.001)"
        '
        'Line2
        '
        Me.Line2.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.Line2.Enabled = False
        Me.Line2.Location = New System.Drawing.Point(20, 92)
        Me.Line2.Name = "Line2"
        Me.Line2.Size = New System.Drawing.Size(152, 1)
        Me.Line2.TabIndex = 49
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.SystemColors.Control
        Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(72, 52)
        Me.Label14.Name = "Label14"
        Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label14.Size = New System.Drawing.Size(121, 29)
        Me.Label14.TabIndex = 44
        Me.Label14.Text = "X-axis, Enter Value in Thousandths (.001)"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(44, 20)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(113, 25)
        Me.Label6.TabIndex = 42
        Me.Label6.Text = "Use X-axis Backlash Compensation"
        '
        'Frame8
        '
        Me.Frame8.BackColor = System.Drawing.SystemColors.Control
        Me.Frame8.Controls.Add(Me.CloseForm)
        Me.Frame8.Controls.Add(Me.ResetDefault)
        Me.Frame8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame8.Location = New System.Drawing.Point(16, 16)
        Me.Frame8.Name = "Frame8"
        Me.Frame8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame8.Size = New System.Drawing.Size(101, 185)
        Me.Frame8.TabIndex = 34
        Me.Frame8.TabStop = False
        Me.Frame8.Text = "Controls"
        '
        'CloseForm
        '
        Me.CloseForm.BackColor = System.Drawing.SystemColors.Control
        Me.CloseForm.Cursor = System.Windows.Forms.Cursors.Default
        Me.CloseForm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CloseForm.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CloseForm.Location = New System.Drawing.Point(12, 72)
        Me.CloseForm.Name = "CloseForm"
        Me.CloseForm.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CloseForm.Size = New System.Drawing.Size(77, 34)
        Me.CloseForm.TabIndex = 36
        Me.CloseForm.Text = "Done"
        Me.CloseForm.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.CloseForm.UseVisualStyleBackColor = False
        '
        'ResetDefault
        '
        Me.ResetDefault.BackColor = System.Drawing.SystemColors.Control
        Me.ResetDefault.Cursor = System.Windows.Forms.Cursors.Default
        Me.ResetDefault.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ResetDefault.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ResetDefault.Location = New System.Drawing.Point(12, 24)
        Me.ResetDefault.Name = "ResetDefault"
        Me.ResetDefault.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ResetDefault.Size = New System.Drawing.Size(77, 34)
        Me.ResetDefault.TabIndex = 35
        Me.ResetDefault.Text = "Reset Defaults"
        Me.ResetDefault.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ResetDefault.UseVisualStyleBackColor = False
        '
        'Setup
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.ClientSize = New System.Drawing.Size(567, 591)
        Me.Controls.Add(Me.Gcode)
        Me.Controls.Add(Me.Frame9)
        Me.Controls.Add(Me.Speed)
        Me.Controls.Add(Me.Frame7)
        Me.Controls.Add(Me.Frame8)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(3, 22)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Setup"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Machine Setup"
        Me.Gcode.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.Frame9.ResumeLayout(False)
        Me.Frame9.PerformLayout()
        Me.Speed.ResumeLayout(False)
        Me.Speed.PerformLayout()
        Me.Frame7.ResumeLayout(False)
        Me.Frame7.PerformLayout()
        Me.Frame8.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Kerf_G42 As System.Windows.Forms.RadioButton
    Friend WithEvents Kerf_G41 As System.Windows.Forms.RadioButton
    Friend WithEvents Kerf_G40 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents X1_letter As System.Windows.Forms.TextBox
    Friend WithEvents Y1_letter As System.Windows.Forms.TextBox
    Friend WithEvents Y2_letter As System.Windows.Forms.TextBox
#End Region
End Class
