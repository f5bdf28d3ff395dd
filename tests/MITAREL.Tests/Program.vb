Imports System.Reflection
Imports MITAREL.My

''' <summary>
''' Starts the program once for all tests, through its own start: MyApplication's main form, the
''' registration window, shown; then Continue, as a user in the trial would. Every job is tried
''' behind Continue.
''' </summary>
Public Class Program
    Public ReadOnly Register As MITAREL.Register
    Public ReadOnly InstallNumber As String
    Public ReadOnly DaysLeft As String

    Public Sub New()
        Dim app As Object = MyProject.Application
        Const Flags As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance
        app.GetType().GetMethod("OnCreateMainForm", Flags).Invoke(app, Nothing)
        Register = CType(app.GetType().GetProperty("MainForm", Flags).GetValue(app), MITAREL.Register)
        Register.Show()
        WaitFor(Function() Register.ISN.Text <> "")
        InstallNumber = Register.ISN.Text
        DaysLeft = Register.Days.Text
        Register.Button2.PerformClick()
        WaitFor(Function() MyProject.Forms.frmMain.Visible)
    End Sub

    ''' <summary>Lets the program handle its messages until the condition holds, for at most the given seconds.</summary>
    Public Shared Sub WaitFor(ByVal condition As Func(Of Boolean), Optional ByVal seconds As Double = 10)
        Dim until As Date = Date.Now.AddSeconds(seconds)
        Do Until condition() OrElse Date.Now > until
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
        Application.DoEvents()
    End Sub

    ''' <summary>Clicks a button or menu item as a user would, also on a window that is hidden.</summary>
    Public Shared Sub Click(ByVal target As Object)
        Raise(target, "OnClick", EventArgs.Empty)
        Application.DoEvents()
    End Sub

    ''' <summary>Raises an event of a control or menu item through its protected On method, such as OnMouseUp.</summary>
    Public Shared Sub Raise(ByVal target As Object, ByVal name As String, ByVal e As EventArgs)
        Const Flags As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance
        target.GetType().GetMethod(name, Flags, Nothing, New Type() {e.GetType()}, Nothing).Invoke(target, New Object() {e})
    End Sub

    ''' <summary>The program folder, where the program keeps its settings and default files.</summary>
    Public Shared ReadOnly Property Folder As String
        Get
            Return MyProject.Application.Info.DirectoryPath
        End Get
    End Property

    ''' <summary>A file of tests/data, as copied beside the tests.</summary>
    Public Shared Function Data(ByVal name As String) As String
        Return Path.Combine(Path.GetDirectoryName(GetType(Program).Assembly.Location), "data", name)
    End Function
End Class

<CollectionDefinition("Program")>
Public Class ProgramCollection
    Implements ICollectionFixture(Of Program)
End Class
