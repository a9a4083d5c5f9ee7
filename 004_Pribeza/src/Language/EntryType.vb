' Kinds of entry stored as a Byte, Control 0 to Folder 6.
Namespace Language
    Public Enum EntryType As Byte
        [Control] = 0
        Information = 1
        Alert = 2
        [Error] = 3
        Question = 4
        [String] = 5
        Folder = 6
    End Enum
End Namespace
