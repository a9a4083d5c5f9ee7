' Builds one issued-invoice record of type LRfacturasEmitidasType for its parent SiiEmitidas.
' Scalar properties write straight into that record, while lists and breakdown objects are held
' aside until Compile attaches them. TipoDesglose acts as a switch: AddIva, IVAS, the non-subject
' amounts, TipoNoExento and the exempt base all read and write either the plain breakdown
' (TipoSin) or the goods or services branch of TipoCon, according to its current value, so it must
' be set before those members are used. Compile copies the lists into arrays, prunes empty
' breakdown nodes, picks which breakdown becomes TipoDesglose.Item, may drop the counterparty, and
' returns the live record rather than a copy. Hash runs Compile, serializes the result and returns
' its SHA-256 digest. The counterparty is held either as a plain NIF string or as an IDOtroType,
' and the private IdOtro property converts between the two forms.
Imports System.Xml.Serialization
Imports FENLEREN.SII.Tools
Imports FENLEREN.SII.SumFactEmi
Imports FENLEREN.SII.Common

Namespace Emitidas

''' <summary>
''' Each instance is a single invoice owned by the SiiEmitidas given to the constructor, whose
''' NifTitular seeds the issuer NIF and whose Facturas list Remove detaches it from.
''' </summary>
Public Class FactEmi
    ''' <summary>
    ''' Root record under construction; most setters write into it at once, while the lists and
    ''' breakdown objects below reach it only through Compile.
    ''' </summary>
    Private Factura As LRfacturasEmitidasType
    Private Sii As SiiEmitidas
    ''' <summary>
    ''' Grouped and rectified invoice references, recopied into the record as arrays on every
    ''' Compile, so later additions show up on the next call.
    ''' </summary>
    Private Agrupadas As New ListaFacturas
    Private Rectificadas As New ListaFacturas
    ''' <summary>
    ''' Property entries exposed through Inmuebles and AddInmueble and copied into DatosInmueble by
    ''' Compile.
    ''' </summary>
    Private _Inmuebles As New ListaInmuebles
    ''' <summary>
    ''' Two alternative breakdown shapes: TipoSin is a single plain breakdown, and TipoCon splits
    ''' into a goods branch (Entrega) and a services branch (PrestacionServicios); Compile assigns
    ''' exactly one of them to TipoDesglose.Item.
    ''' </summary>
    Private TipoCon As New TipoConDesgloseType
    Private TipoSin As New TipoSinDesgloseType
    ''' <summary>
    ''' VAT lines for the plain, goods and services breakdowns respectively; AddIva and IVAS choose
    ''' among them by TipoDesglose.
    ''' </summary>
    Private DetallesNormal As New ListaDetalleIva
    Private DetallesEntrega As New ListaDetalleIva
    Private DetallesServicio As New ListaDetalleIva
    ''' <summary>
    ''' One exemption cause shared by all three breakdowns; the Specified flag is False whenever the
    ''' cause was last set to NoEspecificado.
    ''' </summary>
    Private _CausaExencionSpecified As Boolean
    Private _CausaExencion As CausaExencionType
    Private _TipoDesglose As TiposDesglose
    ''' <summary>
    ''' Estado and the two error fields are plain storage that this class never reads or sets
    ''' itself.
    ''' </summary>
    Private _Estado As EstadoRegistroType
    Private _ErrNumber As String
    Private _ErrMessage As String

    ''' <summary>
    ''' Year and month are validated before the record is built, so a bad argument throws before any
    ''' record exists.
    ''' </summary>
    Public Sub New(Parent As SiiEmitidas, Ejercicio As Integer, Periodo As Byte)
        Sii = Parent
        If Ejercicio < 2017 OrElse Ejercicio > 2100 Then Throw New ArgumentException("El Ejercicio no es válido. Se espera una cifra entre 2017 y 2099")
        If Periodo < 1 OrElse Periodo > 12 Then Throw New ArgumentException("El período no es válido. Se espera una cifra entre 1 y 12.")
        Factura = New LRfacturasEmitidasType()
        ' Months 1 to 12 are stored as enum index 0 to 11; for example Periodo 3 becomes index 2,
        ' and the Periodo getter adds the 1 back. The year is kept as text.
        Factura.PeriodoLiquidacion = New RegistroSiiPeriodoLiquidacion With {.Ejercicio = Ejercicio.ToString(), _
                                                                             .Periodo = CType(Periodo - 1, TipoPeriodoType)}
        ' The issuer NIF is read from the parent here, so Parent must not be Nothing.
        Factura.IDFactura = New IDFacturaExpedidaType With {.IDEmisorFactura = _
                                                            New IDFacturaExpedidaTypeIDEmisorFactura With {.NIF = Sii.NifTitular}}
        Factura.FacturaExpedida = New FacturaExpedidaType
        ' An empty String Item marks the counterparty as a domestic NIF (IdOtro False).
        ' CodigoPais, TipoDocumentoIVA and NifCliente all depend on this Contraparte object
        ' existing.
        Factura.FacturaExpedida.Contraparte = New PersonaFisicaJuridicaType With {.Item = String.Empty}
        Factura.FacturaExpedida.TipoDesglose = New FacturaExpedidaTypeTipoDesglose()
        ' Defaults go through the property setters, so their side effects apply as well:
        ' EmitidaPorTerceros "N" leaves its Specified flag False, and TipoFactura sets
        ' TipoRectificativaSpecified according to whether the type is a rectifying one.
        Me.Clave = ClaveRegimenEspecial.RegimenGeneral
        Me.TipoFactura = TiposFacturas.Factura
        Me.EmitidaPorTerceros = "N"c
        ' Today's date is stored through the Fecha setter in dd-MM-yyyy text form.
        Me.Fecha = Today
    End Sub
    ''' <summary>
    ''' Finalizes and returns the shared record, not a copy, so property changes made afterwards
    ''' still alter what was returned. It can run repeatedly, because each list is recopied and
    ''' breakdown nodes are recreated or cleared on every call.
    ''' </summary>
    Friend Function Compile() As LRfacturasEmitidasType
        ' Lists are turned into arrays only here; until Compile runs, the record carries the
        ' arrays from the previous call, or none.
        Factura.FacturaExpedida.FacturasAgrupadas = Agrupadas.ToArrayEmitidas
        Factura.FacturaExpedida.FacturasRectificadas = Rectificadas.ToArrayEmitidas
        Factura.FacturaExpedida.DatosInmueble = _Inmuebles.ToArray
        ' A NoExenta node is kept only while VAT lines exist. Otherwise it is cleared, which also
        ' discards any TipoNoExento value set on the plain breakdown without adding lines.
        If DetallesNormal.Count > 0 Then
            If TipoSin.Sujeta Is Nothing Then TipoSin.Sujeta = New SujetaType()
            If TipoSin.Sujeta.NoExenta Is Nothing Then TipoSin.Sujeta.NoExenta = New SujetaTypeNoExenta()
            TipoSin.Sujeta.NoExenta.DesgloseIVA = DetallesNormal.ToArrayEmitidas
        ElseIf TipoSin.Sujeta IsNot Nothing Then
            TipoSin.Sujeta.NoExenta = Nothing
        End If
        ' Same rule for the goods branch: nodes are created down to NoExenta when goods lines
        ' exist, and NoExenta is cleared when there are none.
        If DetallesEntrega.Count > 0 Then
            If TipoCon.Entrega Is Nothing Then TipoCon.Entrega = New TipoSinDesgloseType()
            If TipoCon.Entrega.Sujeta Is Nothing Then TipoCon.Entrega.Sujeta = New SujetaType()
            If TipoCon.Entrega.Sujeta.NoExenta Is Nothing Then TipoCon.Entrega.Sujeta.NoExenta = New SujetaTypeNoExenta()
            TipoCon.Entrega.Sujeta.NoExenta.DesgloseIVA = DetallesEntrega.ToArrayEmitidas
        ElseIf TipoCon.Entrega IsNot Nothing Then
            If TipoCon.Entrega.Sujeta IsNot Nothing Then
                TipoCon.Entrega.Sujeta.NoExenta = Nothing
            End If
        End If
        ' The services branch uses the Prestacion node types and ToArrayPrestacion in place of
        ' ToArrayEmitidas, but otherwise follows the same create-or-clear rule.
        If DetallesServicio.Count > 0 Then
            If TipoCon.PrestacionServicios Is Nothing Then TipoCon.PrestacionServicios = New TipoSinDesglosePrestacionType()
            If TipoCon.PrestacionServicios.Sujeta Is Nothing Then TipoCon.PrestacionServicios.Sujeta = New SujetaPrestacionType()
            If TipoCon.PrestacionServicios.Sujeta.NoExenta Is Nothing Then TipoCon.PrestacionServicios.Sujeta.NoExenta = New SujetaPrestacionTypeNoExenta()
            TipoCon.PrestacionServicios.Sujeta.NoExenta.DesgloseIVA = DetallesServicio.ToArrayPrestacion
        ElseIf TipoCon.PrestacionServicios IsNot Nothing Then
            If TipoCon.PrestacionServicios.Sujeta IsNot Nothing Then
                TipoCon.PrestacionServicios.Sujeta.NoExenta = Nothing
            End If
        End If
        ' These zero tests go through BaseImponibleExenta and the non-subject getters, which read
        ' whichever branch the current TipoDesglose selects, while the nodes cleared here belong
        ' to TipoSin.
        If Me.BaseImponibleExenta = 0 AndAlso TipoSin.Sujeta IsNot Nothing Then
            TipoSin.Sujeta.Exenta = Nothing
        End If
        If Me.ImporteNoSujetoTAI = 0 AndAlso Me.ImporteNoSujetoPorArticulos7_14 = 0 Then
            TipoSin.NoSujeta = Nothing
        End If
        ' A Sujeta left with neither Exenta nor NoExenta is dropped, for example one created by
        ' the CausaBaseExenta setter when no base or VAT lines followed.
        If TipoSin.Sujeta IsNot Nothing Then
            If TipoSin.Sujeta.Exenta Is Nothing AndAlso TipoSin.Sujeta.NoExenta Is Nothing Then
                TipoSin.Sujeta = Nothing
            End If
        End If
        ' TipoSin is the default choice; the checks below may replace it, and the last assignment
        ' wins.
        Factura.FacturaExpedida.TipoDesglose.Item = TipoSin

        ' Any exempt entry in the goods branch switches the choice to TipoCon.
        If Not TipoCon Is Nothing AndAlso Not TipoCon.Entrega Is Nothing AndAlso Not TipoCon.Entrega.Sujeta Is Nothing AndAlso Not TipoCon.Entrega.Sujeta.Exenta Is Nothing AndAlso TipoCon.Entrega.Sujeta.Exenta.Count > 0 Then
            Factura.FacturaExpedida.TipoDesglose.Item = TipoCon
        End If
        ' Invoice types other than F2 and F4 with a foreign country code force TipoCon. A
        ' Contraparte of Nothing reads as "ES" through CodigoPais, so it does not take this path.
        If Factura.FacturaExpedida.TipoFactura <> ClaveTipoFacturaType.F2 AndAlso Factura.FacturaExpedida.TipoFactura <> ClaveTipoFacturaType.F4 AndAlso CodigoPais <> "ES" Then
            Factura.FacturaExpedida.TipoDesglose.Item = TipoCon
        Else
            If DetallesEntrega.Count > 0 Or DetallesServicio.Count > 0 Then
                Factura.FacturaExpedida.TipoDesglose.Item = TipoCon
            End If
            If DetallesNormal.Count > 0 Or ImporteNoSujetoPorArticulos7_14 > 0 Or ImporteNoSujetoTAI > 0 Then
                Factura.FacturaExpedida.TipoDesglose.Item = TipoSin
            End If
        End If
        ' Simplified-without-NIF and summary invoices with an empty counterparty ID lose the whole
        ' counterparty block. VB string equality treats Nothing as equal to "", so an unset ID
        ' also counts as empty. This changes the live record, which is why Hash saves and restores
        ' Contraparte.
        If Not Factura.FacturaExpedida.Contraparte Is Nothing AndAlso NifCliente = "" AndAlso (TipoFactura = TiposFacturas.Simplificada_SinNIF Or TipoFactura = TiposFacturas.Resumen) Then
            Factura.FacturaExpedida.Contraparte = Nothing
        End If
        Return Factura
    End Function
    ''' <summary>
    ''' Routes the line to the list of the current breakdown and returns the new DetalleIva; any
    ''' other TipoDesglose value adds nothing and returns Nothing.
    ''' </summary>
    Public Function AddIva(Base As Decimal, TipoIva As Decimal, CuotaIva As Decimal) As DetalleIva
        If TipoDesglose = TiposDesglose.SinDesglose Then
            Return DetallesNormal.Add(Base, TipoIva, CuotaIva)
        ElseIf TipoDesglose = TiposDesglose.Exportacion_Bienes Then
            Return DetallesEntrega.Add(Base, TipoIva, CuotaIva)
        ElseIf TipoDesglose = TiposDesglose.Exportacion_Servicios Then
            Return DetallesServicio.Add(Base, TipoIva, CuotaIva)
        Else
            Return Nothing
        End If
    End Function
    ''' <summary>
    ''' Same routing for lines that also carry TipoRecargo and CuotaRecargo.
    ''' </summary>
    Public Function AddIva(Base As Decimal, TipoIva As Decimal, CuotaIva As Decimal, TipoRecargo As Decimal, CuotaRecargo As Decimal) As DetalleIva
        If TipoDesglose = TiposDesglose.SinDesglose Then
            Return DetallesNormal.Add(Base, TipoIva, CuotaIva, TipoRecargo, CuotaRecargo)
        ElseIf TipoDesglose = TiposDesglose.Exportacion_Bienes Then
            Return DetallesEntrega.Add(Base, TipoIva, CuotaIva, TipoRecargo, CuotaRecargo)
        ElseIf TipoDesglose = TiposDesglose.Exportacion_Servicios Then
            Return DetallesServicio.Add(Base, TipoIva, CuotaIva, TipoRecargo, CuotaRecargo)
        Else
            Return Nothing
        End If
    End Function
    ''' <summary>
    ''' Detaches this invoice from the parent's Facturas collection; nothing here clears the
    ''' invoice's own data.
    ''' </summary>
    Public Sub Remove()
        Sii.Facturas.Remove(Me)
    End Sub
#Region "Properties"
    ''' <summary>
    ''' Plain storage, but it selects the target of every breakdown-dependent member. Changing it
    ''' does not move data already entered; it only redirects later reads and writes.
    ''' </summary>
    Public Property TipoDesglose As TiposDesglose
        Get
            Return _TipoDesglose
        End Get
        Set(value As TiposDesglose)
            _TipoDesglose = value
        End Set
    End Property
#Region "ImportesNoSujetos"
    ''' <summary>
    ''' Reads TipoSin by default and the goods or services branch in the export cases; a missing
    ''' node reads as 0. Amounts are stored as text through Tools.Tools.ToString(value, 2) and read
    ''' back with ToDecimal.
    ''' </summary>
    Public Property ImporteNoSujetoPorArticulos7_14 As Decimal
        Get
            Dim _NoSujeta As NoSujetaType = TipoSin.NoSujeta
            If TipoDesglose = TiposDesglose.Exportacion_Bienes Then
                If TipoCon.Entrega Is Nothing Then Return 0
                _NoSujeta = TipoCon.Entrega.NoSujeta
            ElseIf TipoDesglose = TiposDesglose.Exportacion_Servicios Then
                If TipoCon.PrestacionServicios Is Nothing Then Return 0
                _NoSujeta = TipoCon.PrestacionServicios.NoSujeta
            End If
            If _NoSujeta Is Nothing Then Return 0
            Return ToDecimal(_NoSujeta.ImportePorArticulos7_14_Otros)
        End Get
        Set(value As Decimal)
            ' Missing nodes are created on demand. A TipoDesglose other than the three known
            ' values makes the assignment do nothing.
            If TipoDesglose = TiposDesglose.SinDesglose Then
                If TipoSin.NoSujeta Is Nothing Then TipoSin.NoSujeta = New NoSujetaType()
                TipoSin.NoSujeta.ImportePorArticulos7_14_Otros = Tools.Tools.ToString(value, 2)
            ElseIf TipoDesglose = TiposDesglose.Exportacion_Bienes Then
                If TipoCon.Entrega Is Nothing Then TipoCon.Entrega = New TipoSinDesgloseType()
                If TipoCon.Entrega.NoSujeta Is Nothing Then TipoCon.Entrega.NoSujeta = New NoSujetaType()
                TipoCon.Entrega.NoSujeta.ImportePorArticulos7_14_Otros = Tools.Tools.ToString(value, 2)
            ElseIf TipoDesglose = TiposDesglose.Exportacion_Servicios Then
                If TipoCon.PrestacionServicios Is Nothing Then TipoCon.PrestacionServicios = New TipoSinDesglosePrestacionType()
                If TipoCon.PrestacionServicios.NoSujeta Is Nothing Then TipoCon.PrestacionServicios.NoSujeta = New NoSujetaType()
                TipoCon.PrestacionServicios.NoSujeta.ImportePorArticulos7_14_Otros = Tools.Tools.ToString(value, 2)
            End If
        End Set
    End Property
    ''' <summary>
    ''' Same layout as ImporteNoSujetoPorArticulos7_14, but for ImporteTAIReglasLocalizacion. Both
    ''' share one NoSujetaType node per branch, and Compile drops TipoSin.NoSujeta only when both
    ''' read as 0.
    ''' </summary>
    Public Property ImporteNoSujetoTAI As Decimal
        Get
            Dim _NoSujeta As NoSujetaType = TipoSin.NoSujeta
            If TipoDesglose = TiposDesglose.Exportacion_Bienes Then
                If TipoCon.Entrega Is Nothing Then Return 0
                _NoSujeta = TipoCon.Entrega.NoSujeta
            ElseIf TipoDesglose = TiposDesglose.Exportacion_Servicios Then
                If TipoCon.PrestacionServicios Is Nothing Then Return 0
                _NoSujeta = TipoCon.PrestacionServicios.NoSujeta
            End If
            If _NoSujeta Is Nothing Then Return 0
            Return ToDecimal(_NoSujeta.ImporteTAIReglasLocalizacion)
        End Get
        Set(value As Decimal)
            If TipoDesglose = TiposDesglose.SinDesglose Then
                If TipoSin.NoSujeta Is Nothing Then TipoSin.NoSujeta = New NoSujetaType()
                TipoSin.NoSujeta.ImporteTAIReglasLocalizacion = Tools.Tools.ToString(value, 2)
            ElseIf TipoDesglose = TiposDesglose.Exportacion_Bienes Then
                If TipoCon.Entrega Is Nothing Then TipoCon.Entrega = New TipoSinDesgloseType()
                If TipoCon.Entrega.NoSujeta Is Nothing Then TipoCon.Entrega.NoSujeta = New NoSujetaType()
                TipoCon.Entrega.NoSujeta.ImporteTAIReglasLocalizacion = Tools.Tools.ToString(value, 2)
            ElseIf TipoDesglose = TiposDesglose.Exportacion_Servicios Then
                If TipoCon.PrestacionServicios Is Nothing Then TipoCon.PrestacionServicios = New TipoSinDesglosePrestacionType()
                If TipoCon.PrestacionServicios.NoSujeta Is Nothing Then TipoCon.PrestacionServicios.NoSujeta = New NoSujetaType()
                TipoCon.PrestacionServicios.NoSujeta.ImporteTAIReglasLocalizacion = Tools.Tools.ToString(value, 2)
            End If
        End Set
    End Property
#End Region
#Region "IVAs"
    ''' <summary>
    ''' Returns the live list for the current breakdown, so items added through it are what Compile
    ''' serializes; returns Nothing for an unknown TipoDesglose.
    ''' </summary>
    Public ReadOnly Property IVAS() As ListaDetalleIva
        Get
            If TipoDesglose = TiposDesglose.SinDesglose Then
                Return DetallesNormal
            ElseIf TipoDesglose = TiposDesglose.Exportacion_Bienes Then
                Return DetallesEntrega
            ElseIf TipoDesglose = TiposDesglose.Exportacion_Servicios Then
                Return DetallesServicio
            Else
                Return Nothing
            End If
        End Get
    End Property
    ''' <summary>
    ''' Any missing node reads as Normal. Values are cast straight between TiposNoExento and
    ''' TipoOperacionSujetaNoExentaType, so both enums must keep matching underlying values.
    ''' </summary>
    Public Property TipoNoExento As TiposNoExento
        Get
            If TipoDesglose = TiposDesglose.SinDesglose Then
                If TipoSin.Sujeta Is Nothing Then Return TiposNoExento.Normal
                If TipoSin.Sujeta.NoExenta Is Nothing Then Return TiposNoExento.Normal
                Return CType(TipoSin.Sujeta.NoExenta.TipoNoExenta, TiposNoExento)
            ElseIf TipoDesglose = TiposDesglose.Exportacion_Bienes Then
                If TipoCon.Entrega Is Nothing Then Return TiposNoExento.Normal
                If TipoCon.Entrega.Sujeta Is Nothing Then Return TiposNoExento.Normal
                If TipoCon.Entrega.Sujeta.NoExenta Is Nothing Then Return TiposNoExento.Normal
                Return CType(TipoCon.Entrega.Sujeta.NoExenta.TipoNoExenta, TiposNoExento)
            ElseIf TipoDesglose = TiposDesglose.Exportacion_Servicios Then
                If TipoCon.PrestacionServicios Is Nothing Then Return TiposNoExento.Normal
                If TipoCon.PrestacionServicios.Sujeta Is Nothing Then Return TiposNoExento.Normal
                If TipoCon.PrestacionServicios.Sujeta.NoExenta Is Nothing Then Return TiposNoExento.Normal
                Return CType(TipoCon.PrestacionServicios.Sujeta.NoExenta.TipoNoExenta, TiposNoExento)
            Else
                Return TiposNoExento.Normal
            End If
        End Get
        Set(value As TiposNoExento)
            ' Setting it creates the NoExenta node, but Compile clears that node when the matching
            ' list holds no VAT lines, so lines must be added for the same breakdown.
            If TipoDesglose = TiposDesglose.SinDesglose Then
                If TipoSin.Sujeta Is Nothing Then TipoSin.Sujeta = New SujetaType()
                If TipoSin.Sujeta.NoExenta Is Nothing Then TipoSin.Sujeta.NoExenta = New SujetaTypeNoExenta()
                TipoSin.Sujeta.NoExenta.TipoNoExenta = CType(value, TipoOperacionSujetaNoExentaType)
            ElseIf TipoDesglose = TiposDesglose.Exportacion_Bienes Then
                If TipoCon.Entrega Is Nothing Then TipoCon.Entrega = New TipoSinDesgloseType()
                If TipoCon.Entrega.Sujeta Is Nothing Then TipoCon.Entrega.Sujeta = New SujetaType()
                If TipoCon.Entrega.Sujeta.NoExenta Is Nothing Then TipoCon.Entrega.Sujeta.NoExenta = New SujetaTypeNoExenta()
                TipoCon.Entrega.Sujeta.NoExenta.TipoNoExenta = CType(value, TipoOperacionSujetaNoExentaType)
            ElseIf TipoDesglose = TiposDesglose.Exportacion_Servicios Then
                If TipoCon.PrestacionServicios Is Nothing Then TipoCon.PrestacionServicios = New TipoSinDesglosePrestacionType
                If TipoCon.PrestacionServicios.Sujeta Is Nothing Then TipoCon.PrestacionServicios.Sujeta = New SujetaPrestacionType
                If TipoCon.PrestacionServicios.Sujeta.NoExenta Is Nothing Then TipoCon.PrestacionServicios.Sujeta.NoExenta = New SujetaPrestacionTypeNoExenta()
                TipoCon.PrestacionServicios.Sujeta.NoExenta.TipoNoExenta = CType(value, TipoOperacionSujetaNoExentaType)
            End If
        End Set
    End Property
#End Region
#Region "Exenta"
    ''' <summary>
    ''' Only the first exempt entry is read, and a missing node at any level reads as 0.
    ''' </summary>
    Public Property BaseImponibleExenta As Decimal
        Get
            If TipoDesglose = TiposDesglose.SinDesglose Then
                If TipoSin.Sujeta Is Nothing Then Return 0
                If TipoSin.Sujeta.Exenta Is Nothing Then Return 0
                Return ToDecimal(TipoSin.Sujeta.Exenta(0).BaseImponible)

            ElseIf TipoDesglose = TiposDesglose.Exportacion_Bienes Then
                If TipoCon.Entrega Is Nothing Then Return 0
                If TipoCon.Entrega.Sujeta Is Nothing Then Return 0
                If TipoCon.Entrega.Sujeta.Exenta Is Nothing Then Return 0
                Return ToDecimal(TipoCon.Entrega.Sujeta.Exenta(0).BaseImponible)

            ElseIf TipoDesglose = TiposDesglose.Exportacion_Servicios Then
                If TipoCon.PrestacionServicios Is Nothing Then Return 0
                If TipoCon.PrestacionServicios.Sujeta Is Nothing Then Return 0
                If TipoCon.PrestacionServicios.Sujeta.Exenta Is Nothing Then Return 0
                Return ToDecimal(TipoCon.PrestacionServicios.Sujeta.Exenta(0).BaseImponible)

            Else
                Return 0
            End If
        End Get
        Set(value As Decimal)
            ' Each set replaces the exempt array with a single entry built from the cause fields
            ' as they stand at that moment. CausaBaseExenta must therefore be set first; setting
            ' it afterwards does not rebuild the entry.
            Dim L As New ListaDetalleExenta
            L.Add(value, _CausaExencion, _CausaExencionSpecified)
            If TipoDesglose = TiposDesglose.SinDesglose Then
                If TipoSin.Sujeta Is Nothing Then TipoSin.Sujeta = New SujetaType
                TipoSin.Sujeta.Exenta = L.ToArrayExenta

            ElseIf TipoDesglose = TiposDesglose.Exportacion_Bienes Then
                If TipoCon.Entrega Is Nothing Then TipoCon.Entrega = New TipoSinDesgloseType
                If TipoCon.Entrega.Sujeta Is Nothing Then TipoCon.Entrega.Sujeta = New SujetaType
                TipoCon.Entrega.Sujeta.Exenta = L.ToArrayExenta

            ElseIf TipoDesglose = TiposDesglose.Exportacion_Servicios Then
                If TipoCon.PrestacionServicios Is Nothing Then TipoCon.PrestacionServicios = New TipoSinDesglosePrestacionType
                If TipoCon.PrestacionServicios.Sujeta Is Nothing Then TipoCon.PrestacionServicios.Sujeta = New SujetaPrestacionType
                TipoCon.PrestacionServicios.Sujeta.Exenta = L.ToArrayExenta
            End If
        End Set
    End Property
    ''' <summary>
    ''' Returns the stored cause only while the current branch has an exempt array and a cause was
    ''' specified; otherwise returns NoEspecificado.
    ''' </summary>
    Public Property CausaBaseExenta As CausasExención
        Get
            If TipoDesglose = TiposDesglose.SinDesglose Then
                If TipoSin.Sujeta Is Nothing Then Return CausasExención.NoEspecificado
                If TipoSin.Sujeta.Exenta Is Nothing Then Return CausasExención.NoEspecificado
                If Not _CausaExencionSpecified Then Return CausasExención.NoEspecificado
                Return CType(_CausaExencion, CausasExención)
            ElseIf TipoDesglose = TiposDesglose.Exportacion_Bienes Then
                If TipoCon.Entrega Is Nothing Then Return CausasExención.NoEspecificado
                If TipoCon.Entrega.Sujeta Is Nothing Then Return CausasExención.NoEspecificado
                If TipoCon.Entrega.Sujeta.Exenta Is Nothing Then Return CausasExención.NoEspecificado
                If Not _CausaExencionSpecified Then Return CausasExención.NoEspecificado
                Return CType(_CausaExencion, CausasExención)
            ElseIf TipoDesglose = TiposDesglose.Exportacion_Servicios Then
                If TipoCon.PrestacionServicios Is Nothing Then Return CausasExención.NoEspecificado
                If TipoCon.PrestacionServicios.Sujeta Is Nothing Then Return CausasExención.NoEspecificado
                If TipoCon.PrestacionServicios.Sujeta.Exenta Is Nothing Then Return CausasExención.NoEspecificado
                If Not _CausaExencionSpecified Then Return CausasExención.NoEspecificado
                Return CType(_CausaExencion, CausasExención)
            Else
                Return CausasExención.NoEspecificado
            End If
        End Get
        Set(value As CausasExención)
            ' Also creates the Sujeta node for the current branch. The cause itself lives in the
            ' shared private fields, not in the record. NoEspecificado clears the Specified flag
            ' and leaves the previous cause value in place.
            If TipoDesglose = TiposDesglose.SinDesglose Then
                If TipoSin.Sujeta Is Nothing Then TipoSin.Sujeta = New SujetaType
                _CausaExencionSpecified = value <> CausasExención.NoEspecificado
                If value = CausasExención.NoEspecificado Then Exit Property
                _CausaExencion = CType(value, CausaExencionType)
            ElseIf TipoDesglose = TiposDesglose.Exportacion_Bienes Then
                If TipoCon.Entrega Is Nothing Then TipoCon.Entrega = New TipoSinDesgloseType
                If TipoCon.Entrega.Sujeta Is Nothing Then TipoCon.Entrega.Sujeta = New SujetaType
                _CausaExencionSpecified = value <> CausasExención.NoEspecificado
                If value = CausasExención.NoEspecificado Then Exit Property
                _CausaExencion = CType(value, CausaExencionType)
            ElseIf TipoDesglose = TiposDesglose.Exportacion_Servicios Then
                If TipoCon.PrestacionServicios Is Nothing Then TipoCon.PrestacionServicios = New TipoSinDesglosePrestacionType
                If TipoCon.PrestacionServicios.Sujeta Is Nothing Then TipoCon.PrestacionServicios.Sujeta = New SujetaPrestacionType
                _CausaExencionSpecified = value <> CausasExención.NoEspecificado
                If value = CausasExención.NoEspecificado Then Exit Property
                _CausaExencion = CType(value, CausaExencionType)

            End If
        End Set
    End Property
