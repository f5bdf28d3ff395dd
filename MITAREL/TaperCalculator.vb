Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.Math
''' <summary>
''' Taper cut calculator form. Activated reads the tower defaults and draws both towers. Calculate
''' checks the profile inputs and picks TaperedX1toX2 or TaperedX2toX1 by which desired size is
''' larger. Transfer copies the scales to BuildUsingDXF.
''' </summary>
Friend Class TaperCalculator
	Inherits System.Windows.Forms.Form
    Dim InputXaxis As String = ""
    Dim InputDistance As String = ""
    Dim X1Scale_value As Decimal
    Dim X2Scale_value As Decimal
    Dim XAxis_value As Double
    Dim Distance_value As Double
    Dim BackOffset_value As Double
    ''' <summary>
    ''' Calculated sizes and scales are Decimal. Storing an infinite or NaN Double here, from a zero
    ''' span or a zero desired size, raises an error that ends in the routine's ErrHandler instead
    ''' of showing a result.
    ''' </summary>
    Dim CalculatedX1_value As Decimal
    Dim CalculatedX2_value As Decimal
    Dim DesiredX1_value As Double
    Dim DesiredX2_value As Double
    Dim ForwardOffset_value As Double
    Dim HorizontalSpan_value As Double
    Dim X1Distance_value As Double
    Dim hEnt_Cutter As Integer
    Dim hEnt_Part As Integer
    Dim hEnt_TaperInfo As Integer
    Dim hEnt_Dimensions As Integer
    Dim FrontAddX As Double
    Dim BackAddX As Double
    Dim FrontSubX As Double
    Dim BackSubX As Double
    Dim FrontAngle As Double
    Dim BackAngle As Double
    Dim x1 As Double
    Dim y1 As Double
    Dim x2 As Double
    Dim y2 As Double
    Dim X3 As Double
    Dim Y3 As Double
    Dim X4 As Double
    Dim Y4 As Double
    Dim TowerOffset As Double
    Dim TextXValue As Double
    Dim TextYvalue As Double
    Private Xoffset As Integer
    Private Yoffset As Integer
	
	
	Private Sub Calculate_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Calculate.Click
        ' With Option Strict Off the text-to-Double assignments below convert implicitly. Text
        ' that is not numeric raises an error, which ErrHandler reports.
        On Error GoTo ErrHandler
		If DesiredX1.Text = "" Or DesiredX2.Text = "" Or ForwardOffset.Text = "" Or BackOffset.Text = "" Or HorizontalSpan.Text = "" Or X1Distance.Text = "" Then
            MessageBox.Show("Tapered cut parameter values can not be left blank. " + Chr(13).ToString + "Enter 0 or a numeric value for each field.", Application.ProductName)
            Exit Sub
        End If
        DesiredX1_value = DesiredX1.Text
        DesiredX2_value = DesiredX2.Text
        ForwardOffset_value = ForwardOffset.Text
        BackOffset_value = BackOffset.Text
        HorizontalSpan_value = HorizontalSpan.Text
        X1Distance_value = X1Distance.Text
        ' The larger profile must equal the smaller one plus both offsets, to within 0.000001.
        ' Example: X1 6, X2 4, forward 1 and back 1 passes. Equal sizes take this branch and need
        ' offsets that sum to zero.
        If DesiredX1_value >= DesiredX2_value Then
            If Abs(ForwardOffset_value + BackOffset_value + DesiredX2_value - DesiredX1_value) > 0.000001 Then
                MessageBox.Show("Combined offset values plus the Desired X2 value must be equal to the Desired X1 " + Chr(13).ToString + "Profile Size.  Check offset values and try again. ", Application.ProductName)
                Exit Sub
            End If
        End If
        If DesiredX1_value < DesiredX2_value Then
            If Abs(ForwardOffset_value + BackOffset_value + DesiredX1_value - DesiredX2_value) > 0.000001 Then
                MessageBox.Show("Combined offset values plus the Desired X1 value are must be equal to the Desired X2 " + Chr(13).ToString + "Profile Size.  Check offset values and try again. ", Application.ProductName)
                Exit Sub
            End If
        End If
        ' Distance_value is not read from the screen here. It holds the value Activated last
        ' loaded, so an edited Distance box counts only after the form is activated again.
        If HorizontalSpan_value + X1Distance_value > Distance_value Then
            MessageBox.Show("Combined span of the part and distance from the X1 Tower are " + Chr(13).ToString + " greater than the distance between the X1 and X2 Towers.", Application.ProductName)
            Exit Sub
        End If
        If DesiredX1_value >= DesiredX2_value Then
            Call TaperedX1toX2()
        End If
        If DesiredX1_value < DesiredX2_value Then
            Call TaperedX2toX1()
        End If
        Vecad1.WndSetFocus()
        Exit Sub
