Imports FENLEREN.Data.Movimientos.Tesoreria

Namespace Movimientos.TPV
''' <summary>
''' The collection dialog of the till and of the documents charged at the counter. Two forms:
''' <list type="bullet">
''' <item>(Ticket, Total, DtoRedondeo, DtoPuntos, Puntos, Cliente): a ticket is charged in full, in
''' cash with change, by card, cheque, other means, on credit or with credit vouchers
''' (DlgCobroVales); the rounding and points discounts can be changed (DlgDtoRedondeo).</item>
''' <item>(Documento, Parcial, Pendiente, Cliente): a payment on a document (invoice, order,
''' receipt, reservation); each means of payment used comes back as one InformacionPago when the
''' dialog is enumerated. With Parcial, less than the pending amount may be paid.</item>
''' </list>
''' </summary>
Public Class DlgCobroTicket
    Inherits System.Windows.Forms.Form
    Implements IEnumerable(Of DlgCobroTicket.InformacionPago)

    ''' <summary>One means of payment and the amount paid by it.</summary>
    Public Class InformacionPago
        Public Sub New(ByVal TipoPago As EnumTiposPago, ByVal Importe As Decimal)
            Me.TipoPago = TipoPago
            Me.Importe = Importe
        End Sub
        Public Property TipoPago As EnumTiposPago
        Public Property Importe As Decimal
    End Class

    Private ReadOnly Documento As String
    Private ReadOnly Cliente As String
    Private ReadOnly EsTicket As Boolean
    Private ReadOnly Parcial As Boolean
    ' The amount passed already has the initial discounts taken off; changing them here moves the
    ' amount to charge by the difference.
    Private ReadOnly ImporteInicial As Decimal
    Private ReadOnly DtoRedondeoInicial As Decimal
    Private ReadOnly DtoPuntosInicial As Decimal
    Private ReadOnly Puntos As Integer

    Private _Vales As New Dictionary(Of String, Decimal)

    Private ReadOnly Tabla As New TableLayoutPanel
    Private ReadOnly TxtTotal As New BaseControls.NumericTextBox
    Private ReadOnly TxtEfectivo As New BaseControls.NumericTextBox
    Private ReadOnly TxtTarjeta As New BaseControls.NumericTextBox
    Private ReadOnly TxtTalon As New BaseControls.NumericTextBox
    Private ReadOnly TxtOtros As New BaseControls.NumericTextBox
    Private ReadOnly TxtCredito As New BaseControls.NumericTextBox
    Private ReadOnly TxtVale As New BaseControls.NumericTextBox
    Private ReadOnly TxtCambio As New BaseControls.NumericTextBox
    Private WithEvents CmdVales As New Button
    Private WithEvents CmdDescuentos As New Button
    Private WithEvents CmdAceptar As New Button
    Private WithEvents CmdCancelar As New Button

    ''' <summary>Charge of a ticket.</summary>
    Public Sub New(ByVal Ticket As String, ByVal Total As Decimal, ByVal DtoRedondeo As Decimal, ByVal DtoPuntos As Decimal, ByVal Puntos As Integer, ByVal Cliente As String)
        Me.Documento = Ticket
        Me.Cliente = Cliente
        Me.EsTicket = True
        Me.ImporteInicial = Total
        Me.DtoRedondeoInicial = DtoRedondeo
        Me.DtoPuntosInicial = DtoPuntos
        Me.DtoRedondeo = DtoRedondeo
        Me.DtoPuntos = DtoPuntos
        Me.Puntos = Puntos
        Construye("Cobro del Ticket " & Ticket)
    End Sub

    ''' <summary>Payment on a document.</summary>
    Public Sub New(ByVal Documento As String, ByVal Parcial As Boolean, ByVal Pendiente As Decimal, ByVal Cliente As String)
        Me.Documento = Documento
        Me.Cliente = Cliente
        Me.Parcial = Parcial
        Me.ImporteInicial = Pendiente
        Construye("Cobro del documento " & Documento)
    End Sub

    Private Sub Construye(ByVal Titulo As String)
        Text = Titulo
        FormBorderStyle = FormBorderStyle.FixedDialog
        StartPosition = FormStartPosition.CenterParent
        MaximizeBox = False
        MinimizeBox = False
        ShowInTaskbar = False
        AutoSize = True
        AutoSizeMode = AutoSizeMode.GrowAndShrink

        Tabla.ColumnCount = 3
        Tabla.AutoSize = True
        Tabla.Dock = DockStyle.Fill
        Tabla.Padding = New Padding(8)

        Campo("Importe a cobrar", TxtTotal, True)
        Campo("Efectivo", TxtEfectivo, False)
        Campo("Tarjeta", TxtTarjeta, False)
        Campo("Talón", TxtTalon, False)
        Campo("Otros", TxtOtros, False)
        If EsTicket Then
            Campo("A crédito", TxtCredito, False)
            Campo("Vales", TxtVale, True, CmdVales)
            CmdVales.Text = "Vales..."
            CmdDescuentos.Text = "Descuentos..."
            Tabla.Controls.Add(CmdDescuentos, 2, 0)
        End If
        Campo("Cambio", TxtCambio, True)

        CmdAceptar.Text = "Aceptar"
        CmdCancelar.Text = "Cancelar"
        CmdCancelar.DialogResult = DialogResult.Cancel
        Dim Row As Integer = Tabla.RowCount
        Tabla.RowCount += 1
        Tabla.Controls.Add(CmdAceptar, 1, Row)
        Tabla.Controls.Add(CmdCancelar, 2, Row)
        AcceptButton = CmdAceptar
        CancelButton = CmdCancelar
        Controls.Add(Tabla)

        For Each Txt As BaseControls.NumericTextBox In {TxtEfectivo, TxtTarjeta, TxtTalon, TxtOtros, TxtCredito}
            AddHandler Txt.ValueChanged, AddressOf Importes_ValueChanged
        Next
        CalculaImportes()
        ' The whole amount is offered in cash, so Enter charges it at once.
        TxtEfectivo.Value = ImporteACobrar
    End Sub

    Private Sub Campo(ByVal Titulo As String, ByVal Txt As BaseControls.NumericTextBox, ByVal SoloLectura As Boolean, Optional ByVal Boton As Button = Nothing)
        Dim Row As Integer = Tabla.RowCount
        Tabla.RowCount += 1
        Tabla.Controls.Add(New System.Windows.Forms.Label With {.Text = Titulo, .AutoSize = True, .Anchor = AnchorStyles.Left}, 0, Row)
        Txt.Decimals = 2
        ' A return is charged in negative amounts: a box starts with no lower limit of 0.
        Txt.MinValue = -99999999D
        Txt.Value = 0
        Txt.ReadOnly = SoloLectura
        Txt.Width = 120
        Tabla.Controls.Add(Txt, 1, Row)
        If Boton IsNot Nothing Then Tabla.Controls.Add(Boton, 2, Row)
    End Sub

