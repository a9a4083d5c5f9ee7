Namespace Movimientos.Contabilidad
Partial Class FrmFacturasEmitidas
    Inherits FENLEREN.Windows.Components.BaseWindow

End Class
End Namespace
