' Lets the user mark segments of a cutting profile as delay points. On activation the form copies
' the line segments of the left (X1/Y1) profile, or on request the right (X2/Y2) one, from
' BuildUsingDXF's viewers into its own viewer Vecad1, then restores highlights from List1. The
' user double-clicks segments to select them, and SaveDelay records each selected one as "Cut Step
' n", where n is its 1-based position in the viewer's entity walk (GetFirstEntity, then
' GetNextEntity). DrawSelected, SaveDelay and the clear handlers all rely on that same order.
' CloseForm asks whether to keep the list, writes it to the shared DelayCount and DelayValue, and
' hides the form.
Option Strict Off
Option Explicit On

Partial Public Class DXFDelayForm
	Inherits System.Windows.Forms.Form
	
	
	Dim ScrollValue1 As Double
	
	'UPGRADE_WARNING: Array has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="0EED7F70-E5A3-479A-8B79-BDAE97FF8237"'
	Dim XDraw() As Double
	'UPGRADE_WARNING: Array has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="0EED7F70-E5A3-479A-8B79-BDAE97FF8237"'
	Dim YDraw() As Double
	
	Dim X As Double
	Dim Y As Double
	
	Dim x0 As Double
	Dim y0 As Double
	Dim x1 As Double
	Dim y1 As Double
	
	Dim SelectedEntityNumber As Long
	
	Dim DelayLayer As String = ""
	
	''' <summary>
	''' FirstLayer holds the layer handle from GetFirstLayer; SaveDelay and DrawSelected count the
	''' entities on it.
	''' </summary>
	Dim FirstLayer, SecondLayer As Long
	
	''' <summary>
	''' Number of segments on that layer, which is also the highest cut step that can match a
	''' segment; DrawSelected resets it to 0 first.
	''' </summary>
	Dim Count_firstlayer As Long
	
	''' <summary>
	''' Number of entities selected in the viewer when SaveDelay runs.
	''' </summary>
	Dim Count_selected As Long
	
	'UPGRADE_WARNING: Array has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="0EED7F70-E5A3-479A-8B79-BDAE97FF8237"'
	Dim hEnt_Selected() As Long
	'UPGRADE_WARNING: Array has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="0EED7F70-E5A3-479A-8B79-BDAE97FF8237"'
	Dim hEnt_all() As Long
	
	
	Dim ListBoxCount As Long
	
	''' <summary>
	''' Handle of the segment last double-clicked; it is only used to select that segment.
	''' </summary>
	Dim hEnt_Picked As Long
	
	Dim Close_flag As Boolean = False
	
	' Set once the window is filled for this showing; CloseForm clears it as it hides the window.
	Dim Form_Active As Boolean = False
	
	
	
	''' <summary>
	''' Copies each line segment of BuildUsingDXF.Vecad1 onto layer "0" of this form's viewer in
	''' drawing order, so a segment's position matches its cut step number. It then runs command
	''' 102, which the zoom menu uses for zoom extents. On failure it shows a message, and FileClose
	''' with no arguments closes every file opened with FileOpen.
	''' </summary>
	Private Sub OpenLeftProfile()
		
		On Error GoTo DoError
		
		Frame2.Text = "X1/Y1 Cutting Profile"
		
		Me.Count_firstlayer = 0
		Vecad1.SetCurLayerByName("0")
		Vecad1.Purge(1)
		Vecad1.Update()
		
		' These locals shadow the fields of the same names, so the count read below never reaches
		' the field; the assignment to Me.Count_firstlayer above only zeroes the field.
		Dim FirstLayer, hEnt, hEnt_next, Count_firstlayer, i As Integer
		'UPGRADE_WARNING: Array has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="0EED7F70-E5A3-479A-8B79-BDAE97FF8237"'
		Dim X(), Y(), X11(), Y11() As Double
		
		'UPGRADE_WARNING: Array has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="0EED7F70-E5A3-479A-8B79-BDAE97FF8237"'
		Dim Z(), Z2() As Double
		
		FirstLayer = BuildUsingDXF.Vecad1.GetFirstLayer
		
		
		Count_firstlayer = BuildUsingDXF.Vecad1.LayerCountEntities(FirstLayer)
		
		' Arrays are 1-based: slot i holds segment i's start (X, Y, Z) and end (X11, Y11, Z2), and
		' slot 0 and the five extra slots stay unused. For example, 40 segments give 46-element
		' arrays that use slots 1 to 40.
		ReDim X((Count_firstlayer + 5))
		ReDim Y((Count_firstlayer + 5))
		ReDim Z((Count_firstlayer + 5))
		ReDim X11((Count_firstlayer + 5))
		ReDim Y11((Count_firstlayer + 5))
		ReDim Z2((Count_firstlayer + 5))
		
		
		' The first segment is read outside the loop because it comes from GetFirstEntity, while
		' each later one is the successor of the previous handle. With a count of 0 or 1 the loop
		' does not run.
		hEnt = BuildUsingDXF.Vecad1.GetFirstEntity
		BuildUsingDXF.Vecad1.LineGetPoint1(hEnt, X(1), Y(1), Z(1))
		BuildUsingDXF.Vecad1.LineGetPoint2(hEnt, X11(1), Y11(1), Z2(1))
		For i = 2 To Count_firstlayer
			hEnt_next = BuildUsingDXF.Vecad1.GetNextEntity(hEnt)
			BuildUsingDXF.Vecad1.LineGetPoint1(hEnt_next, X(i), Y(i), Z(i))
			BuildUsingDXF.Vecad1.LineGetPoint2(hEnt_next, X11(i), Y11(i), Z2(i))
			hEnt = hEnt_next
		Next 
		
		
		Vecad1.Purge(1)
		Vecad1.Update()
		' Lines are added in the order they were read, so the n-th entity here is the n-th segment
		' of the source profile.
		For i = 1 To Count_firstlayer
			Vecad1.AddLine(X(i), Y(i), Z(i), X11(i), Y11(i), Z2(i))
		Next 
		Vecad1.Update()
		
		Vecad1.Execute(102)
		Vecad1.Update()
		
		Exit Sub
		
DoError: 
		MessageBox.Show("Error encountered, Error Number " & Err.Number & ", " & Err.Description & vbCr & "DXF Delay Module, Open Left Profile", Application.ProductName)
		
		FileClose()
		
	End Sub
	
	''' <summary>
	''' Opens the tools menu 80 and 40 pixels past X and Y, relative to the button, then gives focus
	''' back to the viewer.
	''' </summary>
	Private Sub DelayTools_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles DelayTools.Click
		
		mnuDXFDelayTools.Show(DelayTools, CInt(X + 80), CInt(Y + 40))
		Vecad1.Focus()
		
	End Sub
	
	Private Sub Done_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Done.Click
		
		CloseForm()
		
	End Sub
	
	''' <summary>
	''' Runs on each activation but works only once per showing, and it always loads the left
	''' profile, whichever profile was open when the form was last hidden.
	''' </summary>
	Private Sub DXFDelayForm_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Activated
		On Error GoTo DoError
		
		' Later activations of the same showing keep the view and the picked segments.
		If Form_Active Then Exit Sub
		Form_Active = True
		
		Application.DoEvents()
		
		Me.Text = "Add Delay Points - " & BuildUsingDXF.X1Y1Filename.Text
		
		' The left profile is reloaded each time the window is shown. This drops any highlight, so
		' DrawSelected below restores it.
		Call OpenLeftProfile()
		
		Dim i As Integer
		' The list is rebuilt from the saved points only when it is empty. For example, DelayCount
		' 2 with DelayValue "3" and "7" gives "Cut Step 3" and "Cut Step 7".
		If List1.Items.Count = 0 And DelayCount > 0 Then
			
			For i = 1 To DelayCount
				List1.Items.Add("Cut Step " & DelayValue(i))
			Next 
			
		End If
		
		Call DrawSelected()
		
		MouseNormal()
		Me.Show()
		
		Exit Sub
DoError: 
		MessageBox.Show("Error encountered, Error Number " & Err.Number & ", " & Err.Description & vbCr & "DXF Delay Module, Activate", Application.ProductName)
		
	End Sub
	
	''' <summary>
	''' Sets up the viewer: creates "DelayLayer" and makes it the current layer, applies colors and
	''' parameters, calls MenuClear for menus 3 and 2, and shows the form, which leads on to
	''' Activated.
	''' </summary>
	Private Sub DXFDelayForm_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		
		On Error GoTo DoError
		
		Vecad1.Registration(1953251453)
		
		Vecad1.LoadColors("white")
		
		Vecad1.SetMsgTitle("FoamWorks")
		
		Vecad1.Purge(0)
		Vecad1.AddLayer("DelayLayer", 5, 0, -3)
		Vecad1.SetCurLayerByName("DelayLayer")
		Vecad1.LoadColors("white")
		
		
		Vecad1.SetParam(3, -1)
		Vecad1.SetParam(1, 0)
		Vecad1.SetParam(2, 5)
		
		Vecad1.SetParam(11, 0)
		Vecad1.SetParam(43, 0)
		
		Vecad1.MenuClear(3)
		Vecad1.MenuClear(2)
		
		
		Me.Show()
		
		Exit Sub
		
DoError: 
		
		MessageBox.Show("Error encountered, Error Number " & Err.Number & ", " & Err.Description & vbCr & "DXF Delay Module, Load Module", Application.ProductName)
		
	End Sub
	
	''' <summary>
	''' Shared by Done and the Closed event. On Yes it commits the list to DelayCount and
	''' DelayValue, and on No it sets DelayCount to 0. Either way it then clears the viewer and the
	''' list and hides the form with Form_Active cleared, so the next showing reloads the profile.
	''' </summary>
	Private Sub CloseForm()
		
		On Error GoTo DoError
		
		MouseBusy()
		
		' With an empty list there is no prompt, and DelayCount and DelayValue are not touched
		' here; the clear handlers already keep DelayCount equal to the list count.
		If List1.Items.Count = 0 Then
			frmMain.ToolStripStatusLabel2.Text = "Active Delay Points: 0"
			Form_Active = False
			Me.Hide()
			
			Exit Sub
		End If
		
		Dim i As Integer
		
		' Non-numeric text raises an error here and jumps to DoError, before the points are
		' stored. The form then stays open and the list and the saved points are kept.
		DelayPauseValue = CDbl(DelayDXFPauseValue.Text)
		
		Dim response As DialogResult = MessageBox.Show("Save Delay Points? ", "Save Delay Points", MessageBoxButtons.YesNo)
		
		' The array is resized before the answer is known, so the old values are dropped on No as
		' well; slot 0 is unused.
		ReDim DelayValue(List1.Items.Count)
		If response = Windows.Forms.DialogResult.Yes Then
			DelayCount = List1.Items.Count
			
			For i = 1 To List1.Items.Count
				' Mid from character 10 skips the nine characters of "Cut Step ", so "Cut Step 12"
				' is stored as "12".
				DelayValue(i) = Mid(List1.Items.Item(i - 1).ToString, 10)
			Next 
			
		Else
			DelayCount = 0
		End If
		
		' Selects by layer, erases the selection and purges, leaving the viewer for the next
		' Activated to refill.
		Vecad1.SelectByLayer(1)
		Vecad1.SelErase()
		
		Vecad1.Purge(0)
		Vecad1.Update()
		
		frmMain.ToolStripStatusLabel2.Text = "Active Delay Points: " & CStr(DelayCount)
		
		MouseNormal()
		Application.DoEvents()
		
		' The list is cleared so the next Activated rebuilds it from DelayValue, or leaves it
		' empty after No.
		List1.Items.Clear()
		
		Form_Active = False
		Me.Hide()
		
		Exit Sub
		
DoError: MessageBox.Show("Error encountered, Error Number " & Err.Number & ", " & Err.Description & vbCr & "DXF Delay Module, Close Module", Application.ProductName)
		MouseNormal()
		
	End Sub
	
	''' <summary>
	''' Same steps as OpenLeftProfile but reads BuildUsingDXF.Vecad2. Both copies are numbered the
	''' same way, so cut step n marks the n-th segment of whichever profile is shown.
	''' </summary>
	Private Sub OpenRightProfile()
		
		On Error GoTo DoError
		
		Frame2.Text = "X2/Y2 Cutting Profile"
		
		Me.Count_firstlayer = 0
		Vecad1.SetCurLayerByName("0")
		Vecad1.Purge(1)
		Vecad1.Update()
		
		Dim FirstLayer, hEnt, hEnt_next, Count_firstlayer, i As Integer
		'UPGRADE_WARNING: Array has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="0EED7F70-E5A3-479A-8B79-BDAE97FF8237"'
		Dim X(), Y(), X11(), Y11() As Double
		
		'UPGRADE_WARNING: Array has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="0EED7F70-E5A3-479A-8B79-BDAE97FF8237"'
		Dim Z(), Z2() As Double
		
		FirstLayer = BuildUsingDXF.Vecad2.GetFirstLayer
		
		
		Count_firstlayer = BuildUsingDXF.Vecad2.LayerCountEntities(FirstLayer)
		
		ReDim X((Count_firstlayer + 5))
		ReDim Y((Count_firstlayer + 5))
		ReDim Z((Count_firstlayer + 5))
		ReDim X11((Count_firstlayer + 5))
		ReDim Y11((Count_firstlayer + 5))
		ReDim Z2((Count_firstlayer + 5))
		
		hEnt = BuildUsingDXF.Vecad2.GetFirstEntity
		BuildUsingDXF.Vecad2.LineGetPoint1(hEnt, X(1), Y(1), Z(1))
		BuildUsingDXF.Vecad2.LineGetPoint2(hEnt, X11(1), Y11(1), Z2(1))
		For i = 2 To Count_firstlayer
			hEnt_next = BuildUsingDXF.Vecad2.GetNextEntity(hEnt)
			BuildUsingDXF.Vecad2.LineGetPoint1(hEnt_next, X(i), Y(i), Z(i))
			BuildUsingDXF.Vecad2.LineGetPoint2(hEnt_next, X11(i), Y11(i), Z2(i))
			hEnt = hEnt_next
		Next 
		
		
		Vecad1.Purge(1)
		Vecad1.Update()
		For i = 1 To Count_firstlayer
			Vecad1.AddLine(X(i), Y(i), Z(i), X11(i), Y11(i), Z2(i))
		Next 
		Vecad1.Update()
		
		Vecad1.Execute(102)
		Vecad1.Update()
		
		Exit Sub
		
DoError: 
		MessageBox.Show("Error encountered, Error Number " & Err.Number & ", " & Err.Description & vbCr & "DXF Delay Module, Open Right Profile", Application.ProductName)
		
		FileClose()
		
	End Sub
	
	''' <summary>
	''' Highlights each segment whose position matches a cut step in List1. It also refills hEnt_all
	''' with the handles in walk order, which the clear-selected handler uses later.
	''' </summary>
	Private Sub DrawSelected()
		
		On Error GoTo DoError
		
		
		Count_firstlayer = 0
		If List1.Items.Count = 0 Then Exit Sub
		
		
		'UPGRADE_WARNING: Array has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="0EED7F70-E5A3-479A-8B79-BDAE97FF8237"'
		Dim Selidx() As Double
		ReDim Selidx(List1.Items.Count + 2)
		
		Dim i, j, k As Long
		
		' Selidx is 1-based like the list numbers. For example, rows "Cut Step 3" and "Cut Step 7"
		' give Selidx(1)=3 and Selidx(2)=7, so only entities 3 and 7 are selected below. Val turns
		' text it cannot parse into 0, which matches no position.
		For i = 0 To List1.Items.Count - 1
			DelayNumber = Val(Mid(List1.Items.Item(i).ToString, 10))
			Selidx(i + 1) = DelayNumber
		Next 
		
		
		FirstLayer = Vecad1.GetFirstLayer
		
		
		Count_firstlayer = Vecad1.LayerCountEntities(CInt(FirstLayer))
		
		
		ReDim hEnt_all((Count_firstlayer + 5))
		
		
		
		' The walk follows the order in which the profile was added, so index i holds the i-th
		' segment.
		hEnt_all(1) = Vecad1.GetFirstEntity
		For i = 2 To Count_firstlayer
			hEnt_all(i) = Vecad1.GetNextEntity(CInt(hEnt_all(i - 1)))
		Next 
		
		
		' Each position is compared against every list entry; a step above the segment count
		' matches nothing and is ignored.
		For i = 1 To Count_firstlayer
			For j = 1 To List1.Items.Count
				If (i = Selidx(j)) Then
					Vecad1.SelectEntity(CInt(hEnt_all(i)), True)
				End If
			Next 
		Next 
		
		Vecad1.Update()
		
		
		Exit Sub
DoError: 
		MessageBox.Show("Error encountered, Error Number " & Err.Number & ", " & Err.Description & vbCr & "DXF Delay Module, Draw Selected", Application.ProductName)
		
	End Sub
	
	''' <summary>
	''' Keeps the form 70 and 50 pixels smaller than frmMain, placed at (24, 24), and lays out the
	''' frames and the viewer; On Error Resume Next skips any size a control rejects.
	''' </summary>
	Private Sub DXFDelayForm_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Resize
		
		On Error Resume Next
		
		Me.Width = frmMain.Width - 70
		Me.Height = frmMain.Height - 50
		Me.Top = 18 + 6
		Me.Left = 18 + 6
		
		Frame1.Height = Me.Height - 50
		Frame1.Width = 109
		
		Frame2.Height = Me.Height - 50
		' Leaves 257 pixels for Frame1 (109), Frame4 (100) and four 12-pixel gaps. For example, a
		' form 1000 wide gives Frame2 a width of 743 and Vecad1 a width of 719.
		Frame2.Width = Me.Width - 12 - 100 - 12 - 109 - 12 - 12
		
		Frame4.Height = Me.Height - 50
		Frame4.Width = 100
		
		Vecad1.Height = (Frame2.Height) - 24
		Vecad1.Width = Frame2.Width - 24
		Vecad1.Left = 12
		Vecad1.Top = 20
		
		List1.Height = Frame1.Height - 40
		
	End Sub
	
	Private Sub Manage_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Manage.Click
		
		mnuDXFDelayList.Show(Manage, CInt(X + 80), CInt(Y + 40))
		Vecad1.Focus()
		
	End Sub
	
	''' <summary>
	''' Loading the profile drops the highlights, so DrawSelected has to run after it.
	''' </summary>
	Private Sub OpenLeft_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OpenLeft.Click
		
		Call OpenLeftProfile()
		Call DrawSelected()
		
		Vecad1.Focus()
		
	End Sub
	
	Private Sub OpenRight_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OpenRight.Click
		
		Call OpenRightProfile()
		Call DrawSelected()
		
		Vecad1.Focus()
		
	End Sub
	
	''' <summary>
	''' Appends a "Cut Step n" row for each selected segment not already listed, with n as its
	''' 1-based walk position. New rows follow the existing ones in position order; nothing is
	''' sorted or removed.
	''' </summary>
	Private Sub SaveDelay_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SaveDelay.Click
		
		Count_firstlayer = 0
		Vecad1.SetCurLayerByName("0")
		
		FirstLayer = Vecad1.GetFirstLayer
		
		Count_firstlayer = Vecad1.LayerCountEntities(CInt(FirstLayer))
		
		Count_selected = Vecad1.SelCount
		
		' With nothing selected the user is told and the selection is cleared; the list stays
		' unchanged.
		If Count_selected = 0 Then
			MessageBox.Show("NO delay point selected, try again.", Application.ProductName)
			Vecad1.SelClear()
			Vecad1.Update()
			Exit Sub
		End If
		
		Dim i, j As Long
		ReDim hEnt_Selected(Count_selected + 5)
		ReDim hEnt_all(Count_firstlayer + 5)
		
		hEnt_all(1) = Vecad1.GetFirstEntity
		For i = 2 To Count_firstlayer
			hEnt_all(i) = Vecad1.GetNextEntity(CInt(hEnt_all(i - 1)))
		Next 
		
		For i = 1 To Count_firstlayer
			If Vecad1.EntityGetSelected(CInt(hEnt_all(i))) Then
				' Duplicate check: an already listed position jumps to SkipAdd. For example, with
				' "Cut Step 3" listed, selecting segments 3 and 5 adds only "Cut Step 5".
				For j = 0 To List1.Items.Count - 1
					If Val(Mid(List1.Items.Item(j).ToString, 10)) = i Then GoTo SkipAdd
				Next 
				List1.Items.Add("Cut Step " & i)
SkipAdd: 
			End If
		Next 
		
		Vecad1.Focus()
		
	End Sub
	
	''' <summary>
	''' Closing the window also runs CloseForm, so the save prompt appears there too.
	''' </summary>
	Private Sub DXFDelayForm_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Closed
		
		CloseForm()
		
	End Sub
	
	Private Sub Vecad1_MouseDblClk(ByVal sender As System.Object, ByVal e As AxVECAD_OCXLib._DVecadEvents_MouseDblClkEvent) Handles Vecad1.MouseDblClk
        On Error GoTo DoError

        ' A left-button (1) double-click selects the segment under the cursor; it is recorded only
        ' when SaveDelay runs.
        If e.button = 1 Then
            hEnt_Picked = Vecad1.GetEntityByCursor()
            Vecad1.SelectEntity(CInt(hEnt_Picked), True)
            Vecad1.Update()
            Vecad1.SetReturnInt(1)
        End If

        Exit Sub

DoError:
        MessageBox.Show("Error encountered On Error GoTo TheEnd, Error Number " & Err.Number & ", " & Err.Description & vbCr & "DXF Delay Module, Select Entity", Application.ProductName)

    End Sub
	
	Private Sub Vecad1_MouseUpEvent(ByVal sender As Object, ByVal e As AxVECAD_OCXLib._DVecadEvents_MouseUpEvent) Handles Vecad1.MouseUpEvent
		' A right-button (2) release opens the tools menu at the click's window coordinates.
		If e.button = 2 Then
			mnuDXFDelayTools.Show(Me, e.xwin, e.ywin)
		End If
	End Sub
	
	''' <summary>
	''' Each zoom item passes its command number straight to Vecad1.Execute.
	''' </summary>
	Private Sub ZoomsExtentsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZoomsExtentsToolStripMenuItem.Click
		Vecad1.Execute(102)
	End Sub
	
	Private Sub ZoomsPreviousToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZoomsPreviousToolStripMenuItem.Click
		Vecad1.Execute(105)
	End Sub
	
	Private Sub ZoomWindowToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZoomWindowToolStripMenuItem.Click
		Vecad1.Execute(106)
	End Sub
	
	Private Sub ZoomRealtimeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZoomRealtimeToolStripMenuItem.Click
		Vecad1.Execute(107)
	End Sub
	
	''' <summary>
	''' Empties the list and sets DelayCount to 0 at once, so a later CloseForm finds the empty list
	''' and hides without prompting; errors are skipped.
	''' </summary>
	Private Sub ClearAllDelayPointsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearAllDelayPointsToolStripMenuItem.Click
		On Error Resume Next
		List1.Items.Clear()
		' in case of delay location marks from top profile
		Vecad1.Execute(911)
		Vecad1.Update()
		DelayCount = List1.Items.Count
	End Sub
	
	Private Sub ClearSelectedDelayPointsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearSelectedDelayPointsToolStripMenuItem.Click
        On Error Resume Next
        ' With no row selected the index is -1 and nothing is cleared.
        Dim s As Long = List1.SelectedIndex
        If s < 0 Then Exit Sub
        ' The row's step number indexes hEnt_all, filled by the last DrawSelected or SaveDelay, to
        ' deselect its segment. The row is then removed and DelayCount follows the list count; On
        ' Error Resume Next skips any failure.
        DelayNumber = Val(Mid(List1.Items.Item(CInt(s)).ToString, 10))

        Vecad1.SelectEntity(CInt(hEnt_all(DelayNumber)), False)
		Vecad1.Update()
		List1.Items.RemoveAt(CInt(s))
		DelayCount = List1.Items.Count
	End Sub
	
	''' <summary>
	''' Runs the same viewer command as Clear All but leaves List1 and DelayCount alone.
	''' </summary>
	Private Sub ClearSelectedToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearSelectedToolStripMenuItem.Click
		Vecad1.Execute(911)
		Vecad1.Update()
	End Sub
End Class
