' Stand-in for System.Management's ManagementObject (WMI), which Mono does not implement. It answers
' only what MCHE asks: a Win32_LogicalDisk by its DeviceID, from System.IO.DriveInfo.
Public Class ManagementObject

    Private ReadOnly DeviceID As String
    Private Drive As DriveInfo

    ''' <summary>
    ''' Path is of the form win32_logicaldisk.deviceid="C:".
    ''' </summary>
    Public Sub New(ByVal Path As String)
        DeviceID = Path.Substring(Path.IndexOf("="c) + 1).Trim(""""c)
    End Sub

    Public Sub [Get]()
        Drive = New DriveInfo(DeviceID)
    End Sub

    ''' <summary>
    ''' DriveType is numbered as Win32_LogicalDisk numbers it, which is System.IO.DriveType's own
    ''' numbering (0 unknown, 1 no root, 2 removable, 3 local disk, 4 network, 5 CD, 6 RAM disk).
    ''' Size and FreeSpace are in bytes.
    ''' </summary>
    Default Public ReadOnly Property Item(ByVal PropertyName As String) As Object
        Get
            If Drive Is Nothing Then [Get]()
            Select Case LCase(PropertyName)
                Case "drivetype"
                    Return CInt(Drive.DriveType)
                Case "size"
                    Return CULng(Drive.TotalSize)
                Case "freespace"
                    Return CULng(Drive.TotalFreeSpace)
            End Select
            Throw New ArgumentException("Not found: " & PropertyName)
        End Get
    End Property

End Class
