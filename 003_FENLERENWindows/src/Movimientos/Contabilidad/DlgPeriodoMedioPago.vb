Imports FENLEREN.Data

Namespace Movimientos.Contabilidad
Partial Public Class DlgPeriodoMedioPago
    Inherits Pribeza.Language.LanguageForm

    ''' <summary>
    ''' TxtEjercicio is only usable once InitializeComponent has run, so the year is assigned after
    ''' that call. The text is set once, when the dialog is built, and shows the CurrentEjercicio
    ''' value at that moment.
    ''' </summary>
    Public Sub New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        TxtEjercicio.Text = CStr(GlobalCompoments.Preferences.CurrentEjercicio)
    End Sub

End Class
End Namespace
