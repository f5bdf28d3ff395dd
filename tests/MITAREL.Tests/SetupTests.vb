Imports MITAREL.My
Imports MITAREL.Module1

<Collection("Program")>
Public Class SetupTests
    Implements IDisposable

    Private ReadOnly Program As Program
    Private ReadOnly Settings As String = Path.Combine(Program.Folder, "settings.txt")
    ''' <summary>
    ''' Holds settings.txt as it was when the test class was built. File.ReadAllText throws if the
    ''' file is missing, so each test must start with the file present. Dispose writes this text
    ''' back even after the test that deletes the file.
    ''' </summary>
    Private ReadOnly Kept As String

    Public Sub New(ByVal program As Program)
        Me.Program = program
        Kept = File.ReadAllText(Settings)
    End Sub

    ''' <summary>Puts back the settings file and loads it, as the program starts with it.</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        ' The file is put back before the window is rebuilt, because the new window reads
        ' settings.txt as it opens. Hiding it afterwards leaves its values loaded for the next
        ' test.
        File.WriteAllText(Settings, Kept)
        MyProject.Forms.Setup.Dispose()
        Reopen()
        MyProject.Forms.Setup.Hide()
    End Sub

    ''' <summary>Opens a new setup window from the Setup menu, which loads settings.txt, as at the next start.</summary>
    Private Shared Sub Reopen()
        Program.Click(MyProject.Forms.frmMain.SetupParameterToolStripMenuItem)
        Program.WaitFor(Function() MyProject.Forms.Setup.Visible)
    End Sub

    <Fact>
    Public Sub DoneWritesSettingsShowsUnitsAndTheNextStartReadsThem()
        Program.Click(MyProject.Forms.frmMain.SetupParameterToolStripMenuItem)
        Dim Setup = MyProject.Forms.Setup
        Assert.True(Setup.Visible)
        Program.Click(Setup.MM_RB)
        Program.Click(Setup.Kerf_G41)
        Setup.X2_letter.Text = "U"
        Setup.Initial_Speed.Text = "8"
        Program.Click(Setup.CloseForm)
        Assert.False(Setup.Visible)
        ' The seven quoted fields follow the choices made above: X2 letter U, speed 8, millimetres
        ' as G21 and kerf G41.
        Assert.Equal("""X"",""Y"",""U"",""V"",""8"",""G21"",""G41""", File.ReadAllText(Settings).Trim())
        Assert.EndsWith(" - Millimeter Mode ", MyProject.Forms.frmMain.ToolStripStatusLabel1.Text)

        ' A new start has a new setup window and no values yet.
        Setup.Dispose()
        ' Clearing the module values means the checks below can pass only if the reopened window
        ' set them from the file.
        Units_Value = ""
        Kerf_Value = ""
        Reopen()
        Setup = MyProject.Forms.Setup
        Assert.True(Setup.MM_RB.Checked)
        Assert.True(Setup.Kerf_G41.Checked)
        Assert.Equal({"U", "V", "8"}, {Setup.X2_letter.Text, Setup.Y2_letter.Text, Setup.Initial_Speed.Text})
        Assert.Equal({"G21", "G41", "U", "8"}, {Units_Value, Kerf_Value, X2_Axis, Start_Speed})

        Program.Click(Setup.ResetDefault)
        Program.Click(Setup.CloseForm)
        ' Reset puts back the letters A and B, speed 6, G20 and G40, and Done writes them to the
        ' file in the same order as before.
        Assert.Equal("""X"",""Y"",""A"",""B"",""6"",""G20"",""G40""", File.ReadAllText(Settings).Trim())
        Assert.Contains("Inch Mode", MyProject.Forms.frmMain.ToolStripStatusLabel1.Text)
    End Sub

    <Fact>
    Public Sub MissingFileKeepsDefaultsResetSetsUnitsAndTitleBarCloseSaves()
        File.Delete(Settings)
        MyProject.Forms.Setup.Dispose()
        Using answers As New Dialogs()
            Reopen()
            Assert.Contains("Module Setup, Load Data", answers.Messages.Single())
        End Using
        Dim Setup = MyProject.Forms.Setup
        ' Without a file the load reports one error and the window keeps its defaults, A and 6.
        Assert.Equal({"A", "6"}, {Setup.X2_letter.Text, Setup.Initial_Speed.Text})

        ' Inches is checked already, so only Reset's own assignment puts the units back.
        Units_Value = "G21"
        Program.Click(Setup.ResetDefault)
        Assert.Equal("G20", Units_Value)

        Setup.Initial_Speed.Text = "9"
        ' Closing the form directly, not through the Done button, still saves: the speed 9 shows
        ' in the file.
        Setup.Close()
        Assert.Equal("""X"",""Y"",""A"",""B"",""9"",""G20"",""G40""", File.ReadAllText(Settings).Trim())
    End Sub
End Class
