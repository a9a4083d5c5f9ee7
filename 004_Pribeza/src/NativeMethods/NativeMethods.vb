Imports System.Runtime.InteropServices

Namespace NativeMethods
    ''' <summary>
    ''' Declaraciones de la API de Windows (user32, shell32, kernel32, comctl32) y de sus
    ''' estructuras, mensajes y constantes que usan los controles y utilidades de la librería.
    ''' </summary>
    Public Module NativeMethods

        <StructLayout(LayoutKind.Sequential)>
        Public Structure POINT
            Public X As Integer
            Public Y As Integer
        End Structure

        <StructLayout(LayoutKind.Sequential)>
        Public Structure LVITEMINDEX
            Public iItem As Integer
            Public iGroup As Integer
        End Structure

    End Module
End Namespace
