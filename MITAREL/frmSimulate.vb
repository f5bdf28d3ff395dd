' Loads a G-code file of two-ended wire moves, draws its whole path in the Vecad1 control, then
' replays it row by row on a timer. A load goes through btnLoadGcode_Click, then
' LoadGcode_listbox, which fills Gcode_string and the X1, Y1, X2 and Y2 position arrays. Span is
' then read from the user and LoadVecad1 draws the path. btnStart_Click arms Timer1, and each
' Timer1_Tick advances TimerStep one row, highlights it and draws the wire for G01 rows. Pause,
' Stop, Rewind and the slider act on Timer1 and TimerStep. Counter is shared by all of them, and
' setting it back to 0 in Done or Clear lets Activated set up the control again.
Option Strict Off
Option Explicit On
Public Class frmSimulate
    ''' <summary>
    ''' Path chosen in the open dialog; LoadGcode_listbox opens it twice, once to count items and
    ''' once to read them.
    ''' </summary>
    Dim Gcode_filename As String = Nothing
    ''' <summary>
    ''' X1/Y1 hold the left wire end and X2/Y2 the right end for each row, indexed 1 to Counter like
    ''' Gcode_string, with index 0 left at zero as the start point.
    ''' </summary>
    Dim X1() As Double
    Dim Y1() As Double
    Dim X2() As Double
    Dim Y2() As Double
    Dim Gcode_string() As String
    ''' <summary>
    ''' Count of items read from the file and the highest valid index in the row arrays; a nonzero
    ''' value makes Activated skip its setup.
    ''' </summary>
    Dim Counter As Long = 0
    ''' <summary>
    ''' Pointer position inside GroupBox2 when the mouse went down, used as the drag anchor in
    ''' GroupBox2_MouseMove.
    ''' </summary>
    Dim Xoffset As Integer
    Dim Yoffset As Integer
    Dim Delay_Seconds As Integer
    Dim InchesPerMinute As Double
    ''' <summary>
    ''' Last row shown by Timer1_Tick, 0 before the first tick; the list index of that row is one
    ''' less.
    ''' </summary>
    Dim TimerStep As Long = 0
    ''' <summary>
    ''' Distance between the two planes the wire ends are drawn in, taken from the user after each
    ''' load.
    ''' </summary>
    Dim Span As Double

    ''' <summary>
    ''' Runs on every activation while no G-code is loaded, so the control setup, TimerStep and
    ''' speed reset repeat whenever the empty form regains focus.
    ''' </summary>
    Private Sub frmSimulate_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        On Error GoTo vError
        ' A loaded G-code keeps its drawing and its place in the simulation.
        If Counter > 0 Then Exit Sub
        Application.DoEvents()
        MouseBusy()
        Application.DoEvents()
        Vecad1.Registration(1953251453)
        Call CadOnEventSelCodepage("CodePageEvent")
        CadOnEventFontReplace("FontReplaceEvent")
        Vecad1.LoadColors("white")
        Vecad1.SetParam(3, 0)
        Vecad1.SetParam(1, -1)
        Vecad1.SetParam(11, 0)
        Vecad1.SetParam(43, 0)
        Vecad1.Purge(0)
        Vecad1.SetMsgTitle("QualaTo")

        Vecad1.AddLayer("Simulate", 1, 0, -3)
        Vecad1.AddLayer("FoamBlock", 5, 0, -3)
        Vecad1.MenuClear(3)
        Vecad1.MenuClear(2)
        ' Setting the slider to 3 fires ValueChanged when the value differs, which sets the timer
        ' interval to 1500 ms.
        TimerStep = 0
        TrackBar1.Value = 3

        MouseNormal()
        Exit Sub