ErrHandler:
        MessageBox.Show("Error encountered, Error Number " & CStr(Err.Number) & ", " & Err.Description & Chr(13).ToString & "Tapered Calculator, Calculate", Application.ProductName)
	End Sub
	
	Private Sub Done_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Done.Click
        Me.Hide()
	End Sub
	
	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
        On Error GoTo ErrHandler
        ' Reset the Tapered Calculator screen to base state
        DesiredX1.Text = ""
        DesiredX2.Text = ""
        ForwardOffset.Text = ""
        BackOffset.Text = ""
        HorizontalSpan.Text = ""
        X1Distance.Text = ""
        CalculatedX1.Text = ""
        CalculatedX2.Text = ""
        X1Scale.Text = ""
        X2Scale.Text = ""
        ' Adds back the same four layers Load creates, so the GetLayerByName lookups in Activated
        ' still find them.
        Vecad1.Purge(0)
        Vecad1.AddLayer("Cutter", 5, 0, -3)
        Vecad1.AddLayer("Part", 9, 0, -3)
        Vecad1.AddLayer("TaperInfo", 1, 0, -3)
        Vecad1.AddLayer("Dimensions", 248, 0, -3)
        Vecad1.SetParam(3, 0)
        Vecad1.SetParam(11, 0)
        Vecad1.SetParam(12, 0)
        Vecad1.SetParam(43, 0)
        Vecad1.MenuClear(3)
        Vecad1.MenuClear(2)
        ' Redraws the towers from the saved defaults, so unsaved edits to the tower boxes are
        ' replaced.
        Call TaperCalculator_Activated(Me, New System.EventArgs())
        Exit Sub
