' Picks the drawing style: follow the host OS, or force XP or Vista style.
Namespace WinForms
    Public Enum ControlStyle
        ByHostOS
        ForceXPStyle
        ForceVistaStyle
    End Enum
End Namespace
