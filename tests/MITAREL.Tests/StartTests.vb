Imports MITAREL.My

<Collection("Program")>
Public Class StartTests
    Private ReadOnly Program As Program

    Public Sub New(ByVal program As Program)
        Me.Program = program
    End Sub

    <Fact>
    Public Sub TrialShowsInstallNumberAndDaysThenContinueOpensMenus()
        Assert.Matches("^[0-9]+$", Program.InstallNumber)
        Assert.Equal("30", Program.DaysLeft)
        Assert.True(MyProject.Forms.frmMain.MenuStrip1.Enabled)
        Assert.False(Program.Register.Visible)
        Assert.Contains("Inch Mode", MyProject.Forms.frmMain.ToolStripStatusLabel1.Text)
    End Sub
End Class

<Collection("Program")>
Public Class RegisterTests
    Private ReadOnly Program As Program

    Public Sub New(ByVal program As Program)
        Me.Program = program
    End Sub

    <Fact>
    Public Sub WrongOrEmptyKeyIsRefusedAndNothingIsStored()
        Using answers As New Dialogs()
            Program.Register.TextBox3.Text = "12345"
            Program.Click(Program.Register.Button1)
            Program.Register.TextBox3.Text = ""
            Program.Click(Program.Register.Button1)
            Assert.Equal(2, answers.Messages.Count)
            Assert.Contains("NOT successful", answers.Messages(0))
            Assert.Contains("not entered", answers.Messages(1))
        End Using
        Assert.Null(Microsoft.Win32.Registry.GetValue("HKEY_CURRENT_USER\Cad", "value1", Nothing))
    End Sub
End Class
