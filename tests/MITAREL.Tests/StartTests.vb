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
