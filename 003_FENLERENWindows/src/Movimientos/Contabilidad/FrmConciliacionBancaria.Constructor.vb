' Sets up the bank reconciliation dialog: it limits the account inputs to the company's
' account-code length and builds a report over DetalleAsientos joined to Asientos. The report has
' columns, a running balance, a sort order and filters for account, reviewed flag, date range and
' fiscal year. F5 clicks the refresh button. A validated account, a change to the reviewed combo
' or validation of either date calls RefreshDataGrid. Two row indexes and two lists of highlighted
' cells are kept as shared state for the rest of the class.
#Region "Imports"

Imports System.Windows.Forms
Imports Pribeza.Data
Imports Pribeza.WinForms
Imports FENLEREN.Data.GlobalCompoments
Imports FENLEREN.Data.Maestros.Contabilidad
Imports FENLEREN.Windows.Components
Imports FENLEREN.Windows.BaseControls

#End Region

Namespace Movimientos.Contabilidad
Partial Public Class FrmConciliacionBancaria
    Inherits BaseDialog

#Region "Declaraciones"

    Protected Friend WithEvents StripLista As ToolStrip

#End Region

#Region "Propiedades de trabajo"
    Private WithEvents RP As ReportDefinition
    ''' <summary>
    ''' Both row indexes start at -1, which is below any zero-based grid row.
    ''' </summary>
    Private LastRowDetalle As Integer = -1
    Private LastRowBanco As Integer = -1
    ''' <summary>
    ''' Both lists are created empty here, so they are never Nothing.
    ''' </summary>
    Private HighlightedCellsDetalle As New List(Of DGVCell)
    Private HighlightedCellsBancos As New List(Of DGVCell)
#End Region

    Public Sub New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        FENLEREN.Windows.Tools.Tools.VerifyDenied(Me.GetType())
        CmbRevisados.SelectedIndex = 0
        ' Both TPgc and TxtCuenta take their limit from the company's PgcChars, so account codes
        ' entered in either field have the same length.
        TPgc.MaxIdLenght = Preferences.CurrentEmpresa.PgcChars
        TPgc.FixedLenght = True
        TxtCuenta.AutoFill = True
        TxtCuenta.MaxLength = Preferences.CurrentEmpresa.PgcChars

        ' Reporte

        RP = New ReportDefinition(Preferences.CurrentConection, "DetalleAsientos", Preferences.CurrentSchema, "A") With {.DataSetName = "Comando"}
        ' Links each line to its entry header by matching A.Ejercicio to B.Ejercicio and A.Asiento
        ' to B.ID, under alias B. This supplies the date, value date and document number.
        RP.AddRelation(Preferences.CurrentSchema, "Asientos", {"Ejercicio", "Asiento"}, {"Ejercicio", "ID"}, RelationType.OneToOne, "B")

        ' Campos del listado
        RP.AddColumn("A.ID")
        RP.AddColumn("A.Ejercicio")
        RP.AddColumn("A.Asiento")
        RP.AddColumn("B.Fecha")
        RP.AddColumn("B.FechaValor")
        RP.AddColumn("B.NumDocumento")
        ' Lines without a cost centre show an empty string instead of NULL.
        RP.AddColumn("ISNULL(A.CCoste, '')", "CCoste")
        RP.AddColumn("A.Comentario")
        RP.AddColumn("A.Debe")
        RP.AddColumn("A.Haber")
        ' Running balance, ordered like the SortBy fields below. For example, a line with Debe 100
        ' / Haber 30 followed by one with Haber 50 gives 70, then 20.
        RP.AddColumn("ISNULL(SUM(A.Debe-A.Haber) OVER (ORDER BY A.Ejercicio ASC, B.Fecha ASC, A.Asiento ASC, A.ID ASC), 0)", "Saldo")
        RP.AddColumn("A.Punteado")

        ' Ordenación del listado
        RP.SortBy.Add(New SortField("Ejercicio", SortField.SortType.Ascending, New ExtendedComboItem() {New ExtendedComboItem("Ejercicio", "A.Ejercicio")}))
        RP.SortBy.Add(New SortField("Fecha", SortField.SortType.Ascending, New ExtendedComboItem() {New ExtendedComboItem("Fecha", "B.Fecha")}))
        RP.SortBy.Add(New SortField("Asiento", SortField.SortType.Ascending, New ExtendedComboItem() {New ExtendedComboItem("Asiento", "A.Asiento")}))
        RP.SortBy.Add(New SortField("ID Linea", SortField.SortType.Ascending, New ExtendedComboItem() {New ExtendedComboItem("ID Linea", "A.ID")}))

        ' Filtros del listado
        Cuenta = RP.AddTextFilter("Nº Cuenta", SearchCondition.Equal, "A.Cuenta")
        ' Filters on the Punteado flag, starting at 0.
        Revisados = RP.AddNumericFilter("Apuntes Revisados", SearchCondition.Equal, 0, "A.Punteado")
        ' GreaterOrEqual here and LessOrEqual on the end date mean entries dated exactly on the
        ' start date and on the end date are both listed.
        DesdeFecha = RP.AddDatePickerFilter("Desde Fecha", SearchCondition.GreaterOrEqual, "B.Fecha")
        HastaFecha = RP.AddDatePickerFilter("Hasta Fecha ", SearchCondition.LessOrEqual, "B.Fecha")
        ' Keeps lines from a single fiscal year.
        Ejercicio = RP.AddNumericFilter("Ejercicio", SearchCondition.Equal, 0, "A.Ejercicio")
    End Sub

#Region "Reestructurar"

    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        Dim args As New KeyEventArgs(keyData)

        ' Only a bare F5 is caught; F5 with Ctrl, Shift or Alt goes to the base class.
        If args.Modifiers = Keys.None Then
            Select Case args.KeyCode
                Case Keys.F5               ' Actualizar
                    args.Handled = True
                    args.SuppressKeyPress = True
                    TsbActualizar.PerformClick()
            End Select
        End If

        ' Returning True marks the key as handled, so it is not processed further.
        If args.Handled Then
            Return True
        Else
            Return MyBase.ProcessCmdKey(msg, keyData)
        End If

    End Function

#End Region

#Region "Funciones - Eventos"

    Private Sub TextField_Validated(sender As Object, e As EventArgs) Handles TxtCuenta.Validated
        ' A code that passes validation clears any earlier error icon before the grid is reloaded.
        ErrorProvider.SetError(sender, Nothing)

        RefreshDataGrid()
    End Sub

    Private Sub TextField_ValidationFails(sender As Object, e As ValidationFailsEventArgs) Handles TxtCuenta.ValidationFails
        ' The negative padding moves the error icon 20 pixels back toward the text box.
        ErrorProvider.SetIconPadding(sender, -20)
        ErrorProvider.SetError(sender, "El código de cuenta especificado no existe.")
    End Sub

    Private Sub ComboBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbRevisados.SelectedIndexChanged
        RefreshDataGrid()
    End Sub

    ''' <summary>
    ''' The reload runs on Validating, before focus leaves the date field, and never cancels it.
    ''' </summary>
    Private Sub txtFechaD_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles txtFechaD.Validating
        RefreshDataGrid()
    End Sub

    Private Sub txtFechaH_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles TxtFechaH.Validating
        RefreshDataGrid()
    End Sub

#End Region

End Class
End Namespace
