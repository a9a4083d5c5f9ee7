' Button position stored as a Byte, where aliases share a value: Yes, OK and Retry are all 0.
Namespace Language
    Public Enum DefaultButton As Byte
        Yes = 0
        OK = 0
        Retry = 0

        No = 1

        Cancel = 2
        Abort = 2

        Ignore = 3
    End Enum
End Namespace
