Imports FENLEREN.Windows.BaseControls

Namespace Maestros.Tesoreria
    Partial Public Class FrmNuestrosBancos
        Inherits FENLEREN.Windows.Components.BaseWindow

    End Class
End Namespace
