Imports System.Management

Public Module Machine
    ' This machine's system ID, as the programs read it.
    Public Function VolumeSerial() As String
        Dim disk = New ManagementObject("win32_logicaldisk.deviceid=""C:""")
        disk.Get()
        Return disk("VolumeSerialNumber").ToString()
    End Function
End Module