#End Region
#Region "Destinatario"
#Region "Identificación"
    ''' <summary>
    ''' A domestic counterparty always reports "ES"; otherwise the IDOtroType country enum is
    ''' returned by its name.
    ''' </summary>
    Public Property CodigoPais As String
        Get
            If Not IdOtro Then Return "ES"
            Return CType(Factura.FacturaExpedida.Contraparte.Item, IDOtroType).CodigoPais.ToString
        End Get
        Set(value As String)
            ' Input is upper-cased and trimmed. "ES" on a domestic counterparty is a no-op that
            ' keeps the NIF form. Any other code must parse as a CountryType2 name, and the
            ' counterparty is switched to IDOtroType before the code is stored.
            value = value.ToUpper.Trim
            If Not IdOtro AndAlso value = "ES" Then Exit Property
            Dim _Codigo As CountryType2
            Try
                _Codigo = CType([Enum].Parse(GetType(CountryType2), value), CountryType2)
            Catch ex As Exception
                ' A parse failure is rethrown as ArgumentException, with the original exception
                ' kept as the inner one.
                Throw New ArgumentException("El código de país que ha indicado no es válido.", ex)
            End Try
            IdOtro = True
            CType(Factura.FacturaExpedida.Contraparte.Item, IDOtroType).CodigoPais = _Codigo
            CType(Factura.FacturaExpedida.Contraparte.Item, IDOtroType).CodigoPaisSpecified = True
        End Set
    End Property
    ''' <summary>
    ''' Offset by one from PersonaFisicaJuridicaIDTypeType: 0 means the domestic NIF form, and n
    ''' above 0 stores IDType index n-1. For example, 2 stores index 1 and the getter returns 1+1 =
    ''' 2. Setting 0 converts the counterparty back to the NIF string form.
    ''' </summary>
    Public Property TipoDocumentoIVA As TiposDeDocumentoIVA
        Get
            If Not IdOtro Then Return TiposDeDocumentoIVA.NIF_DNI
            Return CType(CByte(CType(Factura.FacturaExpedida.Contraparte.Item, IDOtroType).IDType) + 1, TiposDeDocumentoIVA)
        End Get
        Set(value As TiposDeDocumentoIVA)
            IdOtro = (value > 0)
            If value > 0 Then CType(Factura.FacturaExpedida.Contraparte.Item, IDOtroType).IDType = CType(value - 1, PersonaFisicaJuridicaIDTypeType)
        End Set
    End Property
    ''' <summary>
    ''' Writes either the plain NIF string (CheckNif limit 9) or the ID inside IDOtroType (limit
    ''' 20). Switching form later carries the value over, but switching back to NIF reapplies
    ''' CheckNif with limit 9.
    ''' </summary>
    Public Property NifCliente As String
        Get
            If Not IdOtro Then Return Factura.FacturaExpedida.Contraparte.Item
            Return CType(Factura.FacturaExpedida.Contraparte.Item, IDOtroType).ID
        End Get
        Set(value As String)
            If Not IdOtro Then
                Factura.FacturaExpedida.Contraparte.Item = CheckNif(value, 9)
            Else
                CType(Factura.FacturaExpedida.Contraparte.Item, IDOtroType).ID = CheckNif(value, 20)
            End If
        End Set
    End Property
    Public Property NombreCliente As String
        Get
            If Factura.FacturaExpedida.Contraparte Is Nothing Then Return String.Empty
            Return Factura.FacturaExpedida.Contraparte.NombreRazon
        End Get
        Set(value As String)
            ' Names longer than 120 characters are cut to their first 120.
            If value.Length > 120 Then value = value.Substring(0, 120)
            Factura.FacturaExpedida.Contraparte.NombreRazon = value
        End Set
    End Property
    Public Property VariosDestinatarios As Char
        Get
            ' Any character other than "N" maps to S.
            Return If(Factura.FacturaExpedida.VariosDestinatarios = VariosDestinatariosType.N, "N"c, "S"c)
        End Get
        Set(value As Char)
            Factura.FacturaExpedida.VariosDestinatarios = If(value = "N", VariosDestinatariosType.N, VariosDestinatariosType.S)
        End Set
    End Property
    Public Property EmitidaPorTerceros As Char
        Get
            Return If(Factura.FacturaExpedida.EmitidaPorTercerosODestinatario = EmitidaPorTercerosType.N, "N"c, "S"c)
        End Get
        Set(value As Char)
            ' Any character other than "N" maps to S, but only an exact "S" marks the field as
            ' specified. So "N", the constructor default, omits it, and a value such as "X" stores
            ' S without marking it specified.
            Factura.FacturaExpedida.EmitidaPorTercerosODestinatario = If(value = "N", EmitidaPorTercerosType.N, EmitidaPorTercerosType.S)
            Factura.FacturaExpedida.EmitidaPorTercerosODestinatarioSpecified = value = "S"
        End Set
    End Property
