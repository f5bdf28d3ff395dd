' Runs a 30-day trial and registration gate in front of frmMain. On first activation it reads the
' C: volume serial through WMI, parses it as hex into a positive number and compares its first
' five digits with value1 under HKCU\Cad. A match enables frmMain's menu and shows it. Otherwise
' it keeps the menu disabled, stamps the first-run day in value2 and shows the days left. Button1
' then accepts a number matching ShiftValues of the displayed serial and stores the five digits
' that later activations compare against.
Imports MITAREL.Module1
Imports MITAREL.Module2
Public Class Register
    ''' <summary>
    ''' Day numbers since DateTime's epoch; one day is 864,000,000,000 ticks.
    ''' </summary>
    Private Date_count As Int64
    Private Bios_number As Int64
    Private ToDays_date_count As Int64
    Private Serial As Int64
    Private Test_reg_number As String = ""
    Private Input_reg_number As String = ""
    ''' <summary>
    ''' Set on the first activation; any later activation only hides this form.
    ''' </summary>
    Public Form_Active As Boolean = False

    ''' <summary>
    ''' Returns the drive's VolumeSerialNumber property as a hex string; after an error it shows a
    ''' message and returns Nothing.
    ''' </summary>
    Friend Function GetVolumeSerial(Optional ByVal strDriveLetter As String = "C") As String
        On Error GoTo subError
        Dim oMS As Management.ManagementObject
        oMS = New Management.ManagementObject( _
            String.Format("win32_logicaldisk.deviceid=""{0}:""", strDriveLetter))
        oMS.Get()
        Return oMS.Item("VolumeSerialNumber").ToString()
subExit:
        On Error GoTo 0
        Exit Function

subError:
        MsgBox("Error encountered, Error Number " & Err.Number & ", " & Err.Description & vbCr & _
                "Registration, Volumne Serial")
        Resume subExit
    End Function

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        On Error GoTo subError
        Input_reg_number = TextBox3.Text
        If Input_reg_number = "" Then
            MsgBox("Registration number not entered. ")
            Exit Sub
        End If
        ' ISN holds the decimal serial set during activation, so the expected number depends only
        ' on this machine's volume serial.
        Test_reg_number = ShiftValues(ISN.Text)
        If TextBox3.Text = Test_reg_number Then
            MsgBox("Registration successful, Click OK to continue. ")
            Dim A As String = ""

            ' Bios_number becomes a decimal string before Left, e.g. 439041101 gives "43904"; the
            ' activation check compares value1 against the same five characters.
            A = Strings.Left(Bios_number, 5)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Cad", "value1", A, _
                                          Microsoft.Win32.RegistryValueKind.String)
            frmMain.Show()
            frmMain.MenuStrip1.Enabled = True
            Me.Hide()
        Else
            MsgBox("Registration NOT successful, Click OK to continue. ")
            TextBox3.Text = ""
        End If
subExit:
        On Error GoTo 0
        Exit Sub
subError:
        MsgBox("Error encountered, Error Number " & Err.Number & ", " & Err.Description & vbCr & _
                "Registration, Register")
        Resume subExit
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        On Error GoTo subError

        System.Diagnostics.Process.Start("http://www.cadvendor.example")
subExit:
        On Error GoTo 0
        Exit Sub

subError:
        MsgBox("Error encountered, Error Number " & Err.Number & ", " & Err.Description & vbCr & _
                "Registration, Support")
        Resume subExit
    End Sub

    ''' <summary>
    ''' Continue with the trial; this is disabled once the trial has expired or the clock looks
    ''' back-dated.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        On Error GoTo subError
        frmMain.Show()
        Me.Hide()
        frmMain.MenuStrip1.Enabled = True
subExit:
        On Error GoTo 0
        Exit Sub

subError:
        MsgBox("Error encountered, Error Number " & Err.Number & ", " & Err.Description & vbCr & _
                "Registration, Continue")
        Resume subExit
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        frmMain.Close()
        Me.Close()
    End Sub



    Private Sub Label8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label8.Click
        DisplayOperatingSystemInformation()
    End Sub

    Private Sub Register_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        On Error GoTo subError
        If Me.Form_Active = True Then
            Me.Hide()
            Exit Sub
        End If
        Me.Form_Active = True
        TextBox3.Focus()
        Dim Day_cntr As Int64
        Dim V_Serial As String = ""
        Dim V_Serial2 As String = ""
        Dim BIN As String = ""
        V_Serial = GetVolumeSerial("C")
        ' VB's string conversion reads the "&H" prefix as hex, e.g. "1A2B3C4D" becomes 439041101.
        Bios_number = "&H" & V_Serial
        ' The Double quotient is rounded, not truncated, when stored, so after midday this can
        ' already be the next day's number.
        Date_count = My.Computer.Clock.LocalTime.Ticks / 864000000000
        ToDays_date_count = My.Computer.Clock.LocalTime.Ticks / 864000000000
        ' Keeps the number non-negative so its leading digits carry no minus sign.
        If Bios_number < 0 Then Bios_number *= -1
        V_Serial2 = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Cad", _
                                       "value1", Nothing)
        BIN = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Cad", _
                                    "value2", Nothing)
        ' A missing value1 reads as Nothing, which never equals five digits, so unregistered
        ' machines take the trial path.
        If V_Serial2 = Strings.Left(Bios_number, 5) Then
            frmMain.MenuStrip1.Enabled = True

        Else
            frmMain.MenuStrip1.Enabled = False

            ' Nothing and an empty string compare equal here, so both count as a first run and get
            ' today's stamp.
            If BIN = Nothing Then
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Cad", "value2", CStr(Date_count), _
                                              Microsoft.Win32.RegistryValueKind.String)
            Else
                Date_count = Val(BIN)
            End If

            ' E.g. stamp 100 and today 112 gives 18 days left; negatives are clamped to zero.
            Day_cntr = 30 - (ToDays_date_count - Date_count)
            If Day_cntr < 0 Then Day_cntr = 0
            Days.Text = Day_cntr
            ISN.Text = Bios_number
            ' Expiry starts on day 31; on day 30 the counter shows 0 but Continue stays enabled.
            If (ToDays_date_count > Date_count + 30) Then
                Button2.Enabled = False
                MsgBox("Your 30 day trial has expired.  To continue using FoamWorks, please complete the registration process. ")
                Me.Show()
            ElseIf (ToDays_date_count < Date_count) Then
                Button2.Enabled = False
                MsgBox("It apprears your computer date has been back dated. ", MsgBoxStyle.OkOnly, "Registration")
                Me.Show()
            Else
                Me.Show()
            End If
            Exit Sub
        End If
        frmMain.Show()
        frmMain.BringToFront()
        Exit Sub
subError:
        MsgBox("Error encountered, Error Number " & Err.Number & ", " & Err.Description & vbCr & _
                "Registration, Activate")
        On Error GoTo 0
    End Sub

    Private Sub Register_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error GoTo subError
        ' Creates the Cad key under the current user when value2 cannot be read.
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Cad", _
                                    "value2", Nothing) Is Nothing Then
            My.Computer.Registry.CurrentUser.CreateSubKey("Cad")
        End If
subExit:
        On Error GoTo 0
        Exit Sub

subError:
        MsgBox("Error encountered, Error Number " & Err.Number & ", " & Err.Description & vbCr & _
                "Registration, Load")
        Resume subExit
    End Sub
End Class
