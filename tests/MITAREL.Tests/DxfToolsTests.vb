Imports MITAREL.My
Imports MITAREL.Module1

<Collection("Program")>
Public Class DxfToolsTests
    Implements IDisposable

    Private ReadOnly Program As Program
    ''' <summary>
    ''' A fresh folder under the temp path for each test instance. It is created in New and deleted
    ''' with everything the test saved into it in Dispose.
    ''' </summary>
    Private ReadOnly Temp As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())

    Public Sub New(ByVal program As Program)
        Me.Program = program
        Directory.CreateDirectory(Temp)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Closes the drawing window after each test, before its folder is deleted.
        Form.Close()
        Directory.Delete(Temp, True)
    End Sub

    Private Shared ReadOnly Property Form As MITAREL.dxfForm
        Get
            Return MyProject.Forms.dxfForm
        End Get
    End Property

    ''' <summary>
    ''' Walks the drawing from GetFirstEntity through GetNextEntity until a handle of 0 and counts
    ''' the steps in the function's own return variable, which starts at 0. An empty drawing gives
    ''' 0, and the two squares give 4.
    ''' </summary>
    Private Shared Function Entities() As Integer
        Dim e As Integer = Form.Vecad1.GetFirstEntity()
        Do While e <> 0
            Entities += 1
            e = Form.Vecad1.GetNextEntity(e)
        Loop
    End Function

    ''' <summary>Opens a DXF drawing or a DAT file from the Test Cut Path menu, answering its file dialog.</summary>
    Private Sub Open(ByVal item As ToolStripMenuItem, ByVal file As String)
        ' The queued path answers the file dialog. The wait, 10 seconds at most, ends once the
        ' title names the file, so the drawing is loaded before it is counted.
        Using New Dialogs(file)
            Program.Click(item)
            Program.WaitFor(Function() Form.Text.EndsWith(Path.GetFileName(file)))
        End Using
    End Sub

    <Fact>
    Public Sub OpenRenderSaveAndCloseFromTheTestCutPathMenu()
        Dim main = MyProject.Forms.frmMain
        Open(main.DXFDrawingToolStripMenuItem, Program.Data("x1y1.dxf"))
        Assert.Equal(4, Entities())

        Open(main.DATFileAndRenderDXFDrawingToolStripMenuItem, Program.Data("airfoil.dat"))
        Assert.Equal(4, Entities())
        ' Module1's x_dat and y_dat hold the points read from the DAT file.
        Assert.Equal(New Double() {0, 1.0, 0.5, 0.0, 0.5, 1.0}, x_dat)
        Assert.Equal(-0.03, y_dat(4))

        Dim saved As String = Path.Combine(Temp, "airfoil.dxf")
        Using New Dialogs(saved)
            Program.Click(main.SaveAsDXFDrawingToolStripMenuItem)
        End Using
        Assert.Equal("Check Cutting Path - " & saved, Form.Text)
        Form.Vecad1.Purge(0)
        Open(main.DXFDrawingToolStripMenuItem, saved)
        Assert.Equal(4, Entities())

        ' An added line changes the drawing, so Close asks about saving; No discards the change
        ' and empties the view.
        Form.Vecad1.AddLine(0, 0, 0, 1, 1, 0)
        Using answers As New Dialogs(DialogResult.No)
            Program.Click(main.CloseDXFDrawingToolStripMenuItem)
            Assert.Contains("Drawing has been changed", answers.Messages.Single())
        End Using
        Assert.Equal(0, Entities())
        Assert.Equal("Check Cutting Path", Form.Text)
    End Sub

    <Fact>
    Public Sub ClosePromptCancelKeepsYesSavesBackAndUnchangedAsksNothing()
        Dim main = MyProject.Forms.frmMain
        Dim dat As String = Path.Combine(Temp, "wing.dat")
        File.Copy(Program.Data("airfoil.dat"), dat)
        Open(main.DATFileAndRenderDXFDrawingToolStripMenuItem, dat)
        Form.Vecad1.AddLine(0, 0, 0, 1, 1, 0)

        ' Cancel answers the first prompt, so the drawing stays open with its 5 entities. Yes
        ' answers the second prompt, which saves wing.dxf.
        Using answers As New Dialogs(DialogResult.Cancel, DialogResult.Yes)
            Program.Click(main.CloseDXFDrawingToolStripMenuItem)
            Assert.Equal(5, Entities())
            Assert.Equal("Check Cutting Path - " & dat, Form.Text)
            Program.Click(main.CloseDXFDrawingToolStripMenuItem)
            Assert.Equal(2, answers.Messages.Count)
        End Using
        Assert.Equal(0, Entities())
        ' Yes saves the drawing beside its DAT file, and that file opens with the added line.
        Open(main.DXFDrawingToolStripMenuItem, Path.Combine(Temp, "wing.dxf"))
        Assert.Equal(5, Entities())

        ' An unchanged drawing closes without a prompt, so the queued Cancel is never used.
        Using answers As New Dialogs(DialogResult.Cancel)
            Program.Click(main.CloseDXFDrawingToolStripMenuItem)
            Assert.Empty(answers.Messages)
        End Using
        Assert.Equal(0, Entities())
    End Sub
End Class