vError:
        MessageBox.Show("Error encountered, Error Number " & Err.Number & ", " & Err.Description & Chr(13) & "Simulate G-code, Activate", Application.ProductName)
    End Sub

    Public Sub New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        ' The window opens inside frmMain as an MDI child.
        Me.MdiParent = frmMain
    End Sub


    Private Sub frmSimulate_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        On Error Resume Next
        ' Setting Height and Width here raises Resize again, so a maximized form keeps the size it
        ' is given. Sizes follow frmMain: an 800-high main form gives a 688-high form and a
        ' 640-high GroupBox1.
        If Me.WindowState <> FormWindowState.Maximized Then
            Me.Height = frmMain.Height - 6 - 6 - 100
            Me.Width = frmMain.Width - 6 - 6
        End If
        GroupBox1.Top = 12
        GroupBox1.Left = 12
        GroupBox1.Height = Me.Height - 48
        GroupBox2.Top = 24
        GroupBox2.Left = 140
        GroupBox2.Height = Me.Height - 100
        Gcode_listbox.Height = GroupBox2.Height - 57
        Gcode_listbox.Width = GroupBox2.Width - 16
        GroupBox3.Left = 12
        GroupBox3.Left = 124
        GroupBox3.Height = Me.Height - 48
        GroupBox3.Width = Me.Width - 148
        Vecad1.Top = 20
        Vecad1.Left = 6
        Vecad1.Width = GroupBox3.Width - 12
        Vecad1.Height = GroupBox3.Height - 26
    End Sub

    ''' <summary>
    ''' Leaves Counter, TimerStep and the row arrays as they are; btnClear and btnDone are the
    ''' handlers that set Counter back to 0.
    ''' </summary>
    Private Sub ClearVecad()
        On Error Resume Next
        Gcode_Loaded_flag = False
        Vecad1.SetCurLayerByName("0")
        Vecad1.Purge(1)
        Vecad1.Update()
        Gcode_listbox.Items.Clear()
    End Sub

    Private Sub Groupbox2_Resize(ByVal sender As Object, ByVal e As System.EventArgs)
        On Error Resume Next
        Gcode_listbox.Height = GroupBox2.Height - 57
        Gcode_listbox.Width = GroupBox2.Width - 12
    End Sub
    ''' <summary>
    ''' Reads the file in two passes: the first only counts items so Gcode_string can be sized, and
    ''' the second stores them from index 1 and adds each one to the list. List index i therefore
    ''' holds Gcode_string(i + 1). Input reads comma- or line-delimited fields, so a line that holds
    ''' commas gives several items.
    ''' </summary>
    Private Sub LoadGcode_listbox()
        On Error GoTo vError

        Dim Gcode_filelength As Long = 0
        Dim nRow As Integer
        Dim PositionE As Integer

        Dim Strtemp As String = ""

        Gcode_listbox.Items.Clear()
        FileOpen(1, Gcode_filename, OpenMode.Input)
        Do While Not EOF(1)
            Gcode_filelength += 1
            Input(1, Strtemp)

        Loop
        FileClose()

        ReDim Gcode_string(Gcode_filelength)

        FileOpen(1, Gcode_filename, OpenMode.Input)

        Do While Not EOF(1)

            ' Counter is both the write index and, after the loop, the row count, so it must be 0
            ' when loading starts.
            Counter += 1

            Input(1, Gcode_string(Counter))
            Gcode_listbox.Items.Add(Gcode_string(Counter))

        Loop
        FileClose(1)

        ' Each array gets indexes 0 to Counter, and ReDim fills them with zeros.
        ReDim X1(Counter)
        ReDim Y1(Counter)
        ReDim X2(Counter)
        ReDim Y2(Counter)

        Dim Column(3) As Char
        Column(0) = " "
        Column(1) = ","
        Dim Column_array() As String
        Dim Column_array_length As Integer


        For nRow = 1 To Counter
            ' Words are split on spaces and commas into at most five pieces, so a sixth word stays
            ' joined to the fifth. For example, "G01 X1.5 Y2 U3 V4" gives G01, X1.5, Y2, U3 and
            ' V4.
            Column_array = Gcode_string(nRow).ToString().Split(Column, 5)
            Column_array_length = Column_array.Length
            ' Each row starts from the previous row's position, so a G01 keeps the axes it omits
            ' and a row of another kind keeps the wire where it is. Row 0 is all zero, making the
            ' origin the start point.
            X1(nRow) = X1(nRow - 1)
            Y1(nRow) = Y1(nRow - 1)
            X2(nRow) = X2(nRow - 1)
            Y2(nRow) = Y2(nRow - 1)
            ' A row such as "F20" sets InchesPerMinute to 20; Val yields 0 when the text after F
            ' is not numeric.
            If Microsoft.VisualBasic.Left(Column_array(0), 1) = "F" Then
                InchesPerMinute = Val(Microsoft.VisualBasic.Right(Column_array(0), Column_array(0).Length - 1))
            Else

                Select Case Column_array(0)
                    Case Is = "G01"
                        ' Each loop scans every word for one letter, and later loops overwrite
                        ' earlier ones. For X2, Z, A and U are checked in that order, and for Y2,
                        ' A, B and V. For example, "G01 X1 Y2 U3 V4" gives X1 = 1, Y1 = 2, X2 = 3,
                        ' Y2 = 4.
                        For PositionE = 1 To Column_array_length - 1
                            If Microsoft.VisualBasic.Left(Column_array(PositionE), 1) = "X" Then
                                X1(nRow) = Val(Microsoft.VisualBasic.Right(Column_array(PositionE), Column_array(PositionE).Length - 1))
                            End If
                        Next

                        For PositionE = 1 To Column_array_length - 1
                            If Microsoft.VisualBasic.Left(Column_array(PositionE), 1) = "Y" Then
                                Y1(nRow) = Val(Microsoft.VisualBasic.Right(Column_array(PositionE), Column_array(PositionE).Length - 1))
                            End If
                        Next
                        For PositionE = 1 To Column_array_length - 1
                            If Microsoft.VisualBasic.Left(Column_array(PositionE), 1) = "Z" Then
                                X2(nRow) = Val(Microsoft.VisualBasic.Right(Column_array(PositionE), Column_array(PositionE).Length - 1))
                            End If
                        Next
                        For PositionE = 1 To Column_array_length - 1
                            ' X2_Axis decides the role of the A word: with "Z" it sets the right
                            ' end's Y2, and with "A" it sets X2.
                            If Microsoft.VisualBasic.Left(Column_array(PositionE), 1) = "A" And X2_Axis = "Z" Then
                                Y2(nRow) = Val(Microsoft.VisualBasic.Right(Column_array(PositionE), Column_array(PositionE).Length - 1))
                            End If
                        Next
                        For PositionE = 1 To Column_array_length - 1
                            If Microsoft.VisualBasic.Left(Column_array(PositionE), 1) = "A" And X2_Axis = "A" Then
                                X2(nRow) = Val(Microsoft.VisualBasic.Right(Column_array(PositionE), Column_array(PositionE).Length - 1))
                            End If
                        Next
                        For PositionE = 1 To Column_array_length - 1
                            If Microsoft.VisualBasic.Left(Column_array(PositionE), 1) = "B" Then
                                Y2(nRow) = Val(Microsoft.VisualBasic.Right(Column_array(PositionE), Column_array(PositionE).Length - 1))
                            End If
                        Next

                        For PositionE = 1 To Column_array_length - 1
                            If Microsoft.VisualBasic.Left(Column_array(PositionE), 1) = "U" Then
                                X2(nRow) = Val(Microsoft.VisualBasic.Right(Column_array(PositionE), Column_array(PositionE).Length - 1))
                            End If
                        Next

                        For PositionE = 1 To Column_array_length - 1
                            If Microsoft.VisualBasic.Left(Column_array(PositionE), 1) = "V" Then
                                Y2(nRow) = Val(Microsoft.VisualBasic.Right(Column_array(PositionE), Column_array(PositionE).Length - 1))
                            End If
                        Next

                    ' "G04 P5" sets Delay_Seconds to 5. Rows beginning with any other word, such
                    ' as G00, keep the previous position.
                    Case Is = "G04"
                        For PositionE = 1 To Column_array_length - 1
                            If Microsoft.VisualBasic.Left(Column_array(PositionE), 1) = "P" Then
                                Delay_Seconds = Microsoft.VisualBasic.Val(Microsoft.VisualBasic.Right(Column_array(PositionE), Column_array(PositionE).Length - 1))
                            End If
                        Next
                End Select
            End If

        Next

        Gcode_listbox.SetSelected(0, True)

        Exit Sub
