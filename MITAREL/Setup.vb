' Lets the user choose four axis letters, a start speed, a unit mode (G20 or G21) and a tool
' compensation mode (G40, G41 or G42), and keeps them in settings.txt in the application folder.
' On Load the seven values are read back in a fixed order, put into the controls and copied to the
' shared variables X1_Axis, Y1_Axis, X2_Axis, Y2_Axis, Start_Speed, Units_Value and Kerf_Value.
' The radio-button handlers change Units_Value and Kerf_Value at once, but the axis letters and
' speed are only copied out when the form closes. Closing, by the button or the window, writes the
' same seven values in the same order and hides the form.
Option Strict Off
Option Explicit On

Friend Class Setup
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' These seven fields hold one settings record; CloseForm_Click writes them and Setup_Load
    ''' reads them in this same order, so the two field orders must stay in step.
    ''' </summary>
    Dim A_x1 As String = ""
    Dim A_y1 As String = ""
    Dim A_x2 As String = ""
    Dim A_y2 As String = ""
    Dim A_speed As String = ""
    Dim A_units As String = ""
    Dim A_kerf As String = ""

    Public Sub New()
        MyBase.New()
        ' The first instance made through DefInstance, or the first one made when this form is the
        ' entry point's type, becomes the shared default instance.
        If m_vb6FormDefInstance Is Nothing Then
            If m_InitializingDefInstance Then
                m_vb6FormDefInstance = Me
            Else
                Try
                    'For the start-up form, the first instance created is the default instance.
                    If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
                        m_vb6FormDefInstance = Me
                    End If
                Catch
                End Try
            End If
        End If
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Every new instance becomes an MDI child of frmMain and shows frmMain.
        Me.MdiParent = frmMain
        frmMain.Show()
    End Sub

#Region "Upgrade Support "
    Private Shared m_vb6FormDefInstance As Setup
    Private Shared m_InitializingDefInstance As Boolean
    Public Shared Property DefInstance() As Setup
        Get
            ' A new form is built when none exists or the last one was disposed; the flag tells
            ' the constructor to register itself as the default.
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New Setup()
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As Setup)
            m_vb6FormDefInstance = Value
        End Set
    End Property
