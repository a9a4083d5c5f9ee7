' Cell content alignment stored as a Byte: NotSet is 0, then nine positions numbered 1 to 9. The
' short names are aliases, for example Left equals MiddleLeft (5).
Namespace WinForms
    Public Enum DGVContentAlignment As Byte
        NotSet
        BottomCenter
        BottomLeft
        BottomRight
        MiddleCenter
        MiddleLeft
        MiddleRight
        TopCenter
        TopLeft
        TopRight
        ' Other names the forms' designers write.
        Left = MiddleLeft : Right = MiddleRight : MR = MiddleRight
        Center = MiddleCenter : HorizontalCenter = MiddleCenter : HorizontalCenter_VerticalMiddle = MiddleCenter
        ''' <summary>
        ''' EndTop takes TopRight's value, 9.
        ''' </summary>
        EndTop = TopRight
    End Enum
End Namespace
