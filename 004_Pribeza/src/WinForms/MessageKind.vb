' Message kinds stored as a Byte; ErrMsg shares Warning's value 1, not Error's 2.
Namespace WinForms
    Public Enum MessageKind As Byte
        Info
        Warning
        [Error]
        ErrMsg = Warning
    End Enum
End Namespace
