' Holds the program's shared state as public module fields: version text, axis and speed settings,
' stepper bit values, file names, command buffers and the point arrays for DAT and DXF data. It
' also offers a few helpers that any form can call. CalculateDistance gives the straight-line
' distance between two points. MouseBusy and MouseNormal switch the cursor. CodePageEvent and
' FontReplaceEvent answer CadApi requests by setting a return value through CadApi.
Imports VECAD_OCXLib
Imports System.IO.Ports

Module Module1



    'Determine version
    Public CurrentVersion As String = "Version " & My.Application.Info.Version.Major & "." & _
                My.Application.Info.Version.Minor & "." & _
                My.Application.Info.Version.Build & "." & _
                My.Application.Info.Version.Revision
    Public X1_Axis As String = ""
    Public Y1_Axis As String = ""
    Public X2_Axis As String = ""
    Public Y2_Axis As String = ""
    Public Start_Speed As String = ""
    Public sSave As String = ""
    Public Units_Value As String = ""
    Public Kerf_Value As String = ""
    ''' <summary>
    ''' Declared without bounds, so this stays Nothing until it is ReDim'd; indexing it before then
    ''' throws.
    ''' </summary>
    Public DelayValue() As Long
    Public DelayCount As Long
    Public DelayTime As Long
    Public DelayNumber As Long
    Public DelayPauseValue As Double

    Public X1StepBit As Long
    Public X2StepBit As Long
    Public Y1StepBit As Long
    Public Y2StepBit As Long

    Public X1DirBit As Long
    Public X2DirBit As Long
    Public Y1DirBit As Long
    Public Y2DirBit As Long

    Public StepsPerInch As Long
    Public hold_port_address As Integer

    Public LeadInAmount As Double
    Public AccelRate As Long

    Public BLStepsX As Long
    Public BLStepsY As Long

    Public Filename2 As String = Nothing
    Public Filename1 As String = Nothing

    Public X1Y1Size_value As Double
    Public X2Y2Size_value As Double

    Public X1Y1Scale_value As Double
    Public X2Y2Scale_value As Double

    Public X1Offset_value As Double
    Public X2Offset_value As Double

    ''' <summary>
    ''' Unsized like DelayValue, so it must be ReDim'd before use.
    ''' </summary>
    Public Command() As String
    ''' <summary>
    ''' Fixed size with eleven slots, indexes 0 to 10, so no ReDim is needed before filling it.
    ''' </summary>
    Public InitializeCommand(10) As String
    Public CommandCount As Long
    Public InitializeCount As Long

    Public BuildType As String = Nothing
    Public BuildDAT As Boolean = False
    Public BuildDXF As Boolean = False

    Public ShowSplashForm As Boolean = True

    Public Connect_flag As Boolean

    Public BaudRate As String


    Public Update_flag As Boolean
    Public HotWire_flag As Boolean

    Public Gcode_Loaded_flag As Boolean = False

    Public CurrentPosition() As String

    Public Hold_String As String = Nothing

    Public OpenFW1FileName As String = Nothing

    Public G_codefilename As String = Nothing

    Public TotalFileEntries As Long

    Public DummyString As String = Nothing
    Public OpenDXFFile As String = Nothing
    Public SaveDXFFile As String = Nothing

    ''' <summary>
    ''' These four point arrays start as Nothing and have no bounds until they are ReDim'd.
    ''' </summary>
    Public x_hold() As Double
    Public x_dat() As Double
    Public y_dat() As Double
    Public y_hold() As Double

    ' Filled by BuildUsingDXF's two loaders: layer handles, then the z values and end points
    ' of the lines, indexed from 1.
    Public DrawLayer() As Integer
    Public GCode1() As Double
    Public GCode2() As Double
    Public XEnd1() As Double
    Public YEnd1() As Double
    Public XEnd2() As Double
    Public YEnd2() As Double

    Sub DisplayOperatingSystemInformation()
        Dim WindowsInformation As GetWindowsInfo = New GetWindowsInfo()
        ' Shows all the GetWindowsInfo properties in one information dialog with a single OK
        ' button.
        MessageBox.Show("Computer Name = " & WindowsInformation.ComputerName & vbCrLf & _
            "Manufacturer = " & WindowsInformation.Manufacturer & vbCrLf & _
            "Model = " & WindowsInformation.Model & vbCrLf & _
            "OS Name = " & WindowsInformation.OsName & vbCrLf & _
            "Version = " & WindowsInformation.OSVersion & vbCrLf & _
            "System Type = " & WindowsInformation.SystemType & vbCrLf & _
            "Physical Memory = " & WindowsInformation.TotalPhysicalMemory & vbCrLf & _
            "Windows Folder = " & WindowsInformation.WindowsDirectory, "Operating System Information", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub


    ''' <summary>
    ''' Call this before long work and MouseNormal after it, so the wait cursor does not stay on.
    ''' </summary>
    Sub MouseBusy()
        Cursor.Current = Cursors.WaitCursor
    End Sub
    Sub MouseNormal()
        Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' Straight-line distance between (xhold, yhold) and (X, Y); for example (0,0) to (3,4) gives
    ''' deltas 3 and 4, and Sqrt(9+16) = 5.
    ''' </summary>
    Function CalculateDistance(ByVal xhold As Double, ByVal yhold As Double, ByVal X As Double, ByVal Y As Double) As Double
        Dim Xdelta, Ydelta As Double

        ' Each branch takes the larger value minus the smaller, so both deltas are never negative.
        If xhold > X Then
            Xdelta = xhold - X
        Else
            Xdelta = X - xhold
        End If

        If yhold > Y Then
            Ydelta = yhold - Y
        Else
            Ydelta = Y - yhold
        End If

        Return Math.Sqrt(((Xdelta * Xdelta) + (Ydelta * Ydelta)))
    End Function

    Sub CodePageEvent()
        ' Answers the CAD control's code page request with the integer 1 as the event result.
        CadApi.CadSetReturnInt(1)
    End Sub

    Sub FontReplaceEvent()


        Dim FontName As String = "Arial"

        ' Every font replacement request gets "Arial" as the font to use.
        CadApi.CadSetReturnStr(FontName)
    End Sub
End Module
