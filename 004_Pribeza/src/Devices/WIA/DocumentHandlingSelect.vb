Namespace Devices.WIA

    ''' <summary>
    ''' Valores que representan las posibles opciones de CapabilityID
    ''' </summary>
    <Flags()> Public Enum DocumentHandlingSelect

        ''' <summary>
        ''' The feeder is set as the page source.
        ''' </summary>
        FEEDER = &H1

        ''' <summary>
        ''' The flatbed is set as the page source.
        ''' </summary>
        FLATBED = &H2

        ''' <summary>
        ''' Pages can be scanned from both the duplex and simplex paper paths.
        ''' </summary>
        DUPLEX = &H4

        ''' <summary>
        ''' The front side of the paper is scanned first.
        ''' </summary>
        FRONT_FIRST = &H8

        ''' <summary>
        ''' The back side of the paper is scanned first.
        ''' </summary>
        BACK_FIRST = &H10

        ''' <summary>
        ''' Only the front side of pages are scanned.
        ''' </summary>
        FRONT_ONLY = &H20

        ''' <summary>
        ''' Only the back side of pages are scanned.
        ''' </summary>
        BACK_ONLY = &H40

        ''' <summary>
        ''' Each member is one distinct bit, so options add up. For example, FEEDER Or DUPLEX Or
        ''' FRONT_FIRST is &amp;H1 + &amp;H4 + &amp;H8 = &amp;HD.
        ''' </summary>
        NEXT_PAGE = &H80

        PREFEED = &H100

        ''' <summary>
        ''' The doubling sequence continues to ADVANCED_DUPLEX at &amp;H400.
        ''' </summary>
        AUTO_ADVANCE = &H200

        ''' <summary>
        ''' The next valid page is scanned from either duplex or simplex path.
        ''' </summary>
        ADVANCED_DUPLEX = &H400
    End Enum
End Namespace
