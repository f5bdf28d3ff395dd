Imports MITAREL.My

''' <summary>
''' Job 6: frmMain's File menu. Load reads a saved .fw1 and its .tap into the G-code window; Save
''' copies default.fw1 and default.tap; Close clears the window; Restore Default puts fw.txt and
''' fwgcode.txt back over the default files; Exit closes the registration window, the main form.
''' </summary>
<Collection("Program")>
Public Class FileMenuTests
    Implements IDisposable

    Private ReadOnly Program As Program
    Private ReadOnly Folder As String

    Public Sub New(ByVal program As Program)
        Me.Program = program
        Folder = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "mitarel-file-" & Guid.NewGuid().ToString("N"))).FullName
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Directory.Delete(Folder, True)
    End Sub

    Private Shared ReadOnly Property Main As MITAREL.frmMain
        Get
            Return MyProject.Forms.frmMain
        End Get
    End Property

    Private Shared ReadOnly Property Build As MITAREL.BuildUsingDXF
        Get
            Return MyProject.Forms.BuildUsingDXF
        End Get
    End Property

    Private Shared Function Listing() As String()
        Return Build.Gcode_listbox.Items.Cast(Of Object)().Select(Function(r) r.ToString()).ToArray()
    End Function

    Private Shared Function DefaultFile(ByVal name As String) As String
        Return Path.Combine(Program.Folder, name)
    End Function

    ''' <summary>Generates the squares at size 2 for X1/Y1 and saves them with File > Save as wing.fw1 and wing.tap.</summary>
    Private Function SaveWing() As String()
        BuildUsingDxfTests.OpenAndReset()
        BuildUsingDxfTests.Load("x1y1.dxf", "x2y2.dxf")
        Build.X1Y1Size.Text = "2"
        BuildUsingDxfTests.Generate()
        Dim generated = Listing()
        Using answers As New Dialogs(Path.Combine(Folder, "wing.fw1"), Path.Combine(Folder, "wing.tap"))
            Program.Click(Main.SaveProfileGcodeToolStripMenuItem)
            Assert.Empty(answers.Messages)
        End Using
        Return generated
    End Function

    <Fact>
    Public Sub SaveCopiesTheDefaultFilesToTheChosenNames()
        SaveWing()
        Assert.Equal(File.ReadAllText(DefaultFile("default.fw1")), File.ReadAllText(Path.Combine(Folder, "wing.fw1")))
        Assert.Equal(File.ReadAllText(DefaultFile("default.tap")), File.ReadAllText(Path.Combine(Folder, "wing.tap")))
        ' Cancelling the first dialog copies nothing.
        Using New Dialogs(New Object() {Nothing})
            Program.Click(Main.SaveProfileGcodeToolStripMenuItem)
        End Using
        Assert.Equal(2, Directory.GetFiles(Folder).Length)
    End Sub

    <Fact>
    Public Sub LoadReadsASavedProfileAndItsGcode()
        Dim generated = SaveWing()
        Using New Dialogs()
            Program.Click(Build.Reset)
        End Using
        Assert.Empty(Build.Gcode_listbox.Items)
        Using answers As New Dialogs(Path.Combine(Folder, "wing.fw1"), Path.Combine(Folder, "wing.tap"))
            Program.Click(Main.LoadProfileGcodeToolStripMenuItem)
            Assert.Empty(answers.Messages)
        End Using
        Assert.Equal("dxf", MITAREL.Module1.BuildType)
        Assert.Equal("Generate G-code Using DXF File - " & Path.Combine(Folder, "wing.fw1"), Build.Text)
        Assert.Equal(Program.Data("x1y1.dxf"), Build.X1Y1Filename.Text)
        Assert.Equal(Program.Data("x2y2.dxf"), Build.X2Y2Filename.Text)
        Assert.Equal("2", Build.X1Y1Size.Text)
        Assert.Equal("1", Build.X2Y2Size.Text)
        Assert.Equal("0", Build.X1Offset.Text)
        Assert.True(Build.BeginCut.Enabled)
        ' Both outlines are drawn again, and the listing is the saved G-code; Input drops the
        ' spaces that end each G01 line.
        Assert.Equal(4, Build.Vecad1.LayerCountEntities(Build.Vecad1.GetFirstLayer()))
        Assert.Equal(4, Build.Vecad2.LayerCountEntities(Build.Vecad2.GetFirstLayer()))
        Assert.Equal(generated.Select(Function(l) l.TrimEnd()).ToArray(), Listing().Select(Function(l) l.TrimEnd()).ToArray())
        Assert.Equal("G01 X8.000000 A3.000000", Listing()(3).TrimEnd())
        ' Cancelling the G-code dialog, which offers the profile's name, opens no file.
        Using answers As New Dialogs(Path.Combine(Folder, "wing.fw1"), Nothing)
            Program.Click(Main.LoadProfileGcodeToolStripMenuItem)
            Assert.Equal({"No G-code file selected "}, answers.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub LoadOfAProfileThatIsNeitherDxfNorDatIsRefused()
        BuildUsingDxfTests.OpenAndReset()
        ' A profile that ends early gives the error message and leaves its file closed, so the
        ' load below can open file number 1 again.
        Dim truncated = Path.Combine(Folder, "truncated.fw1")
        File.WriteAllText(truncated, """dxf"",""a.dxf""" & vbCrLf)
        Using answers As New Dialogs(truncated)
            Program.Click(Main.LoadProfileGcodeToolStripMenuItem)
            Assert.Contains("Module Main, Open Profile", answers.Messages.Single())
        End Using
        Dim bad = Path.Combine(Folder, "bad.fw1")
        File.WriteAllText(bad, """svg"",""a.dxf"",""b.dxf"",""1"",""1"",""1"",""1"",""0"",""0"",0" & vbCrLf)
        Using answers As New Dialogs(bad)
            Program.Click(Main.LoadProfileGcodeToolStripMenuItem)
            Assert.Equal({"Cut profile data is not valid.  Check file and try again."}, answers.Messages)
        End Using
        Assert.Equal("", Build.X1Y1Filename.Text)
        ' The file was closed: it can be replaced at once.
        File.Delete(bad)
    End Sub

    <Fact>
    Public Sub LoadCancelledSaysNoProfileWasSelected()
        Using answers As New Dialogs(New Object() {Nothing})
            Program.Click(Main.LoadProfileGcodeToolStripMenuItem)
            Assert.Equal({"No cut profile selected "}, answers.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub CloseClearsTheGcodeWindow()
        SaveWing()
        Using New Dialogs(Path.Combine(Folder, "wing.fw1"), Path.Combine(Folder, "wing.tap"))
            Program.Click(Main.LoadProfileGcodeToolStripMenuItem)
        End Using
        Assert.NotEmpty(Build.Gcode_listbox.Items)
        Program.Click(Main.CloseProfileGcodeToolStripMenuItem)
        Assert.Equal("Generate G-code Using DXF File", Build.Text)
        Assert.Equal("", Build.X1Y1Filename.Text)
        Assert.Equal("", Build.X2Y2Filename.Text)
        Assert.Equal("1", Build.X1Y1Size.Text)
        Assert.Equal("1", Build.X2Y2Scale.Text)
        Assert.Equal("0", Build.X2Offset.Text)
        Assert.False(Build.BeginCut.Enabled)
        Assert.Equal(0, Build.Vecad1.LayerCountEntities(Build.Vecad1.GetFirstLayer()))
        Assert.Equal(0, Build.Vecad2.LayerCountEntities(Build.Vecad2.GetFirstLayer()))
        Assert.Empty(Build.Gcode_listbox.Items)
    End Sub

    <Fact>
    Public Sub RestoreDefaultPutsTheShippedFilesBack()
        BuildUsingDxfTests.OpenAndReset()
        BuildUsingDxfTests.Load("x1y1.dxf", "x2y2.dxf")
        BuildUsingDxfTests.Generate()
        Assert.NotEqual(File.ReadAllText(DefaultFile("fwgcode.txt")), File.ReadAllText(DefaultFile("default.tap")))
        Using answers As New Dialogs()
            Program.Click(Main.RestoreDefaultProfileGcodeFilesToolStripMenuItem)
            Assert.Empty(answers.Messages)
        End Using
        Assert.Equal(File.ReadAllText(DefaultFile("fw.txt")), File.ReadAllText(DefaultFile("default.fw1")))
        Assert.Equal(File.ReadAllText(DefaultFile("fwgcode.txt")), File.ReadAllText(DefaultFile("default.tap")))
    End Sub

    ''' <summary>
    ''' Exit closes the registration window, the program's main form, which ends the program. The
    ''' test refuses that close, so the shared program goes on, and checks that it was asked for.
    ''' </summary>
    <Fact>
    Public Sub ExitClosesTheMainForm()
        Dim asked As New List(Of CloseReason)
        Dim refuse As FormClosingEventHandler = Sub(s, e)
                                                    asked.Add(e.CloseReason)
                                                    e.Cancel = True
                                                End Sub
        AddHandler Program.Register.FormClosing, refuse
        Try
            Program.Click(Main.ExitToolStripMenuItem1)
        Finally
            RemoveHandler Program.Register.FormClosing, refuse
        End Try
        Assert.Single(asked)
        Assert.False(Program.Register.IsDisposed)
        Assert.Same(Program.Register, MyProject.Forms.Register)
    End Sub
End Class