vError:
        ' FileClose without arguments closes every open file, so an error in either pass still
        ' releases file 1 before the message.
        FileClose()
        MessageBox.Show("Error encountered, Error Number " & Err.Number & ", " & Err.Description & Chr(13) & "Load G-code Listing ", Application.ProductName)
    End Sub
    ''' <summary>
    ''' Purges the drawing and draws the full path on layer 0. It then runs Execute(138) and
    ''' Execute(102), the same commands the Isometric and Zoom Extents menu items run.
    ''' </summary>
    Private Sub LoadVecad1()
        On Error GoTo vError
        Dim VectorX1 As Double = 0
        Dim VectorX2 As Double
        Dim VectorY1 As Double = 0
        VectorX2 = 0
        Dim VectorY2 As Double = 0


        Vecad1.Purge(1)
        Vecad1.SetCurLayerByName("0")
        Vecad1.Update()

        Dim nRow As Long
        For nRow = 1 To Counter

            If Microsoft.VisualBasic.Left(Gcode_string(nRow), 2) = "G0" Then
                ' The left wire end is drawn in the y = 0 plane and the right end in the y = Span
                ' plane. Each is a chain from the origin through every row starting with G0; a G04
                ' row keeps the position, so its lines have no length.
                Vecad1.AddLine(VectorX1, 0, VectorY1, X1(nRow), 0, Y1(nRow))
                VectorX1 = X1(nRow)
                VectorY1 = Y1(nRow)
                ' With Span = 10 and a row at X2 = 3, Y2 = 4, the right-end line ends at (3, 10,
                ' 4), while the left end stays in the y = 0 plane.
                Vecad1.AddLine(VectorX2, Span, VectorY2, X2(nRow), Span, Y2(nRow))
                VectorX2 = X2(nRow)
                VectorY2 = Y2(nRow)
            End If
        Next
        Vecad1.Update()
        Vecad1.Execute(138)
        Vecad1.Execute(102)
        Exit Sub
