''' <summary>
''' Loads two DXF drawings, one for the X1/Y1 side and one for the X2/Y2 side, into the Vecad1 and
''' Vecad2 CAD controls, then pairs their lines one to one to write G-code. Each filename
''' TextChanged handler does the loading. It opens the file, explodes its entities, erases every
''' entity whose type is not "2", redraws the rest as fresh lines on the first layer, and locks the
''' layers. BuildProfile_Click then walks both entity lists in the same order. It scales and shifts
''' each end point, writes the settings and delay indexes to default.fw1 and the moves to
''' default.tap, and SaveProfile_Click copies those two files to names the user picks. Delay points
''' come from the shared DelayCount and DelayValue. DrawSelected shows them as filled circles, and
''' BuildProfile turns them into G04 pauses.
''' </summary>
Public Class BuildUsingDXF

    ''' <summary>
    ''' Start-point buffers shared by both loaders. Each loader re-dimensions them to its own line
    ''' count plus 5, so they only hold the last file loaded. Entries are filled from index 1.
    ''' </summary>
    Dim XDraw As Double()
    Dim YDraw As Double()
    ''' <summary>
    ''' DrawSelected declares its own X and Y, so this pair is not touched there.
    ''' </summary>
    Dim X As Object
    Dim Y As Double
    ''' <summary>
    ''' Line counts of the two drawings after exploding, across all layers. Zero means that side is
    ''' not loaded. Each loader compares its count with the other side's only when the other side's
    ''' count is nonzero.
    ''' </summary>
    Dim steps1 As Integer
    Dim steps2 As Integer

    ''' <summary>
    ''' Set by DrawSelected: the first layer's handle and how many entities it holds.
    ''' </summary>
    Dim FirstLayer As Integer
    Dim Count_firstlayer As Double
    Dim Count_selected As Double 'values used to build G-code
    Dim hEnt_Selected() As Integer
    ''' <summary>
    ''' 1-based entity handles in walking order, filled by DrawSelected so a delay index can be
    ''' turned into a line handle.
    ''' </summary>
    Dim hEnt_all() As Integer 'values used to build G-code

    ''' <summary>
    ''' Layer handles from GetFirstLayer, stored as Double. After loading, this first layer holds
    ''' every kept line.
    ''' </summary>
    Dim ZeroLayer1 As Double
    Dim ZeroLayer2 As Double

    Dim Count_Vecad1 As Integer
    Dim Count_Vecad2 As Integer

    ''' <summary>
    ''' 1-based entity handles in walking order. hEnt1(I) and hEnt2(I) form the pair for G-code row
    ''' I.
    ''' </summary>
    Dim hEnt1() As Integer
    Dim hEnt2() As Integer

    ''' <summary>
    ''' End points of the current Vecad1 line. The name's X1/Y1/Z1 part is the start point, X2/Y2/Z2
    ''' is the end point, and the _1 suffix marks drawing 1.
    ''' </summary>
    Dim X1_1 As Double
    Dim Y1_1 As Double
    Dim Z1_1 As Double
    Dim X2_1 As Double
    Dim Y2_1 As Double
    Dim Z2_1 As Double

    ''' <summary>
    ''' The same start and end points for the current Vecad2 line.
    ''' </summary>
    Dim X1_2 As Double
    Dim Y1_2 As Double
    Dim Z1_2 As Double
    Dim X2_2 As Double
    Dim Y2_2 As Double
    Dim Z2_2 As Double

    ''' <summary>
    ''' Sized in BuildProfile_Click to the line count plus 5.
    ''' </summary>
    Dim x1_step() As Double
    Dim y1_step() As Double
    Dim Z1_step() As Double

    Dim x2_step() As Double
    Dim y2_step() As Double
    Dim Z2_step() As Double

    Dim XBLDir_flag As String = ""
    Dim YBLDir_flag As String = ""
    ''' <summary>
    ''' Holds one G01 row while it is built word by word, then is written to the file and the
    ''' listing.
    ''' </summary>
    Dim Gcode_String As String = ""

    ''' <summary>
    ''' Runs on every activation, so each return to this form reloads both drawings from their
    ''' filename boxes and redraws the delay circles.
    ''' </summary>
    Private Sub BuildUsingDXF_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated

        Dim D As Long

        On Error GoTo PROC_ERR

        ' BuildDXF is shared state. The form clears it again in FormClosed.
        BuildDXF = True
        Application.DoEvents()
        MouseBusy()
        Application.DoEvents()

        ' Setting Checked raises Tapered_CheckStateChanged, which greys out the scale and offset
        ' boxes.
        Tapered.Checked = True

        Vecad1.Registration(1953251453)
        Vecad1.LoadColors("white")

        Vecad1.SetParam(3, 0)
        Vecad1.SetParam(1, 1 * -1) 'StandardKey - turn reading of standard.key file ON or OFF for new menu and toolbar
        Vecad1.SetParam(11, 0) 'CadCommand - turn CAD commands on or off
        Vecad1.SetParam(43, 0) 'MenuLoadEnable - turn menu, ToolBar and Popup menu loading ON or OFF  iValue 0 turn Off Menu loading

        Vecad2.LoadColors("white")
        Vecad2.SetParam(3, 0)
        Vecad2.SetParam(1, 1 * -1) 'StandardKey - turn reading of standard.key file ON or OFF for new menu and toolbar
        Vecad2.SetParam(11, 0) 'CadCommand - turn CAD commands on or off
        Vecad2.SetParam(43, 0) 'MenuLoadEnable - turn menu, ToolBar and Popup menu loading ON or OFF  iValue 0 turn Off Menu loading

        Vecad1.Purge(0)
        Vecad1.SetMsgTitle("FoamWorks") ' sets message top border
        ' Creates the layer that the loaders select by name after each reload. Delay circles are
        ' drawn on it.
        Vecad1.AddLayer("DelayLayer", 5, 0, -3) ' iLtype -3 is the validation for continuous line

        'delete default menu's and toolbars
        Vecad1.MenuClear(3) 'toolbar - iWhat = 3 delete all toolbars and flyouts
        Vecad1.MenuClear(2) 'menu iWhat=2, delete menu and popup menus.
        Vecad2.SetMsgTitle("FoamWorks")
        Vecad2.Purge(0)
        Vecad2.AddLayer("DelayLayer", 5, 0, -3) 'validation for continuous line
        Vecad2.MenuClear(3)
        Vecad2.MenuClear(2)

        If Tapered.CheckState = CheckState.Unchecked Then
            X1Y1Scale.Enabled = False
            X2Y2Scale.Enabled = False
            X1Offset.Enabled = False
            X2Offset.Enabled = False
            X1Y1Scale.BackColor = Color.FromArgb(224, 224, 224)
            X2Y2Scale.BackColor = Color.FromArgb(224, 224, 224)
            X1Offset.BackColor = Color.FromArgb(224, 224, 224)
            X2Offset.BackColor = Color.FromArgb(224, 224, 224)
        End If

        ' Both counts are cleared before the two reload calls below. The X1/Y1 load then skips its
        ' count check because steps2 is 0, and the X2/Y2 load compares against the freshly set
        ' steps1.
        steps1 = 0
        steps2 = 0


        Application.DoEvents()

        ' Calling the handlers directly reloads the files even when the text has not changed. A
        ' box with empty text returns at once.
        X1Y1Filename_TextChanged(X1Y1Filename, New System.EventArgs())
        X2Y2Filename_TextChanged(X2Y2Filename, New System.EventArgs())

        ' Shows the shared delay count in the main form's status bar.
        frmMain.ToolStripStatusLabel2.Text = "Active Delay Points: " & CStr(DelayCount)


        MouseNormal()
        Exit Sub

