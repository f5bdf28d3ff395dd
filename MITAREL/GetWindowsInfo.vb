''' <summary>
''' Computer and operating system values read through WMI, as Register.GetVolumeSerial reads the
''' volume serial. On failure a message is shown and the values not yet read stay empty.
''' </summary>
Public Class GetWindowsInfo
    Public ReadOnly Property ComputerName As String = ""
    Public ReadOnly Property Manufacturer As String = ""
    Public ReadOnly Property Model As String = ""
    Public ReadOnly Property OsName As String = ""
    Public ReadOnly Property OSVersion As String = ""
    Public ReadOnly Property SystemType As String = ""
    Public ReadOnly Property TotalPhysicalMemory As String = ""
    Public ReadOnly Property WindowsDirectory As String = ""

    Public Sub New()
        On Error GoTo subError
        Dim oMS As Management.ManagementObject
        For Each oMS In New Management.ManagementObjectSearcher("SELECT * FROM Win32_ComputerSystem").Get()
            _ComputerName = oMS.Item("Name").ToString()
            _Manufacturer = oMS.Item("Manufacturer").ToString()
            _Model = oMS.Item("Model").ToString()
            _SystemType = oMS.Item("SystemType").ToString()
            _TotalPhysicalMemory = oMS.Item("TotalPhysicalMemory").ToString()
        Next
        For Each oMS In New Management.ManagementObjectSearcher("SELECT * FROM Win32_OperatingSystem").Get()
            _OsName = oMS.Item("Caption").ToString()
            _OSVersion = oMS.Item("Version").ToString()
            _WindowsDirectory = oMS.Item("WindowsDirectory").ToString()
        Next
subExit:
        On Error GoTo 0
        Exit Sub

subError:
        MsgBox("Error encountered, Error Number " & Err.Number & ", " & Err.Description & vbCr & _
                "Windows Information")
        Resume subExit
    End Sub
End Class