vError:
        MessageBox.Show("Error encountered, Error Number " & Err.Number & ", " & Err.Description & Chr(13) & "Render Simulation Drawing 1 ", Application.ProductName)
    End Sub

    Private Sub btnLoadGcode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoadGcode.Click
        On Error GoTo vError
        Dim Button As Integer
        Dim ClearGcode As Boolean

        ' With no G-code loaded the handler opens a file; otherwise it offers to unload the
        ' current one.
        If Gcode_Loaded_flag = False Then
            ClearGcode = False
            MouseBusy()

            btnLoadGcode.Enabled = False
            With OpenFileDialog1
                .FileName = ""
                .DefaultExt = "tap"
                .Title = "Open G-code File"
                .Filter = "TAP File (*.tap)|*.tap|All (*.*)|*.*"
                .FilterIndex = 1
                .ShowDialog()
                ' Cancelling the dialog leaves FileName empty, so the button is re-enabled and
                ' nothing is loaded.
                If Len(.FileName) = 0 Then

                    MouseNormal()
                    MsgBox("No G-code file selected ")
                    btnLoadGcode.Enabled = True

                    Exit Sub
                End If
                Gcode_filename = .FileName
                Me.Text = "Simulate G-code - " & .FileName
            End With

            Call LoadGcode_listbox()
            ' Span must be set before LoadVecad1 runs, because both the path drawing and the
            ' timer's wire lines use it as the right end's y value.
            Span = InputBox("Enter the horizontal size of you foam block. ", "Horizontal Size", "1")
            Call LoadVecad1()
        Else
            ' Only Yes clears; No and Cancel keep the current G-code.
            Button = MsgBox("Unload Current G-code file? ", MsgBoxStyle.YesNoCancel)
            If Button = MsgBoxResult.Yes Then
                ClearVecad()
            End If
        End If
        Exit Sub
