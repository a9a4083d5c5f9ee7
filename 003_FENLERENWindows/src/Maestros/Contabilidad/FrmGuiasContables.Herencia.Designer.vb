Namespace Maestros.Contabilidad
Partial Class FrmGuiasContables
    Inherits FENLEREN.Windows.Components.BaseWindow

End Class
End Namespace
