''' <summary>
''' Serves as the main window whose menu handlers open the other forms (Setup, dxfForm,
''' BuildUsingDXF, Notes, TaperCalculator, frmSimulate, frmAbout and help) and pass them paths and
''' flags through shared variables such as OpenDXFFile, BuildDAT and OpenFW1FileName. Loading a cut
''' profile reads an .fw1 file in two passes. The first pass counts fields to size Command, and the
''' second reads the header, the delay values and the commands. It then fills BuildUsingDXF and
''' loads a matching .tap G-code file into its list. Saving a profile copies the templates
''' default.fw1 and default.tap from the application folder, and the restore item rebuilds those
''' templates from fw.txt and fwgcode.txt. Each handler with an error trap reports Err.Number and
''' Err.Description in a message box labelled with its action.
''' </summary>
Public Class frmMain

    Private Sub frmMain_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Closing this window also closes the Register form; the Exit menu item makes the same
        ' call.
        Register.Close()
    End Sub

    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'Initialize variables
        On Error GoTo ErrorHandler
        ' Stamps the status bar with the start-up time; BuildDXF starts false on each run.
        ToolStripStatusLabel4.Text = DateTime.Now
        BuildDXF = False
        ' Show followed by Hide makes the Setup form create and load once at start-up without
        ' leaving it on screen.
        Setup.Show()
        Setup.Hide()

        Exit Sub

ErrorHandler:
        ' With no Resume, reporting the error ends the handler; Chr(13) puts the location label on
        ' its own line.
        MessageBox.Show("Error encountered, Error Number " & Err.Number & ", " & Err.Description + Chr(13) & "Module Main, Load frmMain", Application.ProductName)

    End Sub

    Private Sub ExitToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem1.Click
        Register.Close()
    End Sub

    Private Sub SetupParameterToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetupParameterToolStripMenuItem.Click
        Setup.Show()
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        frmAbout.Show()
    End Sub

    Private Sub GcodeFromDXFToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GcodeFromDXFToolStripMenuItem.Click
        BuildUsingDXF.Show()
    End Sub

    Private Sub CreateNotesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CreateNotesToolStripMenuItem.Click
        Notes.Show()
    End Sub

    Private Sub DXFDrawingToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DXFDrawingToolStripMenuItem.Click
        On Error GoTo ErrorHandler

        MouseBusy()
        With Me.OpenFileDialog1
            ' FileName is cleared first so a cancelled dialog leaves it empty, which the length
            ' test below treats as a cancel.
            .FileName = ""
            .DefaultExt = "dxf"
            .Title = "Open DXF Drawing"
            .Filter = "DXF File (*.DXF)|*.dxf|All (*.*)|*.*"
            .FilterIndex = 1
            .ShowDialog()

            If Len(.FileName) = 0 Then
                MouseNormal()
                Exit Sub
            End If
            ' The chosen path is left in the shared OpenDXFFile before dxfForm is shown; no
            ' argument carries it to the form.
            OpenDXFFile = .FileName
        End With
        MouseNormal()

        dxfForm.Show()
        ' DoEvents lets the newly shown form process pending messages, such as painting, before
        ' the handler returns.
        Application.DoEvents()

        Exit Sub
ErrorHandler:
        MessageBox.Show("Error encountered, Error Number " & Err.Number & ", " & Err.Description + Chr(13) & "Module Main, Open DXF", Application.ProductName)

    End Sub

    Private Sub SaveAsDXFDrawingToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveAsDXFDrawingToolStripMenuItem.Click
        On Error GoTo ErrorHandler

        With Me.SaveFileDialog1
            .FileName = ""
            .DefaultExt = "dxf"
            .Title = "Save DXF Drawing"
            .Filter = "DXF File (*.DXF)|*.dxf|All (*.*)|*.*"
            .FilterIndex = 0
            .ShowDialog()

            ' An empty name means the dialog was cancelled, so nothing is written and the caption
            ' is unchanged.
            If Len(.FileName) = 0 Then Exit Sub
            SaveDXFFile = .FileName
        End With

        ' The drawing held by dxfForm's Vecad1 is saved under the chosen name, and the form's
        ' caption then shows that path.
        dxfForm.Vecad1.FileSaveAs(SaveDXFFile)
        dxfForm.Text = "Check Cutting Path - " & SaveDXFFile
        Exit Sub
ErrorHandler:
        MessageBox.Show("Error encountered, Error Number " & Err.Number & ", " & Err.Description + Chr(13) & "Module Main, Save DXF", Application.ProductName)


    End Sub

    Private Sub CloseDXFDrawingToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseDXFDrawingToolStripMenuItem.Click
        On Error GoTo ErrorHandler
        Dim Reply As DialogResult

        ' Cancel leaves the drawing and caption untouched. Yes first calls
        ' dxfForm.CloseCurrentDXF. Every path except Cancel purges Vecad1 with Purge(0) and
        ' redraws it before the caption is reset to its plain title.
        If (dxfForm.Vecad1.GetDirty()) Then
            Reply = MessageBox.Show("Drawing has been changed, Do you wish to save the file?", Application.ProductName, MessageBoxButtons.YesNoCancel)
            If Reply = DialogResult.Cancel Then
                Exit Sub
            ElseIf Reply = DialogResult.Yes Then
                dxfForm.CloseCurrentDXF()
                dxfForm.Vecad1.Purge(0)
                dxfForm.Vecad1.Update()
            ElseIf Reply = DialogResult.No Then
                dxfForm.Vecad1.Purge(0)
                dxfForm.Vecad1.Update()
            End If
        Else
            dxfForm.Vecad1.Purge(0)
            dxfForm.Vecad1.Update()
        End If

        dxfForm.Text = "Check Cutting Path"

        Exit Sub
ErrorHandler:
        MessageBox.Show("Error encountered, Error Number " & Err.Number & ", " & Err.Description + Chr(13) & "Test DXF, Close", Application.ProductName)

    End Sub

    Private Sub DATFileAndRenderDXFDrawingToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DATFileAndRenderDXFDrawingToolStripMenuItem.Click
        On Error GoTo ErrorHandler

        ' BuildDAT is raised before dxfForm is shown, so the flag is already set when the form
        ' appears.
        BuildDAT = True
        dxfForm.Show()

        Exit Sub
ErrorHandler:
        MessageBox.Show("Error encountered, Error Number " & Err.Number & ", " & Err.Description + Chr(13) & "Module Main, Open DAT", Application.ProductName)

    End Sub

    Private Sub TaperedCutCalculatorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TaperedCutCalculatorToolStripMenuItem.Click
        MouseBusy()
        TaperCalculator.Show()
    End Sub

    Private Sub ContentsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ContentsToolStripMenuItem.Click
        ' The help file is looked up in the program's own folder; the search item opens the same
        ' file with HelpNavigator.Topic and no topic named.
        Help.ShowHelp(Me, My.Application.Info.DirectoryPath & "\" & "fwphelp.chm", HelpNavigator.TableOfContents)
    End Sub

    Private Sub SearchForHelpToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SearchForHelpToolStripMenuItem.Click
        Help.ShowHelp(Me, My.Application.Info.DirectoryPath & "\" & "fwphelp.chm", HelpNavigator.Topic)
    End Sub

    Private Sub LoadProfileGcodeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoadProfileGcodeToolStripMenuItem.Click


        Dim Filename As String = ""
        Dim NumberText As String = ""
        ' TotalFileEntries is reset so the count below covers only this file.
        TotalFileEntries = 0
        Dim Finished As Boolean = False

        On Error GoTo ErrorHandler
        MouseBusy()

        With Me.OpenFileDialog1
            .FileName = ""
            .DefaultExt = "fw1"
            .Title = "Open Cut Profile"
            .Filter = "FW1 File (*.FW1)|*.fw1|All (*.*)|*.*"
            .FilterIndex = 1
            .ShowDialog()

            If Len(.FileName) = 0 Then
                MouseNormal()
                MsgBox("No cut profile selected ")
                Exit Sub
            Else
                OpenFW1FileName = .FileName
            End If
        End With

        ' In the first pass, Input reads one comma- or line-delimited field per call, so this loop
        ' counts every field in the profile, header included.
        FileOpen(1, OpenFW1FileName, OpenMode.Input)
        Do While Not EOF(1)
            Input(1, DummyString)
            TotalFileEntries = TotalFileEntries + 1
        Loop

        ' Command is sized from that count plus 5, which is more than the command fields alone.
        ' Example: 10 header fields, 2 delay values and 20 commands give TotalFileEntries = 32, so
        ' Command runs from 0 to 37 and the commands fill 1 to 20.
        ReDim Command(CInt(TotalFileEntries + 5))

        FileClose(1)
        ' Closing and reopening the file rewinds it to the start for the second pass.
        FileOpen(1, OpenFW1FileName, OpenMode.Input)

        ' The header is read in a fixed order: build type, two file names, six numbers and the
        ' delay count. Val turns each number text into a Double and yields 0 for text that does
        ' not start with a number.
        Input(1, BuildType)
        Input(1, Filename1)
        Input(1, Filename2)
        Input(1, NumberText)
        X1Y1Size_value = Val(NumberText)
        Input(1, NumberText)
        X2Y2Size_value = Val(NumberText)
        Input(1, NumberText)
        X1Y1Scale_value = Val(NumberText)
        Input(1, NumberText)
        X2Y2Scale_value = Val(NumberText)
        Input(1, NumberText)
        X1Offset_value = Val(NumberText)
        Input(1, NumberText)
        X2Offset_value = Val(NumberText)
        Input(1, DelayCount)

        ' The type check comes after the header is read, so a file too short for the header fails
        ' inside Input and goes to the error handler instead. The comparison is case-sensitive, so
        ' "DXF" is rejected.
        If (BuildType <> "dxf") And (BuildType <> "dat") Then
            MessageBox.Show("Cut profile data is not valid.  Check file and try again.", Application.ProductName)
            FileClose(1)
            MouseNormal()
            Exit Sub
        End If

        ' DelayValue is indexed from 1; with a delay count of 0 it is not resized and the loop
        ' below does not run.
        If DelayCount > 0 Then ReDim DelayValue(CInt(DelayCount))

        For i As Integer = 1 To DelayCount
            Input(1, DelayValue(i))
        Next

        ' Every remaining field up to end of file becomes a command stored from index 1, and
        ' CommandCount ends as the number read.
        CommandCount = 0
        Do While Not EOF(1)
            CommandCount = CommandCount + 1
            Input(1, Command(CInt(CommandCount)))
        Loop

        FileClose(1)

        ' Only a "dxf" profile fills the BuildUsingDXF fields and enables BeginCut; a "dat"
        ' profile is read into the shared variables but leaves the form's fields as they are.
        If BuildType = "dxf" Then

            BuildUsingDXF.Text = "Generate G-code Using DXF File - " & OpenFW1FileName
            BuildUsingDXF.X1Y1Filename.Text = Filename1
            BuildUsingDXF.X2Y2Filename.Text = Filename2
            BuildUsingDXF.X1Y1Size.Text = X1Y1Size_value.ToString
            BuildUsingDXF.X2Y2Size.Text = X2Y2Size_value.ToString
            BuildUsingDXF.X1Y1Scale.Text = X1Y1Scale_value.ToString
            BuildUsingDXF.X2Y2Scale.Text = X2Y2Scale_value.ToString
            BuildUsingDXF.X1Offset.Text = X1Offset_value.ToString
            BuildUsingDXF.X2Offset.Text = X2Offset_value.ToString

            BuildUsingDXF.Show()

            BuildUsingDXF.BeginCut.Enabled = True

        End If

        'OPEN G-CODE FILE NAME
        Filename = Strings.Left(OpenFW1FileName, OpenFW1FileName.Length - 4)

        ' The suggested G-code name is the profile path without its last four characters, so
        ' "C:\cuts\wing.fw1" becomes "C:\cuts\wing" and the .tap default extension is offered for
        ' the same base name.
        With Me.OpenFileDialog1
            .FileName = Filename
            .DefaultExt = "tap"
            .Title = "Open G-code file"
            .Filter = "G-code (*.tap)|*.tap|All (*.*)|*.*"
            .FilterIndex = 1
            ' FileName is filled in above, so a cancelled dialog is told by its result.
            If .ShowDialog() = DialogResult.Cancel Then .FileName = ""

            If Len(.FileName) = 0 Then
                MouseNormal()
                MsgBox("No G-code file selected ")
                Exit Sub
            Else
                G_codefilename = .FileName
            End If
        End With

        ' Input splits on commas as well as line ends, so each list entry is one field of the
        ' G-code file rather than necessarily one whole line.
        FileOpen(1, G_codefilename, OpenMode.Input)
        Dim GcodeLine As String = Nothing

        BuildUsingDXF.Show()

        ' The list is emptied first so a new load replaces the previous G-code instead of adding
        ' to it.
        BuildUsingDXF.Gcode_listbox.Items.Clear()

        Do While Not EOF(1)
            Input(1, GcodeLine)
            BuildUsingDXF.Gcode_listbox.Items.Add(GcodeLine)
        Loop
        ' FileClose with no argument closes every file opened with FileOpen.
        FileClose()

        MouseNormal()

        Exit Sub
ErrorHandler:
        ' A short or malformed profile fails in Input; its file is closed so the next load can open it.
        FileClose()
        MouseNormal()
        MessageBox.Show("Error encountered, Error Number " & Err.Number & ", " & Err.Description + Chr(13) & "Module Main, Open Profile", Application.ProductName)

    End Sub

    Private Sub SaveProfileGcodeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveProfileGcodeToolStripMenuItem.Click
        On Error GoTo ErrorHandler

        Dim Fullfilename As String = ""
        Dim Filename As String = ""

        'FILE SAVE AS ROUTINE
        With Me.SaveFileDialog1
            .FileName = ""
            .DefaultExt = "fw1"
            .Title = "Save Cut Profile"
            .Filter = "FW1 File (*.FW1)|*.fw1|All (*.*)|*.*"
            .FilterIndex = 1
            .ShowDialog()

            ' A cancelled dialog leaves FileName empty, so no file is copied.
            If Len(.FileName) = 0 Then Exit Sub

            ' The profile written is a copy of default.fw1 from the application folder,
            ' overwriting any file of that name; no values from the loaded profile are written
            ' here.
            IO.File.Copy(My.Application.Info.DirectoryPath & "\default.fw1", Me.SaveFileDialog1.FileName, True)

            Fullfilename = .FileName

        End With

        'SAVE AS G-CODE FILE NAME
        Filename = Strings.Left(Fullfilename, Fullfilename.Length - 4)

        ' The G-code dialog suggests the profile path minus its four-character extension, so both
        ' files share a base name.
        With Me.SaveFileDialog1
            .FileName = Filename
            .DefaultExt = "tap"
            .Title = "Save G-code file"
            .Filter = "G-code (*.tap)|*.tap|All (*.*)|*.*"
            .FilterIndex = 1
            If .ShowDialog() = DialogResult.Cancel Then .FileName = ""

            If Len(.FileName) = 0 Then Exit Sub

            ' The G-code file is likewise a copy of default.tap, overwritten if it already exists.
            IO.File.Copy(My.Application.Info.DirectoryPath & "\default.tap", Me.SaveFileDialog1.FileName, True)

        End With

        ' Only a "dxf" build type retitles BuildUsingDXF with the new profile path.
        If BuildType = "dxf" Then
            BuildUsingDXF.Text = "Generate G-code Using DXF File - " & Fullfilename
        End If

        Exit Sub
ErrorHandler:
        MessageBox.Show("Error encountered, Error Number " & Err.Number & ", " & Err.Description + Chr(13) & "Module Main, Save", Application.ProductName)


    End Sub

    Private Sub CloseProfileGcodeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseProfileGcodeToolStripMenuItem.Click

        ' Clearing applies only when BuildType is "dxf". The fields go back to size and scale 1
        ' and offset 0, BeginCut is disabled, both drawings are purged on layer "0" and redrawn,
        ' and the G-code list is emptied. BuildType itself is left as it was.
        If BuildType = "dxf" Then
            BuildUsingDXF.Text = "Generate G-code Using DXF File"
            BuildUsingDXF.X1Y1Filename.Text = ""
            BuildUsingDXF.X2Y2Filename.Text = ""
            BuildUsingDXF.X1Y1Size.Text = 1
            BuildUsingDXF.X2Y2Size.Text = 1
            BuildUsingDXF.X1Y1Scale.Text = 1
            BuildUsingDXF.X2Y2Scale.Text = 1
            BuildUsingDXF.X1Offset.Text = 0
            BuildUsingDXF.X2Offset.Text = 0
            BuildUsingDXF.BeginCut.Enabled = False
            BuildUsingDXF.Vecad1.SetCurLayerByName("0")
            BuildUsingDXF.Vecad1.Purge(1)
            BuildUsingDXF.Vecad1.Update()
            BuildUsingDXF.Vecad2.SetCurLayerByName("0")
            BuildUsingDXF.Vecad2.Purge(1)
            BuildUsingDXF.Vecad2.Update()
            BuildUsingDXF.Gcode_listbox.Items.Clear()
        End If
    End Sub

    Private Sub RestoreDefaultProfileGcodeFilesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RestoreDefaultProfileGcodeFilesToolStripMenuItem.Click
        On Error GoTo ErrorHandler
        ' Rebuilds the templates that the save item copies: fw.txt becomes default.fw1 and
        ' fwgcode.txt becomes default.tap, each overwriting the existing file.
        IO.File.Copy(My.Application.Info.DirectoryPath & "\fw.txt", My.Application.Info.DirectoryPath & "\default.fw1", True)
        IO.File.Copy(My.Application.Info.DirectoryPath & "\fwgcode.txt", My.Application.Info.DirectoryPath & "\default.tap", True)
        Exit Sub

ErrorHandler:
        FileClose()
        MessageBox.Show("Error encountered, Error Number " & Err.Number & ", " & Err.Description + Chr(13) & "Module Main, Restore Default", Application.ProductName)

    End Sub

    Private Sub CascadeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CascadeToolStripMenuItem.Click
        ' LayoutMdi arranges this form's MDI child windows; the two tile items below do the same
        ' with other layouts.
        Me.LayoutMdi(MdiLayout.Cascade)
    End Sub

    Private Sub TileHorizontalToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TileHorizontalToolStripMenuItem.Click
        Me.LayoutMdi(MdiLayout.TileHorizontal)
    End Sub

    Private Sub TileVerticalToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TileVerticalToolStripMenuItem.Click
        Me.LayoutMdi(MdiLayout.TileVertical)
    End Sub

    Private Sub LoadGcodeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoadGcodeToolStripMenuItem.Click
        frmSimulate.Show()
    End Sub

End Class
