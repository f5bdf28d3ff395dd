Imports MITAREL.My

<Collection("Program")>
Public Class TaperTests
    Private ReadOnly Program As Program

    Public Sub New(ByVal program As Program)
        Me.Program = program
    End Sub

    Private Shared ReadOnly Property Calc As MITAREL.TaperCalculator
        Get
            Return MyProject.Forms.TaperCalculator
        End Get
    End Property

    ''' <summary>Opens the calculator through the given menu item or button and waits for Activated to read the defaults.</summary>
    Private Shared Sub Open(ByVal opener As Object)
        ' Clearing Xaxis first makes the wait end only once Activated has filled it again, not on
        ' a value left over from an earlier test.
        Calc.Xaxis.Text = ""
        Program.Click(opener)
        Program.WaitFor(Function() Calc.Visible AndAlso Calc.Xaxis.Text <> "")
    End Sub

    ''' <summary>
    ''' Arguments follow the input fields in order: desired X1 and X2, forward and back offsets,
    ''' horizontal span and distance from X1. Calculate runs once all of them are set.
    ''' </summary>
    Private Shared Sub Enter(ByVal x1 As String, ByVal x2 As String, ByVal forward As String, ByVal back As String, ByVal span As String, ByVal fromX1 As String)
        Calc.DesiredX1.Text = x1
        Calc.DesiredX2.Text = x2
        Calc.ForwardOffset.Text = forward
        Calc.BackOffset.Text = back
        Calc.HorizontalSpan.Text = span
        Calc.X1Distance.Text = fromX1
        Program.Click(Calc.Calculate)
    End Sub

    Private Shared Function Count(ByVal layer As String) As Integer
        Return Calc.Vecad1.LayerCountEntities(Calc.Vecad1.GetLayerByName(layer))
    End Function

    <Fact>
    Public Sub MenuOpensCalculatorWithDefaultsAndGoodValuesGiveScalesAndDrawing()
        Using answers As New Dialogs()
            Open(MyProject.Forms.frmMain.TaperedCutCalculatorToolStripMenuItem)
            Assert.Equal("48", Calc.Xaxis.Text)
            Assert.Equal("48", Calc.Distance.Text)
            ' The cutter outline is drawn on opening, before any calculation.
            Assert.Equal(4, Count("Cutter"))
            Enter("6", "4", "1", "1", "10", "5")
            Assert.Empty(answers.Messages)
            ' Each scale is the calculated value over the desired one: 7.0 / 6 gives 1.167 and
            ' -2.6 / 4 gives -.65.
            Assert.Equal("7.0", Calc.CalculatedX1.Text)
            Assert.Equal("-2.6", Calc.CalculatedX2.Text)
            Assert.Equal("1.167", Calc.X1Scale.Text)
            Assert.Equal("-.65", Calc.X2Scale.Text)
            Assert.Equal(1, Count("Part"))
            Assert.Equal(2, Count("TaperInfo"))
            Assert.Equal(2, Count("Dimensions"))
            Program.Click(Calc.Done)
        End Using
        Assert.False(Calc.Visible)
    End Sub

    <Fact>
    Public Sub BlankMismatchedAndTooWideValuesAreRefusedAndALargerX2TapersTheOtherWay()
        Using answers As New Dialogs()
            Open(MyProject.Forms.frmMain.TaperedCutCalculatorToolStripMenuItem)
            ' Command1 restores the saved defaults and clears the inputs, as the save test shows,
            ' so this test starts from a blank calculation.
            Program.Click(Calc.Command1)
            Enter("6", "", "1", "1", "10", "5")
            ' Here 1 + 0.5 + 4 makes 5.5, not the desired X1 of 6, so the entry is refused. The
            ' next line swaps X1 and X2 and is refused by the mirrored check.
            Enter("6", "4", "1", "0.5", "10", "5")
            Enter("4", "6", "1", "0.5", "10", "5")
            ' A span of 40 with 10 from X1 is refused against the 48 tower distance.
            Enter("6", "4", "1", "1", "40", "10")
            Assert.Equal(4, answers.Messages.Count)
            Assert.Contains("can not be left blank", answers.Messages(0))
            Assert.Contains("plus the Desired X2 value must be equal to the Desired X1", answers.Messages(1))
            Assert.Contains("plus the Desired X1 value are must be equal to the Desired X2", answers.Messages(2))
            Assert.Contains("greater than the distance between the X1 and X2 Towers", answers.Messages(3))
            ' No refused entry leaves scales or a part drawing behind.
            Assert.Equal("", Calc.X1Scale.Text)
            Assert.Equal(0, Count("Part"))
            Enter("4", "6", "1", "1", "10", "5")
            Assert.Equal(4, answers.Messages.Count)
            ' With X2 larger the scales flip: 3.0 / 4 gives .75 and 12.6 / 6 gives 2.1.
            Assert.Equal("3.0", Calc.CalculatedX1.Text)
            Assert.Equal("12.6", Calc.CalculatedX2.Text)
            Assert.Equal(".75", Calc.X1Scale.Text)
            Assert.Equal("2.1", Calc.X2Scale.Text)
            Assert.Equal(1, Count("Part"))
            Program.Click(Calc.Done)
        End Using
    End Sub

    <Fact>
    Public Sub SaveDefaultsRewritesTheFileThatActivateAndResetReadBack()
        Dim file As String = Path.Combine(Program.Folder, "calcdflt.txt")
        Dim saved As String = IO.File.ReadAllText(file)
        ' Units_Value is module state that the test changes below, so it is kept for the Finally
        ' block.
        Dim units As String = MITAREL.Module1.Units_Value
        Try
            Using answers As New Dialogs()
                Open(MyProject.Forms.frmMain.TaperedCutCalculatorToolStripMenuItem)
                Calc.Xaxis.Text = "60"
                Calc.Distance.Text = "30"
                ' Command3 writes the two fields, quoted and comma separated, in place of the
                ' file's old contents.
                Program.Click(Calc.Command3)
                Assert.Equal("Default values Saved/Updated ", answers.Messages.Single())
                Assert.Equal("""60"",""30""", IO.File.ReadAllText(file).Trim())
                ' The span check uses the distance Activated read back from the file: 30, not 48.
                Enter("6", "4", "1", "1", "10", "5")
                Assert.Equal(1, Count("Part"))
                ' Span 20 with 15 from X1 is refused against the saved distance of 30, although
                ' span 10 with 5 passed just before.
                Enter("6", "4", "1", "1", "20", "15")
                Assert.Contains("greater than the distance", answers.Messages.Last())
                Calc.Xaxis.Text = "99"
                ' Command1 reads the file again, so the typed 99 gives way to the saved 60. The
                ' results and part drawing are cleared, while the cutter stays.
                Program.Click(Calc.Command1)
                Assert.Equal("60", Calc.Xaxis.Text)
                Assert.Equal("", Calc.DesiredX1.Text)
                Assert.Equal("", Calc.X1Scale.Text)
                Assert.Equal(0, Count("Part"))
                Assert.Equal(4, Count("Cutter"))
                ' Saved zeros become the millimetre defaults.
                IO.File.WriteAllText(file, """0"",""0""" & vbCrLf)
                MITAREL.Module1.Units_Value = "G21"
                Program.Click(Calc.Command1)
                Assert.Equal("1200", Calc.Xaxis.Text)
                Assert.Equal("1200", Calc.Distance.Text)
                Assert.Equal("X Axis Length (mm)", Calc.Label1.Text)
                ' Only the save notice and the span refusal have been shown so far.
                Assert.Equal(2, answers.Messages.Count)
            End Using
            ' A file that ends early gives the error message; made whole while the message is
            ' shown, it is read at the next activation.
            Dim mend As Func(Of DialogResult) = Function()
                                                    ' Writes a whole two-field file while the error
                                                    ' message is open, so the next activation reads 70
                                                    ' and 80.
                                                    IO.File.WriteAllText(file, """70"",""80""" & vbCrLf)
                                                    Return DialogResult.OK
                                                End Function
            Using answers As New Dialogs(mend)
                IO.File.WriteAllText(file, """60""" & vbCrLf)
                Program.Click(Calc.Command1)
                ' The first click meets the one-field file and shows the message; the second reads
                ' the mended file.
                Program.Click(Calc.Command1)
                Assert.Contains("Tapered Calculator, Activate", answers.Messages.Single())
                Assert.Equal("70", Calc.Xaxis.Text)
            End Using
        Finally
            ' The file, the units and the window go back to their state before the test, even
            ' after a failed assertion.
            IO.File.WriteAllText(file, saved)
            MITAREL.Module1.Units_Value = units
            Program.Click(Calc.Done)
        End Try
    End Sub

    <Fact>
    Public Sub TransferFillsTheGcodeWindowScalesWhenOpenedFromIt()
        Dim build As MITAREL.BuildUsingDXF = MyProject.Forms.BuildUsingDXF
        Dim before() As String = {build.X1Y1Scale.Text, build.X2Y2Scale.Text, build.X1Offset.Text, build.X2Offset.Text}
        ' The build window's fields and the BuildDXF flag are put back at the end, since both
        ' outlive this test.
        Dim buildDxf As Boolean = MITAREL.Module1.BuildDXF
        Using answers As New Dialogs()
            Program.Click(MyProject.Forms.frmMain.GcodeFromDXFToolStripMenuItem)
            Program.WaitFor(Function() build.Visible)
            Open(build.Taper)
            ' When opened from the build window, the calculator offers Transfer.
            Assert.True(Calc.Transfer.Enabled)
            Enter("6", "4", "1", "1", "10", "5")
            Program.Click(Calc.Transfer)
            Assert.Contains("Tapered cut scale values transfered", answers.Messages.Last())
            Assert.Equal("1.167", build.X1Y1Scale.Text)
            Assert.Equal("-.65", build.X2Y2Scale.Text)
            ' Transfer also fills the build window's offsets, giving 0 and 1 for these inputs.
            Assert.Equal("0", build.X1Offset.Text)
            Assert.Equal("1", build.X2Offset.Text)
            Program.Click(Calc.Done)
            Program.Click(build.Done)
        End Using
        build.X1Y1Scale.Text = before(0)
        build.X2Y2Scale.Text = before(1)
        build.X1Offset.Text = before(2)
        build.X2Offset.Text = before(3)
        MITAREL.Module1.BuildDXF = buildDxf
    End Sub
End Class