vError:
        MessageBox.Show("Error encountered, Error Number " & Err.Number & ", " & Err.Description & Chr(13) & "Open G-code File ", Application.ProductName)
    End Sub

    ''' <summary>
    ''' Erases layers 0 and Simulate and resets Counter so the next activation repeats the control
    ''' setup. It hides the form rather than closing it, so the instance built in New is shown again
    ''' later.
    ''' </summary>
    Private Sub btnDone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDone.Click
        On Error GoTo vError
        Gcode_Loaded_flag = False
        Gcode_listbox.Items.Clear()
        Vecad1.SetCurLayerByName("0")
        Vecad1.SelectByLayer(-1)
        Vecad1.SelErase()
        Vecad1.SetCurLayerByName("Simulate")
        Vecad1.SelectByLayer(-1)
        Vecad1.SelErase()
        Vecad1.Update()
        Me.Text = "Simulate G-code"
        btnLoadGcode.Enabled = True
        Counter = 0
        MouseNormal()
        Application.DoEvents()
        TimerStep = 0
        TrackBar1.Value = 3
        Me.Hide()
        Exit Sub
vError:
        MessageBox.Show("Error encountered, Error Number " & Err.Number & ", " & Err.Description & Chr(13) & "Simulation Done ", Application.ProductName)
    End Sub

    Private Sub Vecad1_MouseUpEvent(ByVal sender As Object, ByVal e As AxVECAD_OCXLib._DVecadEvents_MouseUpEvent) Handles Vecad1.MouseUpEvent
        ' When the event reports button 2, the zoom menu opens at the pointer's window
        ' coordinates.
        If e.button = 2 Then
            Me.mnuVecad1Zoom.Show(Me, e.xwin, e.ywin)
        End If
    End Sub

    Private Sub ZoomExtentsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZoomExtentsToolStripMenuItem.Click
        Vecad1.Execute(102)
    End Sub

    Private Sub ZoomPreviousToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZoomPreviousToolStripMenuItem.Click
        Vecad1.Execute(105)
    End Sub

    Private Sub ZoomWindowToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZoomWindowToolStripMenuItem.Click
        Vecad1.Execute(106)
    End Sub

    Private Sub ZoomRealTimeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZoomRealTimeToolStripMenuItem.Click
        Vecad1.Execute(107)
    End Sub

    Private Sub GroupBox2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GroupBox2.MouseDown
        Xoffset = e.X
        Yoffset = e.Y
    End Sub

    ''' <summary>
    ''' Since e.X is relative to the box, moving it by e.X - Xoffset keeps the grab point under the
    ''' pointer. For example, a press at (10, 5) and a move to (15, 5) shifts Left by 5.
    ''' </summary>
    Private Sub GroupBox2_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GroupBox2.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then
            GroupBox2.Left = GroupBox2.Left + e.X - Xoffset
            GroupBox2.Top = GroupBox2.Top + e.Y - Yoffset
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Collapses the G-code panel; Button2 restores it with the same height rules as
        ' frmSimulate_Resize.
        GroupBox2.Height = 44
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        GroupBox2.Height = Me.Height - 100
        Gcode_listbox.Height = GroupBox2.Height - 57
    End Sub

    Private Sub TopToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TopToolStripMenuItem.Click
        Vecad1.Execute(131)
    End Sub

    Private Sub BottomToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BottomToolStripMenuItem.Click
        Vecad1.Execute(132)
    End Sub

    Private Sub RightToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RightToolStripMenuItem.Click
        Vecad1.Execute(136)
    End Sub

    Private Sub LeftToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LeftToolStripMenuItem.Click
        Vecad1.Execute(135)
    End Sub

    Private Sub IsometricToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IsometricToolStripMenuItem.Click
        Vecad1.Execute(138)
    End Sub

    ''' <summary>
    ''' Clears the same layers and counters as btnDone but keeps the form open and puts the Pause
    ''' caption back.
    ''' </summary>
    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        On Error GoTo vError
        Gcode_listbox.Items.Clear()
        Vecad1.SetCurLayerByName("0")
        Vecad1.SelectByLayer(-1)
        Vecad1.SelErase()
        Vecad1.SetCurLayerByName("Simulate")
        Vecad1.SelectByLayer(-1)
        Vecad1.SelErase()
        Vecad1.Update()
        Me.Text = "Simulate G-code"
        btnLoadGcode.Enabled = True
        btnPause.Text = "Pause Simulation"
        TrackBar1.Value = 3
        Counter = 0
        TimerStep = 0
        Exit Sub
vError:
        MessageBox.Show("Error encountered, Error Number " & Err.Number & ", " & Err.Description & Chr(13) & "Clear G-code ", Application.ProductName)
    End Sub

    ''' <summary>
    ''' Erases earlier wire lines on the Simulate layer and draws the starting wire from (0, 0, 0)
    ''' to (0, Span, 0), with both ends at the origin of their planes. TimerStep is kept, so after a
    ''' Pause the run continues from the next row.
    ''' </summary>
    Private Sub btnStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStart.Click
        On Error GoTo vError
        Vecad1.SetCurLayerByName("Simulate")
        Vecad1.SelectByLayer(-1)
        Vecad1.SelErase()
        Vecad1.Update()
        Vecad1.AddLine(0, 0, 0, 0, Span, 0)
        Vecad1.Update()
        ' The interval falls as the slider rises: a value of 3 gives 2100 - 600 = 1500 ms, and 10
        ' gives 100 ms.
        Timer1.Interval = 2100 - (TrackBar1.Value / 10) * 2000
        Timer1.Start()

        Exit Sub