#Region "Resultado"

    Public Property DtoRedondeo As Decimal
    Public Property DtoPuntos As Decimal

    ''' <summary>Cash handed over, change included.</summary>
    Public ReadOnly Property Efectivo As Decimal
        Get
            Return TxtEfectivo.Value.GetValueOrDefault()
        End Get
    End Property
    Public ReadOnly Property Cambio As Decimal
        Get
            Return TxtCambio.Value.GetValueOrDefault()
        End Get
    End Property
    Public ReadOnly Property Tarjeta As Decimal
        Get
            Return TxtTarjeta.Value.GetValueOrDefault()
        End Get
    End Property
    Public ReadOnly Property Talon As Decimal
        Get
            Return TxtTalon.Value.GetValueOrDefault()
        End Get
    End Property
    Public ReadOnly Property Otros As Decimal
        Get
            Return TxtOtros.Value.GetValueOrDefault()
        End Get
    End Property
    Public ReadOnly Property Credito As Decimal
        Get
            Return TxtCredito.Value.GetValueOrDefault()
        End Get
    End Property
    ''' <summary>Total taken from credit vouchers; on a return, negative: what is given back as a voucher.</summary>
    Public ReadOnly Property Vale As Decimal
        Get
            Return TxtVale.Value.GetValueOrDefault()
        End Get
    End Property
    ''' <summary>Each voucher used and the amount taken from it.</summary>
    Public ReadOnly Property Vales As Dictionary(Of String, Decimal)
        Get
            Return _Vales
        End Get
    End Property

    Private ReadOnly Property ImporteACobrar As Decimal
        Get
            Return ImporteInicial + DtoRedondeoInicial + DtoPuntosInicial - DtoRedondeo - DtoPuntos
        End Get
    End Property

    Private ReadOnly Property Pagado As Decimal
        Get
            Return Efectivo + Tarjeta + Talon + Otros + Credito + Vale
        End Get
    End Property

    ''' <summary>
    ''' The means of payment used, the cash net of the change.
    ''' </summary>
    Public Function GetEnumerator() As IEnumerator(Of InformacionPago) Implements IEnumerable(Of InformacionPago).GetEnumerator
        Dim Lista As New List(Of InformacionPago)
        If Efectivo - Cambio <> 0 Then Lista.Add(New InformacionPago(EnumTiposPago.Efectivo, Efectivo - Cambio))
        If Tarjeta <> 0 Then Lista.Add(New InformacionPago(EnumTiposPago.Tarjeta, Tarjeta))
        If Talon <> 0 Then Lista.Add(New InformacionPago(EnumTiposPago.Talon, Talon))
        If Otros <> 0 Then Lista.Add(New InformacionPago(EnumTiposPago.Otros, Otros))
        Return Lista.GetEnumerator()
    End Function

    Private Function GetEnumeratorObject() As IEnumerator Implements IEnumerable.GetEnumerator
        Return GetEnumerator()
    End Function

