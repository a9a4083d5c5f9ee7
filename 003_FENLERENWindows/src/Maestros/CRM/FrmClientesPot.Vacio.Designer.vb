Namespace Maestros.CRM
Partial Class FrmClientesPot
    Inherits FENLEREN.Windows.Components.BaseWindow

End Class
End Namespace
