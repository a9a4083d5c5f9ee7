Namespace Movimientos.Contabilidad
Partial Class FrmMod303_Junio2021
    Inherits Components.BaseWindow

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Activamos el paso de registros a futuro nuevamente al cerrar el formulario
        FrmInicio.UnlockDateChange()

        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms

End Class

End Namespace
