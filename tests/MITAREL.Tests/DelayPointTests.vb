Imports MITAREL.My

''' <summary>
''' Job 4: delay points. BuildUsingDXF's Add Delay opens DXFDelayForm; double-clicked segments
''' become "Cut Step N" rows, Done with Yes keeps them, Refresh marks them in the X1/Y1 view and
''' Generate writes a G04 after each of them.
''' </summary>
<Collection("Program")>
Public Class DelayPointTests
    Private ReadOnly Program As Program

    Public Sub New(ByVal program As Program)
        Me.Program = program
    End Sub

    Private Shared ReadOnly Property Build As MITAREL.BuildUsingDXF
        Get
            Return MyProject.Forms.BuildUsingDXF
        End Get
    End Property

    Private Shared ReadOnly Property Delay As MITAREL.DXFDelayForm
        Get
            Return MyProject.Forms.DXFDelayForm
        End Get
    End Property

    Private Shared ReadOnly Property Status As String
        Get
            Return MyProject.Forms.frmMain.ToolStripStatusLabel2.Text
        End Get
    End Property

    Private Shared Function Rows() As String()
        Return Delay.List1.Items.Cast(Of Object)().Select(Function(r) r.ToString()).ToArray()
    End Function

    ''' <summary>Loads the square outlines and opens the delay window with Add Delay.</summary>
    Private Shared Sub OpenDelayWindow()
        BuildUsingDxfTests.OpenAndReset()
        BuildUsingDxfTests.Load("x1y1.dxf", "x2y2.dxf")
        Using answers As New Dialogs()
            ShowDelayWindow(Function() Delay.Vecad1.LayerCountEntities(Delay.Vecad1.GetFirstLayer()) = 4)
            Assert.Empty(answers.Messages)
        End Using
        Assert.Equal(4, Delay.Vecad1.LayerCountEntities(Delay.Vecad1.GetFirstLayer()))
    End Sub

    ''' <summary>
    ''' Clicks Add Delay and waits until the window holds what its Activated handler loads, then
    ''' lets further activations settle before anything is picked. Mono does not always deactivate
    ''' a window that hides (Form.ActiveForm still names it) and then raises no Activated when it
    ''' is shown again: then the test raises it, as Windows would on showing the window.
    ''' </summary>
    Private Shared Sub ShowDelayWindow(ByVal loaded As Func(Of Boolean))
        Program.Click(Build.AddDelay)
        Program.WaitFor(loaded, 3)
        If Not loaded() AndAlso Delay.Visible AndAlso Form.ActiveForm Is Delay Then
            Program.Raise(Delay, "OnActivated", EventArgs.Empty)
        End If
        Program.WaitFor(Function() False, 0.3)
    End Sub

    ''' <summary>
    ''' Double-clicks the view at a drawing point. The window point is found from the drawing
    ''' coordinates that two left-button MouseUp events report (the view is not rotated).
    ''' </summary>
    Friend Shared Sub DoubleClickAt(ByVal vecad As AxVECAD_OCXLib.AxVecad, ByVal x As Double, ByVal y As Double)
        Dim seen As New List(Of Double())
        Dim handler As AxVECAD_OCXLib._DVecadEvents_MouseUpEventHandler =
            Sub(s, e) seen.Add(New Double() {e.xwin, e.ywin, e.xdwg, e.ydwg})
        AddHandler vecad.MouseUpEvent, handler
        Program.Raise(vecad, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
        Program.Raise(vecad, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 100, 100, 0))
        RemoveHandler vecad.MouseUpEvent, handler
        Dim scale = 100 / (seen(1)(2) - seen(0)(2))
        Dim wx = CInt((x - seen(0)(2)) * scale)
        Dim wy = CInt((seen(0)(3) - y) * scale)
        Program.Raise(vecad, "OnMouseDoubleClick", New MouseEventArgs(MouseButtons.Left, 2, wx, wy, 0))
        Application.DoEvents()
    End Sub

    ''' <summary>Picks segments 2 ((4,0)-(4,4)) and 4 ((0,4)-(0,0)) by double-click and saves them to the list.</summary>
    Private Shared Sub PickSteps2And4()
        DoubleClickAt(Delay.Vecad1, 4, 2)
        DoubleClickAt(Delay.Vecad1, 0, 2)
        Assert.Equal(2, Delay.Vecad1.SelCount())
        Program.Click(Delay.SaveDelay)
    End Sub

    Private Shared Function Done(ByVal answer As DialogResult) As List(Of String)
        Using answers As New Dialogs(answer)
            Program.Click(Delay.Done)
            Return answers.Messages
        End Using
    End Function

    <Fact>
    Public Sub DoubleClickedSegmentsBecomeCutStepRows()
        OpenDelayWindow()
        Assert.Equal("Add Delay Points - " & Program.Data("x1y1.dxf"), Delay.Text)
        ' A double-click away from every segment picks nothing.
        DoubleClickAt(Delay.Vecad1, 2, 2)
        Assert.Equal(0, Delay.Vecad1.SelCount())
        DoubleClickAt(Delay.Vecad1, 0, 2)
        DoubleClickAt(Delay.Vecad1, 4, 2)
        Program.Click(Delay.SaveDelay)
        ' Rows come in step order, whatever order the segments were picked in; saving again adds no duplicates.
        Program.Click(Delay.SaveDelay)
        Assert.Equal({"Cut Step 2", "Cut Step 4"}, Rows())
        Done(DialogResult.No)
    End Sub

    <Fact>
    Public Sub SaveWithNothingPickedSaysSo()
        OpenDelayWindow()
        Using answers As New Dialogs()
            Program.Click(Delay.SaveDelay)
            Assert.Equal({"NO delay point selected, try again."}, answers.Messages)
        End Using
        Assert.Empty(Rows())
        ' Done with no rows hides the window without asking.
        Assert.Empty(Done(DialogResult.Yes))
        Assert.False(Delay.Visible)
        Assert.Equal("Active Delay Points: 0", Status)
    End Sub

    <Fact>
    Public Sub DoneWithYesKeepsThePointsAndGenerateWritesG04AfterThem()
        OpenDelayWindow()
        PickSteps2And4()
        Delay.DelayDXFPauseValue.Text = "2.5"
        Assert.Equal({"Save Delay Points? "}, Done(DialogResult.Yes))
        Assert.False(Delay.Visible)
        Assert.Equal("Active Delay Points: 2", Status)
        Assert.Equal(2, MITAREL.Module1.DelayCount)

        ' Refresh marks the end point of each delayed segment in the X1/Y1 view.
        Using answers As New Dialogs()
            Program.Click(Build.btnRefresh)
            Assert.Empty(answers.Messages)
        End Using
        Dim delayLayer = Build.Vecad1.GetLayerByName("DelayLayer")
        Assert.Equal(2, Build.Vecad1.LayerCountEntities(delayLayer))
        Assert.Equal(4, Build.Vecad1.LayerCountEntities(Build.Vecad1.GetFirstLayer()))

        Assert.Equal({"Profile build and G-code generation complete. "}, BuildUsingDxfTests.Generate())
        Dim expected = {
            "T1",
            "G17 G49 G54 G80 G90 G94 G20 G40",
            "F6.0",
            "G01 X4.000000 A3.000000 ",
            "G01 Y4.000000 B3.000000 ",
            "G04 P2.50",
            "G01 X0.000000 A0.000000 ",
            "G01 Y0.000000 B0.000000 ",
            "G04 P2.50",
            "M02"}
        Assert.Equal(expected, Build.Gcode_listbox.Items.Cast(Of String)().ToArray())
        Assert.Equal(expected, File.ReadAllLines(Path.Combine(Program.Folder, "default.tap")))
        Dim fw1 = File.ReadAllLines(Path.Combine(Program.Folder, "default.fw1"))
        Assert.EndsWith(",2", fw1(0))
        Assert.Equal({"2", "4"}, fw1.Skip(1).ToArray())

        ' Opening the window again lists the kept points.
        Using New Dialogs()
            ShowDelayWindow(Function() Delay.List1.Items.Count = 2)
        End Using
        Assert.Equal({"Cut Step 2", "Cut Step 4"}, Rows())
        Assert.Equal(2, Delay.Vecad1.SelCount())
        Done(DialogResult.Yes)

        ' Reset forgets them.
        Using New Dialogs()
            Program.Click(Build.Reset)
        End Using
        Assert.Equal("Active Delay Points: 0", Status)
        Assert.Equal(0L, MITAREL.Module1.DelayCount)
    End Sub

    <Fact>
    Public Sub DoneWithNoDropsThePoints()
        OpenDelayWindow()
        PickSteps2And4()
        Assert.Equal({"Save Delay Points? "}, Done(DialogResult.No))
        Assert.Equal("Active Delay Points: 0", Status)
        Assert.Equal(0L, MITAREL.Module1.DelayCount)
    End Sub

    <Fact>
    Public Sub ClearSelectedAndClearAllEmptyTheList()
        OpenDelayWindow()
        PickSteps2And4()
        Delay.List1.SelectedIndex = 0
        Using answers As New Dialogs()
            Program.Click(Delay.ClearSelectedDelayPointsToolStripMenuItem)
            Assert.Empty(answers.Messages)
        End Using
        Assert.Equal({"Cut Step 4"}, Rows())
        Assert.Equal(1L, MITAREL.Module1.DelayCount)
        Assert.Equal(1, Delay.Vecad1.SelCount())
        Program.Click(Delay.ClearAllDelayPointsToolStripMenuItem)
        Assert.Empty(Rows())
        Assert.Equal(0, Delay.Vecad1.SelCount())
        Assert.Equal(0L, MITAREL.Module1.DelayCount)
        Assert.Empty(Done(DialogResult.Yes))
        Assert.Equal("Active Delay Points: 0", Status)
    End Sub

    <Fact>
    Public Sub AddDelayNeedsTheX1Y1File()
        BuildUsingDxfTests.OpenAndReset()
        Using answers As New Dialogs()
            Program.Click(Build.AddDelay)
            Assert.Equal({"DXF file must be loaded before adding Delay Points. "}, answers.Messages)
        End Using
    End Sub
End Class