ErrHandler:
        MessageBox.Show("Error encountered, Error Number " & CStr(Err.Number) & ", " & Err.Description & Chr(13).ToString & "Tapered Calculator, Reset Defaults", Application.ProductName)
	End Sub
	
	Private Sub Command3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command3.Click
        ' Save values as the new default values
        On Error GoTo ErrHandler
        ' Output mode replaces the whole file. Field order must match the two Input calls in
        ' Activated: X axis length first, then distance.
        FileOpen(1, My.Application.Info.DirectoryPath & "\" & "calcdflt.txt", OpenMode.Output)
        WriteLine(1, Xaxis.Text, Distance.Text)
        FileClose()
		
		MessageBox.Show("Default values Saved/Updated ", Application.ProductName)

        ' Clear the information stored in the background and redraw it.
        Vecad1.SetCurLayerByName("Cutter")
        Vecad1.Purge(2)
        Vecad1.Update()
        Call TaperCalculator_Activated(Me, New System.EventArgs())

        Exit Sub
ErrHandler:
        MessageBox.Show("Error encountered, Error Number " & CStr(Err.Number) & ", " & Err.Description & Chr(13).ToString & "Tapered Calculator, Save Defaults", Application.ProductName)
        ' Closes file number 1 after a failed write so the next FileOpen(1, ...) can reuse it.
        FileClose()
	End Sub
	
	Private Sub Command4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command4.Click
		' Measure distance between 2 screen points
		Vecad1.Execute(952)
	End Sub
	
	Private Sub Command5_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command5.Click
		' Print screen
		Vecad1.Execute(901)
	End Sub
	
    Private Sub TaperCalculator_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Activated
        ' Make this form active and do some general intializations
        On Error GoTo ErrHandler

        ' Open up the defaults file and get some default values to use. 
        FileOpen(1, My.Application.Info.DirectoryPath & "\" & "calcdflt.txt", OpenMode.Input)
        ' This runs on every activation, so the tower boxes are reloaded from calcdflt.txt each
        ' time the form regains focus. A missing or short file stops here in ErrHandler, and the
        ' towers are not drawn.
        Input(1, InputXaxis)
        Input(1, InputDistance)
        FileClose()

        ' Ensure that the transfer button is enabled if active, disabled if inactive
        ' Based upon value of global variable BuildDXF
        If BuildDXF Then
            Transfer.Enabled = True
        Else
            Transfer.Enabled = False
        End If

        ' Load values into screen fields
        Xaxis.Text = InputXaxis
        Distance.Text = InputDistance

        ' When a new drawing is started the default values are 0.  Change the
        ' values based upon the drawing screen units.
        If Units_Value = "G20" Then
            Label1.Text = "X Axis Length (inches)"
            Label2.Text = "Distance between X1/X2 axis (inches)"
            ' Only the exact text "0" is replaced. Blank text or "0.0" stays as read.
            If (Xaxis.Text = "0") Then
                Xaxis.Text = "48"
            End If
            If (Distance.Text = "0") Then
                Distance.Text = "48"
            End If
        Else
            Label1.Text = "X Axis Length (mm)"
            Label2.Text = "Distance between X1/X2 axis (mm)"
            If (Xaxis.Text = "0") Then
                Xaxis.Text = "1200"
            End If
            If (Distance.Text = "0") Then
                Distance.Text = "1200"
            End If
        End If
        System.Windows.Forms.Application.DoEvents()
        MouseNormal()
        hEnt_Cutter = Vecad1.GetLayerByName("Cutter")
        hEnt_Part = Vecad1.GetLayerByName("Part")
        hEnt_TaperInfo = Vecad1.GetLayerByName("TaperInfo")
        hEnt_Dimensions = Vecad1.GetLayerByName("Dimensions")

        ' Build the basic tower info and place outline in background.
        ' X1 is aligned with x=0. Distance is x<0 to x>0
        XAxis_value = Xaxis.Text
        ' Text height is the axis length divided by 40, and the labels sit 1/24 of the axis length
        ' above the tower top. An axis of 48 gives height 1.2 and labels at y = 50.
        Distance_value = Distance.Text
        Dim axisY As Double
        If (Units_Value = "G20") Then
            Vecad1.SetTextHeight(Xaxis.Text / 40)
            axisY = XAxis_value + (1 / 24 * XAxis_value)
            Vecad1.SetCurLayerByName("Cutter")
            Vecad1.Purge(2)
            Vecad1.AddRectFill(-2.0, 0.0, 0.0, 2.0, XAxis_value, 5, -1)
            Vecad1.AddRectFill(Distance_value, 0.0, 0.0, 2.0, XAxis_value, 5, -1)
            Vecad1.AddText("X1 Axis", -2.0, axisY, 0)
            Vecad1.AddText("X2 Axis", Distance_value, axisY, 0)
            Vecad1.Update()
            Vecad1.Execute(102)
            Vecad1.LayerPutLock(hEnt_Cutter, -1)
            Vecad1.SetCurLayerByName("0")
        End If
        ' A Units_Value other than G20 or G21 gets the millimetre labels above but no towers.
        If (Units_Value = "G21") Then
            Vecad1.SetTextHeight(Xaxis.Text / 40)
            axisY = XAxis_value + (1 / 24 * XAxis_value)
            Vecad1.SetCurLayerByName("Cutter")
            Vecad1.Purge(2)
            ' In millimetres the tower width scales with the axis: 1200 gives 50, from -50 to 0.
            ' Inches use a fixed 2.
            Vecad1.AddRectFill(-(1 / 24 * Xaxis.Text), 0.0, 0.0, (1 / 24 * Xaxis.Text), XAxis_value, 5, -1)
            Vecad1.AddRectFill(Distance_value, 0.0, 0.0, (1 / 24 * Xaxis.Text), XAxis_value, 5, -1)
            Vecad1.AddText("X1 Axis", -2.0, axisY, 0)
            Vecad1.AddText("X2 Axis", Distance_value, axisY, 0)
            Vecad1.Update()
            Vecad1.Execute(102)
            Vecad1.LayerPutLock(hEnt_Cutter, -1)
            Vecad1.SetCurLayerByName("0")
        End If
        Exit Sub
ErrHandler:
        ' A short defaults file stops in Input: file number 1 is closed for the next activation.
        FileClose()
        MessageBox.Show("Error encountered, Error Number " & CStr(Err.Number) & ", " & Err.Description & Chr(13).ToString & "Tapered Calculator, Activate", Application.ProductName)
	End Sub
	
	Private Sub TaperCalculator_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' Initial start of form, put save default code here.  
        ' These values should only be set once (initial load), not each time an object is created or activated
        On Error GoTo ErrHandler
        Vecad1.Registration(0)
        Vecad1.LoadColors("white")
        Vecad1.SetMsgTitle("QualaTo")
        Vecad1.Purge(0)
        Vecad1.AddLayer("Cutter", 5, 0, -3)
        Vecad1.AddLayer("Part", 9, 0, -3)
        Vecad1.AddLayer("TaperInfo", 1, 0, -3)
        Vecad1.AddLayer("Dimensions", 248, 0, -3)
        Vecad1.SetTextHeight(1.0)
        Vecad1.SetParam(3, 0)
        Vecad1.SetParam(3, 0)
        Vecad1.SetParam(11, 0)
        Vecad1.SetParam(12, 0)
        Vecad1.SetParam(43, 0)
        Vecad1.MenuClear(3)
        Exit Sub
ErrHandler:
        MessageBox.Show("Error encountered, Error Number " & CStr(Err.Number) & ", " & Err.Description & Chr(13).ToString & "Tapered Calculator, Save Defaults", Application.ProductName)
        FileClose()
	End Sub
	
	Private Sub TaperCalculator_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
		Dim Cancel As Integer = IIf(eventArgs.Cancel, 1, 0)
        Call Done_Click(Done, New System.EventArgs())
        ' Cancel is written back with its original value, so hiding the form here does not stop
        ' the close.
        eventArgs.Cancel = Cancel
	End Sub
	
	Private Sub TaperCalculator_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Resize
        On Error Resume Next
        ' Setting Width and Height here can raise Resize again. The sizes come only from frmMain,
        ' so a second pass changes nothing. Example: frmMain 1100 wide gives this form 1030,
        ' Frame2 894 and the CAD view 870.
        Me.Width = frmMain.Width - 70
        Me.Height = frmMain.Height - 50
        Me.Top = 24
        Me.Left = 24
        Frame1.Height = Me.Height - 50
        Frame2.Height = Me.Height - 50
        Frame2.Width = (Me.Width - 12 - 100 - 12 - 12)
        Vecad1.Height = Frame2.Height - 24
        Vecad1.Width = Frame2.Width - 24
        Vecad1.Top = 12
        Vecad1.Left = 12
	End Sub

    Private Sub TaperedX1toX2()
        ' Desired X1 will be greater than or equal to the desired X2 value.
        ' Work through the x1/y1, x2/y2 points used to draw the taper cut
        ' lines on the screen.
        On Error GoTo ErrHandler

        ' The part's lower edge sits a quarter of the axis length above y = 0: an axis of 48 gives
        ' 12. Vertices run up the X1 side (DesiredX1 tall), across the span, then down the X2
        ' side. The X2 side starts ForwardOffset below the X1 top and is DesiredX2 tall.
        TowerOffset = 0.25 * XAxis_value
        x1 = X1Distance_value
        y1 = TowerOffset
        x2 = x1
        y2 = TowerOffset + DesiredX1_value
        X3 = x2 + HorizontalSpan_value
        Y3 = y2 - ForwardOffset_value
        X4 = X3
        Y4 = Y3 - DesiredX2_value

        ' Draw the part
        Vecad1.SetCurLayerByName("Part")
        Vecad1.SelectByLayer(-1)
        Vecad1.Purge(2)
        Vecad1.Update()
        Vecad1.ClearVertices()
        Vecad1.AddVertex(x1, y1, 0.0)
        Vecad1.AddVertex(x2, y2, 0.0)
        Vecad1.AddVertex(X3, Y3, 0.0)
        Vecad1.AddVertex(X4, Y4, 0.0)
        Vecad1.AddPolygon(9, -1)
        Vecad1.ClearVertices()

        ' Compute the scale offset values
        FrontAngle = Tan(ForwardOffset_value / HorizontalSpan_value)
        BackAngle = Tan(BackOffset_value / HorizontalSpan_value)
        ' Atan(Tan(r)) returns r while r stays within plus or minus pi/2. Each term therefore
        ' reduces to offset divided by span, times a distance: the offset's slope across the part
        ' carried out to each tower. Example: offsets 1 and 1, span 10, X1Distance 5, Distance 20.
        ' That gives FrontAddX = BackAddX = 0.5 and FrontSubX = BackSubX = 0.5, from 20 - 10 - 5 =
        ' 5.
        BackAddX = Atan(BackAngle) * X1Distance_value
        FrontAddX = Atan(FrontAngle) * X1Distance_value
        BackSubX = Atan(BackAngle) * (Distance_value - HorizontalSpan_value - X1Distance_value)
        FrontSubX = Atan(FrontAngle) * (Distance_value - HorizontalSpan_value - X1Distance_value)
        ' With X1 6 and X2 4 this gives 7 and 3, so the scales are 7/6 and 3/4.
        CalculatedX1_value = DesiredX1_value + FrontAddX + BackAddX
        CalculatedX2_value = DesiredX2_value - FrontSubX - BackSubX
        X1Scale_value = CalculatedX1_value / DesiredX1_value
        X2Scale_value = CalculatedX2_value / DesiredX2_value
        ' The format has no leading integer digit, so 0.75 shows as ".75" and 1.1666 shows as
        ' "1.167". Transfer copies these strings.
        X1Scale.Text = X1Scale_value.ToString("######.0##")
        X2Scale.Text = X2Scale_value.ToString("######.0##")
        CalculatedX1.Text = CalculatedX1_value.ToString("######.0##")
        CalculatedX2.Text = CalculatedX2_value.ToString("######.0##")

        ' Draw the TaperInfo lines in the TaperInfo layer
        Vecad1.SetCurLayerByName("TaperInfo")
        Vecad1.Purge(2)
        Vecad1.Update()
        Vecad1.AddLine(0.0, TowerOffset - BackAddX, 0.0, Distance_value, TowerOffset + BackOffset_value + BackSubX, 0.0)
        ' CalculatedX2.Text, the rounded string, is converted to a number here, so this end point
        ' uses the three-place value.
        Vecad1.AddLine(0.0, TowerOffset + DesiredX1_value + FrontAddX, 0.0, Distance_value, TowerOffset + BackOffset_value + BackSubX + CalculatedX2.Text, 0.0)

        ' Draw the dimensions and values associated with the part
        Vecad1.SetCurLayerByName("Dimensions")
        Vecad1.Purge(2)
        Vecad1.Update()

        ' Label the dimensional lines.  In the Taper Calculator screen, X1Axis
        ' is a part of the Xaxis surface and X2 axis is a part of the Distance
        ' surface.  The value of the X1Axis to Xaxis surface is the part thickness;
        ' use the value for y axis. The X2Axis to Distance surface is the X2Axis size
        ' and the value of the Distance surface.
        TextXValue = Distance.Text + 3
        TextYvalue = Xaxis.Text
        Vecad1.AddText(CalculatedX1_value, 1.0, TowerOffset + (CalculatedX1_value / 2), 0.0)
        Vecad1.AddText(CalculatedX2_value, Distance_value - 8, TowerOffset + BackSubX + (CalculatedX2_value / 2), 0.0)

        ' Let the user know what units of measure are being used
        If Units_Value = "G20" Then
            TaperInfo.Text = "Taper Cut Information in Inches"
        Else
            TaperInfo.Text = "Taper Cut Information in Millimeters"
        End If
        TaperInfo.Visible = True
        Vecad1.Update()
        Vecad1.Execute(102)
        Vecad1.LayerPutLock(hEnt_Part, -1)
        Vecad1.LayerPutLock(hEnt_TaperInfo, -1)
        Vecad1.LayerPutLock(hEnt_Dimensions, -1)
        Vecad1.SetCurLayerByName("0")
        Exit Sub
ErrHandler:
        MessageBox.Show("Error encountered, Error Number " & CStr(Err.Number) & ", " & Err.Description & Chr(13).ToString & "Tapered Calculator, Add X1toX2", Application.ProductName)
    End Sub

    Private Sub TaperedX2toX1()
        ' Desired X1 will be less than the desired X2 value.
        ' Work through the x1/y1, x2/y2 points used to draw the taper cut
        ' lines on the screen.
        On Error GoTo ErrHandler

        TowerOffset = 0.25 * XAxis_value
        ' This mirrors TaperedX1toX2. The taller X2 edge is drawn first, at the far end of the
        ' span, and the polygon walks back to the X1 edge.
        x1 = X1Distance_value + HorizontalSpan_value
        y1 = TowerOffset
        x2 = x1
        y2 = TowerOffset + DesiredX2_value
        X3 = x2 - HorizontalSpan_value
        Y3 = y2 - ForwardOffset_value
        X4 = X3
        Y4 = Y3 - DesiredX1_value

        ' Draw the part
        Vecad1.SetCurLayerByName("Part")
        Vecad1.SelectByLayer(-1)
        Vecad1.Purge(2)
        Vecad1.Update()
        Vecad1.ClearVertices()
        Vecad1.AddVertex(x1, y1, 0.0)
        Vecad1.AddVertex(x2, y2, 0.0)
        Vecad1.AddVertex(X3, Y3, 0.0)
        Vecad1.AddVertex(X4, Y4, 0.0)
        Vecad1.AddPolygon(9, -1)
        Vecad1.ClearVertices()

        ' Compute the scale offset values
        FrontAngle = Tan(ForwardOffset_value / HorizontalSpan_value)
        BackAngle = Tan(BackOffset_value / HorizontalSpan_value)
        BackAddX = Atan(BackAngle) * X1Distance_value
        FrontAddX = Atan(FrontAngle) * X1Distance_value
        BackSubX = Atan(BackAngle) * (Distance_value - HorizontalSpan_value - X1Distance_value)
        FrontSubX = Atan(FrontAngle) * (Distance_value - HorizontalSpan_value - X1Distance_value)
        ' Here X1 shrinks and X2 grows. Example: X1 4 and X2 6, with the same offsets, span and
        ' distances, give 3 and 7, so the scales are 0.75 and about 1.167.
        CalculatedX1_value = DesiredX1_value - FrontAddX - BackAddX
        CalculatedX2_value = DesiredX2_value + FrontSubX + BackSubX
        X1Scale_value = CalculatedX1_value / DesiredX1_value
        X2Scale_value = CalculatedX2_value / DesiredX2_value
        X1Scale.Text = X1Scale_value.ToString("######.0##")
        X2Scale.Text = X2Scale_value.ToString("######.0##")
        CalculatedX1.Text = CalculatedX1_value.ToString("######.0##")
        CalculatedX2.Text = CalculatedX2_value.ToString("######.0##")

        ' Draw the TaperInfo lines in the TaperInfo layer
        Vecad1.SetCurLayerByName("TaperInfo")
        Vecad1.Purge(2)
        Vecad1.Update()
        Vecad1.AddLine(0.0, TowerOffset + BackOffset_value + BackAddX, 0.0, Distance_value, TowerOffset - BackSubX, 0.0)
        Vecad1.AddLine(0.0, TowerOffset + BackOffset_value + BackAddX + CalculatedX1_value, 0.0, Distance_value, TowerOffset - BackSubX + CalculatedX2.Text, 0.0)

        ' Draw the dimensions and values associated with the part
        Vecad1.SetCurLayerByName("Dimensions")
        Vecad1.Purge(2)
        Vecad1.Update()

        ' Label the dimensional lines.  In the Taper Calculator screen, X1Axis
        ' is a part of the Xaxis surface and X2 axis is a part of the Distance
        ' surface.  The value of the X1Axis to Xaxis surface is the part thickness;
        ' use the value for y axis. The X2Axis to Distance surface is the X2Axis size
        ' and the value of the Distance surface.
        TextXValue = Distance.Text + 3
        TextYvalue = Xaxis.Text
        Vecad1.AddText(CalculatedX1_value, 1.0, TowerOffset + (CalculatedX1_value / 2), 0.0)
        Vecad1.AddText(CalculatedX2_value, Distance_value - 8, TowerOffset - BackSubX + (CalculatedX2_value / 2), 0.0)
        
        ' Let the user know what units of measure are being used
        If Units_Value = "G20" Then
            TaperInfo.Text = "Taper Cut Information in Inches"
        Else
            TaperInfo.Text = "Taper Cut Information in Millimeters"
        End If
        TaperInfo.Visible = True
        Vecad1.Update()
        Vecad1.Execute(102)
        Vecad1.LayerPutLock(hEnt_Part, -1)
        Vecad1.LayerPutLock(hEnt_TaperInfo, -1)
        Vecad1.LayerPutLock(hEnt_Dimensions, -1)
        Vecad1.SetCurLayerByName("0")
        Exit Sub
ErrHandler:
        MessageBox.Show("Error encountered, Error Number " & CStr(Err.Number) & ", " & Err.Description & Chr(13).ToString & "Tapered Calculator, Add X2toX1", Application.ProductName)
    End Sub
	
	Private Sub Transfer_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Transfer.Click
		' Transfer  computed values to other forms (i.e. buildusingdxf)
		On Error GoTo ErrHandler
		If BuildDXF Then
			' Blank desired sizes make CDbl fail and go to ErrHandler. The forward offset goes to
			' the axis offset of the smaller side, and the larger side gets 0.
			If CDbl(DesiredX1.Text) >= CDbl(DesiredX2.Text) Then
				BuildUsingDXF.X1Y1Scale.Text = X1Scale.Text
				BuildUsingDXF.X2Y2Scale.Text = X2Scale.Text
				BuildUsingDXF.X1Offset.Text = "0"
				BuildUsingDXF.X2Offset.Text = ForwardOffset.Text
			Else
				BuildUsingDXF.X1Y1Scale.Text = X1Scale.Text
				BuildUsingDXF.X2Y2Scale.Text = X2Scale.Text
				BuildUsingDXF.X1Offset.Text = ForwardOffset.Text
				BuildUsingDXF.X2Offset.Text = "0"
			End If
		End If
		MessageBox.Show("Tapered cut scale values transfered and ready for G-code generation " + Chr(13).ToString + "Click Done to close Taper Cut Calculator, Taper Cut Values Transferred", Application.ProductName)
		Exit Sub
ErrHandler: 
        MessageBox.Show("Error encountered, Error Number " & CStr(Err.Number) & ", " & Err.Description & Chr(13).ToString & "Tapered Calculator, Transfer", Application.ProductName)
	End Sub
	
	Private Sub TaperCalculator_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Closed
	End Sub
	
	Private Sub Vecad1_MouseUpEvent(ByVal sender As Object, ByVal e As AxVECAD_OCXLib._DVecadEvents_MouseUpEvent) Handles Vecad1.MouseUpEvent
		If e.button = 2 Then
			mnuTaper.Show(Me, e.xwin, e.ywin)
		End If
	End Sub
    ''' <summary>
    ''' A height of 45 leaves the caption and the two buttons visible, since the buttons sit at top
    ''' 16 with height 24.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Collapse the Taper Info display
        TaperInfo.Height = 45
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Expand Taper Info display
        TaperInfo.Height = 450
    End Sub

    Private Sub TaperInfo_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TaperInfo.MouseDown
        ' Stores the grab point inside the box. MouseMove then shifts the box by the cursor's
        ' movement, so that point stays under the cursor.
        Xoffset = e.X
        Yoffset = e.Y
    End Sub

    Private Sub TaperInfo_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TaperInfo.MouseMove
        If e.Button = MouseButtons.Left Then
            TaperInfo.Left = TaperInfo.Left + e.X - Xoffset
            TaperInfo.Top = TaperInfo.Top + e.Y - Yoffset
        End If
    End Sub

    Private Sub MeasureDistanceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MeasureDistanceToolStripMenuItem.Click
        ' Measure distance between 2 screen points
        Vecad1.Execute(952)
    End Sub

End Class