#End Region
    ''' <summary>
    ''' Amounts in this class are kept as text in the record and converted back with ToDecimal on
    ''' read.
    ''' </summary>
    Public Property ImporteInmueble As Decimal
        Get
            Return ToDecimal(Factura.FacturaExpedida.ImporteTransmisionInmueblesSujetoAIVA)
        End Get
        Set(value As Decimal)
            Factura.FacturaExpedida.ImporteTransmisionInmueblesSujetoAIVA = Tools.Tools.ToString(value, 2)
        End Set
    End Property
    ''' <summary>
    ''' The three rectification amounts share one DesgloseRectificacionType node, created by
    ''' whichever setter runs first; while no node exists, each getter reads 0.
    ''' </summary>
    Public Property CuotaRecargoRectificado As Decimal
        Get
            If Factura.FacturaExpedida.ImporteRectificacion Is Nothing Then Return 0
            Return ToDecimal(Factura.FacturaExpedida.ImporteRectificacion.CuotaRecargoRectificado)
        End Get
        Set(value As Decimal)
            If Factura.FacturaExpedida.ImporteRectificacion Is Nothing Then Factura.FacturaExpedida.ImporteRectificacion = New DesgloseRectificacionType()
            Factura.FacturaExpedida.ImporteRectificacion.CuotaRecargoRectificado = Tools.Tools.ToString(value, 2)
        End Set
    End Property
    Public Property CuotaRectificada As Decimal
        Get
            If Factura.FacturaExpedida.ImporteRectificacion Is Nothing Then Return 0
            Return ToDecimal(Factura.FacturaExpedida.ImporteRectificacion.CuotaRectificada)
        End Get
        Set(value As Decimal)
            If Factura.FacturaExpedida.ImporteRectificacion Is Nothing Then Factura.FacturaExpedida.ImporteRectificacion = New DesgloseRectificacionType()
            Factura.FacturaExpedida.ImporteRectificacion.CuotaRectificada = Tools.Tools.ToString(value, 2)
        End Set
    End Property
    Public Property BaseRectificada As Decimal
        Get
            If Factura.FacturaExpedida.ImporteRectificacion Is Nothing Then Return 0
            Return ToDecimal(Factura.FacturaExpedida.ImporteRectificacion.BaseRectificada)
        End Get
        Set(value As Decimal)
            If Factura.FacturaExpedida.ImporteRectificacion Is Nothing Then Factura.FacturaExpedida.ImporteRectificacion = New DesgloseRectificacionType()
            Factura.FacturaExpedida.ImporteRectificacion.BaseRectificada = Tools.Tools.ToString(value, 2)
        End Set
    End Property
    ''' <summary>
    ''' Live list; entries added here or through AddInmueble reach the record on the next Compile.
    ''' </summary>
    Public ReadOnly Property Inmuebles As ListaInmuebles
        Get
            Return _Inmuebles
        End Get
    End Property
    Public Function AddInmueble(ReferenciaCatastral As String, Situacion As Byte) As Inmueble
        Return _Inmuebles.Add(ReferenciaCatastral, Situacion)
    End Function
    Public Property Descripcion As String
        Get
            Return Factura.FacturaExpedida.DescripcionOperacion
        End Get
        Set(value As String)
            ' Descriptions longer than 500 characters are cut to their first 500.
            If value.Length > 500 Then value = value.Substring(0, 500)
            Factura.FacturaExpedida.DescripcionOperacion = value
        End Set
    End Property
    Public Property ImporteTotal As Decimal
        Get
            Return ToDecimal(Factura.FacturaExpedida.ImporteTotal)
        End Get
        Set(value As Decimal)
            Factura.FacturaExpedida.ImporteTotal = Tools.Tools.ToString(value, 2)
        End Set
    End Property
#Region "Clave"
    ''' <summary>
    ''' Direct cast between ClaveRegimenEspecial and IdOperacionesTrascendenciaTributariaType with
    ''' no offset, unlike the additional keys below.
    ''' </summary>
    Public Property Clave As ClaveRegimenEspecial
        Get
            Return CType(Factura.FacturaExpedida.ClaveRegimenEspecialOTrascendencia, ClaveRegimenEspecial)
        End Get
        Set(value As ClaveRegimenEspecial)
            Factura.FacturaExpedida.ClaveRegimenEspecialOTrascendencia = CType(value, IdOperacionesTrascendenciaTributariaType)
        End Set
    End Property
    ''' <summary>
    ''' 0 means absent (Specified False); n stores enum index n-1. For example, 3 stores index 2 and
    ''' reads back as 3.
    ''' </summary>
    Public Property ClaveAdicional1 As Byte
        Get
            If Not Factura.FacturaExpedida.ClaveRegimenEspecialOTrascendenciaAdicional1Specified Then Return 0
            Return CType(Factura.FacturaExpedida.ClaveRegimenEspecialOTrascendenciaAdicional1 + 1, Byte)
        End Get
        Set(value As Byte)
            If value < 0 OrElse value > 16 Then Throw New ArgumentException("La clave de Factura no es válida. Se espera una cifra entre 0 y 15.")
            Factura.FacturaExpedida.ClaveRegimenEspecialOTrascendenciaAdicional1Specified = CBool(value)
            If value Then Factura.FacturaExpedida.ClaveRegimenEspecialOTrascendenciaAdicional1 = CType(value - 1, IdOperacionesTrascendenciaTributariaType)
        End Set
    End Property
    ''' <summary>
    ''' Same encoding as ClaveAdicional1, applied to the second additional key and its own Specified
    ''' flag.
    ''' </summary>
    Public Property ClaveAdicional2 As Byte
        Get
            If Not Factura.FacturaExpedida.ClaveRegimenEspecialOTrascendenciaAdicional2Specified Then Return 0
            Return CType(Factura.FacturaExpedida.ClaveRegimenEspecialOTrascendenciaAdicional2 + 1, Byte)
        End Get
        Set(value As Byte)
            If value < 0 OrElse value > 16 Then Throw New ArgumentException("La clave de Factura no es válida. Se espera una cifra entre 0 y 15.")
            Factura.FacturaExpedida.ClaveRegimenEspecialOTrascendenciaAdicional2Specified = CBool(value)
            If value Then Factura.FacturaExpedida.ClaveRegimenEspecialOTrascendenciaAdicional2 = CType(value - 1, IdOperacionesTrascendenciaTributariaType)
        End Set
    End Property
#End Region
    ''' <summary>
    ''' Live lists; AddAgrupada and AddRectificada delegate to them, and Compile recopies their
    ''' contents.
    ''' </summary>
    Public ReadOnly Property FacturasAgrupadas As ListaFacturas
        Get
            Return Agrupadas
        End Get
    End Property
    Public ReadOnly Property FacturasRectificadas As ListaFacturas
        Get
            Return Rectificadas
        End Get
    End Property
    Public Function AddAgrupada(Numero As String, Fecha As Date) As IdFactura
        Return FacturasAgrupadas.Add(Numero, Fecha)
    End Function
    Public Function AddRectificada(Numero As String, Fecha As Date) As IdFactura
        Return FacturasRectificadas.Add(Numero, Fecha)
    End Function
    ''' <summary>
    ''' Only 0 or 1 is accepted and cast straight to ClaveTipoRectificativaType. Whether it is
    ''' serialized depends on TipoRectificativaSpecified, which TipoFactura sets.
    ''' </summary>
    Public Property TipoRectificativa As Byte
        Get
            Return CByte(Factura.FacturaExpedida.TipoRectificativa)
        End Get
        Set(value As Byte)
            If value > 1 Then Throw New ArgumentException("El Tipo de Factura Rectificativa no es válido. Se espera una cifra entre 0 y 1.")
            Factura.FacturaExpedida.TipoRectificativa = CType(value, ClaveTipoRectificativaType)
        End Set
    End Property
    Public Property TipoFactura As TiposFacturas
        Get
            Return CType(Factura.FacturaExpedida.TipoFactura, TiposFacturas)
        End Get
        Set(value As TiposFacturas)
            Factura.FacturaExpedida.TipoFactura = CType(value, ClaveTipoFacturaType)
            ' Specified only for types from Rectificativa_801_2 through
            ' Rectificativa_Simplificada, a range test that relies on those enum members being
            ' contiguous.
            Factura.FacturaExpedida.TipoRectificativaSpecified = value >= TiposFacturas.Rectificativa_801_2 AndAlso value <= TiposFacturas.Rectificativa_Simplificada
        End Set
    End Property
    Public Property Periodo As Byte
        Get
            ' Adds back the 1 subtracted on storage, turning enum index 0 to 11 into month 1 to
            ' 12.
            Return CByte(Factura.PeriodoLiquidacion.Periodo + 1)
        End Get
        Set(value As Byte)
            If value < 1 OrElse value > 12 Then Throw New ArgumentException("El período no es válido. Se espera una cifra entre 1 y 12.")
            Factura.PeriodoLiquidacion.Periodo = CType(value - 1, TipoPeriodoType)
        End Set
    End Property
    Public Property Ejercicio As Integer
        Get
            ' The year is kept as text in the record and converted back with CType on each read.
            Return CType(Factura.PeriodoLiquidacion.Ejercicio, Integer)
        End Get
        Set(value As Integer)
            If value < 2017 OrElse value > 2100 Then Throw New ArgumentException("El Ejercicio no es válido. Se espera una cifra entre 2017 y 2099")
            Factura.PeriodoLiquidacion.Ejercicio = CStr(value)
        End Set
    End Property
    Public Property NIF As String
        Get
            Return Factura.IDFactura.IDEmisorFactura.NIF
        End Get
        Set(value As String)
            ' The issuer NIF starts as the parent's NifTitular; any later value goes through
            ' CheckNif with limit 9.
            Factura.IDFactura.IDEmisorFactura.NIF = CheckNif(value, 9)
        End Set
    End Property
    Public Property Numero As String
        Get
            Return Factura.IDFactura.NumSerieFacturaEmisor
        End Get
        Set(value As String)
            ' Numbers longer than 60 characters are cut to their first 60.
            If value.Length > 60 Then value = value.Substring(0, 60)
            Factura.IDFactura.NumSerieFacturaEmisor = value
        End Set
    End Property
    ''' <summary>
    ''' End number for summary entries, cut to 60 characters like Numero.
    ''' </summary>
    Public Property NumeroFinAstoResumen As String
        Get
            Return Factura.IDFactura.NumSerieFacturaEmisorResumenFin
        End Get
        Set(value As String)
            If value.Length > 60 Then value = value.Substring(0, 60)
            Factura.IDFactura.NumSerieFacturaEmisorResumenFin = value
        End Set
    End Property
    Public Property Fecha As Date
        Get
            ' The date is stored as dd-MM-yyyy text and parsed back by fixed positions: day at 0,
            ' month at 3, year at 6. It therefore depends on exactly that layout.
            Dim Y As Integer = CType(Factura.IDFactura.FechaExpedicionFacturaEmisor.Substring(6, 4), Integer)
            Dim M As Integer = CType(Factura.IDFactura.FechaExpedicionFacturaEmisor.Substring(3, 2), Integer)
            Dim D As Integer = CType(Factura.IDFactura.FechaExpedicionFacturaEmisor.Substring(0, 2), Integer)
            Return New Date(Y, M, D)
        End Get
        Set(value As Date)
            Factura.IDFactura.FechaExpedicionFacturaEmisor = String.Format("{0:dd-MM-yyyy}", value)
        End Set
    End Property
    Public Property FechaOperacion As Date
        Get
            ' Same fixed-position parse as Fecha. Unlike Fecha, the constructor never sets this
            ' field.
            Dim Y As Integer = CType(Factura.FacturaExpedida.FechaOperacion.Substring(6, 4), Integer)
            Dim M As Integer = CType(Factura.FacturaExpedida.FechaOperacion.Substring(3, 2), Integer)
            Dim D As Integer = CType(Factura.FacturaExpedida.FechaOperacion.Substring(0, 2), Integer)
            Return New Date(Y, M, D)
        End Get
        Set(value As Date)
            Factura.FacturaExpedida.FechaOperacion = String.Format("{0:dd-MM-yyyy}", value)
        End Set
    End Property
    Public Property Estado As EstadoRegistroType
        Get
            Return _Estado
        End Get
        Set(value As EstadoRegistroType)
            _Estado = value
        End Set
    End Property
    Public Property ErrNumber As String
        Get
            Return _ErrNumber
        End Get
        Set(value As String)
            _ErrNumber = value
        End Set
    End Property
    Public Property ErrMessage As String
        Get
            Return _ErrMessage
        End Get
        Set(value As String)
            _ErrMessage = value
        End Set
    End Property
    ''' <summary>
    ''' Reading this property runs Compile, so it applies all of Compile's pruning and breakdown
    ''' selection to the live record before hashing.
    ''' </summary>
    Public ReadOnly Property Hash As Byte()
        Get
            Using MS As New IO.MemoryStream
                Using Sha256 As New System.Security.Cryptography.SHA256Managed
                    Dim Ns As New XmlSerializerNamespaces()
                    ' Saved because Compile may set Contraparte to Nothing; it is restored after
                    ' serializing so the counterparty properties keep working.
                    Dim Contraparte = Factura.FacturaExpedida.Contraparte
                    Dim Registro = Compile()

                    ' The prefixes and their namespaces are part of the serialized bytes, so
                    ' changing either changes the digest.
                    Ns.Add("sii", "https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroInformacion.xsd")
                    Ns.Add("siiLR", "https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroLR.xsd")
                    Dim Serializer As New XmlSerializer((GetType(LRfacturasEmitidasType)))

                    Serializer.Serialize(MS, Registro, Ns)
                    Factura.FacturaExpedida.Contraparte = Contraparte
                    ' Rewound so ComputeHash reads the serialized record from its start rather
                    ' than from the end position left by Serialize.
                    MS.Position = 0
                    Return Sha256.ComputeHash(MS)
                End Using
            End Using

        End Get
    End Property