#End Region

    ''' <summary>
    ''' Disposing on Closed means the next DefInstance access builds a fresh form, which runs
    ''' Setup_Load again and rereads the file.
    ''' </summary>
    Private Sub ReleaseResources(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Closed
        Me.Dispose(True)
    End Sub

#Region "Window Code"
    Private Sub Setup_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' The incoming Cancel is saved and put back, so running the save routine never cancels or
        ' allows the close by itself.
        Dim Cancel As Integer = IIf(eventArgs.Cancel, 1, 0)

        CloseForm_Click(CloseForm, New System.EventArgs())

        eventArgs.Cancel = Not (Cancel = 0)
    End Sub

    Private Sub CloseForm_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CloseForm.Click

        ' Any failure shows a message and skips Hide, so from the button the form stays open.
        On Error GoTo ErrHandler

        A_x1 = X1_letter.Text
        A_y1 = Y1_letter.Text
        A_x2 = X2_letter.Text
        A_y2 = Y2_letter.Text
        A_speed = Initial_Speed.Text
        ' Units and kerf come from the shared variables set by the radio handlers, not from the
        ' controls.
        A_units = Units_Value
        A_kerf = Kerf_Value

        X1_Axis = A_x1
        Y1_Axis = A_y1
        X2_Axis = A_x2
        Y2_Axis = A_y2
        Start_Speed = A_speed

        If Units_Value = "G20" Then frmMain.ToolStripStatusLabel1.Text = "FoamWorks 4.0 - Inch Mode "
        If Units_Value = "G21" Then frmMain.ToolStripStatusLabel1.Text = "FoamWorks 4.0 - Millimeter Mode "

        ' Output mode truncates the file; file number 1 is the same one Setup_Load uses.
        FileOpen(1, My.Application.Info.DirectoryPath & "\settings.txt", OpenMode.Output)
        ' WriteLine writes one comma-separated line of quoted strings, e.g.
        ' "X","Y","A","B","6","G20","G40", which Input reads back one field per call.
        WriteLine(1, A_x1, A_y1, A_x2, A_y2, A_speed, A_units, A_kerf)
        FileClose(1)

        Me.Hide()
        Exit Sub

ErrHandler:
        MessageBox.Show("Error encountered, Error Number " & Err.Number & ", " & Err.Description & Chr(13).ToString & "Module Setup Close", Application.ProductName)

    End Sub

    Private Sub Inches_RB_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Inches_RB.CheckedChanged
        Label17.Text = "Units Selected - Inches (G20)"
        Units_Value = "G20"
        frmMain.ToolStripStatusLabel1.Text = "FoamWorks 4.0 - Inch Mode "
    End Sub

    Private Sub MM_RB_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MM_RB.CheckedChanged
        Label17.Text = "Units Selected - Millimeters (G21)"
        Units_Value = "G21"
        frmMain.ToolStripStatusLabel1.Text = "FoamWorks 4.0 - Millimeter Mode "
    End Sub

    Private Sub ResetDefault_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ResetDefault.Click
        X1_letter.Text = "X"
        Y1_letter.Text = "Y"
        X2_letter.Text = "A"
        Initial_Speed.Text = "6"
        ' The explicit Units_Value and Kerf_Value assignments cover the case where a button was
        ' already checked and its CheckedChanged handler does not fire.
        Inches_RB.Checked = True
        Kerf_G40.Checked = True
        Units_Value = "G20"
        Kerf_Value = "G40"
    End Sub

    Private Sub Kerf_G40_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Kerf_G40.CheckedChanged
        Label1.Text = "G40 - Tool Compensation OFF Selected"
        Kerf_Value = "G40"
    End Sub

    Private Sub Kerf_G41_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Kerf_G41.CheckedChanged
        Label1.Text = "G41 - Tool Compensation Left of Contour Selected"
        Kerf_Value = "G41"
    End Sub

    Private Sub Kerf_G42_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Kerf_G42.CheckedChanged
        Label1.Text = "G42 - Tool Compensation Right of Contour Selected"
        Kerf_Value = "G42"
    End Sub

    ''' <summary>
    ''' Pairs the second axis letters: Z gives A, A gives B, U gives V; any other letter leaves
    ''' Y2_letter as it was.
    ''' </summary>
    Private Sub X2_letter_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles X2_letter.SelectedIndexChanged
        If X2_letter.Text = "Z" Then Y2_letter.Text = "A"
        If X2_letter.Text = "A" Then Y2_letter.Text = "B"
        If X2_letter.Text = "U" Then Y2_letter.Text = "V"
    End Sub

    Private Sub Setup_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        On Error GoTo ErrHandler

        ' A missing or short file raises an error; the handler then closes all open files, and
        ' neither the controls nor the shared variables get the file's values.
        FileOpen(1, My.Application.Info.DirectoryPath & "\settings.txt", OpenMode.Input)
        Input(1, A_x1)
        Input(1, A_y1)
        Input(1, A_x2)
        Input(1, A_y2)
        Input(1, A_speed)
        Input(1, A_units)
        Input(1, A_kerf)
        FileClose(1)

        X1_letter.Text = A_x1
        Y1_letter.Text = A_y1
        X2_letter.Text = A_x2
        Y2_letter.Text = A_y2
        Initial_Speed.Text = A_speed
        ' Kerf_Value takes the raw text even if it is not G40, G41 or G42, while Units_Value
        ' changes only for G20 or G21.
        Kerf_Value = A_kerf
        ' Setting Checked can fire the radio handler, which also updates the label and the status
        ' text.
        If A_units = "G20" Then
            Inches_RB.Checked = True
            Units_Value = "G20"
        End If
        If A_units = "G21" Then
            MM_RB.Checked = True
            Units_Value = "G21"
        End If
        If A_kerf = "G40" Then
            Kerf_G40.Checked = True
            Kerf_Value = "G40"
        ElseIf A_kerf = "G41" Then
            Kerf_G41.Checked = True
            Kerf_Value = "G41"
        ElseIf A_kerf = "G42" Then
            Kerf_G42.Checked = True
            Kerf_Value = "G42"
        End If

        X1_Axis = A_x1
        Y1_Axis = A_y1
        X2_Axis = A_x2
        Y2_Axis = A_y2
        Start_Speed = A_speed

        If Units_Value = "G20" Then frmMain.ToolStripStatusLabel1.Text = "FoamWorks 4.0 - Inch Mode "
        If Units_Value = "G21" Then frmMain.ToolStripStatusLabel1.Text = "FoamWorks 4.0 - Millimeter Mode "
        Exit Sub

ErrHandler:
        MessageBox.Show("Error encountered, Error Number " & Err.Number & ", " & Err.Description & Chr(13).ToString & "Module Setup, Load Data", Application.ProductName)
        FileClose()

    End Sub
#End Region

End Class
