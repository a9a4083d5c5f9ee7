Namespace Devices.WIA
    ''' <summary>
    ''' Identificadores WIA de las propiedades de dispositivo (WIA_DIP_*, WIA_DPS_*) y de
    ''' elemento (WIA_IPS_*) que usa la librería.
    ''' </summary>
    Public Enum WiaProperties As Integer
        Name = 7
        HorizontalBedSize = 3074
        VerticalBedSize = 3075
        DocumentHandlingCapabilities = 3086
        DocumentHandlingStatus = 3087
        DocumentHandlingSelect = 3088
        CurrentIntent = 6146
        HorizontalResolution = 6147
        VerticalResolution = 6148
        HorizontalExtent = 6151
        VerticalExtent = 6152
        Brightness = 6154
        Contrast = 6155
        Threshold = 6159
        MaxHorizontalSize = 6165
        MaxVerticalSize = 6166
    End Enum
End Namespace
