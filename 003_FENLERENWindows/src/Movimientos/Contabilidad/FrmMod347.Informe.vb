' Gives the FrmMod347 window a report definition field whose events the form can handle.
Imports FENLEREN.Windows.EMail
Imports Pribeza.Controls
Imports Pribeza.WinForms
Imports FENLEREN.Windows.Components
Imports FENLEREN.Windows.Controls
Imports FENLEREN.Data.Maestros.Contabilidad

Namespace Movimientos.Contabilidad
Partial Public Class FrmMod347
    Inherits FENLEREN.Windows.Components.BaseWindow

    ''' <summary>
    ''' WithEvents lets this class's methods subscribe through Handles clauses; the field stays
    ''' Nothing until assigned.
    ''' </summary>
    Private WithEvents RP As Pribeza.Data.ReportDefinition

End Class
End Namespace
