' Button sets for a question, stored as a Byte, YesNo 0 to AbortRetryIgnore 3.
Namespace Language
    Public Enum QuestionType As Byte
        YesNo = 0
        YesNoCancel = 1
        OKCancel = 2
        AbortRetryIgnore = 3
    End Enum
End Namespace
