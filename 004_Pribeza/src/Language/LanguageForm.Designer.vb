Imports System.Windows.Forms

Namespace Language
    Partial Public Class LanguageForm

#Region "Componentes"
        Private components As System.ComponentModel.IContainer = New System.ComponentModel.Container

        'El ToolTipText utilizado para localizar al formulario debe quedar establecido
        'como protected, de lo contrario no se leerá y traducirá de forma correcta
        Protected MainToolTip As New ToolTip(components)

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then
                If MainToolTip IsNot Nothing Then
                    MainToolTip.Dispose()
                    MainToolTip = Nothing
                End If
                If components IsNot Nothing Then
                    components.Dispose()
                    components = Nothing
                End If
            End If
            MyBase.Dispose(disposing)
        End Sub
#End Region
    End Class
End Namespace
