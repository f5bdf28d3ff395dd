''' <summary>
''' Shows a DXF drawing, or a DAT coordinate file drawn as lines, for checking a cutting path.
''' frmMain's Test Cut Path menu sets OpenDXFFile or BuildDAT before showing this form, and saves
''' and closes the drawing through Vecad1 and CloseCurrentDXF.
''' </summary>
Public Class dxfForm

    ' The DXF file the drawing is saved back to. A DAT drawing is saved beside its DAT file.
    Dim DXFFileName As String = Nothing

    Public Sub New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        ' The window opens inside frmMain as an MDI child.
        Me.MdiParent = frmMain
    End Sub

    Private Sub dxfForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error GoTo vError
        Vecad1.LoadColors("white")
        Vecad1.SetParam(3, 0)
        Vecad1.SetParam(1, -1)
        Vecad1.SetParam(11, 0)
        Vecad1.SetParam(43, 0)
        Vecad1.Purge(0)
        Vecad1.SetMsgTitle("Check Cutting Path")
        Vecad1.MenuClear(3)
        Vecad1.MenuClear(2)
        Exit Sub
vError:
        MessageBox.Show("Error encountered, Error Number " & Err.Number & ", " & Err.Description & Chr(13) & "Test DXF, Load", Application.ProductName)
    End Sub

    ''' <summary>
    ''' frmMain sets OpenDXFFile or BuildDAT and then calls Show, also when this form is open
    ''' already; each is cleared once it is dealt with, so a file is opened only once.
    ''' </summary>
    Public Shadows Sub Show()
        MyBase.Show()
        On Error GoTo vError
        If BuildDAT Then
            BuildDAT = False
            OpenDATFile()
        ElseIf Len(OpenDXFFile) > 0 Then
            MouseBusy()
            DXFFileName = OpenDXFFile
            OpenDXFFile = Nothing
            Vecad1.Purge(0)
            Vecad1.FileOpen(DXFFileName)
            Vecad1.Execute(102) 'acZoomExtents
            Vecad1.Update()
            Me.Text = "Check Cutting Path - " & DXFFileName
            MouseNormal()
        End If
        Exit Sub
vError:
        FileClose()
        MouseNormal()
        MessageBox.Show("Error encountered, Error Number " & Err.Number & ", " & Err.Description & Chr(13) & "Test DXF, Open", Application.ProductName)
    End Sub

    ''' <summary>
    ''' Reads the x y pairs of a DAT coordinate file into x_dat and y_dat, from index 1, and draws
    ''' each point joined to the next. Lines that do not start with two numbers, such as the name
    ''' line, are skipped.
    ''' </summary>
    Private Sub OpenDATFile()
        Dim DATFile As String = ""
        Dim Line As String = ""
        Dim Fields() As String
        Dim X, Y As Double
        Dim Count As Integer = 0

        With Me.OpenFileDialog1
            .FileName = ""
            .DefaultExt = "dat"
            .Title = "Open DAT File"
            .Filter = "DAT File (*.DAT)|*.dat|All (*.*)|*.*"
            .FilterIndex = 1
            .ShowDialog()
            If Len(.FileName) = 0 Then Exit Sub
            DATFile = .FileName
        End With

        MouseBusy()
        ReDim x_dat(0)
        ReDim y_dat(0)
        FileOpen(1, DATFile, OpenMode.Input)
        Do While Not EOF(1)
            Line = LineInput(1)
            Fields = Line.Split(New Char() {" "c, Chr(9), ","c}, StringSplitOptions.RemoveEmptyEntries)
            If Fields.Length >= 2 AndAlso _
                Double.TryParse(Fields(0), Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture, X) AndAlso _
                Double.TryParse(Fields(1), Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture, Y) Then
                Count = Count + 1
                ReDim Preserve x_dat(Count)
                ReDim Preserve y_dat(Count)
                x_dat(Count) = X
                y_dat(Count) = Y
            End If
        Loop
        FileClose(1)

        Vecad1.Purge(0)
        For i As Integer = 2 To Count
            Vecad1.AddLine(x_dat(i - 1), y_dat(i - 1), 0, x_dat(i), y_dat(i), 0)
        Next
        Vecad1.Execute(102) 'acZoomExtents
        Vecad1.Update()
        DXFFileName = IO.Path.ChangeExtension(DATFile, "dxf")
        Me.Text = "Check Cutting Path - " & DATFile
        MouseNormal()
    End Sub

    ''' <summary>
    ''' Saves the drawing back to the DXF file it came from.
    ''' </summary>
    Public Sub CloseCurrentDXF()
        If Len(DXFFileName) > 0 Then Vecad1.FileSaveAs(DXFFileName)
    End Sub
End Class
