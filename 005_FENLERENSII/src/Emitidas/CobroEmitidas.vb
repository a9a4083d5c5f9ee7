' Builds one collection record (LRCobrosEmitidasType) for a single issued invoice, identified by
' emitter NIF, invoice number and issue date, together with the list of Cobro entries attached to
' it. Compile turns that list into the record's Cobros array and returns the same record object.
' The Hash property compiles the record, serializes it to XML and digests it with SHA-256. Every
' property writes straight into the nested IDFactura object, so the constructor has to create that
' object before anything else touches the record.
Namespace Emitidas
    Public Class CobroEmitidas
        Private Factura As SumCobrosEmitidas.LRCobrosEmitidasType
        Private _Cobros As New List(Of Cobro)
        Private Sii As SiiCobrosEmitidas
        Friend Sub New(Parent As SiiCobrosEmitidas)
            Sii = Parent
            ' IDFactura and IDEmisorFactura are created before the Fecha assignment below, because
            ' the Fecha, Nif and Numero setters write into them and would throw
            ' NullReferenceException if they were missing.
            Factura = New SumCobrosEmitidas.LRCobrosEmitidasType
            Factura.IDFactura = New SumCobrosEmitidas.IDFacturaExpedidaBCType
            Factura.IDFactura.IDEmisorFactura = New SumCobrosEmitidas.IDFacturaExpedidaBCTypeIDEmisorFactura
            Fecha = Today
        End Sub
        Friend Function Compile() As SumCobrosEmitidas.LRCobrosEmitidasType
            ' An empty list is rejected, so both Compile and Hash throw InvalidOperationException
            ' until at least one cobro has been added.
            If Cobros.Count = 0 Then Throw New InvalidOperationException("No se puede transmitir un registro de cobros sin detallar ningún cobro!")
            Dim Tmp() As SumCobrosEmitidas.DatosPagoCobroType = Array.CreateInstance(GetType(SumCobrosEmitidas.DatosPagoCobroType), Cobros.Count)
            ' Each Cobro compiles to its own DatosPagoCobroType in list order. The new array
            ' replaces whatever an earlier Compile stored, so removals from the list are
            ' reflected.
            For index = 0 To Cobros.Count - 1
                Tmp(index) = Cobros.Item(index).CompileCobro
            Next
            Factura.Cobros = Tmp
            ' The field itself is returned, not a copy, so later property changes on this instance
            ' also change what the caller holds.
            Return Factura
        End Function
        ''' <summary>
        ''' Añade un cobro y lo adjunta a la colección de cobros
        ''' </summary>
        ''' <param name="Fecha">Fecha de realización del cobro</param>
        ''' <param name="Importe">Importe del cobro</param>
        ''' <returns>Instancia de la clase <see cref="Cobro">Cobro</see> recién creada</returns>
        Public Function AddCobro(Fecha As Object, Importe As Decimal, Medio As Byte, Cuenta As String) As Cobro
            Dim Cob As New Cobro(Fecha, Importe, Medio, Cuenta)
            Cobros.Add(Cob)
            Return Cob
        End Function
        ''' <summary>
        ''' Elimina la factura de la colección de facturas emitidas
        ''' </summary>
        Public Sub Remove()
            ' Removal goes through the parent's Cobros collection, and this instance keeps its
            ' data and its cobros after being detached.
            Sii.Cobros.Remove(Me)
        End Sub
        Public ReadOnly Property ArrayCobros As Cobro()
            Get
                ' ToArray gives a snapshot, so resizing or reordering the returned array does not
                ' affect the list that Compile reads.
                Return _Cobros.ToArray
            End Get
        End Property
        Public ReadOnly Property Cobros As List(Of Cobro)
            Get
                ' The live list is returned, so Add or Remove calls made by callers are picked up
                ' by the next Compile.
                Return _Cobros
            End Get
        End Property
        Public Property Nif As String
            Get
                Return Factura.IDFactura.IDEmisorFactura.NIF
            End Get
            Set(value As String)
                Factura.IDFactura.IDEmisorFactura.NIF = Tools.CheckNif(value, 9)
            End Set
        End Property

        Public Property Numero As String
            Get
                Return Factura.IDFactura.NumSerieFacturaEmisor
            End Get
            Set(value As String)
                ' Longer numbers are cut to their first 60 characters rather than rejected. A
                ' Nothing value throws at the Length check.
                If value.Length > 60 Then value = value.Substring(0, 60)
                Factura.IDFactura.NumSerieFacturaEmisor = value
            End Set
        End Property
        Public Property Fecha As Date
            Get
                ' The stored text holds the day in characters 0-1, the month in 3-4 and the year
                ' in 6-9, which matches the dd-MM-yyyy text written by the setter. Each slice is
                ' converted to Integer implicitly.
                Dim Año As Integer = Factura.IDFactura.FechaExpedicionFacturaEmisor.Substring(6, 4)
                Dim Mes As Integer = Factura.IDFactura.FechaExpedicionFacturaEmisor.Substring(3, 2)
                Dim Dia As Integer = Factura.IDFactura.FechaExpedicionFacturaEmisor.Substring(0, 2)
                Return New Date(Año, Mes, Dia)
            End Get
            Set(value As Date)
                Factura.IDFactura.FechaExpedicionFacturaEmisor = $"{value:dd-MM-yyyy}"
            End Set
        End Property
        ''' <summary>
        ''' Estado de registro obtenido a través de consultas
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks>Esta propiedad no puede utilizarse para modificar el estado del registro.</remarks>
        Public Property Estado() As Byte
            Get
                ' The backing field is an EstadoRegistroType, and it is converted to and from Byte
                ' implicitly.
                Return _Estado
            End Get
            Set(ByVal value As Byte)
                _Estado = value
            End Set
        End Property
        Private _Estado As SumCobrosEmitidas.EstadoRegistroType
        Public Property ErrNumber As String
            Get
                Return _ErrNumber
            End Get
            Friend Set(value As String)
                ' Nothing is normalised to an empty string, but until a setter runs, the getter
                ' still returns Nothing.
                If value Is Nothing Then value = String.Empty
                _ErrNumber = value
            End Set
        End Property
        Private _ErrNumber As String
        Public Property ErrMessage As String
            Get
                Return _ErrMessage
            End Get
            Friend Set(value As String)
                If value Is Nothing Then value = String.Empty
                _ErrMessage = value
            End Set
        End Property
        Private _ErrMessage As String

        Public ReadOnly Property Hash As Byte()
            Get
                Using ms As New IO.MemoryStream
                    Using sha256Hash As New Security.Cryptography.SHA256Managed
                        ' This local shadows the field. Compile throws here when there are no
                        ' cobros.
                        Dim Factura As SumCobrosEmitidas.LRCobrosEmitidasType = Compile()

                        Dim Ns As New Xml.Serialization.XmlSerializerNamespaces
                        ' The prefixes become part of the serialized bytes, so changing either
                        ' namespace mapping changes the resulting hash.
                        Ns.Add("sii", "https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroInformacion.xsd")
                        Ns.Add("siiLR", "https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroLR.xsd")

                        Dim Serializador As New Xml.Serialization.XmlSerializer(GetType(SumCobrosEmitidas.LRCobrosEmitidasType))
                        Serializador.Serialize(ms, Factura, Ns)
                        ' Serialize leaves the stream at its end. Rewinding to 0 lets ComputeHash
                        ' read the whole document and produce the 32-byte digest.
                        ms.Position = 0
                        Return sha256Hash.ComputeHash(ms)
                    End Using
                End Using
            End Get
        End Property
    End Class
End Namespace
