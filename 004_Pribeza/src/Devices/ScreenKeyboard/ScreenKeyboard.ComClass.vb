Imports System.Runtime.InteropServices

Namespace Devices.ScreenKeyboard
    Partial Public Module ScreenKeyboard
        ''' <summary>
        ''' Clase COM del teclado en pantalla de Windows (TabTip) que expone ITipInvocation sin
        ''' iniciar el proceso.
        ''' </summary>
        <ComImport, Guid("4ce576fa-83dc-4F88-951c-9d0782b4e376")>
        Public Class UIHostNoLaunch
        End Class
    End Module
End Namespace
