Namespace Devices.WIA

    ''' <summary>
    ''' Values that represent document handling capabilities
    ''' </summary>
    ''' <remarks>
    ''' All values refers to or affect the page source as specified
    ''' by the Document Handling Select property.
    ''' </remarks>
    <Flags()> Public Enum DocumentHandlingCapabilities

        ''' <summary>
        ''' Single-bit flags that combine with Or. Test one with And, e.g. (caps And DUP) &lt;&gt;
        ''' 0.
        ''' </summary>
        FEED = &H1

        FLAT = &H2

        DUP = &H4

        DETECT_FLAT = &H8

        DETECT_SCAN = &H10

        DETECT_FEED = &H20

        DETECT_DUP = &H40

        DETECT_FEED_AVAIL = &H80

        DETECT_DUP_AVAIL = &H100

        FILM_TPA = &H200

        DETECT_FILM_TPA = &H400

        ''' <summary>
        ''' The document is stored on the device.
        ''' </summary>
        [STOR] = &H800

        DETECT_STOR = &H1000

        ADVANCED_DUP = &H2000

        ''' <summary>
        ''' Skips &amp;H4000, which no member here uses.
        ''' </summary>
        AUTO_SOURCE = &H8000
    End Enum
End Namespace
