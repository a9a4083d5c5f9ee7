' Lets the user choose a currency from the Divisas table and set its exchange rate. Choosing a
' currency reads its record into TDivisas and shows the stored rate. Accepting checks both inputs,
' writes the rate back to that record and closes with OK, so the caller can then read Divisa and
' TipoCambio. Cancelling closes with Cancel and saves nothing.
Namespace Movimientos.Compras
''' <summary>
''' Diálogo de datos de la divisa.
''' </summary>
Public Class DlgDatosDivisa

    Public Sub New()
        InitializeComponent()
        CmbDivisa.LoadTable("Main", "Divisas", "Nombre", New Pribeza.Data.SearchField() {})
    End Sub

    Private Sub CmdCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdCancelar.Click
        DialogResult = System.Windows.Forms.DialogResult.Cancel
        Close()
    End Sub

    Private Sub CmdAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdAceptar.Click
        ' A negative index means no currency is selected, so nothing is saved and the dialog stays
        ' open.
        If CmbDivisa.SelectedIndex < 0 Then
            MessageBox.Show($"Debe seleccionar una divisa.{vbNewLine}Puede usar F2 para crear una si necesita crear una divisa nueva.", "Falta divisa", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        If Not TxtTipoCambio.Value.HasValue Then
            MessageBox.Show("Debe indicar el tipo de cambio.", "Falta tipo de cambio", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        ' The selected record is read again right before saving, so Update writes to the currency
        ' now chosen.
        TDivisas.Read(CmbDivisa.IdValue)
        TDivisas.TipoCambio = TxtTipoCambio.Value.Value
        TDivisas.Update()

        DialogResult = System.Windows.Forms.DialogResult.OK
        Close()
    End Sub

    Private Sub CmbDivisa_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbDivisa.SelectedIndexChanged
        ' Each change of selection overwrites any typed rate with the rate stored for the new
        ' currency.
        TDivisas.Read(CmbDivisa.IdValue)
        TxtTipoCambio.Value = TDivisas.TipoCambio
    End Sub

    Private Sub CmbDivisa_AfterEditValue(sender As Object, e As EventArgs) Handles CmbDivisa.AfterEditValue
        ' The list is reloaded after the edit event so it reflects changes made to the Divisas
        ' table.
        CmbDivisa.LoadTable("Main", "Divisas", "Nombre", New Pribeza.Data.SearchField() {})
    End Sub

    ''' <summary>
    ''' Identificador (código) de la divisa seleccionada.
    ''' </summary>
    Public ReadOnly Property Divisa As String
        Get
            Return CmbDivisa.IdValue
        End Get
    End Property

    ''' <summary>
    ''' Tipo de cambio establecido para la divisa.
    ''' </summary>
    Public ReadOnly Property TipoCambio As Decimal
        Get
            ' Reading Value.Value fails when no rate is set, so read this only after an OK result,
            ' which needs a rate.
            Return TxtTipoCambio.Value.Value
        End Get
    End Property

End Class
End Namespace
