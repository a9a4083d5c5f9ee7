' WIA document handling status flags, each a single bit from &H1 to &H800. Several readiness and
' error states can be tested at once with And.
Namespace Devices.WIA

    <Flags()> Public Enum DocumentHandlingStatus

        [FEED_READY] = &H1

        [FLAT_READY] = &H2

        [DUP_READY] = &H4

        [FLAT_COVER_UP] = &H8

        [PATH_COVER_UP] = &H10

        [PAPER_JAM] = &H20

        [FILM_TPA_READY] = &H40

        [STORAGE_READY] = &H80

        [STORAGE_FULL] = &H100

        [MULTIPLE_FEED] = &H200

        [DEVICE_ATTENTION] = &H400

        [LAMP_ERR] = &H800
    End Enum
End Namespace
