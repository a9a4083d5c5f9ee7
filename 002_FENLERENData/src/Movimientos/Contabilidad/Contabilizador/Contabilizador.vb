Option Explicit On

Imports System.Data.SqlClient
Imports FENLEREN.Data.Movimientos.Tesoreria
Imports FENLEREN.Data.Math
Imports FENLEREN.Data.Maestros.Contabilidad
Imports FENLEREN.Data.Maestros.Clientes
Imports Pribeza.Data
Imports Pribeza.Data.Exceptions

Namespace Movimientos.Contabilidad.Contabilizador
    ''' <summary>
    ''' As a VB Module, every member is shared across the whole process, so the
    ''' FechaAsientoRecibidas setting applies to every later caller until someone changes it; the
    ''' helper functions keep no other state between calls and work only from their arguments and
    ''' the company preferences.
    ''' </summary>
    Public Module Contabilizador
        ''' <summary>
        ''' Selects which date of a received invoice becomes both Fecha and FechaValor of its
        ''' asiento. The Byte values 0, 1 and 2 match the Case branches in ContabilizarFactRecb, and
        ''' any other value falls into Case Else, which uses FechaFactura.
        ''' </summary>
        Public Enum TiposDeFechaAsiento As Byte
            FechaValor = 0
            FechaContable = 1
            FechaFactura = 2
        End Enum

        ''' <summary>
        ''' Read only by ContabilizarFactRecb, at the moment the asiento dates are set. With the
        ''' default FechaValor, an invoice dated one day with a value date on another is posted on
        ''' the value date.
        ''' </summary>
        Public Property FechaAsientoRecibidas As TiposDeFechaAsiento = TiposDeFechaAsiento.FechaValor

        ''' <summary>
        ''' Returns the proveedor's own account when it is filled in. Otherwise it builds one from a
        ''' two-digit prefix, 41 for an acreedor and 40 otherwise, followed by the ID padded with
        ''' zeros to PgcChars - 2 characters. Example: PgcChars 8, ID "123", not acreedor gives "40"
        ''' &amp; "000123" = "40000123". PadLeft never truncates, so an ID longer than PgcChars - 2
        ''' yields a longer code, and a PgcChars below 2 makes PadLeft throw
        ''' ArgumentOutOfRangeException.
        ''' </summary>
        Public Function ResuelveCuentaProveedor(TProveedor As Maestros.Clientes.Proveedores) As String
            If Not String.IsNullOrEmpty(TProveedor.CuentaProveedor) Then
                Return TProveedor.CuentaProveedor
            Else
                ' 400XXXX for proveedor, 410XXXX for acreedor
                Return If(TProveedor.EsAcreedor, "41", "40") & TProveedor.ID.PadLeft(GlobalCompoments.Preferences.CurrentEmpresa.PgcChars - 2, "0"c)
            End If
        End Function

        ''' <summary>
        ''' Función que procesa y devuelve la cuenta contable que corresponde en caso de que exista un DUA y la factura
        ''' corresponda a una compra de Servicios por importaciones.
        ''' </summary>
        ''' <param name="TProveedor">Proveedor</param>
        ''' <returns>Devuelve la cuenta contable del proveedor en caso de que este no posea una cuenta de suplidos designada,
        ''' en tal caso utilizará esta (También puede ser que el proveedor ya tenga una cuenta de proveedor antigua propia).</returns>
        Private Function ResuelveContrapartidaDUA(TProveedor As Maestros.Clientes.Proveedores) As String

            ' Used for DUA invoices as the Haber side. A suplidos account on the proveedor wins,
            ' then the company's suplidos account, then the proveedor's own account, and last the
            ' generated 40/41 code. Unlike ResuelveCuentaProveedor, the suplidos accounts take
            ' precedence here. The last branch always starts with "40" or "41", so this function
            ' returns an empty string only if nothing else is set and it does not reach that
            ' branch, which cannot happen.
            If Not String.IsNullOrEmpty(TProveedor.CuentaSuplidos) Then
                Return TProveedor.CuentaSuplidos
            ElseIf Not String.IsNullOrEmpty(GlobalCompoments.Preferences.CurrentEmpresa.CtaSuplidosCompras) Then
                Return GlobalCompoments.Preferences.CurrentEmpresa.CtaSuplidosCompras
            ElseIf Not String.IsNullOrEmpty(TProveedor.CuentaProveedor) Then
                Return TProveedor.CuentaProveedor
            Else
                ' 400XXXX for proveedor, 410XXXX for acreedor
                Return If(TProveedor.EsAcreedor, "41", "40") & TProveedor.ID.PadLeft(GlobalCompoments.Preferences.CurrentEmpresa.PgcChars - 2, "0"c)
            End If
        End Function

        ''' <summary>
        ''' Debe account for suplidos on ordinary purchases. The order is the proveedor's suplidos
        ''' account, the company's suplidos account, the proveedor's contrapartida, and finally the
        ''' company's general purchases account. If every source is empty the result is empty, which
        ''' ContabilizarFactRecb reports as an undefined suplidos account.
        ''' </summary>
        Private Function ResuelveCuentaSuplidosCompra(TProveedor As Maestros.Clientes.Proveedores) As String
            If Not String.IsNullOrEmpty(TProveedor.CuentaSuplidos) Then
                Return TProveedor.CuentaSuplidos
            ElseIf Not String.IsNullOrEmpty(GlobalCompoments.Preferences.CurrentEmpresa.CtaSuplidosCompras) Then
                Return GlobalCompoments.Preferences.CurrentEmpresa.CtaSuplidosCompras
            ElseIf Not String.IsNullOrEmpty(TProveedor.CuentaContrapartida) Then
                Return TProveedor.CuentaContrapartida
            Else
                Return GlobalCompoments.Preferences.CurrentEmpresa.CtaCompras
            End If
        End Function

        ''' <summary>
        ''' Unlike the other purchase helpers, the company-wide aranceles account is checked before
        ''' anything on the proveedor. The proveedor's contrapartida, and then the general purchases
        ''' account, serve only as fallbacks when no aranceles account is configured.
        ''' </summary>
        Private Function ResuelveCuentaAranceles(TProveedor As Maestros.Clientes.Proveedores) As String
            If Not String.IsNullOrEmpty(GlobalCompoments.Preferences.CurrentEmpresa.CtaAranceles) Then
                Return GlobalCompoments.Preferences.CurrentEmpresa.CtaAranceles
            ElseIf Not String.IsNullOrEmpty(TProveedor.CuentaContrapartida) Then
                Return TProveedor.CuentaContrapartida
            Else
                Return GlobalCompoments.Preferences.CurrentEmpresa.CtaCompras
            End If
        End Function

        ''' <summary>
        ''' Función que se devuelve la cuenta de compras acorde
        ''' </summary>
        ''' <param name="TProveedor">Proveedor</param>
        ''' <param name="Tiva">Impuesto</param>
        ''' <param name="Regimen">Regimen de Iva del cliente</param>
        ''' <returns>Devuelve la cuenta contable de compras acorde al proveedor, impuesto y regimen iva del cliente</returns>
        Private Function ResuelveCuentaCompras(TProveedor As Maestros.Clientes.Proveedores, Tiva As Maestros.Tesoreria.Impuestos, Regimen As Maestros.Clientes.RegimenesDeIva) As String
            ' A contrapartida set on the proveedor overrides everything, including the regime and
            ' the tax. Otherwise the regime may pick a tax-specific account. When that account is
            ' empty, or the regime is any other value, control drops to the tax's general
            ' purchases account and last to the company's.
            If Not String.IsNullOrEmpty(TProveedor.CuentaContrapartida) Then
                Return TProveedor.CuentaContrapartida
            Else
                ' Example: an intracomunitario invoice whose tax has CtaComprasUe empty but
                ' CtaCompras "600" returns "600"; with CtaComprasUe filled it returns that account
                ' instead. A DUA or any other regime enters neither Case and goes straight to the
                ' shared tail.
                Select Case Regimen
                    Case RegimenesDeIva.Intracomunitario
                        If Not String.IsNullOrEmpty(Tiva.CtaComprasUe) Then
                            Return Tiva.CtaComprasUe
                        End If

                    Case RegimenesDeIva.ExtraComunitario
                        If Not String.IsNullOrEmpty(Tiva.CtaComprasImport) Then
                            Return Tiva.CtaComprasImport
                        End If
                End Select

                ' Shared tail for all regimes. The company's CtaCompras may itself be empty, and
                ' every caller treats an empty result as an error with its own message.
                If Not String.IsNullOrEmpty(Tiva.CtaCompras) Then
                    Return Tiva.CtaCompras
                Else
                    Return GlobalCompoments.Preferences.CurrentEmpresa.CtaCompras
                End If
            End If
        End Function

        ''' <summary>
        ''' Proveedor-specific IRPF account first, company-wide IRPF purchases account second; the
        ''' result is empty when neither is set, and ContabilizarFactRecb rejects that case.
        ''' </summary>
        Private Function ResuelveCuentaIRPF(TProveedor As Maestros.Clientes.Proveedores) As String
            If Not String.IsNullOrEmpty(TProveedor.CuentaIRPF) Then
                Return TProveedor.CuentaIRPF
            Else
                Return GlobalCompoments.Preferences.CurrentEmpresa.CtaIrpfCompras
            End If
        End Function

        ''' <summary>
        ''' The ISP test comes first and ignores the regime, so an ISP invoice from an
        ''' intracomunitario proveedor never uses CtaIvaComprasUE. When neither ISP account is set,
        ''' or an intracomunitario tax lacks its UE account, control falls through to the tax's
        ''' general purchases VAT account and then the company's. Example: ISP invoice, both ISP
        ''' accounts empty, Tiva.CtaIvaCompras "472" returns "472".
        ''' </summary>
        Private Function ResuelveCuentaIVACompras(Tiva As Maestros.Tesoreria.Impuestos, Regimen As Maestros.Clientes.RegimenesDeIva, TipoFRA As TiposFacturasRecibidas) As String
            '  CtaIvaCompras
            '  CtaIvaComprasUE
            If TipoFRA = TiposFacturasRecibidas.ISP Then
                If Not String.IsNullOrEmpty(Tiva.CtaISPCompras) Then
                    Return Tiva.CtaISPCompras
                ElseIf Not String.IsNullOrEmpty(GlobalCompoments.Preferences.CurrentEmpresa.CtaISPCompras) Then
                    Return GlobalCompoments.Preferences.CurrentEmpresa.CtaISPCompras
                End If
            ElseIf Regimen = RegimenesDeIva.Intracomunitario Then
                If Not String.IsNullOrEmpty(Tiva.CtaIvaComprasUE) Then
                    Return Tiva.CtaIvaComprasUE
                End If
            End If

            If Not String.IsNullOrEmpty(Tiva.CtaIvaCompras) Then
                Return Tiva.CtaIvaCompras
            Else
                Return GlobalCompoments.Preferences.CurrentEmpresa.CtaIVACompras
            End If
        End Function

        ''' <summary>
        ''' Función que devuelve la cuenta de IVA No Deducible que corresponde al objeto Impuestos.
        ''' A la hora de imputar preferentemente a una, se deja la opción, no mandatoria al usuario de que sea más de una.
        ''' Si no se ha marcado el Impuesto como no deducible, llamará al resto de funciones inmersas, para que utilice las cuentas contables de preferencia. 
        ''' </summary>
        ''' <param name="Tiva">Impuesto a devolver el NoDeducible</param>
        ''' <returns>Devuelve una cadena con la cuenta contable asociada en el impuesto for no deducible o a la cuenta contable por defecto que corresponda.</returns>
        Private Function ResuelveCuentaIVANoDeducible(Tiva As Maestros.Tesoreria.Impuestos) As String
            ' Four-step chain: the tax's non-deductible account, the company's, then the tax's
            ' purchases account, and last the company's purchases account. When no non-deductible
            ' account exists anywhere, the non-deductible VAT is therefore posted to a purchases
            ' account together with the cost.
            If Not String.IsNullOrEmpty(Tiva.CtaNoDeducible) Then
                Return Tiva.CtaNoDeducible
            ElseIf Not String.IsNullOrEmpty(GlobalCompoments.Preferences.CurrentEmpresa.CtaIVANoDeducible) Then
                Return GlobalCompoments.Preferences.CurrentEmpresa.CtaIVANoDeducible
            ElseIf Not String.IsNullOrEmpty(Tiva.CtaCompras) Then
                Return Tiva.CtaCompras
            Else
                Return GlobalCompoments.Preferences.CurrentEmpresa.CtaCompras
            End If
        End Function

        ''' <summary>
        ''' Función que devuelve la cuenta contable de Recargo de Equivalencia
        ''' </summary>
        ''' <param name="Tiva">Objeto Impuesto</param>
        ''' <returns>Cadena de texto que representa la cuenta contable</returns>
        Private Function ResuelveCuentaReqCompras(Tiva As Maestros.Tesoreria.Impuestos) As String
            ' Recargo de equivalencia on purchases: the tax-specific account first, the company
            ' account second; the result is empty when neither is set.
            If Not String.IsNullOrEmpty(Tiva.CtaRcgCompras) Then
                Return Tiva.CtaRcgCompras
            Else
                Return GlobalCompoments.Preferences.CurrentEmpresa.CtaReqCompras
            End If
        End Function

        ''' <summary>
        ''' With a proveedor template, each placeholder is replaced from the invoice: [NFRA] number,
        ''' [NF] fiscal name, [FFRA] invoice date in the current culture's short format, [NC]
        ''' commercial name, [NIF] tax ID. Example: template "Fra [NFRA] - [NIF]" with Nfra "A-12"
        ''' and PrNif "B1234" gives "Fra A-12 - B1234". Without a template the text is "Factura "
        ''' plus the number and fiscal name. String.Replace with a Nothing replacement removes the
        ''' placeholder.
        ''' </summary>
        Private Function ResuelveComentarioProveedor(TProveedor As Maestros.Clientes.Proveedores, TFactura As FacturasRecibidas) As String
            If Not String.IsNullOrEmpty(TProveedor.ComentCtaProveedor) Then
                Dim Comentario As String = TProveedor.ComentCtaProveedor
                Return Comentario.Replace("[NFRA]", TFactura.Nfra).Replace("[NF]", TFactura.PrNombreFiscal).Replace("[FFRA]", TFactura.FechaFactura.ToShortDateString).Replace("[NC]", TFactura.PrNombreComercial).Replace("[NIF]", TFactura.PrNif)
            Else
                Return String.Format("Factura {0} {1}", TFactura.Nfra, TFactura.PrNombreFiscal)
            End If
        End Function

        ''' <summary>
        ''' The template comes first. Without one, DUA invoices get "Suplidos DUA Nº" plus the
        ''' number, and other invoices get "Suplidos Factura" plus the number and fiscal name.
        ''' </summary>
        Private Function ResuelveComentarioSuplidosCompra(TProveedor As Maestros.Clientes.Proveedores, TFactura As FacturasRecibidas) As String
            If Not String.IsNullOrEmpty(TProveedor.ComentCtaSuplidos) Then
                Dim Comentario As String = TProveedor.ComentCtaSuplidos
                Return Comentario.Replace("[NFRA]", TFactura.Nfra).Replace("[NF]", TFactura.PrNombreFiscal).Replace("[FFRA]", TFactura.FechaFactura.ToShortDateString).Replace("[NC]", TFactura.PrNombreComercial).Replace("[NIF]", TFactura.PrNif)
            ElseIf TFactura.TipoIva = RegimenesDeIva.DUA Then
                Return String.Format("Suplidos DUA Nº {0}", TFactura.Nfra)
            Else
                Return String.Format("Suplidos Factura {0} {1}", TFactura.Nfra, TFactura.PrNombreFiscal)
            End If
        End Function

        ''' <summary>
        ''' Overload for payment receipts. [NFRA] and [FFRA] come from the receipt's SuFactura and
        ''' FechaEmision, and the names and NIF come from the proveedor record rather than an
        ''' invoice. Two more placeholders are filled: [MEDIO] with the payment medium and [VCTO]
        ''' with the due-date number.
        ''' </summary>
        Private Function ResuelveComentarioProveedor(TProveedor As Maestros.Clientes.Proveedores, TRecibo As RecibosPago, MedioPago As String) As String
            If Not String.IsNullOrEmpty(TProveedor.ComentCtaEfectos) Then
                Dim Comentario As String = TProveedor.ComentCtaEfectos
                Return Comentario.Replace("[NFRA]", TRecibo.SuFactura).Replace("[NF]", TProveedor.NombreFiscal).Replace("[FFRA]", TRecibo.FechaEmision.ToShortDateString).Replace("[NC]", TProveedor.NombreComercial).Replace("[NIF]", TProveedor.NIF).Replace("[MEDIO]", MedioPago).Replace("[VCTO]", TRecibo.NumeroVcto.ToString)
            Else
                ' The medium gets a leading space only when present. The default text reads "Pago
                ' Factura F-7 Transferencia (Vcto #2) " plus the name, or "Pago Factura F-7 (Vcto
                ' #2) " plus the name with no medium, never with a double space. In VB a Nothing
                ' string compares equal to String.Empty, so Nothing takes the no-medium path and
                ' String.Format renders it empty.
                If MedioPago <> String.Empty Then MedioPago = " " & MedioPago
                Return String.Format("Pago Factura {0}{1} (Vcto #{2}) {3}", TRecibo.SuFactura, MedioPago, TRecibo.NumeroVcto.ToString, TProveedor.NombreFiscal)
            End If
        End Function

        ''' <summary>
        ''' The template is passed in rather than read from the proveedor. ContabilizarFactRecb
        ''' feeds it either the comment of a contrapartida row or the proveedor's contrapartida
        ''' comment. An empty template gives "Factura" plus the number and fiscal name.
        ''' </summary>
        Private Function ResuelveComentarioCompras(Comentario As String, TFactura As FacturasRecibidas) As String
            If Not String.IsNullOrEmpty(Comentario) Then
                Return Comentario.Replace("[NFRA]", TFactura.Nfra).Replace("[NF]", TFactura.PrNombreFiscal).Replace("[FFRA]", TFactura.FechaFactura.ToShortDateString).Replace("[NC]", TFactura.PrNombreComercial).Replace("[NIF]", TFactura.PrNif)
            Else
                Return String.Format("Factura {0} {1}", TFactura.Nfra, TFactura.PrNombreFiscal)
            End If
        End Function

        ''' <summary>
        ''' Same placeholder set as the invoice comment, driven by the proveedor's IRPF template,
        ''' with the same default text when no template is set.
        ''' </summary>
        Private Function ResuelveComentarioIRPF(TProveedor As Maestros.Clientes.Proveedores, TFactura As FacturasRecibidas) As String
            If Not String.IsNullOrEmpty(TProveedor.ComentCtaIRPF) Then
                Dim Comentario As String = TProveedor.ComentCtaIRPF
                Return Comentario.Replace("[NFRA]", TFactura.Nfra).Replace("[NF]", TFactura.PrNombreFiscal).Replace("[FFRA]", TFactura.FechaFactura.ToShortDateString).Replace("[NC]", TFactura.PrNombreComercial).Replace("[NIF]", TFactura.PrNif)
            Else
                Return String.Format("Factura {0} {1}", TFactura.Nfra, TFactura.PrNombreFiscal)
            End If
        End Function

        ''' <summary>
        ''' Customer account: the stored one, or "43" followed by the ID padded to PgcChars - 2.
        ''' Example: PgcChars 8 and ID "57" give "43" &amp; "000057" = "43000057". As with
        ''' proveedores, PadLeft does not shorten an overlong ID.
        ''' </summary>
        Private Function ResuelveCuentaCliente(TClientes As Maestros.Clientes.Clientes) As String
            If Not String.IsNullOrEmpty(TClientes.CuentaCliente) Then
                Return TClientes.CuentaCliente
            Else
                ' 4300XXXX
                Return "43" & TClientes.ID.PadLeft(GlobalCompoments.Preferences.CurrentEmpresa.PgcChars - 2, "0"c)
            End If
        End Function

        ''' <summary>
        ''' The efectos account uses a three-digit prefix, so the pad width is PgcChars - 3 to keep
        ''' the same total length as the customer account. Example: PgcChars 8 and ID "57" give
        ''' "431" &amp; "00057" = "43100057". ContabilizarRemesa creates this account in PGC when it
        ''' does not exist.
        ''' </summary>
        Private Function ResuelveCuentaEfectos(TClientes As Maestros.Clientes.Clientes) As String
            If Not String.IsNullOrEmpty(TClientes.CuentaEfectos) Then
                Return TClientes.CuentaEfectos
            Else
                ' 431XXXX
                Return "431" & TClientes.ID.PadLeft(GlobalCompoments.Preferences.CurrentEmpresa.PgcChars - 3, "0"c)
            End If
        End Function

        ''' <summary>
        ''' Función que devuelve la cuenta contable de ventas que corresponde
        ''' </summary>
        ''' <param name="TCliente">Cliente asociado</param>
        ''' <param name="Tiva">Impuesto Utilizado</param>
        ''' <param name="Regimen">Regimen de impuestos que utiliza el cliente</param>
        ''' <param name="Rectificativa">Determina que el asiento recogerá una factura rectificativa</param>
        ''' <returns>Devuelve una cadena de texto con el código de cuenta contable</returns>
        Private Function ResuelveCuentaVentas(TCliente As Maestros.Clientes.Clientes, Tiva As Maestros.Tesoreria.Impuestos, Regimen As Maestros.Clientes.RegimenesDeIva, Rectificativa As Boolean) As String
            ' The customer's contrapartida wins even for rectificativas. Otherwise the regime may
            ' choose an export or EU account, preferring its rectificativa variant when
            ' Rectificativa is True. When both are empty, control leaves the Select.
            If Not String.IsNullOrEmpty(TCliente.CuentaContrapartida) Then
                Return TCliente.CuentaContrapartida
            Else
                ' Example: Intracomunitario with Rectificativa True, CtaVentasUeRectificativas
                ' empty and CtaVentasUe "701" returns "701". With Rectificativa False the
                ' rectificativa account is never consulted.
                Select Case Regimen
                    Case RegimenesDeIva.Intracomunitario
                        If Rectificativa And Not String.IsNullOrEmpty(Tiva.CtaVentasUeRectificativas) Then
                            Return Tiva.CtaVentasUeRectificativas
                        ElseIf Not String.IsNullOrEmpty(Tiva.CtaVentasUe) Then
                            Return Tiva.CtaVentasUe
                        End If

                    Case RegimenesDeIva.ExtraComunitario
                        If Rectificativa And Not String.IsNullOrEmpty(Tiva.CtaVentasImportRectificativas) Then
                            Return Tiva.CtaVentasImportRectificativas
                        ElseIf Not String.IsNullOrEmpty(Tiva.CtaVentasImport) Then
                            Return Tiva.CtaVentasImport
                        End If
                End Select
                ' Order of the common tail: the tax's rectificativa account, the tax's sales
                ' account, the company's rectificativa account, then the company's sales account.
                ' Example: a rectificativa whose tax has CtaVentas "700" but no rectificativa
                ' account returns "700". This holds even when the company has its own
                ' rectificativa account, because the tax is checked first.
                If Rectificativa And Not String.IsNullOrEmpty(Tiva.CtaVentasRectificativas) Then
                    Return Tiva.CtaVentasRectificativas
                ElseIf Not String.IsNullOrEmpty(Tiva.CtaVentas) Then
                    Return Tiva.CtaVentas
                ElseIf Rectificativa And Not String.IsNullOrEmpty(GlobalCompoments.Preferences.CurrentEmpresa.CtaVentasRectificativas) Then
                    Return GlobalCompoments.Preferences.CurrentEmpresa.CtaVentasRectificativas
                Else
                    Return GlobalCompoments.Preferences.CurrentEmpresa.CtaVentas
                End If
            End If
        End Function

        ''' <summary>
        ''' Sales counterpart of ResuelveComentarioCompras. The template comes from the caller, and
        ''' the placeholders read the customer fields stored on the issued invoice (Cl*) and its
        ''' issue date Fecha.
        ''' </summary>
        Private Function ResuelveComentarioVentas(Comentario As String, TFactura As FacturasEmitidas) As String
            If Not String.IsNullOrEmpty(Comentario) Then
                Return Comentario.Replace("[NFRA]", TFactura.Nfra).Replace("[NF]", TFactura.ClNombreFiscal).Replace("[FFRA]", TFactura.Fecha.ToShortDateString).Replace("[NC]", TFactura.ClNombreComercial).Replace("[NIF]", TFactura.ClNif)
            Else
                Return String.Format("Factura {0} {1}", TFactura.Nfra, TFactura.ClNombreFiscal)
            End If
        End Function

        ''' <summary>
        ''' The two-argument form passes Nothing for the invoice type, so the ISP branch is skipped.
        ''' ContabilizarFactEmi uses this form, so issued invoices never resolve to an ISP sales
        ''' account.
        ''' </summary>
        Private Function ResuelveCuentaIVAVentas(Tiva As Maestros.Tesoreria.Impuestos, Regimen As Maestros.Clientes.RegimenesDeIva) As String
            Return ResuelveCuentaIVAVentas(Tiva, Regimen, Nothing)
        End Function

        ''' <summary>
        ''' The optional type uses the received-invoice enum because ContabilizarFactRecb calls this
        ''' for ISP received invoices, to find the Haber VAT account that mirrors the deductible
        ''' VAT. The nullable is tested with IsNot Nothing before CByte reads its value. The
        ''' fallback order mirrors ResuelveCuentaIVACompras: the ISP accounts, then the UE account
        ''' for intracomunitario, then the tax's and the company's general sales VAT accounts.
        ''' </summary>
        Private Function ResuelveCuentaIVAVentas(Tiva As Maestros.Tesoreria.Impuestos, Regimen As Maestros.Clientes.RegimenesDeIva, TipoFra As TiposFacturasRecibidas?) As String
            '  CtaIvaVentas
            '  CtaIvaVentasUE
            If TipoFra IsNot Nothing AndAlso CByte(TipoFra) = TiposFacturasRecibidas.ISP Then
                If Not String.IsNullOrEmpty(Tiva.CtaISPVentas) Then
                    Return Tiva.CtaISPVentas
                ElseIf Not String.IsNullOrEmpty(GlobalCompoments.Preferences.CurrentEmpresa.CtaISPVentas) Then
                    Return GlobalCompoments.Preferences.CurrentEmpresa.CtaISPVentas
                End If
            ElseIf Regimen = RegimenesDeIva.Intracomunitario Then
                If Not String.IsNullOrEmpty(Tiva.CtaIvaVentasUE) Then
                    Return Tiva.CtaIvaVentasUE
                End If
            End If

            If Not String.IsNullOrEmpty(Tiva.CtaIvaVentas) Then
                Return Tiva.CtaIvaVentas
            Else
                Return GlobalCompoments.Preferences.CurrentEmpresa.CtaIVAVentas
            End If
        End Function

        ''' <summary>
        ''' Recargo de equivalencia on sales: the tax account, then the company account. When both
        ''' are empty, ContabilizarFactEmi falls back to the sales VAT account instead of failing.
        ''' </summary>
        Private Function ResuelveCuentaReqVentas(Tiva As Maestros.Tesoreria.Impuestos) As String
            If Not String.IsNullOrEmpty(Tiva.CtaRcgVentas) Then
                Return Tiva.CtaRcgVentas
            Else
                Return GlobalCompoments.Preferences.CurrentEmpresa.CtaReqVentas
            End If
        End Function

        ''' <summary>
        ''' Customer invoice comment built from the customer's template, or "Factura" plus the
        ''' number and fiscal name when no template is set.
        ''' </summary>
        Private Function ResuelveComentarioCliente(Tcliente As Maestros.Clientes.Clientes, TFactura As FacturasEmitidas) As String
            If Not String.IsNullOrEmpty(Tcliente.ComentCtaCliente) Then
                Dim Comentario As String = Tcliente.ComentCtaCliente
                Return Comentario.Replace("[NFRA]", TFactura.Nfra).Replace("[NF]", TFactura.ClNombreFiscal).Replace("[FFRA]", TFactura.Fecha.ToShortDateString).Replace("[NC]", TFactura.ClNombreComercial).Replace("[NIF]", TFactura.ClNif)
            Else
                Return String.Format("Factura {0} {1}", TFactura.Nfra, TFactura.ClNombreFiscal)
            End If
        End Function

        ''' <summary>
        ''' Collection overload mirroring the payment one. The names and NIF come from the customer
        ''' record, and [MEDIO] and [VCTO] are also replaced. In the default text the medium gets a
        ''' leading space only when it is non-empty.
        ''' </summary>
        Private Function ResuelveComentarioCliente(Tcliente As Maestros.Clientes.Clientes, TRecibo As RecibosCobro, MedioCobro As String) As String
            If Not String.IsNullOrEmpty(Tcliente.ComentCtaEfectos) Then
                Dim Comentario As String = Tcliente.ComentCtaEfectos
                Return Comentario.Replace("[NFRA]", TRecibo.SuFactura).Replace("[NF]", Tcliente.NombreFiscal).Replace("[FFRA]", TRecibo.FechaEmision.ToShortDateString).Replace("[NC]", Tcliente.NombreComercial).Replace("[NIF]", Tcliente.NIF).Replace("[MEDIO]", MedioCobro).Replace("[VCTO]", TRecibo.NumeroVcto.ToString)
            Else
                If MedioCobro <> String.Empty Then MedioCobro = " " & MedioCobro
                Return String.Format("Cobro Factura {0}{1} (Vcto #{2}) {3}", TRecibo.SuFactura, MedioCobro, TRecibo.NumeroVcto.ToString, Tcliente.NombreFiscal)
            End If
        End Function

        ''' <summary>
        ''' Remittance overload: [MEDIO] becomes "Remesa " plus the remittance ID, and the default
        ''' text names the remittance instead of a medium. Example: SuFactura "F-9", vencimiento 1
        ''' and remittance "R5" give "Cobro Factura F-9 (Vcto #1), Remesa R5, " followed by the
        ''' fiscal name.
        ''' </summary>
        Private Function ResuelveComentarioCliente(Tcliente As Maestros.Clientes.Clientes, TRemesa As Remesas, TRecibo As RecibosCobro) As String
            If Not String.IsNullOrEmpty(Tcliente.ComentCtaEfectos) Then
                Dim Comentario As String = Tcliente.ComentCtaEfectos
                Return Comentario.Replace("[NFRA]", TRecibo.SuFactura).Replace("[NF]", Tcliente.NombreFiscal).Replace("[FFRA]", TRecibo.FechaEmision.ToShortDateString).Replace("[NC]", Tcliente.NombreComercial).Replace("[NIF]", Tcliente.NIF).Replace("[MEDIO]", "Remesa " & TRemesa.ID).Replace("[VCTO]", TRecibo.NumeroVcto.ToString)
            Else
                Return String.Format("Cobro Factura {0} (Vcto #{1}), Remesa {2}, {3}", TRecibo.SuFactura, TRecibo.NumeroVcto.ToString, TRemesa.ID, Tcliente.NombreFiscal)
            End If
        End Function

        ''' <summary>
        ''' Customer IRPF account, or the company's sales IRPF account; the result may be empty.
        ''' </summary>
        Private Function ResuelveCuentaIRPF(TCliente As Maestros.Clientes.Clientes) As String
            If Not String.IsNullOrEmpty(TCliente.CuentaIRPF) Then
                Return TCliente.CuentaIRPF
            Else
                Return GlobalCompoments.Preferences.CurrentEmpresa.CtaIrpfVentas
            End If
        End Function

        ''' <summary>
        ''' Customer IRPF template expanded with the sales placeholders, or the default invoice text
        ''' when no template is set.
        ''' </summary>
        Private Function ResuelveComentarioIRPF(TCliente As Maestros.Clientes.Clientes, TFactura As FacturasEmitidas) As String
            If Not String.IsNullOrEmpty(TCliente.ComentCtaIRPF) Then
                Dim Comentario As String = TCliente.ComentCtaIRPF
                Return Comentario.Replace("[NFRA]", TFactura.Nfra).Replace("[NF]", TFactura.ClNombreFiscal).Replace("[FFRA]", TFactura.Fecha.ToShortDateString).Replace("[NC]", TFactura.ClNombreComercial).Replace("[NIF]", TFactura.ClNif)
            Else
                Return String.Format("Factura {0} {1}", TFactura.Nfra, TFactura.ClNombreFiscal)
            End If
        End Function

        ''' <summary>
        ''' Posts one received invoice. An already linked, non-manual asiento is emptied and
        ''' refilled rather than replaced, and a manual one returns Manual with nothing changed. The
        ''' proveedor is loaded, and suplidos and aranceles add balanced pairs. Each detail row then
        ''' adds base, tax, withholding and total lines, and the date follows FechaAsientoRecibidas.
        ''' ProcessEntries writes the lines before the invoice is stamped with the asiento's
        ''' ejercicio and number.
        ''' </summary>
        Public Function ContabilizarFactRecb(TRecibida As FacturasRecibidas, TRS As SqlTransaction) As ResultadoContabilizacion
            Dim AsientoEntries As New BookDictionary
            Dim eID As BookEntryKey
            Dim Cuenta As String, Comentario As String

            Using TAsiento As New Asientos,
                    TAsientoLin As New DetalleAsientos,
                    TProveedor As New Maestros.Clientes.Proveedores,
                    Tiva As New Maestros.Tesoreria.Impuestos
                TAsiento.Ejercicio = TRecibida.Ejercicio
                ' An empty NumeroAsiento means the invoice has never been posted. A stored number
                ' that Read does not find is handled the same way, with nothing deleted.
                If TRecibida.NumeroAsiento <> String.Empty Then
                    If Not TAsiento.Read(TRecibida.NumeroAsiento, TRS) Then Return ResultadoContabilizacion.Fail
                    If TAsiento.Found Then
                        ' Si es un asiento manual, no hacemos nada, es para que no se modifique
                        If TAsiento.Manual Then
                            ' A manual asiento is left exactly as it is and the invoice is not
                            ' updated, so user edits to that asiento survive a new posting call.
                            Return ResultadoContabilizacion.Manual
                        Else
                            TAsientoLin.Ejercicio = TAsiento.Ejercicio
                            ' The header totals are reset and saved, then every line of that
                            ' asiento is deleted. The same TAsiento object, still carrying its ID,
                            ' is later passed to ProcessEntries to receive the regenerated lines.
                            TAsiento.Debe = Nothing
                            TAsiento.Haber = Nothing
                            If Not TAsiento.Update(TRS) Then
                                Return ResultadoContabilizacion.Fail
                            End If
                            ' DeleteRange returns a count, and only a negative value means
                            ' failure. An asiento that already had no lines therefore passes with
                            ' zero.
                            If TAsientoLin.DeleteRange(TRS, New SearchTextField("Asiento", SearchCondition.Is, "Asiento", TAsiento.ID)) < 0 Then
                                Return ResultadoContabilizacion.Fail
                            End If
                        End If
                    End If
                End If

                'Recuperamos la identificación contable del proveedor
                TProveedor.EsAcreedor = TRecibida.EsAcreedor
                ' EsAcreedor is copied from the invoice onto the proveedor object before Read.
                ' ResuelveCuentaProveedor later picks the 41 or 40 prefix from this flag.
                If Not TProveedor.Read(TRecibida.Proveedor, TRS) Then Return ResultadoContabilizacion.Fail

                Dim Importe As Decimal
                Dim CCosteContrapartidas As String
                Dim Consultas As String()

                ' Suplidos add a matched pair: a Debe on the suplidos account with SortPriority
                ' 10, and a Haber of the same amount on the proveedor with SortPriority 0.
                ' Example: suplidos 50 gives Debe 50 and Haber 50. For a DUA invoice, the first
                ' resolution is replaced by ResuelveContrapartidaDUA.
                If TRecibida.Suplidos <> 0 Then
                    Cuenta = ResuelveCuentaSuplidosCompra(TProveedor)
                    If TRecibida.TipoIva = RegimenesDeIva.DUA Then
                        Cuenta = ResuelveContrapartidaDUA(TProveedor)
                    End If
                    If String.IsNullOrEmpty(Cuenta) Then
                        TRecibida.ICONN.LastErrorMsg = New System.InvalidOperationException("No se ha definido una cuenta contable de Suplidos.")
                        TRS.Rollback()
                        Return ResultadoContabilizacion.Fail
                    End If
                    Comentario = ResuelveComentarioSuplidosCompra(TProveedor, TRecibida)
                    eID = New BookEntryKey(Cuenta, Comentario, String.Empty, DebeHaber.Debe, 10)
                    ' A key not yet present is started at 0 before adding, so repeated keys sum.
                    ' The same two-line pattern recurs for every entry in this module.
                    If Not AsientoEntries.ContainsKey(eID) Then AsientoEntries.Item(eID) = 0
                    AsientoEntries.Item(eID) += TRecibida.Suplidos

                    Cuenta = ResuelveCuentaProveedor(TProveedor)
                    If String.IsNullOrEmpty(Cuenta) Then
                        TRecibida.ICONN.LastErrorMsg = New System.InvalidOperationException("No se ha definido una cuenta contable del proveedor.")
                        TRS.Rollback()
                        Return ResultadoContabilizacion.Fail
                    End If
                    Comentario = ResuelveComentarioProveedor(TProveedor, TRecibida)
                    ' This proveedor Haber key uses an empty cost centre and SortPriority 0, like
                    ' the Total line built per row. For a non-DUA row without a cost centre, both
                    ' keys match and the suplidos join the invoice total on one proveedor line.
                    ' Example: suplidos 50 and a total of 1210 give a single Haber of 1260.
                    eID = New BookEntryKey(Cuenta, Comentario, String.Empty, DebeHaber.Haber, 0)
                    If Not AsientoEntries.ContainsKey(eID) Then AsientoEntries.Item(eID) = 0
                    AsientoEntries(eID) += TRecibida.Suplidos
                End If

                ' Aranceles are handled whatever the regime. They produce a Debe on the aranceles
                ' account commented "Aranceles DUA Nº" and a Haber on the DUA contrapartida
                ' commented "TOTAL DUA Nº", both followed by the invoice number.
                If TRecibida.Aranceles <> 0 Then
                    Cuenta = ResuelveCuentaAranceles(TProveedor)
                    If String.IsNullOrEmpty(Cuenta) Then
                        TRecibida.ICONN.LastErrorMsg = New System.InvalidOperationException("No se ha definido una cuenta contable de Aranceles.")
                        TRS.Rollback()
                        Return ResultadoContabilizacion.Fail
                    End If
                    Comentario = String.Concat("Aranceles DUA Nº ", TRecibida.Nfra)
                    eID = New BookEntryKey(Cuenta, Comentario, String.Empty, DebeHaber.Debe, 10)
                    If Not AsientoEntries.ContainsKey(eID) Then AsientoEntries.Item(eID) = 0
                    AsientoEntries(eID) += TRecibida.Aranceles

                    Cuenta = ResuelveContrapartidaDUA(TProveedor)
                    If String.IsNullOrEmpty(Cuenta) Then
                        TRecibida.ICONN.LastErrorMsg = New System.InvalidOperationException("No se ha definido una cuenta contable del DUA.")
                        TRS.Rollback()
                        Return ResultadoContabilizacion.Fail
                    End If
                    Comentario = String.Concat("TOTAL DUA Nº ", TRecibida.Nfra)
                    ' This Haber key matches the DUA Total key built later whenever the row's cost
                    ' centre is empty, so aranceles and the DUA total can end up on one line.
                    eID = New BookEntryKey(Cuenta, Comentario, String.Empty, DebeHaber.Haber, 0)
                    If Not AsientoEntries.ContainsKey(eID) Then AsientoEntries.Item(eID) = 0
                    AsientoEntries(eID) += TRecibida.Aranceles
                End If

                ' CCosteContrapartidas stays empty throughout this method, so contrapartida lines are
                ' keyed without a cost centre and merge across rows whenever account and comment
                ' repeat.
                CCosteContrapartidas = String.Empty

                ' The resource holds several SQL batches separated by lines reading GO. This
                ' method runs batch 1 for the detail rows and batch 2 for the contrapartidas, so
                ' those indexes only hold while the resource keeps that batch order. Blank batches
                ' are dropped by RemoveEmptyEntries. The separator must be exactly CRLF, GO, CRLF;
                ' with other line endings the split yields one element and Consultas(1) throws
                ' IndexOutOfRangeException.
                Consultas = String.Format(My.Resources.DbQueriesContabilidad.SelectContabilizarFactRcb, TRecibida.Schema).Split(New String() {vbCrLf & "GO" & vbCrLf}, StringSplitOptions.RemoveEmptyEntries)

                ' Rows from the first batch supply, per tax, IDIVA, CCoste, BaseAsiento,
                ' NoDeducible, Retencion, Portes, DtoPp, Deducible, ImpReq, IRPF and Total.
                ' Nothing from the reader means the query failed.
                Using BDetalles As System.Data.DataTable = TRecibida.ICONN.ExecuteReadToTable(Consultas(1), TRS, New SqlParameter("@Ejercicio", TRecibida.Ejercicio), New SqlParameter("@Factura", TRecibida.ID))
                    If BDetalles Is Nothing Then Return ResultadoContabilizacion.Fail
                    For Each DDrw As DataRow In BDetalles.Rows
                        ' Cargando datos de la linea
                        If Not Tiva.Read(CStr(DDrw.Item("IDIVA")), TRS) Then Return ResultadoContabilizacion.Fail
                        Dim CCoste As String
                        ' los asientos coste siempre están a nivel de cabecera
                        CCoste = CStr(If(IsDBNull(DDrw.Item("CCoste")), String.Empty, DDrw.Item("CCoste")))
                        ' Importe starts at the row's base and loses each contrapartida amount;
                        ' whatever remains goes to the purchases account.
                        Importe = DDrw.Item("BaseAsiento")
                        ' DUA invoices post no base at all. Neither contrapartidas nor the
                        ' purchases line are added, only non-deductible VAT, withholding, portes,
                        ' discount, VAT, recargo, IRPF and total lines.
                        If TRecibida.TipoIva <> RegimenesDeIva.DUA Then
                            ' Only Gestion invoices query contrapartida rows. For any other
                            ' invoice, the whole base goes to the purchases account.
                            If TRecibida.Gestion Then
                                ' Primero restamos las contrapartidas
                                Using Dreader As SqlDataReader = TRecibida.ICONN.ExecuteRead(Consultas(2), TRS,
                                                                                                     New SqlParameter("@Ejercicio", TRecibida.Ejercicio),
                                                                                                     New SqlParameter("@Factura", TRecibida.ID),
                                                                                                     New SqlParameter("@IVA", DDrw.Item("IDIVA")))
                                    If Dreader Is Nothing Then Return ResultadoContabilizacion.Fail
                                    ' The second batch returns Cuenta, Comentario and Importe for
                                    ' this invoice and tax. Each row becomes a Debe with
                                    ' SortPriority 1 and no cost centre.
                                    Do While Dreader.Read
                                        ' A row without its own comment uses the proveedor's
                                        ' contrapartida template, and in either case the
                                        ' placeholders are expanded against the invoice.
                                        Comentario = CStr(If(String.IsNullOrEmpty(CStr(Dreader("Comentario"))), TProveedor.ComentCtaContrapartida, Dreader("Comentario")))
                                        Comentario = ResuelveComentarioCompras(Comentario, TRecibida)
                                        ' Forzamos 'Debe' por que las retenciones por recargo a proveedores ya lo mantienen por su naturaleza
                                        eID = New BookEntryKey(CStr(Dreader("Cuenta")), Comentario, CCosteContrapartidas, DebeHaber.Debe, 1)
                                        If Not AsientoEntries.ContainsKey(eID) Then AsientoEntries.Item(eID) = 0
                                        AsientoEntries.Item(eID) += Dreader("Importe")
                                        ' Example: a base of 1000 with contrapartidas of 300 and
                                        ' 200 leaves 500 for the purchases account. Contrapartidas
                                        ' totalling exactly 1000 leave 0, and no purchases line is
                                        ' added.
                                        Importe -= Dreader("Importe")
                                    Loop
                                End Using
                            End If
                            If Not Importe = 0 Then
                                ' The invoice's TipoIva is passed as the regime, so the tax's EU
                                ' or import purchases account applies only when the proveedor has
                                ' no contrapartida.
                                Cuenta = ResuelveCuentaCompras(TProveedor, Tiva, TRecibida.TipoIva)
                                If String.IsNullOrEmpty(Cuenta) Then
                                    TRecibida.ICONN.LastErrorMsg = New System.InvalidOperationException("No se ha definido una cuenta para compras.")
                                    TRS.Rollback()
                                    Return ResultadoContabilizacion.Fail
                                End If
                                Comentario = ResuelveComentarioCompras(TProveedor.ComentCtaContrapartida, TRecibida)
                                ' Forzamos 'Debe' por que las retenciones por recargo a proveedores ya lo mantienen por su naturaleza
                                eID = New BookEntryKey(Cuenta, Comentario, CCoste, DebeHaber.Debe, 1)
                                If Not AsientoEntries.ContainsKey(eID) Then AsientoEntries.Item(eID) = 0
                                AsientoEntries(eID) += Importe
                            End If
                        End If

                        ' Non-deductible VAT goes to the Debe with SortPriority 2 and the row's
                        ' cost centre. Because the comment names only the invoice and proveedor,
                        ' rows with different taxes but the same account add together.
                        If DDrw.Item("NoDeducible") <> 0 Then
                            ' si utiliza NO Deducible carga la cuenta de IVA no deducible y la añade a la base
                            Cuenta = ResuelveCuentaIVANoDeducible(Tiva)
                            If String.IsNullOrEmpty(Cuenta) Then
                                TRecibida.ICONN.LastErrorMsg = New System.InvalidOperationException(String.Format("No se ha definido una cuenta para el IVA No Deducible {0} en compras.", Tiva.ID))
                                TRS.Rollback()
                                Return ResultadoContabilizacion.Fail
                            End If
                            ' Forzamos 'Debe' por que las retenciones por recargo a proveedores ya lo mantienen por su naturaleza
                            Comentario = String.Format("IVA No deducible Factura {0} {1}", TRecibida.Nfra, TProveedor.NombreFiscal)
                            eID = New BookEntryKey(Cuenta, Comentario, CCoste, DebeHaber.Debe, 2)
                            If Not AsientoEntries.ContainsKey(eID) Then AsientoEntries.Item(eID) = 0
                            AsientoEntries.Item(eID) += DDrw.Item("NoDeducible")
                        End If

                        ' Withholding is always credited to the company's purchase retention
                        ' account with SortPriority 3. No per-tax or per-proveedor override
                        ' exists; the tax ID appears only in the error text.
                        If DDrw.Item("Retencion") <> 0 Then
                            Cuenta = GlobalCompoments.Preferences.CurrentEmpresa.CtaRetencionCompras
                            If String.IsNullOrEmpty(Cuenta) Then
                                TRecibida.ICONN.LastErrorMsg = New System.InvalidOperationException(String.Format("No se ha definido una cuenta para las retenciones {0} en compras.", Tiva.ID))
                                TRS.Rollback()
                                Return ResultadoContabilizacion.Fail
                            End If
                            Comentario = String.Format("Retención Factura {0} {1}", TRecibida.Nfra, TProveedor.NombreFiscal)
                            eID = New BookEntryKey(Cuenta, Comentario, CCoste, DebeHaber.Haber, 3)
                            If Not AsientoEntries.ContainsKey(eID) Then AsientoEntries.Item(eID) = 0
                            AsientoEntries.Item(eID) += DDrw.Item("Retencion")
                        End If

                        ' Portes use the company portes account, or the purchases chain when that
                        ' account is empty. They are posted to the Debe with SortPriority 4.
                        If DDrw.Item("Portes") <> 0 Then
                            Cuenta = GlobalCompoments.Preferences.CurrentEmpresa.CtaPortesCompras
                            If String.IsNullOrEmpty(Cuenta) Then
                                Cuenta = ResuelveCuentaCompras(TProveedor, Tiva, TRecibida.TipoIva)
                            End If
                            If String.IsNullOrEmpty(Cuenta) Then
                                TRecibida.ICONN.LastErrorMsg = New System.InvalidOperationException("No se ha definido una cuenta para los portes de compra.")
                                TRS.Rollback()
                                Return ResultadoContabilizacion.Fail
                            End If
                            Comentario = String.Format("Portes Factura {0} {1}", TRecibida.Nfra, TProveedor.NombreFiscal)
                            eID = New BookEntryKey(Cuenta, Comentario, CCoste, DebeHaber.Debe, 4)
                            If Not AsientoEntries.ContainsKey(eID) Then AsientoEntries.Item(eID) = 0
                            AsientoEntries.Item(eID) += DDrw.Item("Portes")
                        End If

                        ' The prompt-payment discount is posted only when the company has a
                        ' discount account; otherwise DtoPp adds no line at all. When posted, it
                        ' is a Haber on the discount account with SortPriority 5 and an equal Debe
                        ' on the purchases account with SortPriority 1, so the pair balances.
                        ' Example: DtoPp 20 gives Haber 20 on the discount account and Debe 20 on
                        ' purchases.
                        If DDrw.Item("DtoPp") <> 0 AndAlso Not String.IsNullOrEmpty(GlobalCompoments.Preferences.CurrentEmpresa.CtaDtoPpCompras) Then
                            ' Forzamos 'haber' este tipo de descuentos via PP no se declara IVA (convenio con la AGENCIA TRIBUTARIA)
                            Comentario = String.Format("Dto Pp Factura {0} {1}", TRecibida.Nfra, TProveedor.NombreFiscal)
                            eID = New BookEntryKey(GlobalCompoments.Preferences.CurrentEmpresa.CtaDtoPpCompras, Comentario, CCoste, DebeHaber.Haber, 5)
                            If Not AsientoEntries.ContainsKey(eID) Then AsientoEntries.Item(eID) = 0
                            AsientoEntries.Item(eID) += DDrw.Item("DtoPp")

                            Cuenta = ResuelveCuentaCompras(TProveedor, Tiva, TRecibida.TipoIva)
                            If String.IsNullOrEmpty(Cuenta) Then
                                TRecibida.ICONN.LastErrorMsg = New System.InvalidOperationException("No se ha definido una cuenta para compras.")
                                TRS.Rollback()
                                Return ResultadoContabilizacion.Fail
                            End If
                            Comentario = ResuelveComentarioCompras(TProveedor.ComentCtaContrapartida, TRecibida)
                            ' Forzamos 'Debe' por que las retenciones por recargo a proveedores ya lo mantienen por su naturaleza
                            eID = New BookEntryKey(Cuenta, Comentario, CCoste, DebeHaber.Debe, 1)
                            ' This Debe key equals the purchases key built above for the same row,
                            ' so the discount adds into that line. Example: a purchases line of
                            ' 500 plus DtoPp 20 becomes one Debe of 520.
                            If Not AsientoEntries.ContainsKey(eID) Then AsientoEntries.Item(eID) = 0
                            AsientoEntries.Item(eID) += DDrw.Item("Dtopp")
                        End If

                        ' Deductible VAT goes to the Debe on the purchases VAT account with
                        ' SortPriority 6. The invoice type is passed so ISP invoices use the ISP
                        ' accounts.
                        If DDrw.Item("Deducible") <> 0 Then
                            Cuenta = ResuelveCuentaIVACompras(Tiva, TRecibida.TipoIva, TRecibida.TipoFactura)
                            If String.IsNullOrEmpty(Cuenta) Then
                                TRecibida.ICONN.LastErrorMsg = New System.InvalidOperationException(String.Format("No se ha definido una cuenta para el IVA {0} en compras.", Tiva.ID))
                                TRS.Rollback()
                                Return ResultadoContabilizacion.Fail
                            End If
                            Comentario = String.Format("IVA Factura {0} {1}", TRecibida.Nfra, TProveedor.NombreFiscal)
                            eID = New BookEntryKey(Cuenta, Comentario, CCoste, DebeHaber.Debe, 6)
                            If Not AsientoEntries.ContainsKey(eID) Then AsientoEntries.Item(eID) = 0
                            AsientoEntries.Item(eID) += DDrw.Item("Deducible")
                            ' Si la factura es ISP o Intracomunitario, la contrapartida del iva, se considera 0 (IVA y su cancelación)
                            If TRecibida.TipoFactura = TiposFacturasRecibidas.ISP OrElse TRecibida.TipoIva = RegimenesDeIva.Intracomunitario Then
                                ' A Haber of the same amount, with SortPriority 7, on the sales
                                ' VAT account offsets the Debe above. Example: deductible 210
                                ' gives Debe 210 and Haber 210, so this VAT leaves the proveedor
                                ' balance unchanged. Passing the invoice type lets ISP invoices
                                ' try the ISP sales accounts first.
                                Cuenta = ResuelveCuentaIVAVentas(Tiva, TRecibida.TipoIva, TRecibida.TipoFactura)
                                If String.IsNullOrEmpty(Cuenta) Then
                                    TRecibida.ICONN.LastErrorMsg = New System.InvalidOperationException(String.Format("No se ha definido una cuenta para el IVA ISP {0} en compras.", Tiva.ID))
                                    TRS.Rollback()
                                    Return ResultadoContabilizacion.Fail
                                End If
                                Comentario = String.Format("IVA (ISP) Factura {0} {1}", TRecibida.Nfra, TProveedor.NombreFiscal)
                                eID = New BookEntryKey(Cuenta, Comentario, CCoste, DebeHaber.Haber, 7)
                                If Not AsientoEntries.ContainsKey(eID) Then AsientoEntries.Item(eID) = 0
                                AsientoEntries.Item(eID) += DDrw.Item("Deducible")
                            End If
                        End If

                        ' Recargo de equivalencia goes to the Debe with SortPriority 8 on the
                        ' recargo account of the row's tax.
                        If DDrw.Item("ImpReq") <> 0 Then
                            ' Creamos el enlace
                            Cuenta = ResuelveCuentaReqCompras(Tiva)
                            If String.IsNullOrEmpty(Cuenta) Then
                                TRecibida.ICONN.LastErrorMsg = New System.InvalidOperationException(String.Format("No se ha definido una cuenta para el Recargo de Equivalencia {0} en compras.", Tiva.ID))
                                TRS.Rollback()
                                Return ResultadoContabilizacion.Fail
                            End If
                            Comentario = String.Format("R. Equiv. Factura {0} {1}", TRecibida.Nfra, TProveedor.NombreFiscal)
                            eID = New BookEntryKey(Cuenta, Comentario, CCoste, DebeHaber.Debe, 8)
                            If Not AsientoEntries.ContainsKey(eID) Then AsientoEntries.Item(eID) = 0
                            AsientoEntries.Item(eID) += DDrw.Item("ImpReq")
                        End If

                        ' IRPF is credited with SortPriority 9, using the proveedor's IRPF account
                        ' and comment template.
                        If DDrw.Item("IRPF") <> 0 Then
                            Cuenta = ResuelveCuentaIRPF(TProveedor)
                            If String.IsNullOrEmpty(Cuenta) Then
                                TRecibida.ICONN.LastErrorMsg = New System.InvalidOperationException(String.Format("No se ha definido una cuenta para el IRPF {0} en compras.", Tiva.ID))
                                TRS.Rollback()
                                Return ResultadoContabilizacion.Fail
                            End If
                            Comentario = ResuelveComentarioIRPF(TProveedor, TRecibida)
                            eID = New BookEntryKey(Cuenta, Comentario, CCoste, DebeHaber.Haber, 9)
                            If Not AsientoEntries.ContainsKey(eID) Then AsientoEntries.Item(eID) = 0
                            AsientoEntries.Item(eID) += DDrw.Item("IRPF")
                        End If

                        ' The row total is credited to the proveedor, or for DUA invoices to the
                        ' DUA contrapartida with the fixed "TOTAL DUA Nº" comment. With
                        ' SortPriority 0 and the row's cost centre, rows sharing a cost centre add
                        ' into one proveedor line.
                        If DDrw.Item("Total") <> 0 Then
                            Cuenta = ResuelveCuentaProveedor(TProveedor)
                            If TRecibida.TipoIva = RegimenesDeIva.DUA Then
                                Cuenta = ResuelveContrapartidaDUA(TProveedor)
                            End If
                            If String.IsNullOrEmpty(Cuenta) Then
                                TRecibida.ICONN.LastErrorMsg = New System.InvalidOperationException("No se ha definido una cuenta contable del proveedor.")
                                TRS.Rollback()
                                Return ResultadoContabilizacion.Fail
                            End If
                            Comentario = ResuelveComentarioProveedor(TProveedor, TRecibida)
                            If TRecibida.TipoIva = RegimenesDeIva.DUA Then
                                Comentario = String.Concat("TOTAL DUA Nº ", TRecibida.Nfra)
                            End If
                            eID = New BookEntryKey(Cuenta, Comentario, CCoste, DebeHaber.Haber, 0)
                            If Not AsientoEntries.ContainsKey(eID) Then AsientoEntries.Item(eID) = 0
                            AsientoEntries.Item(eID) += DDrw.Item("Total")
                        End If
                    Next
                End Using


                ' Fecha and FechaValor of the asiento both take the chosen date. Example: with
                ' FechaContable selected, an invoice dated the 2nd and booked on the 5th is posted
                ' on the 5th.
                Select Case FechaAsientoRecibidas
                    Case TiposDeFechaAsiento.FechaValor
                        TAsiento.Fecha = TRecibida.FechaValor
                        TAsiento.FechaValor = TRecibida.FechaValor
                    Case TiposDeFechaAsiento.FechaContable
                        TAsiento.Fecha = TRecibida.FechaContable
                        TAsiento.FechaValor = TRecibida.FechaContable
                    Case Else
                        TAsiento.Fecha = TRecibida.FechaFactura
                        TAsiento.FechaValor = TRecibida.FechaFactura
                End Select

                TAsiento.NumDocumento = TRecibida.NumDocumento
                ' The Tipo marks this as a purchases asiento, and NumDocumento is copied from the
                ' invoice.
                TAsiento.Tipo = TiposAsiento.Compras

                ' ProcessEntries receives the accumulated lines with the header and line objects
                ' inside TRS. When it returns False, the invoice is not updated.
                If Not AsientoEntries.ProcessEntries(TRS, TAsiento, TAsientoLin) Then Return ResultadoContabilizacion.Fail

                ' Storing the ejercicio and number lets a later call on the same invoice find this
                ' asiento through the NumeroAsiento branch and rebuild its lines.
                TRecibida.EjercicioAsiento = TAsiento.Ejercicio
                TRecibida.NumeroAsiento = TAsiento.ID
                If Not TRecibida.Update(TRS) Then Return ResultadoContabilizacion.Fail
            End Using
            Return ResultadoContabilizacion.OK
        End Function

        ''' <summary>
        ''' Single-invoice form that wraps the ID into a one-element array. EsAgrupado is therefore
        ''' False, and every line keeps invoice-specific comments.
        ''' </summary>
        Public Function ContabilizarFactEmi(Ejercicio As Short, ID As String, TRS As SqlTransaction, Asiento As String, CCoste As String) As ResultadoContabilizacion
            Return ContabilizarFactEmi(Ejercicio, New String() {ID}, TRS, Asiento, CCoste)
        End Function

        ''' <summary>
        ''' Función que carga en memoria un asiento contable a partir de una Factura emitida indicada
        ''' </summary>
        ''' <param name="Ejercicio">Ejercicio Contable</param>
        ''' <param name="IDS">Arrau con los números de las facturas emitidas a contabilizar, pero siempre con la misma fecha.</param>
        ''' <param name="TRS">Transacción abierta en curso</param>
        ''' <returns>Devuelve el resultado de la contabilización.</returns>
        Public Function ContabilizarFactEmi(Ejercicio As Short, IDS As String(), TRS As SqlTransaction,
                                            Asiento As String, CCoste As String) As ResultadoContabilizacion

            'Comprobamos si el asiento es agrupado, ya que necesita una transformación
            Dim EsAgrupado As Boolean = IDS.Length > 1

            ' Posts one or more issued invoices sharing an issue date into a single asiento. With
            ' more than one ID, the sales, tax and withholding comments become fixed group texts,
            ' so those lines merge across invoices, while each customer line keeps its own invoice
            ' comment. Invoices that produce no line are marked as not contabilizable and left
            ' unlinked. The others are linked by three SQL statements once ProcessEntries has
            ' given the asiento its number.
            Dim AsientoEntries As New BookDictionary()
            Dim EID As BookEntryKey
            Dim Cuenta As String, Comentario As String

            Using TAsiento As New Asientos,
                    TAsientoLin As New DetalleAsientos,
                    TCliente As New Maestros.Clientes.Clientes,
                    Tiva As New Maestros.Tesoreria.Impuestos,
                    TFactura As New FacturasEmitidas,
                    PGC As New FENLEREN.Data.Maestros.Contabilidad.PGC

                TAsiento.Ejercicio = Ejercicio
                TFactura.Ejercicio = Ejercicio

                ' A number supplied by the caller must not exist yet. When no number is given,
                ' TAsiento.ID is not set here.
                If Not String.IsNullOrEmpty(Asiento) Then
                    'Comprobamos que no se ha indicado un número de asiento que ya existe en la BBDD 
                    If TAsiento.Exists(Asiento, TRS) Then
                        GlobalCompoments.Preferences.CurrentConection.LastErrorMsg =
                            New System.InvalidOperationException(String.Format("El número de asiento {0} ya existe.", Asiento))
                        TRS.Rollback()
                        Return ResultadoContabilizacion.Fail
                    End If
                    TAsiento.ID = Asiento
                End If

                ' FacturasInParam holds the parameter names (@Param0, @Param1, ...) and
                ' FacturasVinculadas the matching SqlParameters, later used to build the IN lists
                ' of the linking statements.
                Dim FacturasVinculadas As New List(Of SqlParameter)
                Dim FacturasInParam As New List(Of String)
                ' Holds the first invoice's date; every later invoice must carry the same one.
                Dim FechaFactura As Date? = Nothing
                Dim sqlC As String

                For Each FactEmi As String In IDS
                    ' Counts the lines this invoice contributes, which decides whether it is
                    ' linked or marked as not contabilizable.
                    Dim LineasCount As Integer = 0

                    ' Leemos la factura emitida
                    If Not TFactura.Read(FactEmi, TRS) Then
                        Return ResultadoContabilizacion.Fail
                    End If
                    If Not TFactura.Found() Then
                        GlobalCompoments.Preferences.CurrentConection.LastErrorMsg = New InvalidOperationException("No se ha podido leer la factura emitida: " & TFactura.ID)
                        TRS.Rollback()
                        Return ResultadoContabilizacion.Fail
                    End If

                    ' Example: three IDs dated the 3rd, the 3rd and the 4th fail on the third.
                    ' Lines gathered so far exist only in memory, and the transaction is rolled
                    ' back.
                    If FechaFactura Is Nothing Then
                        FechaFactura = TFactura.Fecha
                    ElseIf FechaFactura <> TFactura.Fecha Then
                        GlobalCompoments.Preferences.CurrentConection.LastErrorMsg =
                            New InvalidOperationException("Alguna de las facturas seleccionadas no pertenece a la misma fecha de emisión!! ")

                        TRS.Rollback()
                        Return ResultadoContabilizacion.Fail
                    End If

                    ' Cargamos la parte G del PGC (Clientes)
                    If Not TCliente.Read(TFactura.Cliente, TRS) Then
                        Return ResultadoContabilizacion.Fail
                    End If

                    ' Acumulamos el Importe Total para la Cuenta Cta.
                    If TFactura.ImporteTotal <> Nothing Then
                        Cuenta = ResuelveCuentaCliente(TCliente)

                        If String.IsNullOrEmpty(Cuenta) Then
                            TFactura.ICONN.LastErrorMsg = New System.InvalidOperationException("No se ha definido una cuenta contable del cliente " & TCliente.ID)
                            TRS.Rollback()
                            Return ResultadoContabilizacion.Fail
                        End If

                        ' Unlike the collection paths, the customer account must already exist in
                        ' PGC before an issued invoice can be posted.
                        If Not PGC.Exists(Cuenta, TRS) Then
                            TFactura.ICONN.LastErrorMsg = New System.InvalidOperationException(String.Format("La cuenta contable del cliente {0} ({1}) no existe", TCliente.ID, Cuenta))
                            TRS.Rollback()
                            Return ResultadoContabilizacion.Fail
                        End If

                        Comentario = ResuelveComentarioCliente(TCliente, TFactura)
                        ' The customer Debe uses the CCoste argument rather than the row's cost
                        ' centre, SortPriority 0, and an invoice-specific comment even when
                        ' grouped. Each invoice therefore normally keeps its own customer line.
                        EID = New BookEntryKey(Cuenta, Comentario, CCoste, DebeHaber.Debe, 0)
                        If Not AsientoEntries.ContainsKey(EID) Then AsientoEntries.Item(EID) = 0
                        AsientoEntries(EID) += TFactura.ImporteTotal
                        LineasCount += 1
                    End If

                    Dim Importe As Decimal
                    Dim CCosteFila As String

                    CCosteFila = String.Empty
                    ' Recomputed per invoice because the schema comes from TFactura. It is split
                    ' on CRLF GO CRLF exactly like the received-invoice query, so batch indexes 1
                    ' and 2 rely on the same layout.
                    Dim Consultas = String.Format(My.Resources.DbQueriesContabilidad.SelectContabilizarFactEmi, TFactura.Schema).Split(New String() {vbCrLf & "GO" & vbCrLf}, StringSplitOptions.RemoveEmptyEntries)

                    ' One row per tax of the invoice, carrying base, portes, discount, VAT,
                    ' recargo, IRPF and withholding amounts.
                    Using BDetalles As System.Data.DataTable = TFactura.ICONN.ExecuteReadToTable(Consultas(1), TRS,
                                                                                      New SqlParameter("@Ejercicio", Ejercicio),
                                                                                      New SqlParameter("@Factura", TFactura.ID))
                        If BDetalles Is Nothing Then Return ResultadoContabilizacion.Fail

                        For Each drw As DataRow In BDetalles.Rows
                            ' Cargando datos de la linea
                            If Not Tiva.Read(CStr(drw.Item("IDIVA")), TRS) Then Return ResultadoContabilizacion.Fail
                            ' CCosteFila holds the row's cost centre, or the CCoste argument
                            ' when the row has none. It fills the cost-centre slot of every key
                            ' built for this row.
                            CCosteFila = CStr(If(IsDBNull(drw.Item("CCoste")), CCoste, drw.Item("CCoste")))

                            ' Same subtraction as for received invoices: contrapartida rows reduce
                            ' the base, and the remainder goes to the sales account.
                            Importe = drw.Item("BaseAsiento")

                            ' When the row's Factura column is NULL, no contrapartida query runs
                            ' for it and the whole base goes to the sales account.
                            If Not IsDBNull(drw.Item("Factura")) Then
                                Using Dreader As SqlDataReader = TFactura.ICONN.ExecuteRead(Consultas(2), TRS,
                                                                                             New SqlParameter("@Factura", drw.Item("Factura")),
                                                                                             New SqlParameter("@IVA", drw.Item("IDIVA")))
                                    If Dreader Is Nothing Then Return ResultadoContabilizacion.Fail
                                    Do While Dreader.Read
                                        Comentario = CStr(If(String.IsNullOrEmpty(CStr(Dreader("Comentario"))), TCliente.ComentCtaContrapartida, Dreader("Comentario")))
                                        Comentario = If(EsAgrupado, "Asiento de facturas agrupado", ResuelveComentarioVentas(Comentario, TFactura))

                                        ' Contrapartidas are credited with SortPriority 1 and the
                                        ' row's cost centre. When grouped, the fixed comment lets
                                        ' the same account merge across invoices.
                                        EID = New BookEntryKey(CStr(Dreader("Cuenta")), Comentario, CCosteFila, DebeHaber.Haber, 1)
                                        If Not AsientoEntries.ContainsKey(EID) Then AsientoEntries.Item(EID) = 0
                                        AsientoEntries.Item(EID) += Dreader("Importe")
                                        Importe -= Dreader("Importe")
                                        LineasCount += 1
                                    Loop
                                End Using
                            End If

                            If Not Importe = 0 Then

                                ' A negative base marks the line as a rectificativa for account
                                ' selection. Example: base -100 sets Rectificativa to True, so the
                                ' rectificativa sales accounts are preferred.
                                Cuenta = ResuelveCuentaVentas(TCliente, Tiva, TFactura.TipoIva, drw.Item("BaseAsiento") < 0)
                                If String.IsNullOrEmpty(Cuenta) Then
                                    TFactura.ICONN.LastErrorMsg = New System.InvalidOperationException("No se ha definido una cuenta para ventas de factura (Nº Emision)" & TFactura.ID)
                                    TRS.Rollback()
                                    Return ResultadoContabilizacion.Fail
                                End If
                                Comentario = If(EsAgrupado, "Asiento de facturas agrupado", ResuelveComentarioVentas(TCliente.ComentCtaContrapartida, TFactura))

                                EID = New BookEntryKey(Cuenta, Comentario, CCosteFila, DebeHaber.Haber, 1)
                                If Not AsientoEntries.ContainsKey(EID) Then AsientoEntries.Item(EID) = 0
                                AsientoEntries.Item(EID) += Importe
                                LineasCount += 1
                            End If

                            ' Portes credit the company portes account with SortPriority 2. When
                            ' that account is empty, the sales chain is used, with the sign of the
                            ' portes deciding the rectificativa choice.
                            If drw.Item("Portes") <> 0 Then

                                Cuenta = GlobalCompoments.Preferences.CurrentEmpresa.CtaPortesVentas
                                If String.IsNullOrEmpty(Cuenta) Then
                                    ' si no hay portes asignada se deberá utilizar la ctaventas
                                    Cuenta = ResuelveCuentaVentas(TCliente, Tiva, TFactura.TipoIva, drw.Item("Portes") < 0)
                                End If
                                If String.IsNullOrEmpty(Cuenta) Then
                                    TFactura.ICONN.LastErrorMsg = New System.InvalidOperationException("No se ha definido una cuenta para los portes de venta.")
                                    TRS.Rollback()
                                    Return ResultadoContabilizacion.Fail
                                End If
                                Comentario = If(EsAgrupado, "Portes de venta agrupados", String.Format("Portes Factura {0} {1}", TFactura.Nfra, TCliente.NombreFiscal))

                                EID = New BookEntryKey(Cuenta, Comentario, CCosteFila, DebeHaber.Haber, 2)
                                If Not AsientoEntries.ContainsKey(EID) Then AsientoEntries.Item(EID) = 0
                                AsientoEntries.Item(EID) += drw.Item("Portes")
                                LineasCount += 1
                            End If

                            ' As with purchases, the discount is posted only when the company has
                            ' a discount account. It produces a Debe on that account with
                            ' SortPriority 3 and an equal Haber on the sales account with
                            ' SortPriority 1, which joins the sales line when the keys match.
                            If drw.Item("DtoPp") <> 0 AndAlso Not String.IsNullOrEmpty(GlobalCompoments.Preferences.CurrentEmpresa.CtaDtoPpVentas) Then

                                Comentario = If(EsAgrupado, "Dto Pp de venta agrupado", String.Format("Dto Pp Factura {0} {1}", TFactura.Nfra, TCliente.NombreFiscal))

                                ' Forzamos 'Debe' para este tipo de inclusiones en el asiento de IVA
                                EID = New BookEntryKey(GlobalCompoments.Preferences.CurrentEmpresa.CtaDtoPpVentas, Comentario, CCosteFila, DebeHaber.Debe, 3)
                                If Not AsientoEntries.ContainsKey(EID) Then AsientoEntries.Item(EID) = 0
                                AsientoEntries.Item(EID) += drw.Item("DtoPp")
                                LineasCount += 1

                                Cuenta = ResuelveCuentaVentas(TCliente, Tiva, TFactura.TipoIva, drw.Item("dtopp") < 0)
                                If String.IsNullOrEmpty(Cuenta) Then
                                    TFactura.ICONN.LastErrorMsg = New System.InvalidOperationException("No se ha definido una cuenta para el Descuento por Pronto Pago en ventas.")
                                    TRS.Rollback()
                                    Return ResultadoContabilizacion.Fail
                                End If

                                Comentario = If(EsAgrupado, "Asiento de facturas agrupado", ResuelveComentarioVentas(TCliente.ComentCtaContrapartida, TFactura))

                                EID = New BookEntryKey(Cuenta, Comentario, CCosteFila, DebeHaber.Haber, 1)
                                If Not AsientoEntries.ContainsKey(EID) Then AsientoEntries.Item(EID) = 0
                                AsientoEntries.Item(EID) += drw.Item("DtoPp")
                                LineasCount += 1
                            End If

                            ' Output VAT is credited with SortPriority 4. The two-argument
                            ' overload means ISP accounts are never chosen here.
                            If drw.Item("ImpIva") <> 0 Then
                                Cuenta = ResuelveCuentaIVAVentas(Tiva, TFactura.TipoIva)
                                If String.IsNullOrEmpty(Cuenta) Then
                                    TFactura.ICONN.LastErrorMsg = New System.InvalidOperationException(String.Format("No se ha definido una cuenta para el IVA {0} en Ventas (Nº Emisión {1}).", Tiva.ID, TFactura.ID))
                                    TRS.Rollback()
                                    Return ResultadoContabilizacion.Fail
                                End If
                                Comentario = If(EsAgrupado, "IVA de venta agrupado", String.Format("IVA Factura {0} {1}", TFactura.Nfra, TCliente.NombreFiscal))
                                EID = New BookEntryKey(Cuenta, Comentario, CCosteFila, DebeHaber.Haber, 4)
                                If Not AsientoEntries.ContainsKey(EID) Then AsientoEntries.Item(EID) = 0
                                AsientoEntries.Item(EID) += drw.Item("ImpIva")
                                LineasCount += 1
                            End If

                            ' When no recargo account resolves, recargo falls back to the sales
                            ' VAT account. It is then credited with SortPriority 5.
                            If drw.Item("ImpReq") <> 0 Then
                                Cuenta = ResuelveCuentaReqVentas(Tiva)
                                If String.IsNullOrEmpty(Cuenta) Then
                                    Cuenta = ResuelveCuentaIVAVentas(Tiva, TFactura.TipoIva)
                                End If
                                If String.IsNullOrEmpty(Cuenta) Then
                                    TFactura.ICONN.LastErrorMsg = New System.InvalidOperationException(String.Format("No se ha definido una cuenta para el Recargo de Equivalencia {0} en ventas (Nº Emisión {1}).", Tiva.ID, TFactura.ID))
                                    TRS.Rollback()
                                    Return ResultadoContabilizacion.Fail
                                End If
                                Comentario = If(EsAgrupado, "Recargo Equivalencia de venta agrupado", String.Format("R. Equiv. Factura {0} {1}", TFactura.Nfra, TCliente.NombreFiscal))
                                EID = New BookEntryKey(Cuenta, Comentario, CCosteFila, DebeHaber.Haber, 5)
                                If Not AsientoEntries.ContainsKey(EID) Then AsientoEntries.Item(EID) = 0
                                AsientoEntries.Item(EID) += drw.Item("ImpReq")
                                LineasCount += 1
                            End If

                            ' IRPF withheld by the customer goes to the Debe with SortPriority 6,
                            ' using the customer's IRPF account and template.
                            If drw.Item("IRPF") <> 0 Then
                                Cuenta = ResuelveCuentaIRPF(TCliente)
                                Comentario = If(EsAgrupado, "IRPF de venta agrupado", ResuelveComentarioIRPF(TCliente, TFactura))
                                EID = New BookEntryKey(Cuenta, Comentario, CCosteFila, DebeHaber.Debe, 6)
                                If Not AsientoEntries.ContainsKey(EID) Then AsientoEntries.Item(EID) = 0
                                AsientoEntries.Item(EID) += drw.Item("IRPF")
                                LineasCount += 1
                            End If

                            ' Withholding goes to the company's sales retention account on the
                            ' Debe with SortPriority 7.
                            If drw.Item("Retencion") <> 0 Then
                                Cuenta = GlobalCompoments.Preferences.CurrentEmpresa.CtaRetencionVentas
                                If String.IsNullOrEmpty(Cuenta) Then
                                    TFactura.ICONN.LastErrorMsg = New System.InvalidOperationException(String.Format("No se ha definido una cuenta para las retenciones de venta (Nº Emisión {0}).", TFactura.ID))
                                    TRS.Rollback()
                                    Return ResultadoContabilizacion.Fail
                                End If
                                Comentario = If(EsAgrupado, "Retenciones de venta agrupadas", String.Format("Retención Factura {0} {1}", TFactura.Nfra, TCliente.NombreFiscal))
                                EID = New BookEntryKey(Cuenta, Comentario, CCosteFila, DebeHaber.Debe, 7)
                                If Not AsientoEntries.ContainsKey(EID) Then AsientoEntries.Item(EID) = 0
                                AsientoEntries.Item(EID) += drw.Item("Retencion")
                                LineasCount += 1
                            End If
                        Next
                    End Using

                    ' Example: an invoice with a total of 0 whose rows all carry zero amounts adds
                    ' no line. It is marked as not contabilizable and stays out of the IN list.
                    If LineasCount = 0 Then
                        ' Esta factura está vacía! o se ha vaciado en contabilización
                        ' la marcamos.
                        TFactura.Contabilizable = False
                        If Not TFactura.Update(TRS) Then Return ResultadoContabilizacion.Fail
                    Else
                        ' Names are numbered by the list's current size, so the first linked
                        ' invoice uses @Param0 and the second @Param1.
                        Dim pid As String
                        pid = "@Param" & FacturasInParam.Count.ToString
                        FacturasInParam.Add(pid)
                        FacturasVinculadas.Add(New SqlParameter(pid, TFactura.ID))
                    End If
                Next

                ' When no invoice contributed any line, the method returns OK without saving an
                ' asiento. Invoices already marked as not contabilizable keep that change inside
                ' the transaction.
                If AsientoEntries.Keys.Count = 0 Then Return ResultadoContabilizacion.OK

                TAsiento.Tipo = TiposAsiento.Ventas
                ' All invoices share one date because of the check above, so the last one read
                ' supplies the asiento date.
                TAsiento.Fecha = TFactura.Fecha
                TAsiento.FechaValor = TFactura.Fecha

                If Not AsientoEntries.ProcessEntries(TRS, TAsiento, TAsientoLin) Then
                    Return ResultadoContabilizacion.Fail
                End If

                ' @Asiento can only be added now, after ProcessEntries has set TAsiento.ID.
                FacturasVinculadas.Add(New SqlParameter("@Asiento", TAsiento.ID))

                'Actualizamos todos los csos afectados
                sqlC = String.Format("UPDATE {0} SET EjercicioAsiento = {1}, NumeroAsiento = @Asiento 
                                        WHERE Ejercicio = {2} AND ID IN ({3})",
                                     TFactura.SQLTableName, TAsiento.Ejercicio, TFactura.Ejercicio, String.Join(",", FacturasInParam.ToArray))
                ' The ejercicio values are numbers formatted into the text, while the invoice IDs
                ' and the asiento number go in as parameters.
                If Not TFactura.ICONN.ExecuteNonQuery(sqlC, TRS, FacturasVinculadas.ToArray) Then
                    Return ResultadoContabilizacion.Fail
                End If

                sqlC = String.Format("UPDATE {0}.FacturasVenta SET EjercicioAsiento = {1}, NumeroAsiento = @Asiento 
                                        WHERE Ejercicio = {2} AND FactEmi IN ({3})",
                                     TFactura.Schema, TAsiento.Ejercicio, TFactura.Ejercicio, String.Join(",", FacturasInParam.ToArray))
                ' FacturasVenta rows that point at these issued invoices through FactEmi receive
                ' the same asiento.
                If Not TFactura.ICONN.ExecuteNonQuery(sqlC, TRS, FacturasVinculadas.ToArray) Then
                    Return ResultadoContabilizacion.Fail
                End If


                sqlC = String.Format("INSERT INTO {0}.VinculosAsiento(Ejercicio, Asiento, EjercicioFactEmi, NumeroFactEmi)
                                    SELECT EjercicioAsiento, NumeroAsiento, Ejercicio, ID FROM {1}
                                    WHERE Ejercicio = {2} AND ID IN ({3})",
                                     TFactura.Schema, TFactura.SQLTableName, TFactura.Ejercicio, String.Join(",", FacturasInParam.ToArray))


                ' The link rows read EjercicioAsiento and NumeroAsiento back from the invoice
                ' table, so this insert must run after the first UPDATE has written them.
                If Not TFactura.ICONN.ExecuteNonQuery(sqlC, TRS, FacturasVinculadas.ToArray) Then
                    Return ResultadoContabilizacion.Fail
                End If
            End Using
            Return ResultadoContabilizacion.OK
        End Function


        ''' <summary>
        ''' Función que contabiliza una remesa de Recibos de Cobro
        ''' </summary>
        ''' <param name="TRS">Transacción abierta</param>
        ''' <param name="CuentaCaja">Cuenta bancaria del Banco</param>
        ''' <param name="MedioCobro">Medio de cobro</param>
        ''' <param name="CCoste">Centro de Coste</param>
        ''' <param name="NumDocumento">NºDocumento</param>
        ''' <param name="Fecha">Fecha del Asiento</param>
        ''' <param name="FechaValor">Fecha de Valor</param>
        ''' <param name="Cobros">Diccionario de Recibo de cobro y su importe</param>
        ''' <param name="Agrupar">Determina si el asiento se debe agrupar o no</param>
        ''' <param name="Asiento"></param>
        ''' <returns>Resultado</returns>
        Public Function ContabilizarRecibosCobro(TRS As SqlTransaction, CuentaCaja As String, MedioCobro As String, CCoste As String, NumDocumento As String, Fecha As Date, FechaValor As Date, Cobros As Dictionary(Of String, Decimal), Agrupar As Boolean, ByRef Asiento As String) As ResultadoContabilizacion
            ' Posts a set of collection receipts. The keys of Cobros are receipt IDs and the
            ' values the amounts collected. The header is saved before the loop so each
            ' DetalleEntregas row can store TAsiento.ID. Each receipt adds a customer Haber and a
            ' bank Debe, and its amount is spread over the invoice or the invoice's open
            ' albaranes.
            Dim AsientoEntries As New BookDictionary
            Dim EID As BookEntryKey
            Dim iRecibo As Integer = 0

            Using TAsiento As New Asientos,
                    TAsientoLin As New DetalleAsientos,
                    TRecibo As New Movimientos.Tesoreria.RecibosCobro,
                    TFactura As New Movimientos.Almacen.FacturasVenta,
                    TCliente As New Maestros.Clientes.Clientes,
                    TCCoste As New CCoste,
                    TDEntrega As New DetalleEntregas

                ' Comprobamos que la fecha de Valor pertenezca al mismo ejercicio
                If Fecha.Year <> FechaValor.Year Then

                    ' Fecha and FechaValor must share a year because the ejercicio is taken from
                    ' Fecha.Year.
                    TDEntrega.ICONN.LastErrorMsg =
                        New System.InvalidOperationException("Los años de las fechas proporcionadas no coinciden")
                    Return ResultadoContabilizacion.Fail
                End If

                'Comprobamos los datos introducidos
                If String.IsNullOrEmpty(CuentaCaja) Then
                    TRecibo.ICONN.LastErrorMsg =
                            New System.InvalidOperationException("No se ha definido una cuenta contable para caja o banco")
                    TRS.Rollback()
                    Return ResultadoContabilizacion.Fail
                End If

                ' An empty cost centre is accepted without lookup; a non-empty one must exist.
                If CCoste <> String.Empty Then
                    If Not TCCoste.Read(CCoste, TRS) Then Return ResultadoContabilizacion.Fail
                    If Not TCCoste.Found Then
                        TAsiento.ICONN.LastErrorMsg = New System.InvalidOperationException("No se ha encontrado el centro de coste proporcionado.")
                        TRS.Rollback()
                        Return ResultadoContabilizacion.Fail
                    End If
                End If

                TAsiento.Ejercicio = CShort(Fecha.Year)
                TAsiento.Tipo = TiposAsiento.Cobros
                TAsiento.Fecha = Fecha
                TAsiento.FechaValor = FechaValor
                TAsiento.NumDocumento = NumDocumento
                ' Saving the header first gives it an ID before any line exists, and the
                ' DetalleEntregas rows written in the loop refer to that ID.
                If Not TAsiento.Update(TRS) Then Return ResultadoContabilizacion.Fail

                ' Nothing means no customer has been seen yet. The value becomes the first
                ' customer's name and turns empty as soon as a different name appears. Example:
                ' names A, A give "A"; names A, B, A give an empty value, since an empty value
                ' never matches a name again.
                Dim ComentarioGrp As String = Nothing

                For Each Vencimiento As String In Cobros.Keys
                    Dim ImporteCobro As Decimal
                    Dim Cuenta As String
                    Dim ImporteEntrega As Decimal
                    ' Cargamos el recibo !
                    If Cobros(Vencimiento) <> 0 Then
                        ' Zero amounts are skipped entirely: no read, no line and no detail row.
                        If Not TRecibo.Read(Vencimiento, TRS) Then Return ResultadoContabilizacion.Fail
                        If Not TRecibo.Found Then
                            GlobalCompoments.Preferences.CurrentConection.LastErrorMsg = New System.InvalidOperationException("No se ha podido leer el recibo de cobro: " & TRecibo.ID)
                            TRS.Rollback()
                            Return ResultadoContabilizacion.Fail
                        End If
                        ' Rejects a receipt with nothing pending, or an amount beyond what is
                        ' pending in the direction of the pending amount. Example: pending 100
                        ' rejects 120 and accepts 80; pending -50 rejects -60.
                        If TRecibo.Pendiente = 0 OrElse (TRecibo.Pendiente > 0 AndAlso Cobros(Vencimiento) > TRecibo.Pendiente) OrElse (TRecibo.Pendiente < 0 AndAlso Cobros(Vencimiento) < TRecibo.Pendiente) Then
                            GlobalCompoments.Preferences.CurrentConection.LastErrorMsg = New System.InvalidOperationException("Alguno de los cobros introducidos no coincide con el importe pendiente para el recibo!!")
                            TRS.Rollback()
                            Return ResultadoContabilizacion.Fail
                        End If
                        If Not TCliente.Read(TRecibo.Cliente, TRS) Then Return ResultadoContabilizacion.Fail
                        ' The invoice decides how the amount is spread: as one entrega on a
                        ' vinculada invoice, or across its albaranes otherwise.
                        If Not TFactura.Read(TRecibo.Factura, TRS) Then Return ResultadoContabilizacion.Fail
                        If ComentarioGrp Is Nothing Then
                            ComentarioGrp = TCliente.NombreFiscal
                        ElseIf ComentarioGrp <> TCliente.NombreFiscal Then
                            ComentarioGrp = String.Empty
                        End If
                        Cuenta = ResuelveCuentaCliente(TCliente)
                        If String.IsNullOrEmpty(Cuenta) Then
                            TRecibo.ICONN.LastErrorMsg = New System.InvalidOperationException("No se ha definido una cuenta contable del cliente " & TCliente.ID)
                            TRS.Rollback()
                            Return ResultadoContabilizacion.Fail
                        End If

                        ' iRecibo increases after every key that uses it, so two receipts with the
                        ' same account and comment still differ in SortPriority.
                        EID = New BookEntryKey(Cuenta, ResuelveComentarioCliente(TCliente, TRecibo, MedioCobro), CCoste, DebeHaber.Haber, iRecibo)
                        iRecibo += 1
                        If Not AsientoEntries.ContainsKey(EID) Then AsientoEntries.Item(EID) = 0
                        AsientoEntries(EID) += Cobros(Vencimiento)

                        ' Añadimos las entregas a cuenta
                        ImporteCobro = Cobros(Vencimiento)
                        If TFactura.Tipo = Almacen.TiposFactura.Vinculada Then
                            ' On a vinculada invoice, the amount RelativeMin takes from the
                            ' collection and the invoice's pending becomes one detail row tied to
                            ' the invoice. Any remainder is handled after the branch.
                            ImporteEntrega = RelativeMin(ImporteCobro, TFactura.Pendiente)
                            ImporteCobro -= ImporteEntrega
                            TDEntrega.Clear()
                            TDEntrega.Importe = ImporteEntrega
                            TDEntrega.Factura = TRecibo.Factura
                            TDEntrega.Recibo = TRecibo.ID
                            TDEntrega.Ejercicio = TAsiento.Ejercicio
                            TDEntrega.Asiento = TAsiento.ID
                            If Not TDEntrega.Update(TRS) Then Return ResultadoContabilizacion.Fail
                        Else
                            ' Albaranes with something pending are taken oldest first, by Fecha
                            ' and then ID. Each one receives RelativeMin of the remainder and its
                            ' own pending amount, and the loop stops once the remainder reaches 0.
                            Using BAlbaranes As System.Data.DataTable = GlobalCompoments.Preferences.CurrentConection.ExecuteReadToTable(String.Format("SELECT ID, Pendiente FROM {0}.AlbaranesVenta WHERE Factura = @Factura AND Pendiente <> 0 ORDER BY Fecha ASC, ID ASC", GlobalCompoments.Preferences.CurrentSchema),
                                                                                             TRS, New SqlParameter("@Factura", TRecibo.Factura))
                                For Each FilaAlbaran As DataRow In BAlbaranes.Rows
                                    ImporteEntrega = RelativeMin(ImporteCobro, CDec(FilaAlbaran.Item("Pendiente")))
                                    ImporteCobro -= ImporteEntrega
                                    TDEntrega.Clear()
                                    TDEntrega.Albaran = CStr(FilaAlbaran.Item("ID"))
                                    TDEntrega.Importe = ImporteEntrega
                                    TDEntrega.Factura = TRecibo.Factura
                                    TDEntrega.Recibo = TRecibo.ID
                                    TDEntrega.Ejercicio = TAsiento.Ejercicio
                                    TDEntrega.Asiento = TAsiento.ID
                                    If Not TDEntrega.Update(TRS) Then Return ResultadoContabilizacion.Fail
                                    If ImporteCobro = 0 Then Exit For
                                Next
                            End Using
                        End If
                        ' A remainder is an error only when a non-vinculada invoice was found.
                        ' Otherwise it is stored as a detail row tied only to the receipt and the
                        ' asiento.
                        If ImporteCobro <> 0 Then
                            If TFactura.Found AndAlso TFactura.Tipo <> Movimientos.Almacen.TiposFactura.Vinculada Then
                                TRecibo.ICONN.LastErrorMsg = New System.InvalidOperationException("Error de cuadre: El importe de pago no coincide con los importes pendientes por recibo.")
                                TRS.Rollback()
                                Return ResultadoContabilizacion.Fail
                            End If

                            TDEntrega.Clear()
                            TDEntrega.Importe = ImporteCobro
                            TDEntrega.Recibo = TRecibo.ID
                            TDEntrega.Ejercicio = TAsiento.Ejercicio
                            TDEntrega.Asiento = TAsiento.ID
                            If Not TDEntrega.Update(TRS) Then Return ResultadoContabilizacion.Fail
                        End If

                        ' Añadimos el cobro
                        If Cobros.Count > 1 AndAlso Agrupar <> False Then
                            EID = New BookEntryKey(CuentaCaja, "Cobro Recibos Varios", CCoste, DebeHaber.Debe, Integer.MaxValue)
                        Else
                            EID = New BookEntryKey(CuentaCaja, String.Format("Cobro Factura {0} (Vcto #{1}) {2}", TRecibo.SuFactura, TRecibo.NumeroVcto.ToString, TCliente.NombreFiscal), CCoste, DebeHaber.Debe, iRecibo)
                            iRecibo += 1
                        End If
                        If Not AsientoEntries.ContainsKey(EID) Then AsientoEntries.Item(EID) = 0
                        AsientoEntries(EID) += Cobros(Vencimiento)

                    End If
                Next
                If Not String.IsNullOrEmpty(ComentarioGrp) Then
                    ' The keys are copied to a list first, because removing and adding entries
                    ' while enumerating the dictionary's own Keys would throw
                    ' InvalidOperationException. When every receipt had the same customer, the
                    ' grouped bank line is re-keyed with a space and the name appended, keeping
                    ' its amount.
                    Dim alEntries As New List(Of BookEntryKey)(AsientoEntries.Keys)
                    For Each AEK As BookEntryKey In alEntries
                        If AEK.Comentario = "Cobro Recibos Varios" Then
                            EID = New BookEntryKey(AEK.Cuenta, AEK.Comentario & " " & ComentarioGrp, AEK.CCoste, AEK.Tipo, AEK.SortPriority)
                            AsientoEntries(EID) = AsientoEntries(AEK)
                            AsientoEntries.Remove(AEK)
                        End If
                    Next
                End If

                If Not AsientoEntries.ProcessEntries(TRS, TAsiento, TAsientoLin) Then
                    Return ResultadoContabilizacion.Fail
                End If
                ' The asiento number is returned through ByRef so the caller can show or link it.
                Asiento = TAsiento.ID
            End Using
            Return ResultadoContabilizacion.OK
        End Function

        ''' <summary>
        ''' Función que contabiliza una remesa de Pagos de proveedores.
        ''' </summary>
        ''' <param name="TRS"></param>
        ''' <param name="CuentaCaja"></param>
        ''' <param name="MedioPago"></param>
        ''' <param name="CCoste"></param>
        ''' <param name="NumDocumento"></param>
        ''' <param name="Fecha"></param>
        ''' <param name="FechaValor"></param>
        ''' <param name="Pagos"></param>
        ''' <param name="Asiento"></param>
        ''' <returns></returns>
        Public Function ContabilizarRecibosPago(TRS As SqlTransaction, CuentaCaja As String, MedioPago As String, CCoste As String, NumDocumento As String, Fecha As Date, FechaValor As Date, Pagos As Dictionary(Of String, Decimal), Agrupar As Boolean, ByRef Asiento As String) As ResultadoContabilizacion
            ' Mirror of ContabilizarRecibosCobro for payment receipts: proveedor Debe, bank Haber,
            ' and one DetallePagos row per receipt for the full amount. There is no distribution
            ' over documents and no renaming of the grouped line.
            Dim AsientoEntries As New BookDictionary
            Dim EID As BookEntryKey
            Dim iRecibo As Integer = 0

            Using TAsiento As New Asientos,
                    TAsientoLin As New DetalleAsientos,
                    TRecibo As New Movimientos.Tesoreria.RecibosPago,
                    TProveedor As New Maestros.Clientes.Proveedores,
                    TCCoste As New CCoste(),
                    TDPago As New Movimientos.Tesoreria.DetallePagos

                ' Comprobamos que la fecha de Valor pertenezca al mismo ejercicio
                If Fecha.Year <> FechaValor.Year Then

                    ' Same year check as for collections; the ejercicio comes from Fecha.Year.
                    TDPago.ICONN.LastErrorMsg =
                        New System.InvalidOperationException("Los años de las fechas proporcionadas no coinciden")
                    Return ResultadoContabilizacion.Fail
                End If

                'Comprobamos los datos introducidos
                If String.IsNullOrEmpty(CuentaCaja) Then
                    TRecibo.ICONN.LastErrorMsg =
                            New System.InvalidOperationException("No se ha definido una cuenta contable para caja o banco")
                    TRS.Rollback()
                    Return ResultadoContabilizacion.Fail
                End If

                If CCoste <> String.Empty Then
                    If Not TCCoste.Read(CCoste, TRS) Then Return ResultadoContabilizacion.Fail
                    If Not TCCoste.Found Then
                        TAsiento.ICONN.LastErrorMsg = New System.InvalidOperationException("No se ha encontrado el centro de coste proporcionado.")
                        TRS.Rollback()
                        Return ResultadoContabilizacion.Fail
                    End If
                End If

                TAsiento.Ejercicio = CShort(Fecha.Year)
                TAsiento.Tipo = TiposAsiento.Pagos
                TAsiento.Fecha = Fecha
                TAsiento.FechaValor = FechaValor
                TAsiento.NumDocumento = NumDocumento
                ' The header is saved before the loop so the DetallePagos rows can carry
                ' TAsiento.ID.
                If Not TAsiento.Update(TRS) Then Return ResultadoContabilizacion.Fail

                Dim Cuenta As String
                For Each Vencimiento As String In Pagos.Keys
                    ' Cargamos el recibo !
                    If Pagos(Vencimiento) <> 0 Then
                        If Not TRecibo.Read(Vencimiento, TRS) Then Return ResultadoContabilizacion.Fail
                        If Not TRecibo.Found Then
                            GlobalCompoments.Preferences.CurrentConection.LastErrorMsg = New System.InvalidOperationException("No se ha podido leer el recibo de pago: " & TRecibo.ID)
                            TRS.Rollback()
                            Return ResultadoContabilizacion.Fail
                        End If
                        ' Same pending-amount check as for collections, applied to the payment
                        ' receipt.
                        If TRecibo.Pendiente = 0 OrElse (TRecibo.Pendiente > 0 AndAlso Pagos(Vencimiento) > TRecibo.Pendiente) OrElse (TRecibo.Pendiente < 0 AndAlso Pagos(Vencimiento) < TRecibo.Pendiente) Then
                            GlobalCompoments.Preferences.CurrentConection.LastErrorMsg = New System.InvalidOperationException("Alguno de los pagos introducidos no coincide con el importe pendiente para el recibo!!")
                            TRS.Rollback()
                            Return ResultadoContabilizacion.Fail
                        End If
                        ' EsAcreedor from the receipt is placed on the proveedor object before
                        ' Read. ResuelveCuentaProveedor picks the 41 or 40 prefix from it.
                        TProveedor.EsAcreedor = TRecibo.EsAcreedor
                        If Not TProveedor.Read(TRecibo.Proveedor, TRS) Then Return ResultadoContabilizacion.Fail
                        Cuenta = ResuelveCuentaProveedor(TProveedor)
                        If String.IsNullOrEmpty(Cuenta) Then
                            TRecibo.ICONN.LastErrorMsg = New System.InvalidOperationException(String.Format("No se ha definido una cuenta contable para el {0} {1}", If(TProveedor.EsAcreedor, "Acreedor", "Proveedor"), TProveedor.ID))
                            TRS.Rollback()
                            Return ResultadoContabilizacion.Fail
                        End If

                        ' iRecibo gives each proveedor line its own SortPriority, as in
                        ' collections.
                        EID = New BookEntryKey(Cuenta, ResuelveComentarioProveedor(TProveedor, TRecibo, MedioPago), CCoste, DebeHaber.Debe, iRecibo)
                        iRecibo += 1
                        If Not AsientoEntries.ContainsKey(EID) Then AsientoEntries.Item(EID) = 0
                        AsientoEntries(EID) += Pagos(Vencimiento)

                        ' Añadimos el detalle de pago
                        TDPago.Clear()
                        ' Each payment is recorded in full against its receipt and the asiento;
                        ' nothing is split across documents.
                        TDPago.Importe = Pagos(Vencimiento)
                        TDPago.Recibo = TRecibo.ID
                        TDPago.Ejercicio = TAsiento.Ejercicio
                        TDPago.Asiento = TAsiento.ID
                        If Not TDPago.Update(TRS) Then Return ResultadoContabilizacion.Fail

                        ' Añadimos el cobro
                        If Pagos.Count > 1 AndAlso Agrupar <> False Then
                            EID = New BookEntryKey(CuentaCaja, "Pago de recibos", CCoste, DebeHaber.Haber, Integer.MaxValue)
                        Else

                            EID = New BookEntryKey(CuentaCaja, String.Format("Pago Factura {0} (Vcto #{1}) {2}", TRecibo.SuFactura, TRecibo.NumeroVcto.ToString, TProveedor.NombreFiscal), CCoste, DebeHaber.Haber, iRecibo)
                            iRecibo += 1
                        End If
                        If Not AsientoEntries.ContainsKey(EID) Then AsientoEntries.Item(EID) = 0
                        AsientoEntries(EID) += Pagos(Vencimiento)
                    End If
                Next

                If Not AsientoEntries.ProcessEntries(TRS, TAsiento, TAsientoLin) Then Return ResultadoContabilizacion.Fail
                Asiento = TAsiento.ID
            End Using
            Return ResultadoContabilizacion.OK
        End Function

        ''' <summary>
        ''' Función que contabiliza una remesa de Efectos
        ''' </summary>
        ''' <param name="TRS">Transacción en curso</param>
        ''' <param name="Remesa">Remesa a Contabilizar</param>
        ''' <param name="Version">Versión de le remesa a contabilizar</param>
        ''' <param name="Fecha">Fecha del asiento</param>
        ''' <param name="Documento">Nº de Documento</param>
        ''' <param name="TipoCta">Tipo de cuenta a utilizar para la contabilización.</param>
        ''' <param name="CuentaUnica">Cuenta única de contrapartida, utiliza únicamente en caso de que TipoCta sea CuentaUnica.</param>
        ''' <returns>Devuelve el resultado de la contabilización.</returns>
        Public Function ContabilizarRemesa(TRS As System.Data.SqlClient.SqlTransaction, Remesa As String, Version As Byte(), Fecha As Date, Documento As String, TipoCta As MainTables.TiposCtaRemesas, CuentaUnica As String) As ResultadoContabilizacion
            ' Posts a remittance of collection receipts. The detail rows give each receipt and its
            ' amount, and the remittance and its bank are checked first. Each row adds a customer
            ' Haber, an optional Debe on a single or customer-specific efectos account, an
            ' optional Haber on the bank's discount account, and a Debe on the bank's treasury
            ' account. The remittance is then stamped with the asiento and linked in
            ' VinculosAsiento.
            Dim Squeri As String = String.Format("SELECT Recibo, Importe FROM {0}.DetalleRemesas WHERE Remesa = @Remesa", GlobalCompoments.Preferences.CurrentSchema)
            ' The same parameter object goes to the detail query and to the final VinculosAsiento
            ' insert.
            Dim RemeParam As New SqlParameter("@Remesa", Remesa)
            Dim OrdenLinea As Integer = 0
            Dim EID As BookEntryKey
            Dim AsientoEntries As New BookDictionary, CentroCoste As String = String.Empty

            Using TAsiento As New Asientos,
                    TAsientoLin As New DetalleAsientos,
                    TCliente As New Maestros.Clientes.Clientes,
                    TRemesa As New Movimientos.Tesoreria.Remesas,
                    TRecibo As New Movimientos.Tesoreria.RecibosCobro,
                    TNuestroBanco As New Maestros.Tesoreria.NuestrosBancos,
                    TPGC As New Maestros.Contabilidad.PGC

                Using BRecibos As System.Data.DataTable = GlobalCompoments.Preferences.CurrentConection.ExecuteReadToTable(Squeri, TRS,
                            {RemeParam})
                    If BRecibos Is Nothing Then Return ResultadoContabilizacion.Fail
                    ' A remittance that is not found is reported with RowVersionException, the
                    ' same as a changed one, so the caller sees both as a version conflict.
                    If Not TRemesa.Read(Remesa, TRS) Then Return ResultadoContabilizacion.Fail
                    If Not TRemesa.Found Then
                        TRemesa.ICONN.LastErrorMsg = New RowVersionException
                        Return ResultadoContabilizacion.Fail
                    End If
                    ' Version is the row version the caller read. A mismatch means the remittance
                    ' changed since then, and nothing is posted.
                    If Not TRemesa.VersionEqual(Version) Then
                        TRemesa.ICONN.LastErrorMsg = New RowVersionException
                        Return ResultadoContabilizacion.Fail
                    End If

                    If Not TNuestroBanco.Read(TRemesa.Banco, TRS) Then Return ResultadoContabilizacion.Fail
                    If TNuestroBanco.CuentaTesoreria = String.Empty Then
                        TRecibo.ICONN.LastErrorMsg = New MissingDataException("El banco indicado en la remesa no tiene asignada una cuenta de tesorería.")
                        Return ResultadoContabilizacion.Fail
                    End If
                    ' The discount account is required for every mode except SinContabilizar,
                    ' because only that mode skips the discount line.
                    If TipoCta <> MainTables.TiposCtaRemesas.SinContabilizar AndAlso TNuestroBanco.CuentaDtoEfectos = String.Empty Then
                        TRecibo.ICONN.LastErrorMsg = New MissingDataException("El banco indicado en la remesa no tiene asignada una cuenta de descuento de efectos.")
                        Return ResultadoContabilizacion.Fail
                    End If
                    If TipoCta = MainTables.TiposCtaRemesas.CuentaUnica AndAlso String.IsNullOrEmpty(CuentaUnica) Then
                        TRecibo.ICONN.LastErrorMsg = New MissingDataException("No se ha proporcionado una cuenta de contrapartida para efectos de cliente.")
                        Return ResultadoContabilizacion.Fail
                    End If

                    ' Example for a receipt of 100: SinContabilizar gives Haber 100 customer and
                    ' Debe 100 treasury. CuentaUnica adds Debe 100 on the single account and Haber
                    ' 100 on discount. CuentaEspecifica does the same with the customer's efectos
                    ' account. Each mode balances.
                    For Each LineaRemesa As DataRow In BRecibos.Rows
                        If Not TRecibo.Read(CStr(LineaRemesa.Item("Recibo")), TRS) Then Return ResultadoContabilizacion.Fail
                        If Not TCliente.Read(TRecibo.Cliente, TRS) Then Return ResultadoContabilizacion.Fail
                        Dim idcuenta As String = ResuelveCuentaCliente(TCliente)
                        Dim Comentario As String = ResuelveComentarioCliente(TCliente, TRemesa, TRecibo)
                        ' CentroCoste stays empty, so remittance lines carry no cost centre.
                        EID = New BookEntryKey(idcuenta, Comentario, CentroCoste, DebeHaber.Haber, OrdenLinea)
                        If Not AsientoEntries.ContainsKey(EID) Then AsientoEntries.Item(EID) = 0
                        AsientoEntries.Item(EID) += LineaRemesa.Item("Importe")
                        OrdenLinea += 1

                        If TipoCta = MainTables.TiposCtaRemesas.CuentaUnica Then
                            EID = New BookEntryKey(CuentaUnica, Comentario, CentroCoste, DebeHaber.Debe, OrdenLinea)
                            If Not AsientoEntries.ContainsKey(EID) Then AsientoEntries.Item(EID) = 0
                            AsientoEntries.Item(EID) += LineaRemesa.Item("Importe")
                            OrdenLinea += 1
                        ElseIf TipoCta = MainTables.TiposCtaRemesas.CuentaEspecifica Then
                            ' The customer's efectos account is created in PGC with the customer's
                            ' fiscal name when it does not exist yet, so an absent efectos account
                            ' is created rather than reported.
                            idcuenta = ResuelveCuentaEfectos(TCliente)
                            If Not TPGC.Read(idcuenta, TRS) Then Return ResultadoContabilizacion.Fail
                            If Not TPGC.Found Then
                                TPGC.Nombre = TCliente.NombreFiscal
                                If Not TPGC.Update(TRS) Then Return ResultadoContabilizacion.Fail
                            End If
                            EID = New BookEntryKey(idcuenta, Comentario, CentroCoste, DebeHaber.Debe, OrdenLinea)
                            If Not AsientoEntries.ContainsKey(EID) Then AsientoEntries.Item(EID) = 0
                            AsientoEntries.Item(EID) += LineaRemesa.Item("Importe")
                            OrdenLinea += 1
                        End If
                        If TipoCta <> MainTables.TiposCtaRemesas.SinContabilizar Then
                            ' The discount and treasury lines use fixed comments and SortPriority
                            ' Integer.MaxValue - 1 and Integer.MaxValue, so all receipts add into
                            ' one line each.
                            EID = New BookEntryKey(TNuestroBanco.CuentaDtoEfectos, String.Format("Anticipo Crédito Remesa Nº {0}", Remesa), CentroCoste, DebeHaber.Haber, Integer.MaxValue - 1)
                            If Not AsientoEntries.ContainsKey(EID) Then AsientoEntries.Item(EID) = 0
                            AsientoEntries.Item(EID) += LineaRemesa.Item("Importe")
                        End If

                        EID = New BookEntryKey(TNuestroBanco.CuentaTesoreria, String.Format("Remesa Nº {0}", Remesa), CentroCoste, DebeHaber.Debe, Integer.MaxValue)
                        If Not AsientoEntries.ContainsKey(EID) Then AsientoEntries.Item(EID) = 0
                        AsientoEntries.Item(EID) += LineaRemesa.Item("Importe")
                    Next

                    'Insertamos el asiento
                    TAsiento.Ejercicio = CShort(Fecha.Year)
                    ' Here the header is filled only after the loop, since no detail row written
                    ' in the loop needs its ID.
                    TAsiento.NumDocumento = Documento
                    TAsiento.Tipo = TiposAsiento.Remesa
                    TAsiento.Fecha = Fecha
                    TAsiento.FechaValor = Fecha
                    If Not AsientoEntries.ProcessEntries(TRS, TAsiento, TAsientoLin) Then Return ResultadoContabilizacion.Fail
                    ' The remittance is stamped with the asiento's ejercicio and number after
                    ' ProcessEntries has set them.
                    TRemesa.Ejercicio = TAsiento.Ejercicio
                    TRemesa.Asiento = TAsiento.ID
                    If Not TRemesa.Update(TRS) Then Return ResultadoContabilizacion.Fail
                    'Vinculamos el asiento con la remesa
                    Squeri = String.Format("INSERT INTO {0}.VinculosAsiento(Ejercicio, Asiento, Remesa)
                            VALUES ({1}, @Asiento, @Remesa)", TAsiento.Schema, TAsiento.Ejercicio)
                    ' The ejercicio is a number formatted into the SQL, while the remittance and
                    ' asiento IDs go in as parameters.
                    Dim AsientoParam As New System.Data.SqlClient.SqlParameter("@Asiento", TAsiento.ID)
                    If Not TAsiento.ICONN.ExecuteNonQuery(Squeri, TRS, {RemeParam, AsientoParam}) Then
                        Return ResultadoContabilizacion.Fail
                    End If
                End Using
            End Using
            Return ResultadoContabilizacion.OK
        End Function

        ''' <summary>
        ''' Nets payment receipts against collection receipts in one asiento with no bank line.
        ''' Pagos are debited to proveedores and cobros credited to customers, while Importe tracks
        ''' cobros minus pagos and must end at 0. Detail rows for payments and entregas are written
        ''' inside the loops, before the balance is checked.
        ''' </summary>
        Public Function ContabilizarCompensacion(TRS As SqlTransaction, Cobros As Dictionary(Of String, Decimal), Pagos As Dictionary(Of String, Decimal), CCoste As String, NumDocumento As String, Fecha As Date, FechaValor As Date, ByRef Asiento As String) As ResultadoContabilizacion
            Dim AsientoEntries As New BookDictionary
            Dim EID As BookEntryKey
            ' Example: pagos 300 and cobros 300 leave Importe at 0 and post. Cobros of 250 leave
            ' -50, and the call fails.
            Dim Importe As Decimal = 0
            Using TAsiento As New Asientos,
                    TAsientoLin As New DetalleAsientos,
                    TRecibo As New Movimientos.Tesoreria.RecibosPago,
                    TReciboCobro As New Movimientos.Tesoreria.RecibosCobro,
                    TProveedor As New Maestros.Clientes.Proveedores,
                    TCliente As New Maestros.Clientes.Clientes,
                    TDPago As New Movimientos.Tesoreria.DetallePagos,
                    TDEntrega As New Movimientos.Tesoreria.DetalleEntregas,
                    TCCoste As New CCoste(),
                    TFacturaCobro As New Movimientos.Almacen.FacturasVenta

                ' Comprobamos que la fecha de Valor pertenezca al mismo ejercicio
                If Fecha.Year <> FechaValor.Year Then

                    TAsiento.ICONN.LastErrorMsg =
                        New System.InvalidOperationException("Los años de las fechas proporcionadas no coinciden")

                    Return ResultadoContabilizacion.Fail
                End If

                If CCoste <> String.Empty Then
                    If Not TCCoste.Read(CCoste, TRS) Then Return ResultadoContabilizacion.Fail
                    If Not TCCoste.Found Then
                        TAsiento.ICONN.LastErrorMsg = New System.InvalidOperationException("No se ha encontrado el centro de coste proporcionado.")
                        TRS.Rollback()
                        Return ResultadoContabilizacion.Fail
                    End If
                End If

                TAsiento.Ejercicio = CShort(Fecha.Year)

                TAsiento.Tipo = TiposAsiento.Compensacion
                TAsiento.Fecha = Fecha
                TAsiento.FechaValor = FechaValor
                TAsiento.NumDocumento = NumDocumento
                ' The header is saved first so the detail rows can carry TAsiento.ID.
                If Not TAsiento.Update(TRS) Then Return ResultadoContabilizacion.Fail

                Dim CuentaTercero As String, iComentario As String
                For Each Vencimiento As String In Pagos.Keys
                    ' Cargamos el recibo !
                    If Pagos(Vencimiento) <> 0 Then
                        If Not TRecibo.Read(Vencimiento, TRS) Then Return ResultadoContabilizacion.Fail
                        If Not TRecibo.Found Then
                            GlobalCompoments.Preferences.CurrentConection.LastErrorMsg = New System.InvalidOperationException("No se ha podido leer el recibo de pago: " & TRecibo.ID)
                            TRS.Rollback()
                            Return ResultadoContabilizacion.Fail
                        End If
                        If TRecibo.Pendiente = 0 OrElse (TRecibo.Pendiente > 0 AndAlso Pagos(Vencimiento) > TRecibo.Pendiente) OrElse (TRecibo.Pendiente < 0 AndAlso Pagos(Vencimiento) < TRecibo.Pendiente) Then
                            GlobalCompoments.Preferences.CurrentConection.LastErrorMsg = New System.InvalidOperationException("Alguno de los pagos introducidos no coincide con el importe pendiente para el recibo!!")
                            TRS.Rollback()
                            Return ResultadoContabilizacion.Fail
                        End If
                        TProveedor.EsAcreedor = TRecibo.EsAcreedor
                        If Not TProveedor.Read(TRecibo.Proveedor, TRS) Then Return ResultadoContabilizacion.Fail
                        CuentaTercero = ResuelveCuentaProveedor(TProveedor)
                        If String.IsNullOrEmpty(CuentaTercero) Then
                            TRecibo.ICONN.LastErrorMsg = New System.InvalidOperationException(String.Format("No se ha definido una cuenta contable para el {0} {1}", If(TProveedor.EsAcreedor, "Acreedor", "Proveedor"), TProveedor.ID))
                            TRS.Rollback()
                            Return ResultadoContabilizacion.Fail
                        End If

                        ' "Compensación" fills the medium placeholder or the default text in place
                        ' of a payment medium.
                        iComentario = ResuelveComentarioProveedor(TProveedor, TRecibo, "Compensación")
                        ' All proveedor lines use SortPriority 1, so two receipts with the same
                        ' account and comment add into one line.
                        EID = New BookEntryKey(CuentaTercero, iComentario, CCoste, DebeHaber.Debe, 1)
                        If Not AsientoEntries.ContainsKey(EID) Then AsientoEntries.Item(EID) = 0
                        AsientoEntries(EID) += Pagos(Vencimiento)

                        Importe -= Pagos(Vencimiento)

                        ' Añadimos el detalle de pago
                        TDPago.Clear()
                        TDPago.Importe = Pagos(Vencimiento)
                        TDPago.Recibo = TRecibo.ID
                        TDPago.Ejercicio = TAsiento.Ejercicio
                        TDPago.Asiento = TAsiento.ID
                        If Not TDPago.Update(TRS) Then Return ResultadoContabilizacion.Fail
                    End If
                Next

                For Each Vencimiento As String In Cobros.Keys
                    ' Cargamos el recibo !
                    If Cobros(Vencimiento) <> 0 Then
                        If Not TReciboCobro.Read(Vencimiento, TRS) Then Return ResultadoContabilizacion.Fail
                        If Not TReciboCobro.Found Then
                            GlobalCompoments.Preferences.CurrentConection.LastErrorMsg = New InvalidOperationException("No se ha podido leer el recibo de cobro: " & TReciboCobro.ID)
                            TRS.Rollback()
                            Return ResultadoContabilizacion.Fail
                        End If
                        If TReciboCobro.Pendiente = 0 OrElse (TReciboCobro.Pendiente > 0 AndAlso Cobros(Vencimiento) > TReciboCobro.Pendiente) OrElse (TReciboCobro.Pendiente < 0 AndAlso Cobros(Vencimiento) < TReciboCobro.Pendiente) Then
                            GlobalCompoments.Preferences.CurrentConection.LastErrorMsg = New InvalidOperationException("Alguno de los cobros introducidos no coincide con el importe pendiente para el recibo!!")
                            TRS.Rollback()
                            Return ResultadoContabilizacion.Fail
                        End If
                        If Not TCliente.Read(TReciboCobro.Cliente, TRS) Then Return ResultadoContabilizacion.Fail
                        If Not TFacturaCobro.Read(TReciboCobro.Factura, TRS) Then Return ResultadoContabilizacion.Fail
                        CuentaTercero = ResuelveCuentaCliente(TCliente)
                        If String.IsNullOrEmpty(CuentaTercero) Then
                            TReciboCobro.ICONN.LastErrorMsg = New System.InvalidOperationException("No se ha definido una cuenta contable del cliente " & TCliente.ID)
                            TRS.Rollback()
                            Return ResultadoContabilizacion.Fail
                        End If

                        ' Customer lines also use SortPriority 1 and the "Compensación" medium.
                        EID = New BookEntryKey(CuentaTercero, ResuelveComentarioCliente(TCliente, TReciboCobro, "Compensación"), CCoste, DebeHaber.Haber, 1)
                        If Not AsientoEntries.ContainsKey(EID) Then AsientoEntries.Item(EID) = 0
                        AsientoEntries(EID) += Cobros(Vencimiento)

                        Importe += Cobros(Vencimiento)

                        ' Añadimos las entregas a cuenta
                        Dim ImporteCobro As Decimal = Cobros(Vencimiento)
                        ' Same spreading over a vinculada invoice or over open albaranes, oldest
                        ' first, as in ContabilizarRecibosCobro.
                        If TFacturaCobro.Tipo = Almacen.TiposFactura.Vinculada Then
                            Dim ImporteEntrega As Decimal
                            ImporteEntrega = RelativeMin(ImporteCobro, TFacturaCobro.Pendiente)
                            ImporteCobro -= ImporteEntrega
                            TDEntrega.Clear()
                            TDEntrega.Importe = ImporteEntrega
                            TDEntrega.Factura = TReciboCobro.Factura
                            TDEntrega.Recibo = TReciboCobro.ID
                            TDEntrega.Ejercicio = TAsiento.Ejercicio
                            TDEntrega.Asiento = TAsiento.ID
                            If Not TDEntrega.Update(TRS) Then Return ResultadoContabilizacion.Fail
                        Else
                            Using BAlbaranes As System.Data.DataTable = GlobalCompoments.Preferences.CurrentConection.ExecuteReadToTable(String.Format("SELECT ID, Pendiente FROM {0}.AlbaranesVenta WHERE Factura = @Factura AND Pendiente <> 0 ORDER BY Fecha ASC, ID ASC", GlobalCompoments.Preferences.CurrentSchema),
                                                                                             TRS, New SqlParameter("@Factura", TReciboCobro.Factura))
                                Dim ImporteEntrega As Decimal
                                For Each FilaAlbaran As DataRow In BAlbaranes.Rows
                                    ImporteEntrega = RelativeMin(ImporteCobro, CDec(FilaAlbaran.Item("Pendiente")))
                                    ImporteCobro -= ImporteEntrega
                                    TDEntrega.Clear()
                                    TDEntrega.Albaran = CStr(FilaAlbaran.Item("ID"))
                                    TDEntrega.Importe = ImporteEntrega
                                    TDEntrega.Factura = TReciboCobro.Factura
                                    TDEntrega.Recibo = TReciboCobro.ID
                                    TDEntrega.Ejercicio = TAsiento.Ejercicio
                                    TDEntrega.Asiento = TAsiento.ID
                                    If Not TDEntrega.Update(TRS) Then Return ResultadoContabilizacion.Fail
                                    If ImporteCobro = 0 Then Exit For
                                Next
                            End Using
                        End If

                        ' Here a remainder is an error whenever the receipt has a Factura value,
                        ' whatever the invoice type. Without one, the remainder becomes a detail
                        ' row tied only to the receipt.
                        If ImporteCobro <> 0 Then
                            If Not String.IsNullOrEmpty(TReciboCobro.Factura) Then
                                TReciboCobro.ICONN.LastErrorMsg = New InvalidOperationException("Error de cuadre: El importe de pago no coincide con los importes pendientes por recibo.")
                                TRS.Rollback()
                                Return ResultadoContabilizacion.Fail
                            End If

                            TDEntrega.Clear()
                            TDEntrega.Importe = ImporteCobro
                            TDEntrega.Recibo = TReciboCobro.ID
                            TDEntrega.Ejercicio = TAsiento.Ejercicio
                            TDEntrega.Asiento = TAsiento.ID
                            If Not TDEntrega.Update(TRS) Then Return ResultadoContabilizacion.Fail
                        End If
                    End If
                Next

                ' Comprobamos el cuadre
                If Importe <> 0 Then
                    ' The balance check runs after all detail rows have been written and with the
                    ' header already saved.
                    TReciboCobro.ICONN.LastErrorMsg = New System.InvalidOperationException("Error de cuadre: El importe a compensar entre recibos no parece el mismo en cobros que en pagos.")
                    Return ResultadoContabilizacion.Fail
                End If


                If Not AsientoEntries.ProcessEntries(TRS, TAsiento, TAsientoLin) Then
                    Return ResultadoContabilizacion.Fail
                End If
                Asiento = TAsiento.ID
            End Using
            Return ResultadoContabilizacion.OK
        End Function

        ''' <summary>
        ''' Posts a bank transfer remittance. Every detail line debits its own account with its
        ''' concept, and the bank's treasury account is credited with the sum. All accounts are
        ''' validated in a first pass before any line is built. A caller-supplied asiento number is
        ''' checked for absence, or used as given when it ends with a period.
        ''' </summary>
        Public Function ContabilizarTransferencia(TRS As SqlTransaction, Transferencia As String, NumDocumento As String, CCoste As String, Version As Byte(), Fecha As Date, ByRef Asiento As String) As ResultadoContabilizacion
            ' SELECT * is read; the code uses CuentaContable, Concepto, Importe and Referencia
            ' from each row.
            Dim Squeri As String = String.Format("SELECT * FROM {0}.DetalleTransferencias WHERE Transferencia = @Transferencia", GlobalCompoments.Preferences.CurrentSchema)
            Dim TransferenciaParam As New SqlParameter("@Transferencia", Transferencia)
            Dim OrdenLinea As Integer = 0
            Dim EID As BookEntryKey
            Dim AsientoEntries As New BookDictionary

            Using TAsiento As New Asientos,
                    TAsientoLin As New DetalleAsientos,
                    TTransferencia As New Movimientos.Tesoreria.Transferencias,
                    TNuestroBanco As New Maestros.Tesoreria.NuestrosBancos,
                    TPGC As New Maestros.Contabilidad.PGC

                Using BTransferencias As System.Data.DataTable = GlobalCompoments.Preferences.CurrentConection.ExecuteReadToTable(Squeri, TRS,
                            {TransferenciaParam})
                    If BTransferencias Is Nothing Then Return ResultadoContabilizacion.Fail
                    If Not TTransferencia.Read(Transferencia, TRS) Then Return ResultadoContabilizacion.Fail
                    If Not TTransferencia.Found Then
                        TTransferencia.ICONN.LastErrorMsg = New RowVersionException
                        Return ResultadoContabilizacion.Fail
                    End If
                    ' Same version check as for remittances; a stale Version stops the posting
                    ' with RowVersionException.
                    If Not TTransferencia.VersionEqual(Version) Then
                        TTransferencia.ICONN.LastErrorMsg = New RowVersionException
                        Return ResultadoContabilizacion.Fail
                    End If

                    If Not TNuestroBanco.Read(TTransferencia.Banco, TRS) Then Return ResultadoContabilizacion.Fail
                    If TNuestroBanco.CuentaTesoreria = String.Empty Then
                        TTransferencia.ICONN.LastErrorMsg = New MissingDataException("El banco indicado en la remesa no tiene asignada una cuenta de tesorería.")
                        Return ResultadoContabilizacion.Fail
                    End If

                    ' The Boolean from Read is not used here; Found alone decides.
                    TPGC.Read(TNuestroBanco.CuentaTesoreria, TRS)
                    If Not TPGC.Found Then
                        TTransferencia.ICONN.LastErrorMsg = New MissingDataException("La cuenta de tesoreria indicada en la remesa no existe.")
                        Return ResultadoContabilizacion.Fail
                    End If
                    ' Compromabos que las cuentas contables son correctas.
                    For Each BLinea As DataRow In BTransferencias.Rows
                        ' The first pass fails on the first line with an empty or unknown account,
                        ' before any entry is built.
                        If String.IsNullOrEmpty(BLinea.Item("CuentaContable").ToString) Then
                            TTransferencia.ICONN.LastErrorMsg = New MissingDataException(String.Format("No se ha proporcionado una cuenta contable en la línea de tranferencia. Referencia: {0}- Importe :{1}", BLinea.Item("Referencia"), BLinea.Item("Importe")))
                            Return ResultadoContabilizacion.Fail
                        End If

                        If Not TPGC.Read(CStr(BLinea.Item("CuentaContable")), TRS) Then Return ResultadoContabilizacion.Fail
                        If Not TPGC.Found Then
                            TTransferencia.ICONN.LastErrorMsg = New MissingDataException(String.Format("Referencia: {0}- Importe :{1}.La cuenta contable indicada en la línea de remesa no existe.", BLinea.Item("Referencia"), BLinea.Item("Importe")))
                            Return ResultadoContabilizacion.Fail
                        End If

                    Next
                    For Each BLinea As DataRow In BTransferencias.Rows
                        ' OrdenLinea gives each Debe its own SortPriority. The treasury Haber uses
                        ' Integer.MaxValue and one fixed comment, so it sums all lines. Example:
                        ' lines of 100 and 40 give Debe 100, Debe 40 and a single Haber of 140.
                        EID = New BookEntryKey(CStr(BLinea.Item("CuentaContable")), CStr(BLinea.Item("Concepto")), CCoste, DebeHaber.Debe, OrdenLinea)
                        If Not AsientoEntries.ContainsKey(EID) Then AsientoEntries.Item(EID) = 0
                        AsientoEntries.Item(EID) += BLinea.Item("Importe")
                        OrdenLinea += 1

                        EID = New BookEntryKey(TNuestroBanco.CuentaTesoreria, String.Format("Remesa Transferencia Nº {0}", Transferencia), CCoste, DebeHaber.Haber, Integer.MaxValue)
                        If Not AsientoEntries.ContainsKey(EID) Then AsientoEntries.Item(EID) = 0
                        AsientoEntries.Item(EID) += BLinea.Item("Importe")
                    Next

                    TAsiento.Ejercicio = CShort(Fecha.Year)
                    If Not String.IsNullOrEmpty(Asiento) Then
                        ' Example: "125" is looked up and must not exist yet; "125." is assigned
                        ' to TAsiento.ID exactly as given, without any lookup.
                        If Not Asiento.EndsWith(".") Then
                            If Not TAsiento.Read(Asiento, TRS) Then Return ResultadoContabilizacion.Fail
                            ' Si el asiento ya existe no debe continuar; Descartamos 
                            If TAsiento.Found Then
                                TTransferencia.ICONN.LastErrorMsg = New InvalidOperationException("El número de asiento proporcinado ya existe en la base de datos.")
                                Return ResultadoContabilizacion.Fail
                            End If
                        Else
                            TAsiento.ID = Asiento
                        End If
                    End If
                    ' Header fields are assigned after the optional lookup, with both dates set to
                    ' Fecha and the ejercicio taken from its year.
                    TAsiento.Ejercicio = CShort(Fecha.Year)
                    TAsiento.NumDocumento = NumDocumento
                    TAsiento.Tipo = TiposAsiento.Remesa
                    TAsiento.Fecha = Fecha
                    TAsiento.FechaValor = Fecha
                    If Not AsientoEntries.ProcessEntries(TRS, TAsiento, TAsientoLin) Then Return ResultadoContabilizacion.Fail
                    ' The transfer is stamped with the asiento, and the number is returned through
                    ' Asiento.
                    TTransferencia.Ejercicio = TAsiento.Ejercicio
                    TTransferencia.Asiento = TAsiento.ID
                    If Not TTransferencia.Update(TRS) Then Return ResultadoContabilizacion.Fail
                    Asiento = TAsiento.ID
                End Using
            End Using
            Return ResultadoContabilizacion.OK
        End Function

        ''' <summary>
        ''' Contabiliza la devolución de un Vencimiento de Recibo de Cobro.
        ''' </summary>
        ''' <param name="TRS">Transacción en curso</param>
        ''' <param name="Devolucion">Devolución que se va a Contabilizar</param>
        ''' <param name="Version">Versión de la Devolución a Contabilizar</param>
        ''' <param name="Fecha">Fecha del Asiento resultante del datallado</param>
        ''' <param name="Documento">Concepto del Asiento resultante del datallado</param>
        ''' <param name="ContabilizarGastos">Determina si se deben contabilizar los gastos de devolución</param>
        ''' <param name="CuentaContrapartida">Cuenta contable de contrapartida sobre la caja para contabilizar gastos. Si viene informado se respeta, sino se lee de la tabla DetalleEntregas</param>
        ''' <returns>Devuelve el resultado de la contabilización.</returns>
        Public Function ContabilizarDevolucionReciboCobro(TRS As System.Data.SqlClient.SqlTransaction, Devolucion As String,
                                                         Version As Byte(), Fecha As Date, Documento As String,
                                                         ContabilizarGastos As Boolean, CuentaContrapartida As String) As ResultadoContabilizacion
            ' Posts the return of a collection receipt. The return, its DetalleEntregas row, the
            ' receipt, the customer, the remittance of that row and that remittance's bank are
            ' read in turn, and the return, detail, receipt, remittance and bank fail with
            ' RowVersionException when not found. The customer is debited and the bank's return
            ' account credited. Bank charges are either passed to the customer or debited to
            ' CuentaContrapartida.
            Dim AEK As BookEntryKey
            Dim AsientoEntries As New BookDictionary
            Dim iRecibo As Integer = 0
            ' The cost centre stays empty, so no line of this asiento carries one.
            Dim CCoste As String = String.Empty
            Dim IDCuenta As String, Comentario As String

            Using TAsiento As New Asientos,
                    TAsientoLin As New DetalleAsientos,
                    TDevolucion As New Movimientos.Tesoreria.DevolucionesRecibosCobro,
                    TReciboCobro As New Movimientos.Tesoreria.RecibosCobro,
                    TBanco As New Maestros.Tesoreria.NuestrosBancos,
                    TPGC As New Maestros.Contabilidad.PGC,
                    TCliente As New Maestros.Clientes.Clientes,
                    DetReciboC As New Movimientos.Tesoreria.DetalleEntregas,
                    TRemesa As New Movimientos.Tesoreria.Remesas

                If Not TDevolucion.Read(Devolucion, TRS) Then Return ResultadoContabilizacion.Fail
                If Not TDevolucion.Found Then
                    TDevolucion.ICONN.LastErrorMsg = New RowVersionException
                    Return ResultadoContabilizacion.Fail
                End If

                ' Same version check as for remittances and transfers; a stale Version posts
                ' nothing.
                If Not TDevolucion.VersionEqual(Version) Then
                    TDevolucion.ICONN.LastErrorMsg = New RowVersionException
                    Return ResultadoContabilizacion.Fail
                End If

                If Not DetReciboC.Read(TDevolucion.DetalleEntregas, TRS) Then
                    Return ResultadoContabilizacion.Fail
                End If
                If Not DetReciboC.Found Then
                    DetReciboC.ICONN.LastErrorMsg = New RowVersionException
                    Return ResultadoContabilizacion.Fail
                End If

                If Not TReciboCobro.Read(TDevolucion.RecibosCobroDevuelto, TRS) Then Return ResultadoContabilizacion.Fail
                If Not TReciboCobro.Found Then
                    TReciboCobro.ICONN.LastErrorMsg = New RowVersionException
                    Return ResultadoContabilizacion.Fail
                End If

                If Not TCliente.Read(TDevolucion.Cliente, TRS) Then Return ResultadoContabilizacion.Fail


                ' The remittance comes from the DetalleEntregas row, not from the return itself,
                ' and its bank supplies the returns account.
                If Not TRemesa.Read(DetReciboC.Remesa, TRS) Then Return ResultadoContabilizacion.Fail
                If Not TRemesa.Found Then
                    TRemesa.ICONN.LastErrorMsg = New RowVersionException
                    Return ResultadoContabilizacion.Fail
                End If

                If Not TBanco.Read(TRemesa.Banco, TRS) Then Return ResultadoContabilizacion.Fail
                If Not TBanco.Found Then
                    TBanco.ICONN.LastErrorMsg = New RowVersionException
                    Return ResultadoContabilizacion.Fail
                End If

                ' The customer account must exist in PGC before any line is built.
                IDCuenta = ResuelveCuentaCliente(TCliente)

                TPGC.Read(IDCuenta, TRS)
                If Not TPGC.Found Then
                    TPGC.ICONN.LastErrorMsg = New MissingDataException(String.Format("No se ha proporcionado una cuenta valida ({0}) para el cliente:{1}", IDCuenta, TCliente.ID))
                    Return ResultadoContabilizacion.Fail
                Else

                    '*** INICIO REALIZAR ABONO DE RECIBO PARA RECUPERAR EL DINERO DEL RECIBO

                    'Abonamos el importe del cobro del Efecto para que el Cliente pase al DEBE.
                    'ABONO DEL EFECTO DE COBRO
                    Comentario = String.Format("Devolución Recibo {0} Factura {1} (Vcto #{2}) {3}", TReciboCobro.ID, TReciboCobro.SuFactura, TReciboCobro.NumeroVcto.ToString, TCliente.NombreFiscal)
                    ' Forzamos 'DEBE' este tipo de gastos ya que se sumarán al total deudor del Cliente
                    If TDevolucion.CobrarGastosCliente And ContabilizarGastos Then Comentario = Comentario & " + Gastos"
                    'Abono del Irnporte del Vencimiento DEVUELTO
                    AEK = New BookEntryKey(IDCuenta, Comentario, CCoste, DebeHaber.Debe, iRecibo)

                    ' Example with a receipt of 500 and charges of 6. Charging the customer and
                    ' posting charges gives Debe 506 customer and Haber 506 bank. Posting charges
                    ' without charging the customer gives Debe 500 customer, Haber 506 bank and
                    ' Debe 6 on CuentaContrapartida. Without ContabilizarGastos, both sides are
                    ' 500. Every combination balances.
                    If Not AsientoEntries.ContainsKey(AEK) Then AsientoEntries.Item(AEK) = 0
                    AsientoEntries(AEK) += TReciboCobro.Importe
                    If ContabilizarGastos And TDevolucion.CobrarGastosCliente Then
                        'Abono de los gastos cargados en la devolución en la cuenta del cliente en la medida que el banco no los ha deducido
                        AsientoEntries(AEK) += TDevolucion.Gastos
                    End If
                    iRecibo += 1
                    '**FIN  REALIZAR ABONO DE RECIBO PARA RECUPERAR EL DINERO DEL RECIBO

                    ' * * *  CARGO EN BANCO LASMISMOS IMPORTES ABONADOS AL CLIENTE

                    ' Generamos un cargo para la devolución 
                    IDCuenta = TBanco.GetCuentaDevoluciones

                    TPGC.Read(IDCuenta, TRS)
                    If Not TPGC.Found Then
                        TPGC.ICONN.LastErrorMsg = New MissingDataException(String.Format("No se ha proporcionado una cuenta valida ({0}) para la devolución de efectos en el Banco:{1}", IDCuenta, TBanco.ID))
                        Return ResultadoContabilizacion.Fail
                    End If
                    Comentario = String.Format("Devolución del Recibo {0} Factura {1} (Vcto #{2}) {3}", TReciboCobro.ID, TReciboCobro.SuFactura, TReciboCobro.NumeroVcto.ToString, TCliente.NombreFiscal)
                    AEK = New BookEntryKey(IDCuenta, Comentario, CCoste, DebeHaber.Haber, iRecibo)
                    If Not AsientoEntries.ContainsKey(AEK) Then AsientoEntries.Item(AEK) = 0
                    AsientoEntries(AEK) += TReciboCobro.Importe
                    ' The bank line includes the charges whenever ContabilizarGastos is True,
                    ' whoever bears them.
                    If ContabilizarGastos Then AsientoEntries(AEK) += TDevolucion.Gastos
                    iRecibo += 1

                    ' Charges the customer does not bear are debited to CuentaContrapartida, which
                    ' must exist in PGC.
                    If ContabilizarGastos And Not TDevolucion.CobrarGastosCliente Then
                        IDCuenta = CuentaContrapartida

                        TPGC.Read(IDCuenta, TRS)
                        If Not TPGC.Found Then
                            TPGC.ICONN.LastErrorMsg = New MissingDataException(String.Format("No se ha proporcionado una cuenta valida ({0}) para los gastos de devolución de efectos en el Banco:{1}", IDCuenta, TBanco.ID))
                            Return ResultadoContabilizacion.Fail
                        End If
                        Comentario = String.Format(" Gastos Devolución del Recibo {0} Factura {1} (Vcto #{2}) {3}", TReciboCobro.ID, TReciboCobro.SuFactura, TReciboCobro.NumeroVcto.ToString, TCliente.NombreFiscal)
                        ' Forzamos 'DEBE' este tipo de gastos ya que han sido imputados por el Banco adicionalmente al perjudicado importe de los efectos devueltos
                        AEK = New BookEntryKey(IDCuenta, Comentario, CCoste, DebeHaber.Debe, iRecibo)
                        If Not AsientoEntries.ContainsKey(AEK) Then AsientoEntries.Item(AEK) = 0
                        AsientoEntries(AEK) += TDevolucion.Gastos
                        iRecibo += 1
                    End If
                    '  * * * FIN CARGO EN BANCO LAS MISMAS SAMAS PARA  ABONAR AL CLIENTE
                End If

                ' - - - CONTABILIZAMOS Y DOCUMENTAMOS En el Asiento Generado
                TAsiento.Ejercicio = CShort(Fecha.Year)
                ' The asiento gets type DevolucionesRecibosCobro, its ejercicio from Fecha.Year,
                ' and Fecha for both dates.
                TAsiento.NumDocumento = Documento
                TAsiento.Tipo = TiposAsiento.DevolucionesRecibosCobro
                TAsiento.Fecha = Fecha
                TAsiento.FechaValor = Fecha

                If Not AsientoEntries.ProcessEntries(TRS, TAsiento, TAsientoLin) Then Return ResultadoContabilizacion.Fail

                ' - - - Realizamos el VINCULO con la devolución
                TDevolucion.Ejercicio = CDec(TAsiento.Ejercicio)
                ' The return is linked to the asiento after ProcessEntries has given it an ID.
                TDevolucion.Asiento = TAsiento.ID

                If Not TDevolucion.Update(TRS) Then Return ResultadoContabilizacion.Fail
            End Using

            Return ResultadoContabilizacion.OK
        End Function

        ''' <summary>
        ''' Posts entregas a cuenta, optionally into an existing asiento named by Asiento. Each
        ''' entrega credits the customer with a line naming its documents and debits the caja
        ''' account for its payment type. Each entrega is stamped with the asiento before
        ''' ProcessEntries writes the lines.
        ''' </summary>
        Public Function ContabilizarEntregasACuenta(TRS As SqlTransaction, CCoste As String, Fecha As Date, ByRef Asiento As String, ParamArray Entregas() As String) As ResultadoContabilizacion
            Dim EID As BookEntryKey
            Dim AsientoEntries As New BookDictionary
            Dim OrdenLinea As Integer = 1

            Using TAsiento As New Asientos,
                    TAsientoLin As New DetalleAsientos,
                    TCliente As New Maestros.Clientes.Clientes,
                    TCCoste As New CCoste,
                    TEntrega As New Movimientos.Tesoreria.Entregas,
                    TCaja As New Maestros.Tesoreria.Cajas

                If Not String.IsNullOrEmpty(CCoste) Then
                    If Not TCCoste.Read(CCoste, TRS) Then Return ResultadoContabilizacion.Fail
                    If Not TCCoste.Found Then
                        TAsiento.ICONN.LastErrorMsg = New System.InvalidOperationException("No se ha encontrado el centro de coste proporcionado.")
                        TRS.Rollback()
                        Return ResultadoContabilizacion.Fail
                    End If
                End If

                TAsiento.Ejercicio = CShort(Fecha.Year)
                ' When Asiento names an existing entry, it is loaded and keeps its type; otherwise
                ' a new header of type Cobros is saved. Fecha and FechaValor are overwritten in
                ' either case.
                If Not String.IsNullOrEmpty(Asiento) Then If Not TAsiento.Read(Asiento, TRS) Then Return ResultadoContabilizacion.Fail
                If Not TAsiento.Found Then TAsiento.Tipo = TiposAsiento.Cobros
                TAsiento.Fecha = Fecha
                TAsiento.FechaValor = Fecha
                If Not TAsiento.Update(TRS) Then Return ResultadoContabilizacion.Fail

                For Each idEntrega As String In Entregas
                    ' Cargamos la entrega
                    If Not TEntrega.Read(idEntrega, TRS) Then Return ResultadoContabilizacion.Fail
                    If Not TEntrega.Found Then
                        GlobalCompoments.Preferences.CurrentConection.LastErrorMsg = New System.InvalidOperationException("No se ha podido leer la entrega a cuenta: " & TEntrega.ID)
                        TRS.Rollback()
                        Return ResultadoContabilizacion.Fail
                    End If
                    ' A zero amount, or an entrega already linked to an asiento, stops the whole
                    ' call, so no entrega is posted twice.
                    If TEntrega.Importe = 0 OrElse Not String.IsNullOrEmpty(TEntrega.Asiento) Then
                        GlobalCompoments.Preferences.CurrentConection.LastErrorMsg = New System.InvalidOperationException("Alguna de las entregas seleccionadas es de importe cero o ya ha sido contabilizada.")
                        TRS.Rollback()
                        Return ResultadoContabilizacion.Fail
                    End If

                    If Not TCaja.Read(TEntrega.Caja, TRS) Then Return ResultadoContabilizacion.Fail

                    If Not TCliente.Read(TEntrega.Cliente, TRS) Then Return ResultadoContabilizacion.Fail

                    ' cargar cuentas de ABONO de caja en función del tipo de pago 
                    ' Seleccionamos los documentos (facturas, albaranes, pedidos, etc. a los que se refiere la entrega
                    Dim Squeri As String = String.Format("SELECT CASE WHEN Factura IS NOT NULL THEN 'Factura ' + Factura
			                                           WHEN Albaran IS NOT NULL THEN 'Albarán ' + Albaran
			                                           WHEN Pedido IS NOT NULL THEN 'Pedido ' + Pedido
			                                           WHEN Ticket IS NOT NULL THEN 'Ticket ' + Ticket 
			                                           WHEN Reserva IS NOT NULL THEN 'Reserva ' + Reserva END
	                                            FROM {0}.DetalleEntregas
	                                            WHERE Entrega = @Entrega", GlobalCompoments.Preferences.CurrentSchema)

                    ' One text per DetalleEntregas row naming the document, for example "Factura
                    ' F1" or "Albarán A3". A row with none of these columns filled yields NULL.
                    Dim Documentos() As String = GlobalCompoments.Preferences.CurrentConection.ExecuteReadToArray(Squeri, TRS,
                                                                                                               {New SqlParameter("@Entrega", idEntrega)})
                    ' Example: an Efectivo entrega over two documents gives "Entrega en Efectivo
                    ' de Factura F1, Albarán A3". The payment type is written as its enum name.
                    Dim Detalle As String = String.Concat(String.Format("Entrega en {0} de ", TEntrega.TipoPago.ToString), String.Join(", ", Documentos))
                    Dim Cuenta As String = ResuelveCuentaCliente(TCliente)
                    If String.IsNullOrEmpty(Cuenta) Then
                        TEntrega.ICONN.LastErrorMsg = New System.InvalidOperationException("No se ha definido una cuenta contable para el cliente " & TCliente.ID)
                        TRS.Rollback()
                        Return ResultadoContabilizacion.Fail
                    End If
                    ' OrdenLinea starts at 1 and gives each client line its own SortPriority. The caja
                    ' lines use 0 and add up per payment type across entregas.
                    EID = New BookEntryKey(Cuenta, Detalle, CCoste, DebeHaber.Haber, OrdenLinea)
                    If Not AsientoEntries.ContainsKey(EID) Then AsientoEntries.Item(EID) = 0
                    AsientoEntries(EID) += TEntrega.Importe
                    OrdenLinea += 1

                    ' The caja account depends on the payment type; any type other than the three
                    ' listed uses CuentaOtros.
                    Select Case TEntrega.TipoPago
                        Case Movimientos.Tesoreria.EnumTiposPago.Efectivo
                            Cuenta = TCaja.CuentaEfectivo
                        Case Movimientos.Tesoreria.EnumTiposPago.Tarjeta
                            Cuenta = TCaja.CuentaTarjeta
                        Case Movimientos.Tesoreria.EnumTiposPago.Talon
                            Cuenta = TCaja.CuentaTalon
                        Case Else
                            Cuenta = TCaja.CuentaOtros
                    End Select
                    If String.IsNullOrEmpty(Cuenta) Then
                        TEntrega.ICONN.LastErrorMsg = New System.InvalidOperationException(String.Format("No se ha definido una cuenta contable para las entregas en {0} en la caja número ", TEntrega.TipoPago.ToString) & TCaja.ID)
                        TRS.Rollback()
                        Return ResultadoContabilizacion.Fail
                    End If
                    ' Example: two cash entregas of 30 and 20 give one caja Debe of 50 and two
                    ' customer Haber lines of 30 and 20.
                    EID = New BookEntryKey(Cuenta, String.Format("Cobro de entregas a cuenta en {0}", TEntrega.TipoPago.ToString), CCoste, DebeHaber.Debe, 0)
                    If Not AsientoEntries.ContainsKey(EID) Then AsientoEntries.Item(EID) = 0
                    AsientoEntries(EID) += TEntrega.Importe

                    ' Vinculamos la entrega con el asiento
                    TEntrega.Ejercicio = TAsiento.Ejercicio
                    ' Linking happens before ProcessEntries, because the header saved earlier has
                    ' already supplied the ID.
                    TEntrega.Asiento = TAsiento.ID
                    If Not TEntrega.Update(TRS) Then Return ResultadoContabilizacion.Fail
                Next

                If Not AsientoEntries.ProcessEntries(TRS, TAsiento, TAsientoLin) Then Return ResultadoContabilizacion.Fail
                Asiento = TAsiento.ID
            End Using
            Return ResultadoContabilizacion.OK
        End Function


        ''' <summary>
        ''' Posts the takings of tickets, optionally into an existing asiento. Each non-zero payment
        ''' method of a ticket adds a customer Haber and a Debe on the caja account for that method.
        ''' Comments are fixed per method, so tickets of the same customer and method add into one
        ''' line.
        ''' </summary>
        Public Function ContabilizarCobrosTickets(TRS As SqlTransaction, CCoste As String, Fecha As Date, ByRef Asiento As String, ParamArray Tickets() As String) As ResultadoContabilizacion
            Dim EID As BookEntryKey
            Dim AsientoEntries As New BookDictionary

            Using TAsiento As New Asientos,
                    TAsientoLin As New DetalleAsientos,
                    TCliente As New Maestros.Clientes.Clientes,
                    TCCoste As New CCoste,
                    TTicket As New Movimientos.Almacen.Tickets,
                    TCaja As New Maestros.Tesoreria.Cajas

                If Not String.IsNullOrEmpty(CCoste) Then
                    If Not TCCoste.Read(CCoste, TRS) Then Return ResultadoContabilizacion.Fail
                    If Not TCCoste.Found Then
                        TAsiento.ICONN.LastErrorMsg = New System.InvalidOperationException("No se ha encontrado el centro de coste proporcionado.")
                        TRS.Rollback()
                        Return ResultadoContabilizacion.Fail
                    End If
                End If

                TAsiento.Ejercicio = CShort(Fecha.Year)
                ' Same reuse rule as for entregas: an existing asiento keeps its type, and a new
                ' one becomes Cobros.
                If Not String.IsNullOrEmpty(Asiento) Then If Not TAsiento.Read(Asiento, TRS) Then Return ResultadoContabilizacion.Fail
                If Not TAsiento.Found Then TAsiento.Tipo = TiposAsiento.Cobros
                TAsiento.Fecha = Fecha
                TAsiento.FechaValor = Fecha
                If Not TAsiento.Update(TRS) Then Return ResultadoContabilizacion.Fail

                For Each idTicket As String In Tickets
                    Dim CuentaCli As String
                    ' Cargamos el ticket
                    If Not TTicket.Read(idTicket, TRS) Then Return ResultadoContabilizacion.Fail
                    If Not TTicket.Found Then
                        GlobalCompoments.Preferences.CurrentConection.LastErrorMsg = New System.InvalidOperationException("No se ha podido leer el Ticket: " & TTicket.ID)
                        TRS.Rollback()
                        Return ResultadoContabilizacion.Fail
                    End If

                    If Not TCaja.Read(TTicket.Caja, TRS) Then Return ResultadoContabilizacion.Fail

                    If Not TCliente.Read(TTicket.Cliente, TRS) Then Return ResultadoContabilizacion.Fail
                    ' The customer account is resolved first, and the variable is reused below for
                    ' the caja accounts.
                    CuentaCli = ResuelveCuentaCliente(TCliente)
                    If String.IsNullOrEmpty(CuentaCli) Then
                        TTicket.ICONN.LastErrorMsg = New System.InvalidOperationException("No se ha definido una cuenta contable para el cliente " & TCliente.ID)
                        TRS.Rollback()
                        Return ResultadoContabilizacion.Fail
                    End If

                    ' Customer lines take the odd priorities 1, 3, 5, 7 and 9 per method, and the
                    ' caja lines the even ones 2 to 10, so each method's customer and caja lines
                    ' are numbered next to each other.
                    If TTicket.Efectivo <> 0 Then
                        EID = New BookEntryKey(CuentaCli, "Cobro de tickets en Efectivo", CCoste, DebeHaber.Haber, 1)
                        If Not AsientoEntries.ContainsKey(EID) Then AsientoEntries.Item(EID) = 0
                        AsientoEntries.Item(EID) += TTicket.Efectivo
                    End If
                    If TTicket.Tarjeta <> 0 Then
                        EID = New BookEntryKey(CuentaCli, "Cobro de tickets en Tarjeta", CCoste, DebeHaber.Haber, 3)
                        If Not AsientoEntries.ContainsKey(EID) Then AsientoEntries.Item(EID) = 0
                        AsientoEntries.Item(EID) += TTicket.Tarjeta
                    End If
                    If TTicket.Talon <> 0 Then
                        EID = New BookEntryKey(CuentaCli, "Cobro de tickets en Talón", CCoste, DebeHaber.Haber, 5)
                        If Not AsientoEntries.ContainsKey(EID) Then AsientoEntries.Item(EID) = 0
                        AsientoEntries.Item(EID) += TTicket.Talon
                    End If
                    If TTicket.Otros <> 0 Then
                        EID = New BookEntryKey(CuentaCli, "Cobro de tickets con Otros medios", CCoste, DebeHaber.Haber, 7)
                        If Not AsientoEntries.ContainsKey(EID) Then AsientoEntries.Item(EID) = 0
                        AsientoEntries.Item(EID) += TTicket.Otros
                    End If
                    If TTicket.Vales <> 0 Then
                        EID = New BookEntryKey(CuentaCli, "Cobro de tickets con Vales", CCoste, DebeHaber.Haber, 9)
                        If Not AsientoEntries.ContainsKey(EID) Then AsientoEntries.Item(EID) = 0
                        AsientoEntries.Item(EID) += TTicket.Vales
                    End If

                    ' Example: a ticket paid 30 in cash and 20 by card gives Haber 30 and Haber 20
                    ' on the customer, Debe 30 on the cash account and Debe 20 on the card
                    ' account.
                    If TTicket.Efectivo <> 0 Then
                        CuentaCli = TCaja.CuentaEfectivo
                        ' A caja account left blank for any method the ticket uses fails the whole
                        ' call, after the customer lines for that ticket were already added in
                        ' memory.
                        If String.IsNullOrEmpty(CuentaCli) Then
                            TTicket.ICONN.LastErrorMsg = New System.InvalidOperationException("No se ha definido una cuenta contable para los cobros en Efectivo en la caja número " & TCaja.ID)
                            TRS.Rollback()
                            Return ResultadoContabilizacion.Fail
                        End If
                        EID = New BookEntryKey(CuentaCli, "Cobros de Ticket en Efectivo", CCoste, DebeHaber.Debe, 2)
                        If Not AsientoEntries.ContainsKey(EID) Then AsientoEntries.Item(EID) = 0
                        AsientoEntries.Item(EID) += TTicket.Efectivo
                    End If
                    If TTicket.Tarjeta <> 0 Then
                        CuentaCli = TCaja.CuentaTarjeta
                        If String.IsNullOrEmpty(CuentaCli) Then
                            TTicket.ICONN.LastErrorMsg = New System.InvalidOperationException("No se ha definido una cuenta contable para los cobros en Tarjeta en la caja número " & TCaja.ID)
                            TRS.Rollback()
                            Return ResultadoContabilizacion.Fail
                        End If
                        EID = New BookEntryKey(CuentaCli, "Cobros de Ticket en Tarjeta", CCoste, DebeHaber.Debe, 4)
                        If Not AsientoEntries.ContainsKey(EID) Then AsientoEntries.Item(EID) = 0
                        AsientoEntries.Item(EID) += TTicket.Tarjeta
                    End If
                    If TTicket.Talon <> 0 Then
                        CuentaCli = TCaja.CuentaTalon
                        If String.IsNullOrEmpty(CuentaCli) Then
                            TTicket.ICONN.LastErrorMsg = New System.InvalidOperationException("No se ha definido una cuenta contable para los cobros en Talón en la caja número " & TCaja.ID)
                            TRS.Rollback()
                            Return ResultadoContabilizacion.Fail
                        End If
                        EID = New BookEntryKey(CuentaCli, "Cobros de Ticket en Talón", CCoste, DebeHaber.Debe, 6)
                        If Not AsientoEntries.ContainsKey(EID) Then AsientoEntries.Item(EID) = 0
                        AsientoEntries.Item(EID) += TTicket.Talon
                    End If
                    If TTicket.Otros <> 0 Then
                        CuentaCli = TCaja.CuentaOtros
                        If String.IsNullOrEmpty(CuentaCli) Then
                            TTicket.ICONN.LastErrorMsg = New System.InvalidOperationException("No se ha definido una cuenta contable para los cobros con Otros medios en la caja número " & TCaja.ID)
                            TRS.Rollback()
                            Return ResultadoContabilizacion.Fail
                        End If
                        EID = New BookEntryKey(CuentaCli, "Cobros de Ticket con Otros Medios", CCoste, DebeHaber.Debe, 8)
                        If Not AsientoEntries.ContainsKey(EID) Then AsientoEntries.Item(EID) = 0
                        AsientoEntries.Item(EID) += TTicket.Otros
                    End If
                    If TTicket.Vales <> 0 Then
                        CuentaCli = TCaja.CuentaVales
                        If String.IsNullOrEmpty(CuentaCli) Then
                            TTicket.ICONN.LastErrorMsg = New System.InvalidOperationException("No se ha definido una cuenta contable para los cobros en Vales en la caja número " & TCaja.ID)
                            TRS.Rollback()
                            Return ResultadoContabilizacion.Fail
                        End If
                        EID = New BookEntryKey(CuentaCli, "Cobros de Ticket en Vales", CCoste, DebeHaber.Debe, 10)
                        If Not AsientoEntries.ContainsKey(EID) Then AsientoEntries.Item(EID) = 0
                        AsientoEntries.Item(EID) += TTicket.Vales
                    End If
                Next

                ' Writes all lines and returns the asiento number through Asiento.
                If Not AsientoEntries.ProcessEntries(TRS, TAsiento, TAsientoLin) Then Return ResultadoContabilizacion.Fail
                Asiento = TAsiento.ID
            End Using
            Return ResultadoContabilizacion.OK
        End Function

    End Module
End Namespace
