' Holds one WIA device type, the scanner, with value 1.
Namespace Devices.WIA
    Public Enum DeviceTypes
        ScannerDeviceType = 1
    End Enum
End Namespace