#End Region
#End Region
#Region "Private"
    ''' <summary>
    ''' Derived from the runtime type of Contraparte.Item: a String means a domestic NIF and
    ''' anything else an IDOtroType. No Contraparte reads as False.
    ''' </summary>
    Private Property IdOtro As Boolean
        Get
            If Factura.FacturaExpedida.Contraparte Is Nothing Then Return False
            Return Not (TypeOf (Factura.FacturaExpedida.Contraparte.Item) Is String)
        End Get
        Set(value As Boolean)
            ' Switching to False keeps only the ID, passed through CheckNif with limit 9, and
            ' drops the country and document type.
            If IdOtro AndAlso Not value Then
                Factura.FacturaExpedida.Contraparte.Item = CheckNif(CType(Factura.FacturaExpedida.Contraparte.Item, IDOtroType).ID, 9)
            ElseIf Not IdOtro AndAlso value Then
                ' Switching to True wraps the current NIF in a new IDOtroType with country ES;
                ' CodigoPais and TipoDocumentoIVA then overwrite the parts they own.
                Dim Nif As String = Factura.FacturaExpedida.Contraparte.Item
                Factura.FacturaExpedida.Contraparte.Item = New IDOtroType()
                CType(Factura.FacturaExpedida.Contraparte.Item, IDOtroType).ID = Nif
                CType(Factura.FacturaExpedida.Contraparte.Item, IDOtroType).CodigoPais = CountryType2.ES
                CType(Factura.FacturaExpedida.Contraparte.Item, IDOtroType).CodigoPaisSpecified = True
            End If
        End Set
    End Property
#End Region
End Class
End Namespace
