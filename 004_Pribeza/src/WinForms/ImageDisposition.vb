' Image placement, None 0 or Strech 1, with the name spelled as it stands.
Namespace WinForms
    Public Enum ImageDisposition
        None
        Strech
    End Enum
End Namespace
