Namespace ShellExtensions.Enums
    ''' <summary>
    ''' Passed as grfKeyState to IDropTarget. Several bits can be set together, e.g. Control Or
    ''' LeftButton = &amp;H9.
    ''' </summary>
    <Flags()>
    Public Enum KeyStates
        ''' <summary>
        ''' Indica si se ha pulsado el botón izquierdo del ratón.
        ''' </summary>
        LeftButton = &H1
        ''' <summary>
        ''' Indica si se ha pulsado el botón derecho del ratón.
        ''' </summary>
        RightButton = &H2
        ''' <summary>
        ''' Indica si se ha pulsado la tecla Mayús.
        ''' </summary>
        Shift = &H4
        ''' <summary>
        ''' Indica si se ha pulsado la tecla Control.
        ''' </summary>
        Control = &H8
        ''' <summary>
        ''' Indica si se ha pulsado el botón central del ratón.
        ''' </summary>
        MedButton = &H10
        ''' <summary>
        ''' Indica si se ha pulsado la tecla Alt.
        ''' </summary>
        Alt = &H20
    End Enum
End Namespace
