' Builds one received-invoice record for submission through the owning SiiRecibidas and exposes
' its fields as typed properties over the record's text and enum fields. The constructor validates
' the year and period, creates the nested structures and sets defaults: general regime, today's
' issue and booking dates, and an ordinary invoice type. VAT detail lines, grouped invoices and
' rectified invoices are collected in separate lists. They are copied into the record only when
' Compile runs, and Hash calls Compile before serialising. The issuer identity switches between a
' plain NIF string and an IDOtroType through the private IDOtro property.
Imports FENLEREN.SII.Tools
Imports FENLEREN.SII.Common

Namespace Recibidas

    Public Class FactRecb

        ''' <summary>
        ''' Underlying record written by every setter and completed from the lists by Compile.
        ''' </summary>
        Private Factura As SumFactRecb.LRFacturasRecibidasType
        Private Sii As SiiRecibidas
        ''' <summary>
        ''' References to grouped and rectified invoices, kept as lists and converted to arrays only
        ''' in Compile.
        ''' </summary>
        Private Agrupadas As New ListaFacturas
        Private Rectificadas As New ListaFacturas
        ''' <summary>
        ''' Two VAT detail lists. ISV decides which one AddIva and IVAS use; Compile sends
        ''' DetallesNormal to DesgloseIVA and DetallesISV to InversionSujetoPasivo.
        ''' </summary>
        Private DetallesNormal As New ListaDetalleIva
        Private DetallesISV As New ListaDetalleIva


        ''' <summary>
        ''' Sii is assigned first, then the year must be 2017..2100 inclusive and the period 1..12,
        ''' otherwise ArgumentException is thrown.
        ''' </summary>
        Public Sub New(Parent As SiiRecibidas, Ejercicio As Integer, Periodo As Byte)

            Sii = Parent

            If Ejercicio < 2017 OrElse Ejercicio > 2100 Then
                Throw New ArgumentException("El Ejercicio no es válido. Se espera una cifra entre 2017 y 2099")
            End If

            If Periodo < 1 OrElse Periodo > 12 Then
                Throw New ArgumentException("El período no es válido. Se espera una cifra entre 1 y 12.")
            End If

            Factura = New SumFactRecb.LRFacturasRecibidasType

            Factura.PeriodoLiquidacion = New SumFactRecb.RegistroSiiPeriodoLiquidacion
            Factura.PeriodoLiquidacion.Ejercicio = Ejercicio.ToString
            ' The period is stored zero-based, so month 3 is written as 2; Periodo adds 1 back on
            ' read.
            Factura.PeriodoLiquidacion.Periodo = Periodo - 1

            Factura.IDFactura = New SumFactRecb.IDFacturaRecibidaType
            Factura.IDFactura.IDEmisorFactura = New SumFactRecb.IDFacturaRecibidaTypeIDEmisorFactura
            ' An empty string for Item starts the issuer in the plain NIF form, which IDOtro
            ' detects by type.
            Factura.IDFactura.IDEmisorFactura.Item = String.Empty

            Factura.FacturaRecibida = New SumFactRecb.FacturaRecibidaType
            Factura.FacturaRecibida.DesgloseFactura = New SumFactRecb.DesgloseFacturaRecibidasType
            ' DesgloseFactura and Contraparte are created here because Compile and NombreProveedor
            ' write into them without checking for Nothing.
            Factura.FacturaRecibida.Contraparte = New SumFactRecb.PersonaFisicaJuridicaType

            ' The defaults go through the property setters. The TipoFactura setter also sets
            ' TipoRectificativaSpecified from the chosen type, and the date setters leave
            ' parseable text behind.
            Clave = ClaveRegimenEspecial.RegimenGeneral
            Fecha = Today
            FechaContable = Today
            TipoFactura = TiposFacturas.Factura

        End Sub


        ''' <summary>
        ''' Copies the current list contents into the record each time it runs, so repeated calls
        ''' (including those made by Hash) always reflect the latest lists.
        ''' </summary>
        Friend Function Compile() As SumFactRecb.LRFacturasRecibidasType
            Factura.FacturaRecibida.FacturasAgrupadas = Agrupadas.ToArrayRecibidas
            Factura.FacturaRecibida.FacturasRectificadas = Rectificadas.ToArrayRecibidas
            ' An empty detail list becomes Nothing rather than an empty array, so that breakdown
            ' is left unset.
            If DetallesNormal.Count > 0 Then
                Factura.FacturaRecibida.DesgloseFactura.DesgloseIVA = DetallesNormal.ToArrayRecibidas
            Else
                Factura.FacturaRecibida.DesgloseFactura.DesgloseIVA = Nothing
            End If
            If DetallesISV.Count > 0 Then
                Factura.FacturaRecibida.DesgloseFactura.InversionSujetoPasivo = DetallesISV.ToArrayISV
            Else
                Factura.FacturaRecibida.DesgloseFactura.InversionSujetoPasivo = Nothing
            End If
            ' The rectification block is removed when all three amounts are zero. For example,
            ' setting BaseRectificada to 100 and then back to 0 leaves a block holding zeros,
            ' which is dropped here.
            If BaseRectificada = 0 AndAlso CuotaRectificada = 0 AndAlso CuotaRecargoRectificado = 0 Then Factura.FacturaRecibida.ImporteRectificacion = Nothing
            ' The counterpart's identification is taken from the issuer's Item at compile time.
            ' Later changes to the issuer only reach Contraparte after another Compile.
            Factura.FacturaRecibida.Contraparte.Item = Factura.IDFactura.IDEmisorFactura.Item
            Return Factura
        End Function


        ''' <summary>
        ''' Asigna una línea de detalle de IVA
        ''' </summary>
        Public Function AddIva(Base As Decimal, TipoIva As Decimal, CuotaIva As Decimal, TipoRecargo As Decimal, CuotaRecargo As Decimal) As DetalleIva
            ' The value of ISV at the moment of the call picks the list. Changing ISV afterwards
            ' does not move lines that were already added.
            If ISV Then
                Return DetallesISV.Add(Base, TipoIva, CuotaIva, TipoRecargo, CuotaRecargo)
            Else
                Return DetallesNormal.Add(Base, TipoIva, CuotaIva, TipoRecargo, CuotaRecargo)
            End If
        End Function

        ''' <summary>
        ''' Detaches this invoice from the parent's Facturas collection.
        ''' </summary>
        Public Sub Remove()
            Sii.Facturas.Remove(Me)
        End Sub


        ''' <summary>obtiene o establece si se trata de una operación sujeta al Impuesto sobre el Valor de la Producción, los Seguros y las Importaciones (entrada de bienes y servicios)
        ''' </summary>
        Public Property ISV As Boolean

        ''' <summary>obtiene las lineas de detalle de IVA
        ''' </summary>
        Public ReadOnly Property IVAS As ListaDetalleIva
            Get
                ' Returns whichever list ISV currently selects, so the contents shown change when
                ' ISV is toggled.
                If ISV Then
                    Return DetallesISV
                Else
                    Return DetallesNormal
                End If
            End Get
        End Property


        Public Property CodigoPais As String
            Get
                ' In the NIF form the country always reads as ES; in the IDOtro form it is the
                ' name of the stored enum value.
                If Not IDOtro Then
                    Return "ES"
                Else
                    Return DirectCast(Factura.IDFactura.IDEmisorFactura.Item, SumFactRecb.IDOtroType).CodigoPais.ToString()
                End If
            End Get
            Set(value As String)
                ' The value is upper-cased and trimmed. ES in NIF form leaves everything
                ' unchanged; any other code switches to IDOtroType.
                value = value.ToUpper.Trim
                If IDOtro OrElse value <> "ES" Then

                    Dim Pais As SumFactRecb.CountryType2

                    ' A failed parse becomes an ArgumentException with the original error as the
                    ' inner exception. The switch to IDOtro happens only after a successful parse.
                    Try
                        Pais = [Enum].Parse(GetType(SumFactRecb.CountryType2), value)
                    Catch ex As Exception
                        Throw New ArgumentException("El código de país que ha indicado no es válido.", ex)
                    End Try

                    IDOtro = True
                    DirectCast(Factura.IDFactura.IDEmisorFactura.Item, SumFactRecb.IDOtroType).CodigoPais = Pais
                    DirectCast(Factura.IDFactura.IDEmisorFactura.Item, SumFactRecb.IDOtroType).CodigoPaisSpecified = True
                End If
            End Set
        End Property

        ''' <summary>
        ''' Tipo de Documento Fiscal
        ''' </summary>
        Public Property TipoDocumentoIVA As TiposDeDocumentoIVA
            Get
                If Not IDOtro Then
                    Return TiposDeDocumentoIVA.NIF_DNI
                Else
                    ' IDType is one less than the TiposDeDocumentoIVA value, because value 0
                    ' stands for the plain NIF form.
                    Return DirectCast(Factura.IDFactura.IDEmisorFactura.Item, SumFactRecb.IDOtroType).IDType + 1
                End If
            End Get
            Set(value As TiposDeDocumentoIVA)
                ' A nonzero value forces the IDOtroType form before IDType is written; zero
                ' converts back to a plain NIF string.
                IDOtro = CByte(value) > 0
                If CByte(value) > 0 Then DirectCast(Factura.IDFactura.IDEmisorFactura.Item, SumFactRecb.IDOtroType).IDType = value - 1
            End Set
        End Property

        ''' <summary>
        ''' NIF del Proveedor
        ''' </summary>
        Public Property NifProveedor As String
            Get
                If Not IDOtro Then
                    Return Factura.IDFactura.IDEmisorFactura.Item
                Else
                    Return DirectCast(Factura.IDFactura.IDEmisorFactura.Item, SumFactRecb.IDOtroType).ID
                End If
            End Get
            Set(value As String)
                If Not IDOtro Then
                    ' CheckNif is given a limit of 9 in NIF form and 20 in IDOtro form.
                    Factura.IDFactura.IDEmisorFactura.Item = CheckNif(value, 9)
                Else
                    DirectCast(Factura.IDFactura.IDEmisorFactura.Item, SumFactRecb.IDOtroType).ID = CheckNif(value, 20)
                End If
            End Set
        End Property

        ''' <summary>
        ''' Nombre o Razón Social del Proveedor
        ''' </summary>
        Public Property NombreProveedor As String
            Get
                ' The name is stored on Contraparte, not on the issuer identification as in
                ' BajaFactRecb.
                Return Factura.FacturaRecibida.Contraparte.NombreRazon
            End Get
            Set(value As String)
                If value.Length > 120 Then value = value.Substring(0, 120)
                Factura.FacturaRecibida.Contraparte.NombreRazon = value
            End Set
        End Property

        ''' <summary>
        ''' obtiene o establece la suma de las cuotas de recargo de equivalencia rectificadas en el caso de factura rectificadora por diferencias.
        ''' </summary>
        Public Property CuotaRecargoRectificado As Decimal
            Get
                ' Reads 0 when no rectification block exists.
                If Factura.FacturaRecibida.ImporteRectificacion Is Nothing Then
                    Return 0
                Else
                    Return ToDecimal(Factura.FacturaRecibida.ImporteRectificacion.CuotaRecargoRectificado)
                End If
            End Get
            Set(value As Decimal)
                ' A block is created only for a nonzero value. Setting 0 with no block leaves it
                ' absent; setting 0 on an existing block stores zero, and Compile may then drop
                ' the block.
                If value <> 0 AndAlso Factura.FacturaRecibida.ImporteRectificacion Is Nothing Then
                    Factura.FacturaRecibida.ImporteRectificacion = New SumFactRecb.DesgloseRectificacionType
                End If
                If Factura.FacturaRecibida.ImporteRectificacion IsNot Nothing Then Factura.FacturaRecibida.ImporteRectificacion.CuotaRecargoRectificado = Tools.Tools.ToString(value, 2)
            End Set
        End Property

        ''' <summary>
        ''' obtiene o establece la suma de las cuotas rectificadas (con signos positivo o negativo según proceda) en el caso de factura rectificadora por diferencias.
        ''' </summary>
        Public Property CuotaRectificada As Decimal
            Get
                ' Reads 0 when no rectification block exists.
                If Factura.FacturaRecibida.ImporteRectificacion Is Nothing Then
                    Return 0
                Else
                    Return ToDecimal(Factura.FacturaRecibida.ImporteRectificacion.CuotaRectificada)
                End If
            End Get
            Set(value As Decimal)
                ' Same lazy creation as CuotaRecargoRectificado: only a nonzero value creates the
                ' block.
                If value <> 0 AndAlso Factura.FacturaRecibida.ImporteRectificacion Is Nothing Then
                    Factura.FacturaRecibida.ImporteRectificacion = New SumFactRecb.DesgloseRectificacionType
                End If
                If Factura.FacturaRecibida.ImporteRectificacion IsNot Nothing Then Factura.FacturaRecibida.ImporteRectificacion.CuotaRectificada = Tools.Tools.ToString(value, 2)
            End Set
        End Property

        ''' <summary>
        ''' obtiene o establece la suma de las bases imponibles rectificadas (con signos positivo o negativo según proceda) en el caso de factura rectificadora por diferencias.
        ''' </summary>
        Public Property BaseRectificada As Decimal
            Get
                ' Reads 0 when no rectification block exists.
                If Factura.FacturaRecibida.ImporteRectificacion Is Nothing Then
                    Return 0
                Else
                    Return ToDecimal(Factura.FacturaRecibida.ImporteRectificacion.BaseRectificada)
                End If
            End Get
            Set(value As Decimal)
                ' Same lazy creation as the other rectified amounts: only a nonzero value creates
                ' the block.
                If value <> 0 AndAlso Factura.FacturaRecibida.ImporteRectificacion Is Nothing Then
                    Factura.FacturaRecibida.ImporteRectificacion = New SumFactRecb.DesgloseRectificacionType
                End If
                If Factura.FacturaRecibida.ImporteRectificacion IsNot Nothing Then Factura.FacturaRecibida.ImporteRectificacion.BaseRectificada = Tools.Tools.ToString(value, 2)
            End Set
        End Property

        ''' <summary>
        ''' obtiene o establece la descripción de la Operación.
        ''' </summary>
        Public Property Descripcion As String
            Get
                Return Factura.FacturaRecibida.DescripcionOperacion
            End Get
            Set(value As String)
                ' Descriptions longer than 500 characters are cut to 500.
                If value.Length > 500 Then value = value.Substring(0, 500)
                Factura.FacturaRecibida.DescripcionOperacion = value
            End Set
        End Property

        ''' <summary>obtiene o establece el importe total de la factura.
        ''' </summary>
        Public Property ImporteTotal As Decimal
            Get
                Return ToDecimal(Factura.FacturaRecibida.ImporteTotal)
            End Get
            Set(value As Decimal)
                ' Amounts are stored as text produced by Tools.ToString with 2 decimals and read
                ' back through ToDecimal.
                Factura.FacturaRecibida.ImporteTotal = Tools.Tools.ToString(value, 2)
            End Set
        End Property

        ''' <summary>obtiene o establece el Régimen Especial o Operación de Trascendencia.
        ''' </summary>
        Public Property Clave As ClaveRegimenEspecial
            Get
                ' The enum is stored directly in the record's regime field.
                Return Factura.FacturaRecibida.ClaveRegimenEspecialOTrascendencia
            End Get
            Set(value As ClaveRegimenEspecial)
                Factura.FacturaRecibida.ClaveRegimenEspecialOTrascendencia = value
            End Set
        End Property


        ''' <summary>
        ''' obtiene las facturas agrupadas en esta anotacion de la factura
        ''' </summary>
        Public ReadOnly Property FacturasAgrupadas As ListaFacturas
            Get
                Return Agrupadas
            End Get
        End Property

        ''' <summary>
        ''' obtiene las facturas rectificadas en esta de la factura
        ''' </summary>
        Public ReadOnly Property FacturasRectificadas As ListaFacturas
            Get
                Return Rectificadas
            End Get
        End Property

        ''' <summary>Añade una nueva factura agrupada a la lista.
        ''' </summary>
        Public Function AddAgrupada(Numero As String, Fecha As Date) As IdFactura
            ' Adds the reference to the list that Compile later converts, and returns whatever
            ' ListaFacturas.Add returns.
            Return FacturasAgrupadas.Add(Numero, Fecha)
        End Function

        ''' <summary>Añade una nueva factura rectificada a la lista.
        ''' </summary>
        Public Function AddRectificada(Numero As String, Fecha As Date) As IdFactura
            ' Adds the reference to the rectified list that Compile later converts, and returns
            ' whatever ListaFacturas.Add returns.
            Return FacturasRectificadas.Add(Numero, Fecha)
        End Function


        ''' <summary>obtiene o establece el tipo de rectificativa de la factura.
        ''' </summary>
        Public Property TipoRectificativa As Byte
            Get
                Return Factura.FacturaRecibida.TipoRectificativa
            End Get
            Set(value As Byte)
                ' Only 0 or 1 are accepted; a Byte cannot be negative, so only the upper bound is
                ' checked.
                If value > 1 Then
                    Throw New ArgumentException("El Tipo de Factura Rectificativa no es válido. Se espera una cifra entre 0 y 1.")
                Else
                    Factura.FacturaRecibida.TipoRectificativa = value
                End If
            End Set
        End Property

        ''' <summary>obtiene o establece el código del tipo de factura.
        ''' </summary>
        Public Property TipoFactura As TiposFacturas
            Get
                Return Factura.FacturaRecibida.TipoFactura
            End Get
            Set(value As TiposFacturas)
                Factura.FacturaRecibida.TipoFactura = value
                ' The flag is true only for types from Rectificativa_801_2 to
                ' Rectificativa_Simplificada in enum order, so TipoRectificativa is marked as
                ' present only for those types.
                Factura.FacturaRecibida.TipoRectificativaSpecified = value >= TiposFacturas.Rectificativa_801_2 AndAlso value <= TiposFacturas.Rectificativa_Simplificada
            End Set
        End Property

        ''' <summary>obtiene o establece el Período a reportar.
        ''' </summary>
        Public Property Periodo As Byte
            Get
                Return Factura.PeriodoLiquidacion.Periodo + 1
            End Get
            Set(value As Byte)
                ' The value must be 1..12 and is stored zero-based.
                If value < 1 OrElse value > 12 Then
                    Throw New ArgumentException("El período no es válido. Se espera una cifra entre 1 y 12.")
                Else
                    Factura.PeriodoLiquidacion.Periodo = value - 1
                End If
            End Set
        End Property

        ''' <summary>obtiene o establece el Ejercicio a reportar.
        ''' </summary>
        Public Property Ejercicio As Integer
            Get
                Return Factura.PeriodoLiquidacion.Ejercicio
            End Get
            Set(value As Integer)
                ' The accepted range is 2017..2100 inclusive, the same as in the constructor.
                If value < 2017 OrElse value > 2100 Then
                    Throw New ArgumentException("El Ejercicio no es válido. Se espera una cifra entre 2017 y 2099")
                Else
                    Factura.PeriodoLiquidacion.Ejercicio = value
                End If
            End Set
        End Property

        ''' <summary>obtiene o establece el número de la factura.
        ''' </summary>
        Public Property Numero As String
            Get
                Return Factura.IDFactura.NumSerieFacturaEmisor
            End Get
            Set(value As String)
                ' Numbers longer than 60 characters are cut to 60.
                If value.Length > 60 Then value = value.Substring(0, 60)
                Factura.IDFactura.NumSerieFacturaEmisor = value
            End Set
        End Property

        ''' <summary>obtiene o establece el número de la última factura del resumen.
        ''' </summary>
        Public Property NumeroFinAstoResumen As String
            Get
                Return Factura.IDFactura.NumSerieFacturaEmisorResumenFin
            End Get
            Set(value As String)
                ' Uses the same 60-character cut as Numero.
                If value.Length > 60 Then value = value.Substring(0, 60)
                Factura.IDFactura.NumSerieFacturaEmisorResumenFin = value
            End Set
        End Property

        ''' <summary>obtiene o establece la fecha de la expedición de la factura
        ''' </summary>
        Public Property Fecha As Date
            Get
                ' Parses the dd-MM-yyyy text written by the setter at fixed offsets: day at 0,
                ' month at 3, year at 6.
                Dim Año As Integer = Factura.IDFactura.FechaExpedicionFacturaEmisor.Substring(6, 4)
                Dim Mes As Integer = Factura.IDFactura.FechaExpedicionFacturaEmisor.Substring(3, 2)
                Dim Dia As Integer = Factura.IDFactura.FechaExpedicionFacturaEmisor.Substring(0, 2)
                Return New Date(Año, Mes, Dia)
            End Get
            Set(value As Date)
                Factura.IDFactura.FechaExpedicionFacturaEmisor = String.Format("{0:dd-MM-yyyy}", value)
            End Set
        End Property

        ''' <summary>obtiene o establece la fecha en la que se ha producido la expedición o pago de la factura.
        ''' </summary>
        Public Property FechaOperacion As Date
            Get
                ' Unlike Fecha and FechaContable, FechaOperacion gets no default in the
                ' constructor, so this getter has text to parse only after the setter has run.
                Dim Año As Integer = Factura.FacturaRecibida.FechaOperacion.Substring(6, 4)
                Dim Mes As Integer = Factura.FacturaRecibida.FechaOperacion.Substring(3, 2)
                Dim Dia As Integer = Factura.FacturaRecibida.FechaOperacion.Substring(0, 2)
                Return New Date(Año, Mes, Dia)
            End Get
            Set(value As Date)
                ' The '-' in the custom format is literal, so the layout does not depend on
                ' culture.
                Factura.FacturaRecibida.FechaOperacion = String.Format("{0:dd-MM-yyyy}", value)
            End Set
        End Property

        ''' <summary>obtiene o establece el código del estado de la factura.
        ''' </summary>
        Public Property Estado As Byte
            Get
                ' Returned as a Byte from the stored status enum.
                Return _Estado
            End Get
            Set(value As Byte)
                _Estado = value
            End Set
        End Property
        Private _Estado As SumFactRecb.EstadoRegistroType

        ''' <summary>
        ''' Número del error si el estado registral no es correcto
        ''' </summary>
        Public Property ErrNumber As String
            Get
                Return _ErrNumber
            End Get
            Friend Set(value As String)
                ' Nothing is stored as an empty string.
                If value Is Nothing Then value = String.Empty
                _ErrNumber = value
            End Set
        End Property
        Private _ErrNumber As String

        ''' <summary>
        ''' Descripción del error si el estado registral no es correcto
        ''' </summary>
        Public Property ErrMessage As String
            Get
                Return _ErrMessage
            End Get
            Friend Set(value As String)
                ' Nothing is stored as an empty string.
                If value Is Nothing Then value = String.Empty
                _ErrMessage = value
            End Set
        End Property
        Private _ErrMessage As String

        ''' <summary>obtiene o establece el desglose del importe de la base imponible.
        ''' </summary>
        Public Property BaseImponibleACoste As Decimal
            Get
                ' Uses the same text-with-2-decimals storage as the other amounts.
                Return ToDecimal(Factura.FacturaRecibida.BaseImponibleACoste)
            End Get
            Set(value As Decimal)
                Factura.FacturaRecibida.BaseImponibleACoste = Tools.Tools.ToString(value, 2)
            End Set
        End Property


        ''' <summary>obtiene o establece la fecha del asiento contable de la factura.
        ''' </summary>
        Public Property FechaContable
            Get
                ' This property has no declared type, so it is Object. The setter formats whatever
                ' it is given with dd-MM-yyyy, and the getter returns a Date parsed at the same
                ' offsets as Fecha.
                Dim Año As Integer = Factura.FacturaRecibida.FechaRegContable.Substring(6, 4)
                Dim Mes As Integer = Factura.FacturaRecibida.FechaRegContable.Substring(3, 2)
                Dim Dia As Integer = Factura.FacturaRecibida.FechaRegContable.Substring(0, 2)
                Return New Date(Año, Mes, Dia)
            End Get
            Set(value)
                Factura.FacturaRecibida.FechaRegContable = String.Format("{0:dd-MM-yyyy}", value)
            End Set
        End Property

        ''' <summary>obtiene o establece el importe de la cuota deducible del IVA.
        ''' </summary>
        Public Property CuotaDeducible As Decimal
            Get
                Return ToDecimal(Factura.FacturaRecibida.CuotaDeducible)
            End Get
            Set(value As Decimal)
                ' Uses the same text-with-2-decimals storage as the other amounts.
                Factura.FacturaRecibida.CuotaDeducible = Tools.Tools.ToString(value, 2)
            End Set
        End Property

        ''' <summary>obtiene el valor del Hash
        ''' </summary>
        Public ReadOnly Property Hash As Byte()
            Get
                ' Computes SHA-256 over the XML serialisation of the freshly compiled record, with
                ' the sii and siiLR prefixes bound to the two schema namespaces, so the hash
                ' covers the current lists.
                Using stream As New IO.MemoryStream
                    Using hashMgr As New Security.Cryptography.SHA256Managed
                        Dim Registro As SumFactRecb.LRFacturasRecibidasType = Compile()
                        Dim ns As New Xml.Serialization.XmlSerializerNamespaces
                        ns.Add("sii", "https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroInformacion.xsd")
                        ns.Add("siiLR", "https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroLR.xsd")
                        Dim xs As New Xml.Serialization.XmlSerializer(GetType(SumFactRecb.LRFacturasRecibidasType))
                        xs.Serialize(stream, Registro, ns)
                        ' The stream is rewound after serialising; without this, ComputeHash would
                        ' start at the end and hash nothing.
                        stream.Position = 0
                        Return hashMgr.ComputeHash(stream)
                    End Using
                End Using
            End Get
        End Property


        Private Property IDOtro As Boolean
            Get
                ' A String Item means plain NIF; any other object is treated as IDOtroType.
                Return Not (TypeOf (Factura.IDFactura.IDEmisorFactura.Item) Is String)
            End Get
            Set(value As Boolean)
                ' Switching back reuses the IDOtro identifier through CheckNif with the
                ' 9-character limit and discards the stored country.
                If IDOtro AndAlso value = False Then
                    Factura.IDFactura.IDEmisorFactura.Item = CheckNif(DirectCast(Factura.IDFactura.IDEmisorFactura.Item, SumFactRecb.IDOtroType).ID, 9)
                ElseIf Not IDOtro AndAlso value = True Then
                    ' Switching to IDOtro moves the current NIF string into a new IDOtroType with
                    ' country ES. Assigning the form it is already in does nothing.
                    Dim ID As String = Factura.IDFactura.IDEmisorFactura.Item
                    Factura.IDFactura.IDEmisorFactura.Item = New SumFactRecb.IDOtroType
                    DirectCast(Factura.IDFactura.IDEmisorFactura.Item, SumFactRecb.IDOtroType).ID = ID
                    DirectCast(Factura.IDFactura.IDEmisorFactura.Item, SumFactRecb.IDOtroType).CodigoPais = SumFactRecb.CountryType2.ES
                    DirectCast(Factura.IDFactura.IDEmisorFactura.Item, SumFactRecb.IDOtroType).CodigoPaisSpecified = True
                End If
            End Set
        End Property

    End Class

End Namespace
