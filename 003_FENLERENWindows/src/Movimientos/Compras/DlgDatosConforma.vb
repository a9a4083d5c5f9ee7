' Turns a purchase document into a received-invoice record. TDocumento is a delivery note
' (AlbaranesCompra) or, for any other type, a return. The user enters the invoice number, dates,
' type and flags. On Accept, the controls are validated and the source document is re-read inside
' a transaction, and its row version is compared with the one captured when the dialog opened. The
' code then writes one invoice header, plus one detail row and one conformance link per tax key in
' Bases, optionally posts the invoice to accounting, and commits. Callers read Ejercicio and
' Factura afterwards.
Imports FENLEREN.Windows.Tools

Namespace Movimientos.Compras
Public Class DlgDatosConforma

    ''' <summary>
    ''' Per-tax-key totals for the document. Conforma may change its Regimen and recompute them
    ''' before copying amounts.
    ''' </summary>
    Private Bases As FENLEREN.Data.Movimientos.Almacen.BasesGenerator
    Private TDocumento As FENLEREN.Data.Common.DataTable
    ''' <summary>
    ''' Row version of TDocumento when the dialog opened. Conforma compares it with a fresh read to
    ''' detect changes saved by someone else meanwhile.
    ''' </summary>
    Private Version() As Byte
    ''' <summary>
    ''' Regime in effect at construction, kept so Conforma can restore it after forcing Regimen to 0
    ''' on an earlier attempt.
    ''' </summary>
    Private RegimenBases As Object

    Public Sub New(Bases As FENLEREN.Data.Movimientos.Almacen.BasesGenerator, TDocumento As FENLEREN.Data.Common.DataTable)

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        Me.Bases = Bases
        Me.TDocumento = TDocumento
        Me.RegimenBases = Bases.RequiredValues.Regimen

        ' The version is captured here rather than on Accept, so any save by another user while
        ' the dialog is open makes Conforma refuse.
        Me.Version = CType(Me.TDocumento.RowVersion, Byte())

        ' Setting the date here goes through the same DateValueChanged handlers as a user edit, so
        ' with the copy preference on it can also fill the other dates.
        Me.TxtFechaFra.DateValue = Today

        ' The invoice type combo is driven by enum values, so its item order must match
        ' TiposFacturasRecibidas.
        If TypeOf TDocumento Is FENLEREN.Data.Movimientos.Almacen.AlbaranesCompra Then
            Me.CmbTipoFactura.SelectedIndex = FENLEREN.Data.Movimientos.Contabilidad.TiposFacturasRecibidas.Normal
        Else
            Me.CmbTipoFactura.SelectedIndex = FENLEREN.Data.Movimientos.Contabilidad.TiposFacturasRecibidas.Rectificativa
        End If


    End Sub

    Private Sub TxtDocumento_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles TxtDocumento.Validating

        ' The typed document number is replaced with whatever TAsientos.NextDocumento returns for
        ' it.
        Me.TxtDocumento.Text = Me.TAsientos.NextDocumento(TxtDocumento.Text)

    End Sub

    ''' <summary>
    ''' First step of the date cascade: invoice date, then operation date, then accounting date,
    ''' then the duplicate-number check. It runs only when the company preference is on. A cleared
    ''' date is not propagated, so the next field keeps its value.
    ''' </summary>
    Private Sub TxtFechaFra_DateValueChanged(sender As Object, e As EventArgs) Handles TxtFechaFra.DateValueChanged

        If Data.GlobalCompoments.Preferences.CurrentEmpresa.CopiaFechasFactRecb = True Then

            If Me.TxtFechaFra.DateValue.HasValue Then
                Me.TxtFechaOperacion.DateValue = Me.TxtFechaFra.DateValue
            End If

        End If

    End Sub

    Private Sub TxtFechaOperacion_DateValueChanged(sender As Object, e As EventArgs) Handles TxtFechaOperacion.DateValueChanged

        If Data.GlobalCompoments.Preferences.CurrentEmpresa.CopiaFechasFactRecb = True Then

            If Me.TxtFechaOperacion.DateValue.HasValue Then
                Me.TxtFechaContable.DateValue = Me.TxtFechaOperacion.DateValue
            End If

        End If

    End Sub

    ''' <summary>
    ''' The year of the accounting date is the fiscal year used by the duplicate check, so changing
    ''' it re-runs the check.
    ''' </summary>
    Private Sub TxtFechaContable_DateValueChanged(sender As Object, e As EventArgs) Handles TxtFechaContable.DateValueChanged

        CheckNumeroFactura()

    End Sub

    Private Sub TxtFactura_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles TxtFactura.Validating

        ' Comparing with LastValue avoids a database query when focus leaves without the text
        ' having changed.
        If Me.TxtFactura.LastValue <> Me.TxtFactura.Text Then

            CheckNumeroFactura()
        End If

    End Sub

    Private Sub TxtFactura_ValidationFails(sender As Object, e As Pribeza.WinForms.ValidationFailsEventArgs) Handles TxtFactura.ValidationFails

        ' A negative padding draws the icon over the control's right edge. The date controls use
        ' -40 instead.
        Me.ErrorProvider.SetIconPadding(CType(sender, Control), -20)
        Me.ErrorProvider.SetError(CType(sender, Control), "Este campo es obligatorio.")

    End Sub

    ''' <summary>
    ''' Shared by the five required controls, so any of them clears its own error once it passes
    ''' validation.
    ''' </summary>
    Private Sub TxtFactura_Validated(sender As Object, e As EventArgs) Handles TxtFactura.Validated, TxtFechaFra.Validated, TxtFechaOperacion.Validated, TxtFechaContable.Validated, CmbTipoFactura.Validated
        Me.ErrorProvider.SetError(CType(sender, Control), Nothing)
    End Sub

    Private Sub Date_ValidationFails(sender As Object, e As Pribeza.WinForms.ValidationFailsEventArgs) Handles TxtFechaFra.ValidationFails, TxtFechaOperacion.ValidationFails, TxtFechaContable.ValidationFails

        Me.ErrorProvider.SetIconPadding(CType(sender, Control), -40)
        Me.ErrorProvider.SetError(CType(sender, Control), "Este campo es obligatorio. Debe indicar una fecha.")

    End Sub


    Private Sub CmdCancel_Click(sender As Object, e As EventArgs) Handles CmdCancel.Click

        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel

        Me.Close()

    End Sub

    Private Sub CmdAccept_Click(sender As Object, e As EventArgs) Handles CmdAccept.Click

        ' AndAlso means Conforma runs only after every child control validates. If Conforma
        ' returns False, the dialog stays open so the user can correct and retry.
        If Me.ValidateChildren = True AndAlso Conforma() = True Then

            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()
        End If

    End Sub

    Private Function Conforma() As Boolean

        ' For intra-community or reverse-charge invoices, totals are recomputed with Regimen 0
        ' before any amount is copied below. Other types put back the regime the dialog opened
        ' with, in case an earlier attempt that returned False left it at 0.
        If TDocumento("RegimenIVA") = Data.Maestros.Clientes.RegimenesDeIva.IntraComunitario _
            OrElse Me.CmbTipoFactura.SelectedIndex = FENLEREN.Data.Movimientos.Contabilidad.TiposFacturasRecibidas.ISP Then
            Me.Bases.RequiredValues.Regimen = 0
            Me.Bases.ComputeTotals()
        ElseIf Not Object.Equals(Me.Bases.RequiredValues.Regimen, Me.RegimenBases) Then
            Me.Bases.RequiredValues.Regimen = Me.RegimenBases
            Me.Bases.ComputeTotals()
        End If

        Dim Regimen = CByte(TDocumento("RegimenIVA"))
        ' The combo index is cast straight to the enum, so the index and the enum value must
        ' coincide.
        Dim TipoFra = CType(CByte(Me.CmbTipoFactura.SelectedIndex), FENLEREN.Data.Movimientos.Contabilidad.TiposFacturasRecibidas)

        ' This relies on the numeric order of TiposFacturasRecibidas: any type after
        ' BienesInversion is refused for Importacion documents. The refusal happens before a
        ' transaction is opened.
        If Regimen = Data.Maestros.Clientes.RegimenesDeIva.Importacion AndAlso TipoFra > FENLEREN.Data.Movimientos.Contabilidad.TiposFacturasRecibidas.BienesInversion Then

            ShowDbErrorMessage(New Exception("No es posible combinar el tipo de Factura seleccionado con una auto-factura del DUA"))
            Return False

        End If

        ' Every early Return inside leaves without Commit, so only the full path reaches Commit at
        ' the end.
        Using Tran = Data.GlobalCompoments.Preferences.CurrentConection.NewTransaction

            Data.Common.AuditTrail.AuditTrail.EnsureAuditID(Tran, "Conformación de facturas recibidas")

            ' Read returning False is reported as a database error. A successful read with Found
            ' False means the document no longer exists.
            If Me.TDocumento.Read(Me.TDocumento.ID, Tran) = False Then
                Windows.Tools.ShowDbErrorMessage()
                Return False
            End If

            If Me.TDocumento.Found = False OrElse Me.TDocumento.VersionEqual(Me.Version) = False Then

                Tran.Rollback()
                MessageBox.Show("El documento seleccionado para conformar ha sido modificado. Por favor, actualice la información e inténtelo de nuevo.", "Otro usuario actualizando información", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False

            End If

            ' The same record object is reused across attempts, so it is cleared before being
            ' filled.
            Me.TFacturasRecibidas.Clear()

            Me.TFacturasRecibidas.Comentario = Me.TxtComentario.Text
            Me.TFacturasRecibidas.Contabilizable = Me.ChkContabilizar.Checked
            ' DateValue.Value relies on ValidateChildren having required all three dates; an empty
            ' date would throw here.
            Me.TFacturasRecibidas.Ejercicio = CShort(Me.TxtFechaContable.DateValue.Value.Year)      ' Ejercicio corresponde a AÑO de Fecha Contable
            Me.TFacturasRecibidas.EsAcreedor = False
            Me.TFacturasRecibidas.FechaContable = Me.TxtFechaContable.DateValue.Value
            Me.TFacturasRecibidas.FechaFactura = Me.TxtFechaFra.DateValue.Value
            Me.TFacturasRecibidas.FechaValor = Me.TxtFechaOperacion.DateValue.Value
            Me.TFacturasRecibidas.Gestion = True
            ' These totals already reflect the regime set at the top of Conforma.
            Me.TFacturasRecibidas.ImporteBase = Me.Bases.TotalNeto
            Me.TFacturasRecibidas.ImporteIVA = Me.Bases.TotalIVA
            Me.TFacturasRecibidas.ImporteReq = Me.Bases.TotalRecargo

            If TDocumento("RegimenIVA") = Data.Maestros.Clientes.RegimenesDeIva.IntraComunitario _
                OrElse Me.CmbTipoFactura.SelectedIndex = FENLEREN.Data.Movimientos.Contabilidad.TiposFacturasRecibidas.ISP Then

                ' For intra-community or ISP invoices the total is the net amount. Otherwise it is
                ' TotalLiquido.
                Me.TFacturasRecibidas.ImporteTotal = Me.Bases.TotalNeto
            Else

                Me.TFacturasRecibidas.ImporteTotal = Me.Bases.TotalLiquido

            End If

            Me.TFacturasRecibidas.Nfra = Me.TxtFactura.Text
            ' A checked box means deductible, so 0 is stored. Unchecked stores IVA plus surcharge;
            ' for example, 21 + 5.2 gives 26.2.
            Me.TFacturasRecibidas.NoDeducible = If(Me.ChkDeducible.Checked, 0, Me.Bases.TotalIVA + Me.Bases.TotalRecargo)
            Me.TFacturasRecibidas.NumDocumento = Me.TxtDocumento.Text
            ' Supplier data comes from the copy of the document just re-read in this transaction.
            Me.TFacturasRecibidas.Pais = CStr(Me.TDocumento("Pais"))
            Me.TFacturasRecibidas.PrApellido1 = CStr(Me.TDocumento("PrApellido1"))
            Me.TFacturasRecibidas.PrApellido2 = CStr(Me.TDocumento("PrApellido2"))
            Me.TFacturasRecibidas.PrCp = CStr(Me.TDocumento("PrCP"))
            Me.TFacturasRecibidas.PrDomicilio = CStr(Me.TDocumento("PrDomicilio"))
            Me.TFacturasRecibidas.PrNif = CStr(Me.TDocumento("PrNIF"))
            Me.TFacturasRecibidas.PrTipoNIF = CType(CByte(Me.TDocumento("PrTipoNIF")), Data.Maestros.Clientes.TiposDeDocumentoIVA)
            Me.TFacturasRecibidas.PrNombre = CStr(Me.TDocumento("PrNombre"))
            Me.TFacturasRecibidas.PrNombreComercial = CStr(Me.TDocumento("PrNombreComercial"))
            Me.TFacturasRecibidas.PrNombreFiscal = CStr(Me.TDocumento("PrNombreFiscal"))
            Me.TFacturasRecibidas.Proveedor = CStr(Me.TDocumento("Proveedor"))
            Me.TFacturasRecibidas.PrPoblacion = CStr(Me.TDocumento("PrPoblacion"))
            Me.TFacturasRecibidas.PrProvincia = CStr(Me.TDocumento("PrProvincia"))
            Me.TFacturasRecibidas.PrTelefonos = CStr(Me.TDocumento("PrTelfs"))

            Me.TFacturasRecibidas.TipoFactura = CType(CByte(Me.CmbTipoFactura.SelectedIndex), FENLEREN.Data.Movimientos.Contabilidad.TiposFacturasRecibidas)

            Me.TFacturasRecibidas.TipoIva = CType(CByte(Me.TDocumento("RegimenIVA")), Data.Maestros.Clientes.RegimenesDeIva)

            ' The header must be saved first, because each detail row below uses its ID.
            If Me.TFacturasRecibidas.Update(Tran) = False Then

                Windows.Tools.ShowDbErrorMessage()
                Return False

            End If

            ' Starting at -1 and incrementing before use gives SortIndex values of 0, 1, 2… in
            ' dictionary key order.
            Dim n As Integer = -1
            ' Each tax key produces exactly one detail row and one conformance link.
            For Each Iva In Me.Bases.InternalDict.Keys

                Me.TDetalleFactRecb.Clear()

                n += 1

                Me.TDetalleFactRecb.BaseImponible = Me.Bases.InternalDict(Iva).Neto
                Me.TDetalleFactRecb.DtoPp = Me.Bases.InternalDict(Iva).ImpDtoPp
                Me.TDetalleFactRecb.Ejercicio = Me.TFacturasRecibidas.Ejercicio
                Me.TDetalleFactRecb.FacturaRecibida = Me.TFacturasRecibidas.ID
                Me.TDetalleFactRecb.IDIva = Iva.IVA
                Me.TDetalleFactRecb.ImporteIVA = Me.Bases.InternalDict(Iva).ImpIva
                Me.TDetalleFactRecb.ImporteRecargo = Me.Bases.InternalDict(Iva).ImpReq
                Me.TDetalleFactRecb.IRPF = Me.Bases.InternalDict(Iva).ImpIRPF

                If TDocumento("RegimenIVA") = Data.Maestros.Clientes.RegimenesDeIva.IntraComunitario _
                OrElse Me.CmbTipoFactura.SelectedIndex = FENLEREN.Data.Movimientos.Contabilidad.TiposFacturasRecibidas.ISP Then

                    ' Same intra-community/ISP rule as the header total, applied per line.
                    Me.TDetalleFactRecb.Total = Me.Bases.InternalDict(Iva).Neto
                Else

                    Me.TDetalleFactRecb.Total = Me.Bases.InternalDict(Iva).Total

                End If

                Me.TDetalleFactRecb.NoDeducible = If(Me.ChkDeducible.Checked, 0, Me.Bases.InternalDict(Iva).ImpIva + Me.Bases.InternalDict(Iva).ImpReq)
                Me.TDetalleFactRecb.Portes = Me.Bases.InternalDict(Iva).Portes
                Me.TDetalleFactRecb.SortIndex = n

                If Me.TDetalleFactRecb.Update(Tran) = False Then

                    Windows.Tools.ShowDbErrorMessage()
                    Return False

                End If

                Me.TConformacion.Clear()

                ' The link points to the delivery note or to the return, matching the type chosen
                ' in the constructor.
                If TypeOf Me.TDocumento Is FENLEREN.Data.Movimientos.Almacen.AlbaranesCompra Then
                    Me.TConformacion.Albaran = Me.TDocumento.ID
                Else
                    Me.TConformacion.Devolucion = Me.TDocumento.ID
                End If

                ' Uses the detail ID obtained by the Update just above.
                Me.TConformacion.DetalleFactura = Me.TDetalleFactRecb.ID
                Me.TConformacion.Neto = Me.Bases.InternalDict(Iva).Neto
                Me.TConformacion.Recargo = Me.Bases.InternalDict(Iva).Req

                If Me.TConformacion.Update(Tran) = False Then

                    Windows.Tools.ShowDbErrorMessage()
                    Return False

                End If

            Next

            ' Posting happens inside the same transaction, so an error or any result other than Ok
            ' leaves nothing committed. Results other than Error and Ok return False without a
            ' message.
            If Me.ChkContabilizar.Checked Then

                Select Case Data.Movimientos.Contabilidad.Contabilizador.Contabilizador.ContabilizarFactRecb(Me.TFacturasRecibidas, Tran)

                    Case Data.Movimientos.Contabilidad.ResultadoContabilizacion.Error
                        ShowDbErrorMessage()
                        Return False

                    Case Data.Movimientos.Contabilidad.ResultadoContabilizacion.Ok

                    Case Else
                        Return False

                End Select

            End If

            ' Reached only when the header, every detail row and link, and any posting all
            ' succeeded.
            Tran.Commit()

        End Using

        Return True

    End Function

    ''' <summary>
    ''' Gives only a warning and never blocks Accept. With no accounting date, or no repeated number
    ''' for this NIF and year, the warning is cleared.
    ''' </summary>
    Private Sub CheckNumeroFactura()

        If Me.TxtFechaContable.DateValue.HasValue Then
            If Data.Movimientos.Contabilidad.FacturasRecibidas.NumeroRepetido(TxtFactura.Text, CStr(TDocumento("PrNIF")), CShort(TxtFechaContable.DateValue.Value.Year)) = True Then

                Me.WarningProvider.SetIconPadding(Me.TxtFactura, -20)
                Me.WarningProvider.SetError(Me.TxtFactura, "Ya existe al menos otro registro de factura recibida con la misma combinación de Número de Factura y NIF/DNI")

                Exit Sub
            End If
        End If

        Me.WarningProvider.SetError(Me.TxtFactura, "")

    End Sub

    ''' <summary>
    ''' Meaningful after the dialog returns OK, once Conforma has filled and saved the invoice
    ''' record.
    ''' </summary>
    Public ReadOnly Property Ejercicio As Short?
        Get
            Return Me.TFacturasRecibidas.Ejercicio
        End Get
    End Property

    ''' <summary>
    ''' The saved invoice's ID, returned as a String.
    ''' </summary>
    Public ReadOnly Property Factura As String
        Get
            Return Me.TFacturasRecibidas.ID
        End Get
    End Property

End Class
End Namespace