PROC_ERR:
        MsgBox("Error encountered, Error Number " & CStr(Err.Number) & ", " & Err.Description & _
           Chr(13).ToString & "Module BuildProfileDXF, Activate")
    End Sub

    ''' <summary>
    ''' Clears the shared flag set on activation and puts back the window title.
    ''' </summary>
    Private Sub BuildUsingDXF_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        BuildDXF = False
        Me.Text = "Generate G-code Using DXF File"
    End Sub


    Public Sub New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        ' The window opens inside frmMain as an MDI child.
        Me.MdiParent = frmMain
    End Sub

    Private Sub BuildUsingDXF_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize


        'Frame does not resize with the modification of the VECAD applet.


        ' The form is pinned at (6,6) and sized from frmMain. Example: frmMain 800 high gives a
        ' form 688 high, a tab strip 519 high (688 - 169), and Frame2 at top 537 with height 115.
        ' A maximized form keeps the size it is given, or each new size would raise Resize again.
        If Me.WindowState <> FormWindowState.Maximized Then
            Me.Top = 6
            Me.Left = 6
            Me.Height = frmMain.Height - 6 - 6 - 100
            Me.Width = frmMain.Width - 6 - 6
        End If

        ' Frame1 is a fixed 100-wide column down the left side. The tab strip starts 6 to its
        ' right.
        Frame1.Top = 12
        Frame1.Left = 12
        Frame1.Height = Me.Height - 48
        Frame1.Width = 100

        TabStrip1.Top = 12
        TabStrip1.Left = 12 + 100 + 6
        TabStrip1.Height = Me.Height - 12 - 6 - 115 - 12 - 24

        ' Width example: frmMain 1000 wide gives a form 988 wide, a tab strip 988 - 130 = 858
        ' wide, and CAD controls 858 - 32 = 826 wide.
        TabStrip1.Width = Me.Width - 12 - 100 - 6 - 12
        ' Both CAD controls take the same size because they sit on top of each other and
        ' TabStrip1_Click shows only one at a time.
        Vecad1.Height = TabStrip1.Height - 50
        Vecad1.Width = TabStrip1.Width - 32
        Vecad2.Height = TabStrip1.Height - 50
        Vecad2.Width = TabStrip1.Width - 32

        Vecad1.Left = 16
        Vecad1.Top = 16
        Vecad2.Left = 16
        Vecad2.Top = 16

        Frame2.Top = TabStrip1.Height + 12 + 6
        Frame2.Left = 12 + 100 + 6
        Frame2.Height = 115
        Frame2.Width = Me.Width - 12 - 100 - 6 - 12

    End Sub

    ''' <summary>
    ''' Loads the X1/Y1 drawing whenever the filename box changes. Command5, the form's activation
    ''' and btnRefresh also call it directly. It never reads its sender or event arguments, so
    ''' btnRefresh can pass Nothing.
    ''' </summary>
    Public Sub X1Y1Filename_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles X1Y1Filename.TextChanged

        Dim i As Double
        Dim j As Integer
        Dim f As Integer
        Dim k As Integer

        On Error GoTo PROC_ERR

        ' Empty text leaves the current drawing as it is. Reset_Click clears the drawing itself
        ' with Purge(1).
        If X1Y1Filename.Text = "" Then
            Exit Sub
        End If

        Filename1 = X1Y1Filename.Text

        _TabStrip1_Tab1.Text = "X1/Y1 Profile - " & Filename1

        'Aug 4, 2009 open this file
        Vecad1.Purge(1)
        Vecad1.Update()
        ' A missing file raises runtime error 76 (path not found), which the handler below reports
        ' with the path.
        Vecad1.FileOpen(Filename1)

        ' DrawLayer is 1-based and index 0 is left unused. i is a Double, hence the CInt when it
        ' is used as an index.
        Dim NumberLayers As Integer = Vecad1.CountLayers
        ReDim DrawLayer(NumberLayers)
        DrawLayer(1) = Vecad1.GetFirstLayer
        For i = 2 To NumberLayers
            DrawLayer(i) = Vecad1.GetNextLayer(DrawLayer(CInt(i) - 1))
        Next

        Dim Count As Integer

        ' Exploding is repeated three times so that compound entities produced by one pass are
        ' exploded again by the next. Selection is cleared after each layer so the next
        ' SelectByLayer starts empty.
        For Count = 1 To 3
            For j = 1 To NumberLayers
                Vecad1.SetCurLayer(DrawLayer(j))
                Vecad1.SelectByLayer(-1) 'select all entities on this layer
                Vecad1.SelExplode()
                Vecad1.SelClear()
            Next
        Next

        ' Counts entities across all layers after exploding. For example, layers holding 10 and 2
        ' entities give steps1 = 12 and buffers sized 17.
        steps1 = 0

        For f = 1 To NumberLayers
            Vecad1.SetCurLayer(DrawLayer(f))
            steps1 = steps1 + Vecad1.LayerCountEntities(DrawLayer(f))
        Next

        ReDim XDraw((steps1 + 5))
        ReDim YDraw((steps1 + 5))
        ReDim GCode1((steps1 + 5))

        ReDim XEnd1((steps1 + 5))
        ReDim YEnd1((steps1 + 5))
        ReDim GCode2((steps1 + 5))

        Dim Hold As Integer
        Dim One As Integer
        Dim Two As Integer

        ' Hold counts the kept type "2" entities while the walk erases every other type. The walk
        ' visits at most steps1 entities and stops early when GetNextEntity returns 0.
        Hold = 0
        One = Vecad1.GetFirstEntity
        If Vecad1.EntityGetType(One) = "2" Then
            Hold = Hold + 1
        Else
            Vecad1.EntityErase(One, -1)
        End If

        For k = 2 To steps1
            Two = Vecad1.GetNextEntity(One)
            If Two = 0 Then Exit For
            If Vecad1.EntityGetType(Two) = "2" Then
                Hold = Hold + 1
            Else
                Vecad1.EntityErase(Two, -1)
            End If
            One = Two
        Next

        ' The read loop below assumes that the first Hold entities it walks are the kept lines.
        Vecad1.Purge(3)

        One = 0
        One = Vecad1.GetFirstEntity
        ' Start and end points go into the shared buffers in walking order, with the Z values
        ' stored in GCode1 and GCode2.
        Vecad1.LineGetPoint1(One, XDraw(1), YDraw(1), GCode1(1))
        Vecad1.LineGetPoint2(One, XEnd1(1), YEnd1(1), GCode2(1))

        For j = 2 To Hold
            Two = Vecad1.GetNextEntity(One)
            Vecad1.LineGetPoint1(Two, XDraw(j), YDraw(j), GCode1(j))
            Vecad1.LineGetPoint2(Two, XEnd1(j), YEnd1(j), GCode2(j))
            One = Two
        Next j

        ' Clears the drawing and re-adds only the kept lines, all on the first layer.
        ' BuildProfile_Click relies on this because it counts entities on the first layer only.
        Vecad1.Purge(1)
        Vecad1.Update()

        Vecad1.SetMsgTitle("FoamWorks")

        'Add a delay layer
        Vecad1.AddLayer("DelayLayer", 5, 0, -3)

        DrawLayer(1) = Vecad1.GetFirstLayer
        Vecad1.SetCurLayer(DrawLayer(1))

        ' Re-adding in read order keeps the entity order equal to the file order. DelayValue
        ' indexes and the G-code row numbers both refer to this order.
        For j = 1 To Hold
            Vecad1.AddLine(XDraw(j), YDraw(j), GCode1(j), XEnd1(j), YEnd1(j), GCode2(j))
        Next j

        Vecad1.Update()

        Vecad1.Execute(102) 'acZoomExtents

        Vecad1.Update()

        ' Only the X1/Y1 drawing gets delay circles. They are added before the layers are locked
        ' below.
        DrawSelected()

        Vecad1.Update()

        For j = 1 To NumberLayers
            Vecad1.LayerPutLock(DrawLayer(j), -1) 'lock all layers except for the "DelayLayer"
        Next

        Vecad1.SetCurLayerByName("DelayLayer")

        Vecad1.Update()

        ' The warning appears only once both sides are loaded. Building is still refused later in
        ' BuildProfile_Click when the counts differ.
        If steps2 <> 0 Then
            If steps1 <> steps2 Then
                MessageBox.Show("DXF files must have an equal number of " & Chr(13).ToString & _
                                "steps.  Modifiy your DXF files and then reload.", Application.ProductName)
            End If
        End If

        Exit Sub

