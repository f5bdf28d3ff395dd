Imports MITAREL.My
Imports MITAREL.Module1

<Collection("Program")>
Public Class WindowTests
    Private ReadOnly Program As Program

    Public Sub New(ByVal program As Program)
        Me.Program = program
    End Sub

    <Fact>
    Public Sub NotesKeepTheirTextAcrossARestart()
        Dim saved As String = Path.Combine(Program.Folder, "notes.txt")
        ' Nothing marks a file that did not exist, so Finally deletes the file instead of writing
        ' it back.
        Dim kept As String = If(File.Exists(saved), File.ReadAllText(saved), Nothing)
        Try
            Program.Click(MyProject.Forms.frmMain.CreateNotesToolStripMenuItem)
            MyProject.Forms.Notes.NotesText.Text = "Foam block 600 x 200"
            Program.Click(MyProject.Forms.Notes.SaveNotes)
            ' The program ends: its windows go without closing.
            MyProject.Forms.Notes.Dispose()
            ' My.Forms builds a fresh Notes window after the Dispose, so the text shown can only
            ' come from the saved file.
            Program.Click(MyProject.Forms.frmMain.CreateNotesToolStripMenuItem)
            Assert.Equal("Foam block 600 x 200", MyProject.Forms.Notes.NotesText.Text)
            MyProject.Forms.Notes.Dispose()
        Finally
            If kept Is Nothing Then File.Delete(saved) Else File.WriteAllText(saved, kept)
        End Try
    End Sub

    <Fact>
    Public Sub WindowsClosedByTheirTitleBarLeaveTheProgramRunningAndOpenAgain()
        Dim main = MyProject.Forms.frmMain
        Dim notes As String = Path.Combine(Program.Folder, "notes.txt")
        Dim kept As Boolean = File.Exists(notes)
        ' Supplies x1y1.dxf twice, for the openings below that ask for a file.
        Using New Dialogs(Program.Data("x1y1.dxf"), Program.Data("x1y1.dxf"))
            For Each item In {main.CreateNotesToolStripMenuItem, main.GcodeFromDXFToolStripMenuItem, main.LoadGcodeToolStripMenuItem, main.DXFDrawingToolStripMenuItem}
                ' Holds the window from the previous round, so the wait needs a new active child
                ' rather than the one just closed.
                Dim before As Form = Nothing
                For Each time In {1, 2}
                    Program.Click(item)
                    Program.WaitFor(Function() main.ActiveMdiChild IsNot Nothing AndAlso main.ActiveMdiChild IsNot before)
                    Dim window As Form = main.ActiveMdiChild
                    ' Each item's text labels a failure with the menu entry at fault.
                    Assert.True(window.Visible, item.Text)
                    ' The title bar's X closes the window; repaints follow in the message loop.
                    window.Close()
                    ' The condition never holds, so this call simply lets 0.5 pass.
                    Program.WaitFor(Function() False, 0.5)
                    Assert.True(window.IsDisposed, item.Text)
                    Assert.True(main.Visible AndAlso Not main.IsDisposed, item.Text)
                    before = window
                Next
            Next
        End Using
        ' Removes notes.txt only if it was absent before, keeping a file that was already there.
        If Not kept Then File.Delete(notes)
    End Sub

    <Fact>
    Public Sub WindowsThatSizeThemselvesCanBeMaximizedAndRestored()
        Dim main = MyProject.Forms.frmMain
        Program.Click(main.GcodeFromDXFToolStripMenuItem)
        Program.Click(main.LoadGcodeToolStripMenuItem)
        For Each window As Form In {MyProject.Forms.BuildUsingDXF, MyProject.Forms.frmSimulate}
            Program.WaitFor(Function() window.Visible)
            ' The normal bounds are kept so the restore can be checked to the pixel.
            Dim normal As Drawing.Rectangle = window.Bounds
            ' As the title bar's maximize and restore buttons do, on the window they activate.
            window.Activate()
            window.WindowState = FormWindowState.Maximized
            Program.WaitFor(Function() False, 0.3)
            Assert.True(window.Visible AndAlso window.Width > normal.Width, window.Text)
            window.WindowState = FormWindowState.Normal
            Program.WaitFor(Function() False, 0.3)
            Assert.Equal(normal, window.Bounds)
            window.Hide()
        Next
    End Sub

    <Fact>
    Public Sub AboutShowsTheVersion()
        Program.Click(MyProject.Forms.frmMain.AboutToolStripMenuItem)
        Dim about = MyProject.Forms.frmAbout
        Assert.True(about.Visible)
        Assert.Equal(CurrentVersion, about.LabelVersion.Text)
        ' CurrentVersion is "Version " followed by four dotted numbers, and About shows it
        ' unchanged.
        Assert.Matches("^Version [0-9]+\.[0-9]+\.[0-9]+\.[0-9]+$", CurrentVersion)
        Program.Click(about.OKButton)
        ' OK disposes the About form rather than hiding it.
        Assert.True(about.IsDisposed)
    End Sub

    <Fact>
    Public Sub CascadeAndTileArrangeTheWindows()
        Dim main = MyProject.Forms.frmMain
        Program.Click(main.CreateNotesToolStripMenuItem)
        Program.Click(main.SetupParameterToolStripMenuItem)
        Dim a As Form = MyProject.Forms.Notes, b As Form = MyProject.Forms.Setup
        Try
            Program.Click(main.CascadeToolStripMenuItem)
            Assert.NotEqual(a.Left, b.Left)
            ' Cascading shifts each window equally right and down, so the left and top gaps match.
            Assert.Equal(a.Left - b.Left, a.Top - b.Top)
            Program.Click(main.TileVerticalToolStripMenuItem)
            Assert.Equal(a.Top, b.Top)
            ' Side by side, the left edges lie one window width apart; tiled horizontally below,
            ' the tops lie one height apart.
            Assert.Equal(a.Width, Math.Abs(a.Left - b.Left))
            Program.Click(main.TileHorizontalToolStripMenuItem)
            Assert.Equal(a.Left, b.Left)
            Assert.Equal(a.Height, Math.Abs(a.Top - b.Top))
        Finally
            a.Dispose()
            b.Hide()
        End Try
    End Sub
End Class