vError:
        MessageBox.Show("Error encountered, Error Number " & Err.Number & ", " & Err.Description & Chr(13) & "Render Simulation Drawing 1 ", Application.ProductName)
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        On Error GoTo vError
        TimerStep += 1
        If TimerStep <= Counter Then

            ' TimerStep is 1-based for Gcode_string and the position arrays, while the list is
            ' 0-based. TimerStep 1 therefore selects list item 0 and Gcode_string(1).
            Gcode_listbox.SetSelected(TimerStep - 1, True)
            If Microsoft.VisualBasic.Left(Gcode_string(TimerStep), 3) = "G01" Then
                ' Only G01 rows draw a wire, from the left end (X1, 0, Y1) to the right end (X2,
                ' Span, Y2). With Span = 10, a row at 1, 2, 3, 4 draws (1, 0, 2) to (3, 10, 4).
                Vecad1.AddLine(X1(TimerStep), 0, Y1(TimerStep), X2(TimerStep), Span, Y2(TimerStep))
            End If
            If Microsoft.VisualBasic.Left(Gcode_string(TimerStep), 3) = "G04" Then
                ' The timer waits while the message is shown, so no row passes unseen behind it.
                Timer1.Stop()
                MsgBox("Delay Point Found. Click OK to continue Simulation ", , "Delay Point Found")
                Timer1.Start()
            End If
        Else
            ' TimerStep is left at Counter + 1, so pressing Start again without Stop or Rewind
            ' ends on the first tick.
            Timer1.Stop()

        End If
        Vecad1.Update()
        Exit Sub
vError:
        MessageBox.Show("Error encountered, Error Number " & Err.Number & ", " & Err.Description & Chr(13) & "Timer1 Excute ", Application.ProductName)
    End Sub

    Private Sub btnPause_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPause.Click
        On Error GoTo vError
        ' The caption holds the pause state, which is why Stop, Rewind and Clear set it back to
        ' "Pause Simulation".
        If btnPause.Text = "Pause Simulation" Then
            Timer1.Stop()
            btnPause.Text = "RESTART Simulation"
        Else
            Timer1.Start()
            btnPause.Text = "Pause Simulation"

        End If
        Exit Sub
vError:
        MessageBox.Show("Error encountered, Error Number " & Err.Number & ", " & Err.Description & Chr(13) & "Simulation Pause ", Application.ProductName)
    End Sub

    ''' <summary>
    ''' Stop resets the row and speed but keeps the wire lines already drawn; Rewind also erases
    ''' them.
    ''' </summary>
    Private Sub btnStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStop.Click
        On Error GoTo vError
        btnPause.Text = "Pause Simulation"
        Timer1.Stop()
        TimerStep = 0
        TrackBar1.Value = 3
        Exit Sub
vError:
        MessageBox.Show("Error encountered, Error Number " & Err.Number & ", " & Err.Description & Chr(13) & "Simulation Stop ", Application.ProductName)
    End Sub

    ''' <summary>
    ''' Only the Simulate layer is erased, so the full path that LoadVecad1 drew after selecting
    ''' layer 0 stays visible.
    ''' </summary>
    Private Sub btnRewind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRewind.Click
        On Error GoTo vError
        Timer1.Stop()
        btnPause.Text = "Pause Simulation"
        TimerStep = 0
        Gcode_listbox.SetSelected(0, True)
        TrackBar1.Value = 3
        Vecad1.SetCurLayerByName("Simulate")
        Vecad1.SelectByLayer(-1)
        Vecad1.SelErase()
        Vecad1.Update()
        Exit Sub
vError:
        MessageBox.Show("Error encountered, Error Number " & Err.Number & ", " & Err.Description & Chr(13) & "Simulation Rewind ", Application.ProductName)
    End Sub

    Private Sub TrackBar1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar1.ValueChanged
        On Error GoTo vError

        ' Because the interval is recomputed here, moving the slider during a run changes the
        ' speed from the next tick on.
        Timer1.Interval = 2100 - (TrackBar1.Value / 10) * 2000
        Exit Sub
vError:
        MessageBox.Show("Error encountered, Error Number " & Err.Number & ", " & Err.Description & Chr(13) & "Slider Change ", Application.ProductName)
    End Sub
End Class