PROC_ERR:

        ' Error 76 is the runtime's path-not-found error. FileClose with no arguments closes every
        ' file opened through FileOpen.
        If Err.Number = 76 Then
            MessageBox.Show("The DXF file associated with this cut profile was not found at " & Filename1 & _
                            Chr(13).ToString & Chr(13).ToString & _
                            "To resolve this error follow one of the following steps. " & Chr(13).ToString & _
                            "1. Locate the DXF file and copy to the folder location shown above, then reload the cut profile. " & Chr(13).ToString & _
                            "2. Regenerate the G-code.", Application.ProductName)
            FileClose()
            Exit Sub
        End If

        MessageBox.Show("Error encountered, Error Number " & CStr(Err.Number) & ", " & Err.Description & _
                        Chr(13).ToString & "BuildUsingDXF, Draw X1Y1", Application.ProductName)

        FileClose()

    End Sub


    ''' <summary>
    ''' Draws a filled circle of radius 0.05 at the end point of each line whose 1-based walking
    ''' index appears in DelayValue. For example, DelayValue(1) = 3 marks the end of the third line.
    ''' A duplicated index draws a second circle in the same spot.
    ''' </summary>
    Private Sub DrawSelected()
        On Error GoTo PROC_ERR

        Dim EntityPoint1 As Double
        Dim EntityPoint2 As Double
        Dim EntityPoint3 As Double

        ' With no delay points nothing is drawn and the layer fields are left as they were.
        If DelayCount = 0 Then 'Exit if there are no delay points
            Exit Sub
        End If

        'Find the number of entities on Layer 1
        FirstLayer = Vecad1.GetFirstLayer
        Count_firstlayer = Vecad1.LayerCountEntities(FirstLayer)

        Dim StationEnt As Long 'delay entity
        Dim Entity As Long 'entity in one of the delay layers
        Dim Entity2 As Long 'radius
        Dim DelayEnt As Long
        Dim EntityIndex As Long
        Dim DelayEntity As Long
        Dim TempCount As Long

        Dim X As Double
        Dim Y As Double
        Dim Z As Double
        Dim R As Double

        'Get the first "delay" entity on entity layer
        ReDim hEnt_all(CInt(Count_firstlayer + 5))
        hEnt_all(1) = Vecad1.GetFirstEntity
        For EntityIndex = 2 To Count_firstlayer
            hEnt_all(EntityIndex) = Vecad1.GetNextEntity(hEnt_all(CInt(EntityIndex) - 1))
        Next

        'Loop through the delay layer
        'Switch to DelayLayer
        Vecad1.SetCurLayerByName("DelayLayer")
        'Find all Delay entities on first layer
        For EntityIndex = 1 To Count_firstlayer
            ' Every line index is checked against every delay entry, so the work grows with line
            ' count times delay count.
            For DelayEntity = 1 To DelayCount
                If EntityIndex = DelayValue(DelayEntity) Then
                    Vecad1.LineGetPoint2(hEnt_all(EntityIndex), X, Y, Z)
                    Entity2 = Vecad1.AddCircle(X, Y, Z, 0.05) 'put circle at endpoint of line
                    Vecad1.EntityPutFilled(Entity2, -1) 'fill circle
                End If
            Next DelayEntity
        Next EntityIndex

        Vecad1.Update()

        ' Leaves layer "0" current. The X1/Y1 loader switches to DelayLayer right after this
        ' returns.
        Vecad1.SetCurLayerByName("0")
        Exit Sub

PROC_ERR:
        MsgBox("Error encountered, Error Number " & CStr(Err.Number) & ", " & Err.Description & _
        Chr(13).ToString & "BuildUsingDXF, Draw Selected")

    End Sub

    ''' <summary>
    ''' Mirrors the X1/Y1 loader for Vecad2, with end points stored in XEnd2 and YEnd2. It shares
    ''' XDraw, YDraw, GCode1, GCode2 and DrawLayer with that loader, so loading this side overwrites
    ''' them. It draws no delay circles.
    ''' </summary>
    Private Sub X2Y2Filename_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles X2Y2Filename.TextChanged
        Dim i As Double
        Dim j As Integer
        Dim f As Integer
        Dim k As Integer

        On Error GoTo PROC_ERR

        If X2Y2Filename.Text = "" Then
            Exit Sub
        End If

        Filename2 = X2Y2Filename.Text


        _TabStrip1_Tab2.Text = "X2/Y2 Profile - " & Filename2

        'Aug 4, 2009 open this file
        Vecad2.Purge(1)
        Vecad2.Update()
        Vecad2.FileOpen(Filename2)

        Dim NumberLayers As Integer = Vecad2.CountLayers
        ReDim DrawLayer(CInt(NumberLayers))
        DrawLayer(1) = Vecad2.GetFirstLayer
        For i = 2 To NumberLayers
            DrawLayer(i) = Vecad2.GetNextLayer(DrawLayer(CInt(i) - 1))
        Next

        Dim Count As Integer

        For Count = 1 To 3
            For j = 1 To NumberLayers
                Vecad2.SetCurLayer(DrawLayer(j))
                Vecad2.SelectByLayer(-1) 'select all entities on this layer
                Vecad2.SelExplode()
                Vecad2.SelClear()
                steps2 = steps2 + Vecad2.LayerCountEntities(DrawLayer(j))
            Next
        Next


        ' The running total added inside the explode loop is discarded here. steps2 is recounted
        ' once, after all explode passes.
        steps2 = 0

        For f = 1 To NumberLayers
            Vecad2.SetCurLayer(DrawLayer(f))
            steps2 = steps2 + Vecad2.LayerCountEntities(DrawLayer(f))
        Next

        ReDim XDraw((steps2 + 5))
        ReDim YDraw((steps2 + 5))
        ReDim GCode1((steps2 + 5))

        ReDim XEnd2((steps2 + 5))
        ReDim YEnd2((steps2 + 5))
        ReDim GCode2((steps2 + 5))

        Dim Hold As Integer
        Dim One As Integer
        Dim Two As Integer

        Hold = 0
        One = Vecad2.GetFirstEntity
        If Vecad2.EntityGetType(One) = "2" Then
            Hold = Hold + 1
        Else
            Vecad2.EntityErase(One, -1)
        End If

        ' Same walk as the X1/Y1 side: type "2" entities are counted, the rest are erased, and the
        ' walk stops when GetNextEntity returns 0.
        For k = 2 To steps2

            Two = Vecad2.GetNextEntity(One)
            If Two = 0 Then Exit For
            If Vecad2.EntityGetType(Two) = "2" Then
                Hold = Hold + 1
            Else
                Vecad2.EntityErase(Two, -1)
            End If
            One = Two

        Next

        Vecad2.Purge(3)

        One = 0
        One = Vecad2.GetFirstEntity
        Vecad2.LineGetPoint1(One, XDraw(1), YDraw(1), GCode1(1))
        Vecad2.LineGetPoint2(One, XEnd2(1), YEnd2(1), GCode2(1))

        For j = 2 To Hold
            Two = Vecad2.GetNextEntity(One)
            Vecad2.LineGetPoint1(Two, XDraw(j), YDraw(j), GCode1(j))
            Vecad2.LineGetPoint2(Two, XEnd2(j), YEnd2(j), GCode2(j))
            One = Two
        Next j

        Vecad2.Purge(1)
        Vecad2.Update()

        Vecad2.SetMsgTitle("FoamWorks")

        'Add a delay layer
        Vecad2.AddLayer("DelayLayer", 5, 0, -3)

        DrawLayer(1) = Vecad2.GetFirstLayer
        Vecad2.SetCurLayer(DrawLayer(1))

        For j = 1 To Hold
            Vecad2.AddLine(XDraw(j), YDraw(j), GCode1(j), XEnd2(j), YEnd2(j), GCode2(j))
        Next j

        Vecad2.Update()

        Vecad2.Execute(102) 'acZoomExtents

        Vecad2.Update()
        Vecad2.Update()

        For j = 1 To NumberLayers

            Vecad2.LayerPutLock(DrawLayer(j), -1) 'lock all layers except for the "DelayLayer"

        Next


        Vecad2.SetCurLayerByName("DelayLayer")
        Vecad2.Update()

        If steps1 <> 0 Then
            If steps1 <> steps2 Then
                MessageBox.Show("DXF files must have an equal number of " & Chr(13).ToString & _
                                "steps.  Modifiy your DXF files and then reload.", Application.ProductName)
            End If
        End If

        Exit Sub

