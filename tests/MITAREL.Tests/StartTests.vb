Imports MITAREL.My

<Collection("Program")>
Public Class StartTests
    Private ReadOnly Program As Program

    Public Sub New(ByVal program As Program)
        Me.Program = program
    End Sub

    <Fact>
    Public Sub TrialShowsInstallNumberAndDaysThenContinueOpensMenus()
        ' The install number is digits only, and a fresh trial shows all 30 days.
        Assert.Matches("^[0-9]+$", Program.InstallNumber)
        Assert.Equal("30", Program.DaysLeft)
        ' By the time tests run, the menus are enabled and Register is hidden, so the trial start
        ' has already been passed.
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
            ' A wrong key is entered, then an empty one; each click gives its own message, in that
            ' order.
            Program.Click(Program.Register.Button1)
            Program.Register.TextBox3.Text = ""
            Program.Click(Program.Register.Button1)
            Assert.Equal(2, answers.Messages.Count)
            Assert.Contains("NOT successful", answers.Messages(0))
            Assert.Contains("not entered", answers.Messages(1))
        End Using
        ' Neither refusal writes value1 under HKEY_CURRENT_USER\Cad.
        Assert.Null(Microsoft.Win32.Registry.GetValue("HKEY_CURRENT_USER\Cad", "value1", Nothing))
    End Sub

    <Fact>
    Public Sub SystemInformationShowsThisMachine()
        Using answers As New Dialogs()
            Program.Click(Program.Register.Label8)
            Assert.Contains("Computer Name = " & Environment.MachineName & vbCrLf, answers.Messages.Single())
            ' Both lines sit in the one system information message, and memory must be a number
            ' without a leading zero.
            Assert.Matches("Physical Memory = [1-9][0-9]*\r\n", answers.Messages.Single())
        End Using
    End Sub

    <Fact>
    Public Sub DaysCountFromTheInstallDayAndContinueStopsAfterThirtyOrOnABackDatedClock()
        Const Key As String = "HKEY_CURRENT_USER\Cad"
        ' The value is kept as read so the Finally block can restore it after the shifted values.
        Dim installed As String = Microsoft.Win32.Registry.GetValue(Key, "value2", Nothing)
        Dim register = Program.Register
        Try
            ' Each case is (day shift, days shown, Continue enabled, message part). Twelve days
            ' back shows 18, 30 back still allows Continue at 0, 31 back is refused as expired,
            ' and one day ahead shows 31 and is refused as back dated.
            For Each check In {Tuple.Create(-12, "18", True, ""), Tuple.Create(-30, "0", True, ""),
                               Tuple.Create(-31, "0", False, "trial has expired"), Tuple.Create(1, "31", False, "back dated")}
                Microsoft.Win32.Registry.SetValue(Key, "value2", CStr(Val(installed) + check.Item1))
                register.Form_Active = False
                Using answers As New Dialogs()
                    Program.Raise(register, "OnActivated", EventArgs.Empty)
                    Assert.Equal(check.Item2, register.Days.Text)
                    Assert.Equal(check.Item3, register.Button2.Enabled)
                    Assert.Contains(check.Item4, String.Join("", answers.Messages))
                End Using
                ' Every case leaves the menus disabled, which Finally undoes.
                Assert.False(MyProject.Forms.frmMain.MenuStrip1.Enabled)
            Next
        Finally
            ' Restores the registry value, Continue, the window and the menus, so later tests
            ' start as after a normal start.
            Microsoft.Win32.Registry.SetValue(Key, "value2", installed)
            register.Button2.Enabled = True
            register.Hide()
            MyProject.Forms.frmMain.MenuStrip1.Enabled = True
        End Try
    End Sub
End Class
