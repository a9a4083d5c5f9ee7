Namespace WinForms
    ''' <summary>
    ''' Estado de un grupo del <see cref="ListView"/> (valores LVGS_ de la vista de lista de
    ''' Windows). Se pueden combinar, por ejemplo Collapsible Or Expanded.
    ''' </summary>
    <Flags()>
    Public Enum ListViewGroupState As Integer
        ''' <summary>Grupo visible y desplegado.</summary>
        Normal = 0
        ''' <summary>Grupo desplegado (igual que Normal).</summary>
        Expanded = 0
        Collapsed = 1
        Hidden = 2
        NoHeader = 4
        ''' <summary>El grupo se puede plegar y desplegar desde su cabecera.</summary>
        Collapsible = 8
        Focused = &H10
        Selected = &H20
        SubSeted = &H40
        SubSetLinkFocused = &H80
    End Enum
End Namespace
