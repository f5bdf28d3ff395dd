<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel4 = New System.Windows.Forms.ToolStripStatusLabel
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LoadProfileGcodeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SaveProfileGcodeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.CloseProfileGcodeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.RestoreDefaultProfileGcodeFilesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.ExitToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.SetupToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SetupParameterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.GenerateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.GcodeFromDXFToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.TaperedCutCalculatorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DXFToolsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OpenDXFDrawingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DXFDrawingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DATFileAndRenderDXFDrawingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SaveAsDXFDrawingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.CloseDXFDrawingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SimulateGcodeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LoadGcodeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.WindowsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CascadeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TileHorizontalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TileVerticalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.NotesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CreateNotesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ContentsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SearchForHelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.StatusStrip1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.ToolStripStatusLabel2, Me.ToolStripStatusLabel3, Me.ToolStripStatusLabel4})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 251)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(824, 22)
        Me.StatusStrip1.TabIndex = 0
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.ToolStripStatusLabel1.BorderStyle = System.Windows.Forms.Border3DStyle.Sunken
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(202, 17)
        Me.ToolStripStatusLabel1.Spring = True
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.ToolStripStatusLabel2.BorderStyle = System.Windows.Forms.Border3DStyle.Sunken
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(202, 17)
        Me.ToolStripStatusLabel2.Spring = True
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.ToolStripStatusLabel3.BorderStyle = System.Windows.Forms.Border3DStyle.Sunken
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(202, 17)
        Me.ToolStripStatusLabel3.Spring = True
        '
        'ToolStripStatusLabel4
        '
        Me.ToolStripStatusLabel4.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.ToolStripStatusLabel4.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        Me.ToolStripStatusLabel4.Name = "ToolStripStatusLabel4"
        Me.ToolStripStatusLabel4.Size = New System.Drawing.Size(202, 17)
        Me.ToolStripStatusLabel4.Spring = True
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.SetupToolStripMenuItem, Me.GenerateToolStripMenuItem, Me.DXFToolsToolStripMenuItem, Me.SimulateGcodeToolStripMenuItem, Me.WindowsToolStripMenuItem, Me.NotesToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(824, 24)
        Me.MenuStrip1.TabIndex = 2
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LoadProfileGcodeToolStripMenuItem, Me.SaveProfileGcodeToolStripMenuItem, Me.ToolStripSeparator1, Me.CloseProfileGcodeToolStripMenuItem, Me.ToolStripSeparator2, Me.RestoreDefaultProfileGcodeFilesToolStripMenuItem, Me.ToolStripSeparator3, Me.ExitToolStripMenuItem1})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(35, 20)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'LoadProfileGcodeToolStripMenuItem
        '
        Me.LoadProfileGcodeToolStripMenuItem.Name = "LoadProfileGcodeToolStripMenuItem"
        Me.LoadProfileGcodeToolStripMenuItem.Size = New System.Drawing.Size(243, 22)
        Me.LoadProfileGcodeToolStripMenuItem.Text = "Load Profile/G-code"
        '
        'SaveProfileGcodeToolStripMenuItem
        '
        Me.SaveProfileGcodeToolStripMenuItem.Name = "SaveProfileGcodeToolStripMenuItem"
        Me.SaveProfileGcodeToolStripMenuItem.Size = New System.Drawing.Size(243, 22)
        Me.SaveProfileGcodeToolStripMenuItem.Text = "Save Profile/G-code"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(240, 6)
        '
        'CloseProfileGcodeToolStripMenuItem
        '
        Me.CloseProfileGcodeToolStripMenuItem.Name = "CloseProfileGcodeToolStripMenuItem"
        Me.CloseProfileGcodeToolStripMenuItem.Size = New System.Drawing.Size(243, 22)
        Me.CloseProfileGcodeToolStripMenuItem.Text = "Close Profile/G-code"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(240, 6)
        '
        'RestoreDefaultProfileGcodeFilesToolStripMenuItem
        '
        Me.RestoreDefaultProfileGcodeFilesToolStripMenuItem.Name = "RestoreDefaultProfileGcodeFilesToolStripMenuItem"
        Me.RestoreDefaultProfileGcodeFilesToolStripMenuItem.Size = New System.Drawing.Size(243, 22)
        Me.RestoreDefaultProfileGcodeFilesToolStripMenuItem.Text = "Restore Default Profile/G-code files"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(240, 6)
        '
        'ExitToolStripMenuItem1
        '
        Me.ExitToolStripMenuItem1.Name = "ExitToolStripMenuItem1"
        Me.ExitToolStripMenuItem1.Size = New System.Drawing.Size(243, 22)
        Me.ExitToolStripMenuItem1.Text = "Exit"
        '
        'SetupToolStripMenuItem
        '
        Me.SetupToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SetupParameterToolStripMenuItem})
        Me.SetupToolStripMenuItem.Name = "SetupToolStripMenuItem"
        Me.SetupToolStripMenuItem.Size = New System.Drawing.Size(47, 20)
        Me.SetupToolStripMenuItem.Text = "Setup"
        '
        'SetupParameterToolStripMenuItem
        '
        Me.SetupParameterToolStripMenuItem.Name = "SetupParameterToolStripMenuItem"
        Me.SetupParameterToolStripMenuItem.Size = New System.Drawing.Size(155, 22)
        Me.SetupParameterToolStripMenuItem.Text = "Setup Parameter"
        '
        'GenerateToolStripMenuItem
        '
        Me.GenerateToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GcodeFromDXFToolStripMenuItem, Me.ToolStripSeparator6, Me.TaperedCutCalculatorToolStripMenuItem})
        Me.GenerateToolStripMenuItem.Name = "GenerateToolStripMenuItem"
        Me.GenerateToolStripMenuItem.Size = New System.Drawing.Size(64, 20)
        Me.GenerateToolStripMenuItem.Text = "Generate"
        '
        'GcodeFromDXFToolStripMenuItem
        '
        Me.GcodeFromDXFToolStripMenuItem.Name = "GcodeFromDXFToolStripMenuItem"
        Me.GcodeFromDXFToolStripMenuItem.Size = New System.Drawing.Size(185, 22)
        Me.GcodeFromDXFToolStripMenuItem.Text = "G-code from DXF"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(182, 6)
        '
        'TaperedCutCalculatorToolStripMenuItem
        '
        Me.TaperedCutCalculatorToolStripMenuItem.Name = "TaperedCutCalculatorToolStripMenuItem"
        Me.TaperedCutCalculatorToolStripMenuItem.Size = New System.Drawing.Size(185, 22)
        Me.TaperedCutCalculatorToolStripMenuItem.Text = "Tapered Cut Calculator"
        '
        'DXFToolsToolStripMenuItem
        '
        Me.DXFToolsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenDXFDrawingToolStripMenuItem, Me.SaveAsDXFDrawingToolStripMenuItem, Me.ToolStripSeparator5, Me.CloseDXFDrawingToolStripMenuItem})
        Me.DXFToolsToolStripMenuItem.Name = "DXFToolsToolStripMenuItem"
        Me.DXFToolsToolStripMenuItem.Size = New System.Drawing.Size(85, 20)
        Me.DXFToolsToolStripMenuItem.Text = "Test Cut Path"
        '
        'OpenDXFDrawingToolStripMenuItem
        '
        Me.OpenDXFDrawingToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DXFDrawingToolStripMenuItem, Me.DATFileAndRenderDXFDrawingToolStripMenuItem})
        Me.OpenDXFDrawingToolStripMenuItem.Name = "OpenDXFDrawingToolStripMenuItem"
        Me.OpenDXFDrawingToolStripMenuItem.Size = New System.Drawing.Size(176, 22)
        Me.OpenDXFDrawingToolStripMenuItem.Text = "Open"
        '
        'DXFDrawingToolStripMenuItem
        '
        Me.DXFDrawingToolStripMenuItem.Name = "DXFDrawingToolStripMenuItem"
        Me.DXFDrawingToolStripMenuItem.Size = New System.Drawing.Size(236, 22)
        Me.DXFDrawingToolStripMenuItem.Text = "DXF Drawing"
        '
        'DATFileAndRenderDXFDrawingToolStripMenuItem
        '
        Me.DATFileAndRenderDXFDrawingToolStripMenuItem.Name = "DATFileAndRenderDXFDrawingToolStripMenuItem"
        Me.DATFileAndRenderDXFDrawingToolStripMenuItem.Size = New System.Drawing.Size(236, 22)
        Me.DATFileAndRenderDXFDrawingToolStripMenuItem.Text = "DAT File and Render DXF Drawing"
        '
        'SaveAsDXFDrawingToolStripMenuItem
        '
        Me.SaveAsDXFDrawingToolStripMenuItem.Name = "SaveAsDXFDrawingToolStripMenuItem"
        Me.SaveAsDXFDrawingToolStripMenuItem.Size = New System.Drawing.Size(176, 22)
        Me.SaveAsDXFDrawingToolStripMenuItem.Text = "Save as DXF Drawing"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(173, 6)
        '
        'CloseDXFDrawingToolStripMenuItem
        '
        Me.CloseDXFDrawingToolStripMenuItem.Name = "CloseDXFDrawingToolStripMenuItem"
        Me.CloseDXFDrawingToolStripMenuItem.Size = New System.Drawing.Size(176, 22)
        Me.CloseDXFDrawingToolStripMenuItem.Text = "Close DXF Drawing"
        '
        'SimulateGcodeToolStripMenuItem
        '
        Me.SimulateGcodeToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LoadGcodeToolStripMenuItem})
        Me.SimulateGcodeToolStripMenuItem.Name = "SimulateGcodeToolStripMenuItem"
        Me.SimulateGcodeToolStripMenuItem.Size = New System.Drawing.Size(96, 20)
        Me.SimulateGcodeToolStripMenuItem.Text = "Simulate G-code"
        '
        'LoadGcodeToolStripMenuItem
        '
        Me.LoadGcodeToolStripMenuItem.Name = "LoadGcodeToolStripMenuItem"
        Me.LoadGcodeToolStripMenuItem.Size = New System.Drawing.Size(151, 22)
        Me.LoadGcodeToolStripMenuItem.Text = "Open Simulation"
        '
        'WindowsToolStripMenuItem
        '
        Me.WindowsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CascadeToolStripMenuItem})
        Me.WindowsToolStripMenuItem.Name = "WindowsToolStripMenuItem"
        Me.WindowsToolStripMenuItem.Size = New System.Drawing.Size(62, 20)
        Me.WindowsToolStripMenuItem.Text = "Windows"
        '
        'CascadeToolStripMenuItem
        '
        Me.CascadeToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TileHorizontalToolStripMenuItem, Me.TileVerticalToolStripMenuItem})
        Me.CascadeToolStripMenuItem.Name = "CascadeToolStripMenuItem"
        Me.CascadeToolStripMenuItem.Size = New System.Drawing.Size(115, 22)
        Me.CascadeToolStripMenuItem.Text = "Cascade"
        '
        'TileHorizontalToolStripMenuItem
        '
        Me.TileHorizontalToolStripMenuItem.Name = "TileHorizontalToolStripMenuItem"
        Me.TileHorizontalToolStripMenuItem.Size = New System.Drawing.Size(141, 22)
        Me.TileHorizontalToolStripMenuItem.Text = "Tile Horizontal"
        '
        'TileVerticalToolStripMenuItem
        '
        Me.TileVerticalToolStripMenuItem.Name = "TileVerticalToolStripMenuItem"
        Me.TileVerticalToolStripMenuItem.Size = New System.Drawing.Size(141, 22)
        Me.TileVerticalToolStripMenuItem.Text = "Tile Vertical"
        '
        'NotesToolStripMenuItem
        '
        Me.NotesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CreateNotesToolStripMenuItem})
        Me.NotesToolStripMenuItem.Name = "NotesToolStripMenuItem"
        Me.NotesToolStripMenuItem.Size = New System.Drawing.Size(47, 20)
        Me.NotesToolStripMenuItem.Text = "Notes"
        '
        'CreateNotesToolStripMenuItem
        '
        Me.CreateNotesToolStripMenuItem.Name = "CreateNotesToolStripMenuItem"
        Me.CreateNotesToolStripMenuItem.Size = New System.Drawing.Size(138, 22)
        Me.CreateNotesToolStripMenuItem.Text = "Create Notes"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ContentsToolStripMenuItem, Me.SearchForHelpToolStripMenuItem, Me.ToolStripSeparator7, Me.AboutToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(40, 20)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'ContentsToolStripMenuItem
        '
        Me.ContentsToolStripMenuItem.Name = "ContentsToolStripMenuItem"
        Me.ContentsToolStripMenuItem.Size = New System.Drawing.Size(148, 22)
        Me.ContentsToolStripMenuItem.Text = "Contents"
        '
        'SearchForHelpToolStripMenuItem
        '
        Me.SearchForHelpToolStripMenuItem.Name = "SearchForHelpToolStripMenuItem"
        Me.SearchForHelpToolStripMenuItem.Size = New System.Drawing.Size(148, 22)
        Me.SearchForHelpToolStripMenuItem.Text = "Search for Help"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(145, 6)
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(148, 22)
        Me.AboutToolStripMenuItem.Text = "About"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(824, 273)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "frmMain"
        Me.Text = "FoamWorks 4.0"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel4 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SetupToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GenerateToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LoadProfileGcodeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveProfileGcodeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CloseProfileGcodeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents RestoreDefaultProfileGcodeFilesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ExitToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GcodeFromDXFToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SetupParameterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DXFToolsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenDXFDrawingToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveAsDXFDrawingToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CloseDXFDrawingToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WindowsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CascadeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TileHorizontalToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TileVerticalToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContentsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SearchForHelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NotesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CreateNotesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DXFDrawingToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DATFileAndRenderDXFDrawingToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TaperedCutCalculatorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SimulateGcodeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LoadGcodeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
End Class