#End Region

#Region "Cálculo y controles"

    Private Sub Importes_ValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        CalculaImportes()
    End Sub

    ''' <summary>
    ''' Only cash gives change: what is paid beyond the amount to charge, up to the cash handed over.
    ''' </summary>
    Private Sub CalculaImportes()
        TxtTotal.Value = ImporteACobrar
        Dim Exceso As Decimal = Pagado - ImporteACobrar
        If ImporteACobrar >= 0 AndAlso Exceso > 0 Then
            TxtCambio.Value = System.Math.Min(Exceso, Efectivo)
        Else
            TxtCambio.Value = 0
        End If
    End Sub

    Private Sub CmdVales_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CmdVales.Click
        ' On a return, what is still to give back is given as a credit voucher (FrmTickets issues it on saving).
        If ImporteACobrar < 0 Then
            TxtVale.Value = ImporteACobrar - (Pagado - Vale)
            CalculaImportes()
            Exit Sub
        End If
        Using Dlg As New DlgCobroVales(Documento, Cliente, ImporteACobrar - (Pagado - Vale))
            If Dlg.ShowDialog() <> DialogResult.OK Then Exit Sub
            _Vales = New Dictionary(Of String, Decimal)
            Dim Total As Decimal = 0
            For Each Row As Pribeza.WinForms.DGVRow In Dlg.DgvVales.Rows
                If Row.IsNewRow Then Continue For
                Dim Consumo As Decimal = CDec(Row.Cells(Dlg.ClConsumo.ColumnIndex).Value)
                If Consumo = 0 Then Continue For
                _Vales(CStr(Row.Cells(Dlg.CLVale.ColumnIndex).Value)) = Consumo
                Total += Consumo
            Next
            TxtVale.Value = Total
        End Using
        CalculaImportes()
    End Sub

    Private Sub CmdDescuentos_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CmdDescuentos.Click
        Using Dlg As New DlgDtoRedondeo
            Dlg.TxtBase.Value = ImporteInicial + DtoRedondeoInicial + DtoPuntosInicial
            Dlg.TxtRedondeo.Value = DtoRedondeo
            Dlg.TxtPuntosDisponibles.Value = Puntos
            Dlg.TxtEurosAConsumir.Value = DtoPuntos
            If Dlg.ShowDialog(Me) <> DialogResult.OK Then Exit Sub
            DtoRedondeo = Dlg.TxtRedondeo.Value.GetValueOrDefault()
            DtoPuntos = Dlg.TxtEurosAConsumir.Value.GetValueOrDefault()
        End Using
        CalculaImportes()
        TxtEfectivo.Value = System.Math.Max(0D, ImporteACobrar - (Pagado - Efectivo))
    End Sub

    Private Sub CmdAceptar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CmdAceptar.Click
        CalculaImportes()
        Dim Neto As Decimal = Pagado - Cambio
        If Not Parcial AndAlso Neto <> ImporteACobrar Then
            MessageBox.Show("Los importes indicados no cubren el importe a cobrar (" & FormatNumber(ImporteACobrar, 2) & ").",
                            "Cobro incompleto", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        If Parcial AndAlso (Neto = 0 OrElse System.Math.Abs(Neto) > System.Math.Abs(ImporteACobrar)) Then
            MessageBox.Show("El importe cobrado debe ser distinto de cero y no superar el pendiente (" & FormatNumber(ImporteACobrar, 2) & ").",
                            "Importe incorrecto", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        DialogResult = DialogResult.OK
        Close()
    End Sub

#End Region

End Class
End Namespace
