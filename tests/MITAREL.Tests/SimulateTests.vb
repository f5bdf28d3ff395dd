Imports System.Drawing
Imports MITAREL.My

<Collection("Program")>
Public Class SimulateTests
    Private ReadOnly Program As Program

    Public Sub New(ByVal program As Program)
        Me.Program = program
    End Sub

    ''' <summary>
    ''' This is read through My.Forms on each use, so after the window is disposed the next access
    ''' yields a fresh instance rather than a stale one.
    ''' </summary>
    Private Shared ReadOnly Property Sim As MITAREL.frmSimulate
        Get
            Return MyProject.Forms.frmSimulate
        End Get
    End Property

    ''' <summary>Opens the simulator from frmMain's menu; an MDI child is activated as it is shown.</summary>
    Private Shared Sub Open()
        Program.Click(MyProject.Forms.frmMain.LoadGcodeToolStripMenuItem)
        Program.WaitFor(Function() Sim.Visible)
    End Sub

    ''' <summary>
    ''' Counts the entities on one named layer of the Vecad1 drawing. The tests use layer 0 for the
    ''' loaded toolpath and Simulate for the wire steps drawn so far.
    ''' </summary>
    Private Shared Function Count(ByVal layer As String) As Integer
        Return Sim.Vecad1.LayerCountEntities(Sim.Vecad1.GetLayerByName(layer))
    End Function

    <Fact>
    Public Sub LoadedTapIsListedDrawnAndStartDrawsTheWireStepByStep()
        Open()
        ' The delay point's message is answered after noting whether the simulation runs on behind it.
        Dim runsBehindMessage As Boolean = True
        ' Starting True makes the check below fail if this answer is never used. So that check
        ' proves both that the delay message appeared and that Timer1 was off when it did.
        Dim noteTimer As Func(Of DialogResult) = Function()
                                                     runsBehindMessage = Sim.Timer1.Enabled
                                                     Return DialogResult.OK
                                                 End Function
        ' Answers come in the order the load and run ask for them: the file to open, then a block
        ' size of 4, then the delay message.
        Using answers As New Dialogs(Program.Data("square.tap"), "4", noteTimer)
            Program.Click(Sim.btnLoadGcode)
            Assert.Equal(9, Sim.Gcode_listbox.Items.Count)
            Assert.Equal("G17 G49 G54 G80 G90 G94 G20 G40", Sim.Gcode_listbox.Items(1))
            Assert.EndsWith("square.tap", Sim.Text)
            Assert.Empty(answers.Messages)
            ' Both wire ends are chained through the five rows that start with G0.
            Assert.Equal(10, Count("0"))
            ' The window regaining focus keeps the loaded drawing.
            Program.Raise(Sim, "OnActivated", EventArgs.Empty)
            Assert.Equal(10, Count("0"))
            Sim.TrackBar1.Value = 10
            ' A trackbar value of 10 gives a 100 ms tick; the untouched trackbar in the other test
            ' gives 1500.
            Assert.Equal(100, Sim.Timer1.Interval)
            Program.Click(Sim.btnStart)
            ' Start draws the first step at once, before any timer tick. The run then adds steps
            ' until Timer1 stops, with five drawn and the last row, 8, selected.
            Assert.Equal(1, Count("Simulate"))
            Program.WaitFor(Function() Not Sim.Timer1.Enabled)
            Assert.Equal(5, Count("Simulate"))
            Assert.Equal(8, Sim.Gcode_listbox.SelectedIndex)
            Assert.Equal({"Delay Point Found. Click OK to continue Simulation "}, answers.Messages)
            Assert.False(runsBehindMessage)
            Program.Click(Sim.btnDone)
        End Using
        ' Done hides the window and empties its list, so a later Open starts from nothing.
        Assert.False(Sim.Visible)
        Assert.Equal(0, Sim.Gcode_listbox.Items.Count)
    End Sub

    <Fact>
    Public Sub PauseRestartStopRewindClearViewsAndRefusedInputs()
        Open()
        ' Answers line up with three loads: no file chosen, then square.tap with the non-numeric
        ' block size abc, then square.tap with 4.
        Using answers As New Dialogs(Nothing, Program.Data("square.tap"), "abc", Program.Data("square.tap"), "4")
            Program.Click(Sim.btnLoadGcode)
            Assert.Equal("No G-code file selected ", answers.Messages(0))
            ' A cancelled pick leaves the load button usable for another try.
            Assert.True(Sim.btnLoadGcode.Enabled)
            ' A block size that is not a number stops the load before the drawing.
            Program.Click(Sim.btnLoadGcode)
            Assert.Contains("Open G-code File", answers.Messages(1))
            Assert.Equal(0, Count("0"))
            Program.Click(Sim.btnClear)
            Assert.Equal(0, Sim.Gcode_listbox.Items.Count)
            Assert.True(Sim.btnLoadGcode.Enabled)
            Program.Click(Sim.btnLoadGcode)
            Assert.Equal(9, Sim.Gcode_listbox.Items.Count)
            Assert.Equal(10, Count("0"))

            Program.Click(Sim.btnStart)
            ' Without touching the trackbar, the tick is 1500 ms.
            Assert.Equal(1500, Sim.Timer1.Interval)
            Program.Click(Sim.btnPause)
            Assert.False(Sim.Timer1.Enabled)
            Assert.Equal("RESTART Simulation", Sim.btnPause.Text)
            Program.Click(Sim.btnPause)
            Assert.True(Sim.Timer1.Enabled)
            Assert.Equal("Pause Simulation", Sim.btnPause.Text)
            ' A third click pauses again, so Stop is tested from a paused run with the trackbar
            ' moved to 8.
            Program.Click(Sim.btnPause)
            Sim.TrackBar1.Value = 8
            Program.Click(Sim.btnStop)
            Assert.False(Sim.Timer1.Enabled)
            Assert.Equal("Pause Simulation", Sim.btnPause.Text)
            ' Stop turns the caption back to Pause and sets the trackbar to 3 whatever it held.
            ' The one step drawn at Start stays until Rewind.
            Assert.Equal(3, Sim.TrackBar1.Value)
            Assert.Equal(1, Count("Simulate"))
            Program.Click(Sim.btnRewind)
            Assert.Equal(0, Count("Simulate"))
            Assert.Equal(0, Sim.Gcode_listbox.SelectedIndex)

            ' Top, bottom, left, right and isometric each show the drawing from another side.
            Dim pictures As New List(Of String)
            For Each view As ToolStripMenuItem In {Sim.TopToolStripMenuItem, Sim.BottomToolStripMenuItem, Sim.LeftToolStripMenuItem, Sim.RightToolStripMenuItem, Sim.IsometricToolStripMenuItem}
                Program.Click(view)
                ' Picture fingerprints the drawing as rendered, so five distinct hashes mean each
                ' view changed what is shown.
                pictures.Add(Picture(Sim.Vecad1))
            Next
            Assert.Equal(5, pictures.Distinct().Count())

            Program.Click(Sim.btnClear)
            Assert.Equal(0, Sim.Gcode_listbox.Items.Count)
            Assert.Equal(0, Count("0"))
            Assert.Equal("Simulate G-code", Sim.Text)
            ' Nothing after the two refused loads raised a message.
            Assert.Equal(2, answers.Messages.Count)
            Program.Click(Sim.btnDone)
        End Using
    End Sub

    <Fact>
    Public Sub RowsAfterADelayGoOnFromWhereTheWireStands()
        Open()
        Using New Dialogs(Program.Data("delay.tap"), "4")
            Program.Click(Sim.btnLoadGcode)
            ' The left wire end's chain as (X, Z) at y = 0: the G04 row does not move, and the G01
            ' after it keeps X at 8 while Y rises to 4.
            Dim ends As New List(Of Double)
            ' Walks every entity from GetFirstEntity through GetNextEntity until the zero handle,
            ' taking each line's second point through LineGetPoint2.
            Dim line As Integer = Sim.Vecad1.GetFirstEntity()
            Do While line <> 0
                Dim x, y, z As Double
                Sim.Vecad1.LineGetPoint2(line, x, y, z)
                If y = 0 Then ends.AddRange({x, z})
                line = Sim.Vecad1.GetNextEntity(line)
            Loop
            ' Read as pairs, these are (8, 0) twice, then (8, 4), then (0, 4).
            Assert.Equal({8.0, 0, 8, 0, 8, 4, 0, 4}, ends)
            Program.Click(Sim.btnDone)
        End Using
    End Sub

    Private Shared Function Picture(ByVal control As Control) As String
        ' Renders the control into a bitmap of its own size, saves it as PNG and returns the
        ' Base64 MD5 of those bytes. Equal pictures give equal strings, and differing ones almost
        ' surely differ.
        Using bitmap As New Bitmap(control.Width, control.Height)
            control.DrawToBitmap(bitmap, New Rectangle(0, 0, control.Width, control.Height))
            Using stream As New MemoryStream()
                bitmap.Save(stream, Imaging.ImageFormat.Png)
                Return Convert.ToBase64String(Security.Cryptography.MD5.Create().ComputeHash(stream.ToArray()))
            End Using
        End Using
    End Function
End Class