PROC_ERR:

        If Err.Number = 76 Then
            MessageBox.Show("The DXF file associated with this cut profile was not found at " & Filename2 & _
                            Chr(13).ToString & Chr(13).ToString & _
                            "To resolve this error follow one of the following steps. " & Chr(13).ToString & _
                            "1. Locate the DXF file and copy to the folder location shown above, then reload the cut profile. " & Chr(13).ToString & _
                            "2. Regenerate the G-code.", Application.ProductName)
            FileClose()
            Exit Sub
        End If


        MessageBox.Show("Error encountered, Error Number " & CStr(Err.Number) & ", " & Err.Description & _
           Chr(13).ToString & "BuildUsingDXF, Draw X2Y2", Application.ProductName)

        FileClose()

    End Sub

    Private Sub BuildProfile_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BuildProfile.Click

        'this routine must be able to handle tapered and simple X1/Y1 profiles

        'For simple tapers set the offset and scale values to 0 and 1, these values
        'make no changes to the scale and offset of the original DXF file.  The
        'x and y coordinates of the two profiles will be 1 to 1 and can easily be
        'grouped together to build the G-code.

        Dim x_mm1 As Double 'x value in inches or mm
        Dim y_mm1 As Double 'y value in inches or mm
        Dim x_mm2 As Double '2nd x value in inches or mm
        Dim y_mm2 As Double '2nd y value in inches or mm
        Dim X1 As Double 'x change along the X1/Y1 line
        Dim Y1 As Double 'y change along the X1/Y1 line
        Dim X2 As Double 'x change along the X2/Y2 line
        Dim Y2 As Double 'y change along the X2/Y2 line
        Dim I As Integer
        Dim J As Integer
        Dim K As Integer

        Dim Str1 As String = ""

        On Error GoTo PROC_ERR

        ' The filenames are taken from the boxes again so the .fw1 record names the files shown on
        ' screen.
        Filename1 = X1Y1Filename.Text
        Filename2 = X2Y2Filename.Text

        Application.DoEvents()

        If Filename1 = "" Or Filename2 = "" Then
            MessageBox.Show("Two DXF files must be selected to build a profile and generate G-code.", Application.ProductName)
            Application.DoEvents()
            Exit Sub
        End If

        ' CDbl uses the current culture and raises a type-mismatch error on text that is not
        ' numeric. That error jumps to PROC_ERR before any file is written.
        X1Y1Size_value = CDbl(X1Y1Size.Text)
        X2Y2Size_value = CDbl(X2Y2Size.Text)
        X1Y1Scale_value = CDbl(X1Y1Scale.Text)
        X2Y2Scale_value = CDbl(X2Y2Scale.Text)
        X1Offset_value = CDbl(X1Offset.Text)
        X2Offset_value = CDbl(X2Offset.Text)

        ' Only the first layer is counted, which after loading holds every kept line. Delay
        ' circles sit on DelayLayer, so they are not counted.
        ZeroLayer1 = Vecad1.GetFirstLayer
        ZeroLayer2 = Vecad2.GetFirstLayer

        Count_Vecad1 = Vecad1.LayerCountEntities(ZeroLayer1)
        Count_Vecad2 = Vecad2.LayerCountEntities(ZeroLayer2)

        ' Each G-code row pairs one X1/Y1 line with one X2/Y2 line, so unequal files build nothing.
        If Count_Vecad1 <> Count_Vecad2 Then
            MessageBox.Show("DXF files must have an equal number of " & Chr(13).ToString & _
                            "steps.  Modifiy your DXF files and then reload.", Application.ProductName)
            Exit Sub
        End If

        ' Arrays are 1-based with 5 spare entries.
        ReDim hEnt1(CInt(Count_Vecad1 + 5))
        ReDim hEnt2(CInt(Count_Vecad2 + 5))
        ReDim x1_step(CInt(Count_Vecad1 + 5))
        ReDim y1_step(CInt(Count_Vecad1 + 5))
        ReDim Z1_step(CInt(Count_Vecad1 + 5))
        ReDim x2_step(CInt(Count_Vecad1 + 5))
        ReDim y2_step(CInt(Count_Vecad1 + 5))
        ReDim Z2_step(CInt(Count_Vecad1 + 5))

        Application.DoEvents()

        hEnt1(1) = Vecad1.GetFirstEntity
        For I = 2 To Count_Vecad1
            hEnt1(I) = Vecad1.GetNextEntity(hEnt1(I - 1))
        Next
        hEnt2(1) = Vecad2.GetFirstEntity
        For I = 2 To Count_Vecad2
            hEnt2(I) = Vecad2.GetNextEntity(hEnt2(I - 1))
        Next

        Application.DoEvents()

        CommandCount = 0 'reset all values to zero

        ' Room for one command per line plus one per delay, with spare entries.
        ReDim Command(CInt(Count_Vecad1 + DelayCount + 5))

        'create a .fw1 file

        FileOpen(1, My.Application.Info.DirectoryPath & "\default.fw1", OpenMode.Output) 'Output as .FW1 file

        ' The record is, in order: the "dxf" marker, both filenames, the two sizes, the two
        ' scales, the two offsets and DelayCount, followed by one line per delay index. Anything
        ' that reads the file back must follow this order.
        Dim s As String = "dxf" 'File type identifier


        ' WriteLine writes quoted, comma-separated fields. The "f6" invariant format always uses a
        ' decimal point, so a scale of 1.5 is written as 1.500000 whatever the regional settings.
        WriteLine(1, s, Filename1, Filename2, X1Y1Size_value.ToString("f6", System.Globalization.CultureInfo.InvariantCulture), _
                                X2Y2Size_value.ToString("f6", System.Globalization.CultureInfo.InvariantCulture), _
                                X1Y1Scale_value.ToString("f6", System.Globalization.CultureInfo.InvariantCulture), _
                                X2Y2Scale_value.ToString("f6", System.Globalization.CultureInfo.InvariantCulture), _
                                X1Offset_value.ToString("f6", System.Globalization.CultureInfo.InvariantCulture), _
                                X2Offset_value.ToString("f6", System.Globalization.CultureInfo.InvariantCulture), _
                                DelayCount)

        For J = 1 To DelayCount 'output delay values
            WriteLine(1, DelayValue(J))

        Next
        FileClose(1)

        Application.DoEvents()

        ' The first line's start point sets the origin for every later point.
        Vecad1.LineGetPoint1(hEnt1(1), X1_1, Y1_1, Z1_1) 'get starting point for X1y1 lines
        Vecad1.LineGetPoint2(hEnt1(1), X2_1, Y2_1, Z2_1) 'get endpoint for X1Y2 lines
        Vecad2.LineGetPoint1(hEnt2(1), X1_2, Y1_2, Z1_2) 'get starting point for X2Y2 lines
        Vecad2.LineGetPoint2(hEnt2(1), X2_2, Y2_2, Z2_2) 'get endpoint for X2Y2 lines

        'for first entity in DXF file

        Dim Startx1_1 As Double 'x1 and y1 starting point for X1y1 axis line
        Dim Stopx1_1 As Double 'x1 and y1 end point for the X1 line of the X1y1 axis line
        Dim Starty1_1 As Double
        Dim Stopy1_1 As Double
        Dim Startx2_1 As Double
        Dim Stopx2_1 As Double
        Dim Starty2_1 As Double
        Dim Stopy2_1 As Double
        Dim Startx1_2 As Double 'x1 and y1 starting point for X2y2 axis line
        Dim Stopx1_2 As Double 'x1 and y1 end point for the x2 line of the x2y2 axis line
        Dim Starty1_2 As Double
        Dim Stopy1_2 As Double
        Dim Startx2_2 As Double
        Dim Stopx2_2 As Double
        Dim Starty2_2 As Double
        Dim Stopy2_2 As Double

        'these offset values used to set actual raw XY location of the first cut and scale 
        'so that the average tapered offset value applies across the middle of the page

        Startx1_1 = X1_1 * X1Y1Size_value * X1Y1Scale_value
        Starty1_1 = Y1_1 * X1Y1Size_value * X1Y1Scale_value
        Startx1_2 = X1_2 * X2Y2Size_value * X2Y2Scale_value
        Starty1_2 = Y1_2 * X2Y2Size_value * X2Y2Scale_value

        ' Each coordinate is its raw value times Size times Scale, minus the first line's scaled
        ' start. Example: with Size 25.4, Scale 1 and a first start of (2,1), Startx1_1 is 50.8.
        ' An end at x = 3 then becomes 3*25.4 - 50.8 = 25.4.
        Stopx1_1 = X1_1 * X1Y1Size_value * X1Y1Scale_value - Startx1_1
        Stopy1_1 = Y1_1 * X1Y1Size_value * X1Y1Scale_value - Starty1_1
        Stopx2_1 = X2_1 * X1Y1Size_value * X1Y1Scale_value - Startx1_1
        Stopy2_1 = Y2_1 * X1Y1Size_value * X1Y1Scale_value - Starty1_1
        Stopx1_2 = X1_2 * X2Y2Size_value * X2Y2Scale_value - Startx1_2
        Stopy1_2 = Y1_2 * X2Y2Size_value * X2Y2Scale_value - Starty1_2
        Stopx2_2 = X2_2 * X2Y2Size_value * X2Y2Scale_value - Startx1_2
        Stopy2_2 = Y2_2 * X2Y2Size_value * X2Y2Scale_value - Starty1_2

        ' Each difference is start minus end along one axis. A zero means that axis does not move,
        ' so its word is left out of the row. For example, a line from (0,0) to (0,1) writes only
        ' the Y1 word.
        X1 = Stopx1_1 - Stopx2_1
        Y1 = Stopy1_1 - Stopy2_1
        X2 = Stopx1_2 - Stopx2_2
        Y2 = Stopy1_2 - Stopy2_2

        'generate G-code
        FileOpen(1, My.Application.Info.DirectoryPath & "\default.tap", OpenMode.Output) 'Output as .TAP file for listing G-Code view
        Gcode_listbox.Items.Clear()
        ' Header: the tool, a modal setup line carrying the units and kerf values, and the feed
        ' rate. The feed is formatted with "#.0#", so a Start_Speed of 12 prints as F12.0.
        PrintLine(1, "T1")
        Gcode_listbox.Items.Add("T1")

        PrintLine(1, "G17" & " G49" & " G54" & " G80" & " G90" & " G94 " & Units_Value & " " & Kerf_Value)
        Gcode_listbox.Items.Add("G17" & " G49" & " G54" & " G80" & " G90" & " G94 " & Units_Value & " " & Kerf_Value)

        PrintLine(1, "F" & Format(Val(Start_Speed), "#.0#"))
        Gcode_listbox.Items.Add("F" & Format(Val(Start_Speed), "#.0#"))

        Gcode_String = ""
        ' Each G01 row targets the end point of the current line pair, using the axis letters held
        ' in X1_Axis, Y1_Axis, X2_Axis and Y2_Axis.
        Gcode_String = "G01" & " "


        If X1 <> 0 Then
            Gcode_String = Gcode_String & X1_Axis & Stopx2_1.ToString("f6", System.Globalization.CultureInfo.InvariantCulture) & " "
        End If
        If Y1 <> 0 Then
            Gcode_String = Gcode_String & Y1_Axis & Stopy2_1.ToString("f6", System.Globalization.CultureInfo.InvariantCulture) & " "
        End If
        If X2 <> 0 Then
            Gcode_String = Gcode_String & X2_Axis & Stopx2_2.ToString("f6", System.Globalization.CultureInfo.InvariantCulture) & " "
        End If
        If Y2 <> 0 Then
            Gcode_String = Gcode_String & Y2_Axis & Stopy2_2.ToString("f6", System.Globalization.CultureInfo.InvariantCulture)
        End If
        PrintLine(1, Gcode_String)
        Gcode_listbox.Items.Add(Gcode_String)

        ' A pause follows row 1 if 1 is among the delay indexes. Here the pause is formatted with
        ' f6, so a pause of 2 prints as G04 P2.000000. Rows written in the loop use f2 and print
        ' P2.00.
        For J = 1 To DelayCount

            If DelayValue(J) = 1 Then 'entity number one is always a delay
                PrintLine(1, "G04" & " P" & DelayPauseValue.ToString("f6", System.Globalization.CultureInfo.InvariantCulture))
                Gcode_listbox.Items.Add("G04" & " P" & DelayPauseValue.ToString("f6", System.Globalization.CultureInfo.InvariantCulture))
            End If
        Next
        ' CommandCount counts the G01 rows written.
        CommandCount = CommandCount + 1

        ' Later rows reuse the same scale and the same origin taken from the first line, so every
        ' target stays measured from the first cut's start.
        For I = 2 To Count_Vecad1

            Vecad1.LineGetPoint1(hEnt1(I), X1_1, Y1_1, Z1_1)
            Vecad1.LineGetPoint2(hEnt1(I), X2_1, Y2_1, Z2_1)
            Vecad2.LineGetPoint1(hEnt2(I), X1_2, Y1_2, Z1_2)
            Vecad2.LineGetPoint2(hEnt2(I), X2_2, Y2_2, Z2_2)

            Stopx1_1 = X1_1 * X1Y1Size_value * X1Y1Scale_value - Startx1_1
            Stopy1_1 = Y1_1 * X1Y1Size_value * X1Y1Scale_value - Starty1_1
            Stopx2_1 = X2_1 * X1Y1Size_value * X1Y1Scale_value - Startx1_1
            Stopy2_1 = Y2_1 * X1Y1Size_value * X1Y1Scale_value - Starty1_1
            Stopx1_2 = X1_2 * X2Y2Size_value * X2Y2Scale_value - Startx1_2
            Stopy1_2 = Y1_2 * X2Y2Size_value * X2Y2Scale_value - Starty1_2
            Stopx2_2 = X2_2 * X2Y2Size_value * X2Y2Scale_value - Startx1_2
            Stopy2_2 = Y2_2 * X2Y2Size_value * X2Y2Scale_value - Starty1_2

            X1 = Stopx1_1 - Stopx2_1
            Y1 = Stopy1_1 - Stopy2_1
            X2 = Stopx1_2 - Stopx2_2
            Y2 = Stopy1_2 - Stopy2_2

            Gcode_String = ""
            Gcode_String = "G01" & " "


            If X1 <> 0 Then
                Gcode_String = Gcode_String & X1_Axis & Stopx2_1.ToString("f6", System.Globalization.CultureInfo.InvariantCulture) & " "
            End If
            If Y1 <> 0 Then
                Gcode_String = Gcode_String & Y1_Axis & Stopy2_1.ToString("f6", System.Globalization.CultureInfo.InvariantCulture) & " "
            End If
            If X2 <> 0 Then
                Gcode_String = Gcode_String & X2_Axis & Stopx2_2.ToString("f6", System.Globalization.CultureInfo.InvariantCulture) & " "
            End If
            If Y2 <> 0 Then
                Gcode_String = Gcode_String & Y2_Axis & Stopy2_2.ToString("f6", System.Globalization.CultureInfo.InvariantCulture) & " "
            End If
            PrintLine(1, Gcode_String)
            Gcode_listbox.Items.Add(Gcode_String)

            For J = 1 To DelayCount

                If DelayValue(J) = I Then
                    PrintLine(1, "G04" & " P" & DelayPauseValue.ToString("f2", System.Globalization.CultureInfo.InvariantCulture))
                    Gcode_listbox.Items.Add("G04" & " P" & DelayPauseValue.ToString("f2", System.Globalization.CultureInfo.InvariantCulture))
                End If
            Next
            CommandCount = CommandCount + 1

        Next I
        ' The program-end code is written to both the file and the listing.
        PrintLine(1, "M02") 'end of program
        Gcode_listbox.Items.Add("M02")

        FileClose(1)

        Application.DoEvents()

        MessageBox.Show("Profile build and G-code generation complete. ", Application.ProductName)

        ' Building has to succeed before BeginCut is enabled. Reset_Click disables it again.
        BeginCut.Enabled = True

        Exit Sub

