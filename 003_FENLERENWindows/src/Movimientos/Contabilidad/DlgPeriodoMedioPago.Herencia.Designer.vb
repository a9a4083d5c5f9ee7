Namespace Movimientos.Contabilidad
Partial Class DlgPeriodoMedioPago
    Inherits Pribeza.Language.LanguageForm

End Class
End Namespace
