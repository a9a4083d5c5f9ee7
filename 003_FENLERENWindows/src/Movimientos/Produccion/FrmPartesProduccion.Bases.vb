' Declares two BasesGenerator fields on the form whose events the class can handle.
Imports FENLEREN.Data.Movimientos.Almacen

Namespace Movimientos.Produccion
Partial Class FrmPartesProduccion
    Inherits FENLEREN.Windows.Components.BaseWindow

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to this field's events, including after reassignment.
    ''' </summary>
    Protected WithEvents BasesConsumos As BasesGenerator
    Protected WithEvents BasesSubProductos As BasesGenerator

End Class
End Namespace