PROC_ERR:
        ' Closes every FileOpen file so that a failure partway through writing does not leave file
        ' number 1 open for the next build.
        FileClose()
        MessageBox.Show("Error encountered, Error Number " & CStr(Err.Number) & ", " & Err.Description & _
            Chr(13).ToString & "Module BuildProfileDXF, BuildProfile", Application.ProductName)

    End Sub


    ''' <summary>
    ''' Picks the X1/Y1 file. Setting the text box raises X1Y1Filename_TextChanged, which loads the
    ''' drawing.
    ''' </summary>
    Private Sub Command5_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command5.Click


        On Error GoTo PROC_ERR

        Dim dlg As OpenFileDialog = OpenFileDialog1

        ' FileName is cleared before the dialog is shown, so a cancelled dialog leaves it empty
        ' and the handler exits.
        dlg.FileName = ""
        dlg.DefaultExt = "dxf"
        dlg.Title = "Select DXF File"
        dlg.Filter = "DXF File (*.DXF)|*.dxf|All (*.*)|*.*"
        dlg.FilterIndex = 1
        dlg.ShowDialog()
        If Len(dlg.FileName) = 0 Then
            Exit Sub
        End If
        X1Y1Filename.Text = dlg.FileName

        ' This clears only the local reference. OpenFileDialog1 stays on the form and is reused
        ' next time.
        dlg = Nothing
        Exit Sub

PROC_ERR:
        MessageBox.Show("Error encountered, Error Number " & CStr(Err.Number) & ", " & Err.Description & _
       Chr(13).ToString & "Module BuildProfileDXF, Browse1", Application.ProductName)
    End Sub

    ''' <summary>
    ''' Same as Command5, for the X2/Y2 file and its loader.
    ''' </summary>
    Private Sub Command6_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command6.Click

        On Error GoTo PROC_ERR

        Dim dlg As OpenFileDialog = OpenFileDialog1

        dlg.FileName = ""
        dlg.DefaultExt = "dxf"
        dlg.Title = "Select DXF File"
        dlg.Filter = "DXF File (*.DXF)|*.dxf|All (*.*)|*.*"
        dlg.FilterIndex = 1
        dlg.ShowDialog()
        If Len(dlg.FileName) = 0 Then
            Exit Sub
        End If
        X2Y2Filename.Text = dlg.FileName

        dlg = Nothing
        Exit Sub

PROC_ERR:
        MessageBox.Show("Error encountered, Error Number " & CStr(Err.Number) & ", " & Err.Description & _
       Chr(13).ToString & "Module BuildProfileDXF, Browse2", Application.ProductName)

    End Sub

    ''' <summary>
    ''' Copies the default.fw1 and default.tap last written by BuildProfile_Click to names the user
    ''' picks. Without a build first, the copy fails and the error handler reports it.
    ''' </summary>
    Private Sub SaveProfile_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SaveProfile.Click

        On Error GoTo PROC_ERR

        Dim str_fw1 As String = ""
        Dim str_tap As String = ""


        Dim dlg As SaveFileDialog = SaveFileDialog1

        dlg.FileName = ""
        dlg.DefaultExt = "fw1"
        dlg.Title = "Save Cut Profile"
        dlg.Filter = "FW1 File (*.FW1)|*.fw1|All (*.*)|*.*"
        dlg.FilterIndex = 1
        dlg.ShowDialog()
        If Len(dlg.FileName) = 0 Then
            Exit Sub
        End If
        str_fw1 = dlg.FileName

        ' The third argument lets an existing file of that name be overwritten.
        System.IO.File.Copy(My.Application.Info.DirectoryPath & "\default.fw1", dlg.FileName, True)

        dlg = Nothing

        ' Suggests the G-code name by dropping the last four characters of the chosen name, so
        ' wing.fw1 becomes wing.
        str_tap = Microsoft.VisualBasic.Left(str_fw1, str_fw1.Length - 4)

        ' The same dialog object is reused, so every setting it needs is set again below.
        Dim dlg2 As SaveFileDialog = SaveFileDialog1

        dlg2.FileName = str_tap
        dlg2.DefaultExt = "tap"
        dlg2.Title = "Save G-code file"
        dlg2.Filter = "G-code (*.tap)|*.tap|All (*.*)|*.*"
        dlg2.FilterIndex = 1
        ' FileName is filled in above, so a cancelled dialog is told by its result.
        If dlg2.ShowDialog() = DialogResult.Cancel Then dlg2.FileName = ""
        If Len(dlg2.FileName) = 0 Then
            Exit Sub
        End If

        System.IO.File.Copy(My.Application.Info.DirectoryPath & "\default.tap", dlg2.FileName, True)

        dlg2 = Nothing

        Exit Sub

PROC_ERR:
        MessageBox.Show("Error encountered, Error Number " & CStr(Err.Number) & ", " & Err.Description & _
       Chr(13).ToString & "Module BuildProfileDXF, Save", Application.ProductName)

    End Sub

    ''' <summary>
    ''' Returns the form to its empty state. Clearing the filename boxes raises the loaders, but
    ''' they exit on empty text, so the drawings are cleared here with Purge(1).
    ''' </summary>
    Private Sub Reset_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Reset.Click

        On Error GoTo PROC_ERR

        X1Y1Filename.Text = ""
        X2Y2Filename.Text = ""
        X1Y1Scale.Text = "1"
        X2Y2Scale.Text = "1"
        X1Offset.Text = "0"
        X2Offset.Text = "0"
        X1Y1Size.Text = "1"
        X2Y2Size.Text = "1"
        steps1 = 0
        steps2 = 0
        _TabStrip1_Tab1.Text = "X1/Y1 Profile"
        _TabStrip1_Tab2.Text = "X2/Y2 Profile"

        frmMain.ToolStripStatusLabel2.Text = "Active Delay Points: " + CStr(0)

        Vecad1.Purge(1)
        Vecad2.Purge(1)

        Filename2 = X2Y2Filename.Text
        Filename1 = X1Y1Filename.Text
        ' The values are parsed again from the defaults just written (size 1, scale 1, offset 0),
        ' so the shared values match the boxes.
        X1Y1Size_value = CDbl(X1Y1Size.Text)
        X2Y2Size_value = CDbl(X2Y2Size.Text)
        X1Y1Scale_value = CDbl(X1Y1Scale.Text)
        X2Y2Scale_value = CDbl(X2Y2Scale.Text)
        X1Offset_value = CDbl(X1Offset.Text)
        X2Offset_value = CDbl(X2Offset.Text)

        CommandCount = 0
        ' With the count at 0, neither DrawSelected nor BuildProfile_Click reads DelayValue, so
        ' its old entries have no effect.
        DelayCount = 0

        BeginCut.Enabled = False

        Gcode_listbox.Items.Clear()

        Exit Sub

PROC_ERR:
        MessageBox.Show("Error encountered, Error Number " & CStr(Err.Number) & ", " & Err.Description & _
       Chr(13).ToString & "Module BuildProfileDXF, Browse1", Application.ProductName)

    End Sub

    ''' <summary>
    ''' Opens the delay form only when an X1/Y1 filename is present. It checks the text, not whether
    ''' loading succeeded.
    ''' </summary>
    Private Sub AddDelay_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AddDelay.Click

        On Error GoTo PROC_ERR

        If Len(X1Y1Filename.Text) = 0 Then
            MessageBox.Show("DXF file must be loaded before adding Delay Points. ", Application.ProductName)
            Exit Sub
        End If

        MouseBusy()

        DXFDelayForm.Show()

        Exit Sub
PROC_ERR:
        MessageBox.Show("Error encountered, Error Number " & CStr(Err.Number) & ", " & Err.Description & _
      Chr(13).ToString & "Module BuildProfileDXF, OpenDelay", Application.ProductName)

    End Sub

    ''' <summary>
    ''' Sets the shared BuildDXF flag and opens the taper calculator.
    ''' </summary>
    Private Sub Taper_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Taper.Click
        MouseBusy()

        BuildDXF = True

        TaperCalculator.Show()
    End Sub

    Private Sub BeginCut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BeginCut.Click
        MouseBusy()
    End Sub

    Private Sub Done_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Done.Click

        MouseNormal()

        Application.DoEvents()

        ' Hiding does not raise FormClosed, so BuildDXF stays set and the drawings stay loaded for
        ' the next activation.
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Checked greys out and disables the scale and offset boxes, and Unchecked enables them. The
    ''' Indeterminate state changes neither. BuildProfile_Click still parses all four boxes whatever
    ''' their state.
    ''' </summary>
    Private Sub Tapered_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tapered.CheckStateChanged
        On Error GoTo PROC_ERR

        If Tapered.CheckState = CheckState.Unchecked Then
            X1Y1Scale.Enabled = True
            X2Y2Scale.Enabled = True
            X1Offset.Enabled = True
            X2Offset.Enabled = True
            X1Y1Scale.BackColor = SystemColors.Window
            X2Y2Scale.BackColor = SystemColors.Window
            X1Offset.BackColor = SystemColors.Window
            X2Offset.BackColor = SystemColors.Window
        End If

        If Tapered.CheckState = CheckState.Checked Then
            X1Y1Scale.Enabled = False
            X2Y2Scale.Enabled = False
            X1Offset.Enabled = False
            X2Offset.Enabled = False
            X1Y1Scale.BackColor = Color.FromArgb(224, 224, 224)
            X2Y2Scale.BackColor = Color.FromArgb(224, 224, 224)
            X1Offset.BackColor = Color.FromArgb(224, 224, 224)
            X2Offset.BackColor = Color.FromArgb(224, 224, 224)
        End If

        Exit Sub

PROC_ERR:
        MessageBox.Show("Error encountered, Error Number " & CStr(Err.Number) & ", " & Err.Description & _
         Chr(13).ToString & "Module BuildProfileDXF, Tapered", Application.ProductName)

    End Sub

    Private Sub TabStrip1_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles TabStrip1.Click
        On Error GoTo PROC_ERR

        ' Tab 0 shows the X1/Y1 control and tab 1 the X2/Y2 control. Each is zoomed to its extents
        ' when shown, and any other index changes nothing.
        If TabStrip1.SelectedIndex = 0 Then

            Vecad2.Visible = False
            Vecad1.Visible = True
            Vecad1.Execute(102) 'acZoomExtents
            Vecad1.Update()
            G_code.Visible = True

        End If

        If TabStrip1.SelectedIndex = 1 Then

            Vecad1.Visible = False
            Vecad2.Visible = True
            Vecad2.Execute(102) 'acZoomExtents
            Vecad2.Update()
            G_code.Visible = True

        End If

        Exit Sub

PROC_ERR:
        MsgBox("Error encountered, Error Number " & CStr(Err.Number) & ", " & Err.Description & _
        Chr(13).ToString & "Module BuildProfileDXF, Tab")
    End Sub

    Private Sub Vecad1_MouseUpEvent(ByVal sender As System.Object, ByVal e As AxVECAD_OCXLib._DVecadEvents_MouseUpEvent) Handles Vecad1.MouseUpEvent
        ' Button value 2 is the right button. It opens the zoom menu for the control that was
        ' clicked.
        If e.button = 2 Then  ' handles zoom options for right button
            mnuVecad1Zoom.Show(Me, e.xwin, e.ywin)
        End If
    End Sub

    Private Sub Vecad2_MouseUpEvent(ByVal sender As System.Object, ByVal e As AxVECAD_OCXLib._DVecadEvents_MouseUpEvent) Handles Vecad2.MouseUpEvent
        If e.button = 2 Then  ' handles zoom options for right button
            mnuVecad2Zoom.Show(Me, e.xwin, e.ywin)
        End If
    End Sub

    ''' <summary>
    ''' Menu items without the trailing 1 drive Vecad1, and the ones ending in 1 drive Vecad2, with
    ''' matching command numbers.
    ''' </summary>
    Private Sub ZoomExtentsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZoomExtentsToolStripMenuItem.Click
        Vecad1.Execute(102)
    End Sub

    Private Sub ZoomWindowToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZoomWindowToolStripMenuItem.Click
        Vecad1.Execute(106)
    End Sub

    Private Sub ZoomPreviousToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZoomPreviousToolStripMenuItem.Click
        Vecad1.Execute(105)
    End Sub

    Private Sub ZoomRealTimeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZoomRealTimeToolStripMenuItem.Click
        Vecad1.Execute(107)
    End Sub

    Private Sub ZoomExtentsToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZoomExtentsToolStripMenuItem1.Click
        Vecad2.Execute(102)
    End Sub

    Private Sub ZoomWindowToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZoomWindowToolStripMenuItem1.Click
        Vecad2.Execute(106)
    End Sub

    Private Sub ZoomPreviousToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZoomPreviousToolStripMenuItem1.Click
        Vecad2.Execute(105)
    End Sub

    Private Sub ZoomRealTimeToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZoomRealTimeToolStripMenuItem1.Click
        Vecad2.Execute(107)
    End Sub

    Private Sub Command2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command2.Click
        ' Expands the G-code panel to 450 high. Command3 shrinks it back to 40.
        G_code.Height = 450

    End Sub

    Private Sub Command3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command3.Click
        G_code.Height = 40
    End Sub

    ''' <summary>
    ''' The point inside G_code where the drag began, used by MouseMove to keep that point under the
    ''' cursor.
    ''' </summary>
    Dim Xoffset As Integer
    Dim Yoffset As Integer
    Private Sub G_code_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles G_code.MouseDown
        Xoffset = e.X
        Yoffset = e.Y
    End Sub

    Private Sub G_code_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles G_code.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' e.X is measured inside the panel, so moving by the difference keeps the grab point
            ' fixed. For example, grabbed at x 10 with the cursor now at 15, the panel moves 5
            ' right.
            G_code.Left = G_code.Left + e.X - Xoffset
            G_code.Top = G_code.Top + e.Y - Yoffset
        End If
    End Sub

    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        ' Reloads only the X1/Y1 drawing, which redraws the delay circles from the current
        ' DelayValue entries.
        X1Y1Filename_TextChanged(Nothing, Nothing)
    End Sub

    Private Sub btnRefresh_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRefresh.MouseHover
        ToolTip1.SetToolTip(btnRefresh, "Click the Refresh Drawings button to update the drawing and view any delay points that have been added.")
    End Sub

End Class
