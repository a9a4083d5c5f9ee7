Imports System.IO
Imports System.Security.Cryptography
Imports System.Xml.Serialization
Imports FENLEREN.SII.Common
Imports FENLEREN.SII.SumPagosRecibidas

Namespace Recibidas

	''' <summary>
	''' Clase que representa el Pago de una Factura Recibida
	''' </summary>
	Public Class PagoRecibidas
		Private Factura As LRPagosEmitidasType
		Private _Pagos As New List(Of Cobro)
		Private Sii As SiiPagoRecibidas
		Private _ErrNumber As String, _ErrMessage As String
		Private _Estado As EstadoRegistroType

		Public Sub New(Parent As SiiPagoRecibidas)
			Sii = Parent

			Factura = New LRPagosEmitidasType
			Factura.IDFactura = New IDFacturaRecibidaNombreBCType
			Factura.IDFactura.IDEmisorFactura = New IDFacturaRecibidaNombreBCTypeIDEmisorFactura
			Factura.IDFactura.IDEmisorFactura.Item = String.Empty
			Fecha = Today
		End Sub

		Friend Function Compile() As LRPagosEmitidasType
			If Pagos.Count = 0 Then Throw New InvalidOperationException("No se puede transmitir un registro de Pagos sin detallar ningún pago!")
			Dim MyPago(Pagos.Count - 1) As DatosPagoCobroType
			For i As Integer = 0 To Pagos.Count - 1
				MyPago(i) = Pagos(i).CompilePago()
			Next i
			Factura.Pagos = MyPago
			Return Factura
		End Function

		''' <summary>
		''' Añade un nuevo pago a la Factura Recibida.
		''' </summary>
		Public Function AddPago(Fecha As Object, Importe As Decimal, Medio As Byte, Cuenta As String) As Cobro
			Dim MyPago As New Cobro(Fecha, Importe, Medio, Cuenta)
			Pagos.Add(MyPago)
			Return MyPago
		End Function

		''' <summary>
		''' Elimina la Factura Recibida.
		''' </summary>
		Public Sub Remove()
			Sii.Pagos.Remove(Me)
		End Sub

		Public ReadOnly Property ArrayPagos As Cobro()
			Get
				Return _Pagos.ToArray
			End Get
		End Property

		Public ReadOnly Property Pagos As List(Of Cobro)
			Get
				Return _Pagos
			End Get
		End Property
		''' <summary>
		''' Código de pais del Proveedor. Por defecto "ES"
		''' </summary>
		Public Property CodigoPais As String
			Get
				If Not ProveedorExtranjero Then Return "ES"
				Return CType(Factura.IDFactura.IDEmisorFactura.Item, IDOtroType).CodigoPais.ToString()
			End Get
			Set(value As String)
				value = value.ToUpper.Trim
				If value <> "ES" Then
					Dim Pais As CountryType2
					Try
						Pais = CType([Enum].Parse(GetType(CountryType2), value), CountryType2)
					Catch ex As Exception
						Throw New ArgumentException("El código de país que ha indicado no es válido.", ex)
					End Try
					ProveedorExtranjero = True
					CType(Factura.IDFactura.IDEmisorFactura.Item, IDOtroType).CodigoPais = Pais
					CType(Factura.IDFactura.IDEmisorFactura.Item, IDOtroType).CodigoPaisSpecified = True
				Else
					ProveedorExtranjero = False
				End If
			End Set
		End Property

		''' <summary>
		''' Clave para el Tipo de Identificador fiscal.
		''' </summary>
		Public Property TipoPaisProveedor As Byte
			Get
				If Not ProveedorExtranjero Then Return 0
				Return CByte(CType(Factura.IDFactura.IDEmisorFactura.Item, IDOtroType).IDType)
			End Get
			Set(value As Byte)
				If value > 4 Then Throw New ArgumentException("La clave para tipo de Pais del cliente no es válida. Se espera una cifra entre 0 y 4.")
				ProveedorExtranjero = True
				CType(Factura.IDFactura.IDEmisorFactura.Item, IDOtroType).IDType = CType(value, PersonaFisicaJuridicaIDTypeType)
			End Set
		End Property

		''' <summary>
		''' Indica que el cliente NO usa NIFs Españoles internos 
		''' </summary>
		Public Property ProveedorExtranjero As Boolean
			Get
				Return Not TypeOf (Factura.IDFactura.IDEmisorFactura.Item) Is String
			End Get
			Set(value As Boolean)
				If ProveedorExtranjero AndAlso Not value Then
					Factura.IDFactura.IDEmisorFactura.Item = CType(Factura.IDFactura.IDEmisorFactura.Item, IDOtroType).ID
				ElseIf Not ProveedorExtranjero Then
					If value Then
						Dim old As String = CStr(Factura.IDFactura.IDEmisorFactura.Item)
						Factura.IDFactura.IDEmisorFactura.Item = New IDOtroType
						CType(Factura.IDFactura.IDEmisorFactura.Item, IDOtroType).ID = old
					End If
				End If
			End Set
		End Property

		''' <summary>
		''' NIF del Proveedor.
		''' </summary>
		Public Property NifProveedor As String
			Get
				If Not ProveedorExtranjero Then Return CStr(Factura.IDFactura.IDEmisorFactura.Item)
				Return CType(Factura.IDFactura.IDEmisorFactura.Item, IDOtroType).ID
			End Get
			Set(value As String)
				If Not ProveedorExtranjero Then
					Factura.IDFactura.IDEmisorFactura.Item = Tools.Tools.CheckNif(value, 9)
				Else
					CType(Factura.IDFactura.IDEmisorFactura.Item, IDOtroType).ID = Tools.Tools.CheckNif(value, 20)
				End If
			End Set
		End Property

		''' <summary>
		''' Nombre del Proveedor
		''' </summary>
		Public Property NombreProveedor As String
			Get
				Return Factura.IDFactura.IDEmisorFactura.NombreRazon
			End Get
			Set(value As String)
				If value.Length > 120 Then value = value.Substring(0, 120)
				Factura.IDFactura.IDEmisorFactura.NombreRazon = value
			End Set
		End Property

		''' <summary>
		''' Número de Factura.
		''' </summary>
		Public Property Numero As String
			Get
				Return Factura.IDFactura.NumSerieFacturaEmisor
			End Get
			Set(value As String)
				If value.Length > 60 Then value = value.Substring(0, 60)
				Factura.IDFactura.NumSerieFacturaEmisor = value
			End Set
		End Property

		''' <summary>
		''' Fecha de la Factura.
		''' </summary>
		Public Property Fecha As Date
			Get
				Dim Year As Integer = CInt(Factura.IDFactura.FechaExpedicionFacturaEmisor.Substring(6, 4))
				Dim Month As Integer = CInt(Factura.IDFactura.FechaExpedicionFacturaEmisor.Substring(3, 2))
				Dim Day As Integer = CInt(Factura.IDFactura.FechaExpedicionFacturaEmisor.Substring(0, 2))
				Return New Date(Year, Month, Day)
			End Get
			Set(value As Date)
				Factura.IDFactura.FechaExpedicionFacturaEmisor = String.Format("{0:dd-MM-yyyy}", value)
			End Set
		End Property

		''' <summary>
		''' Estado de la Factura según respuesta del servicio del SII
		''' </summary>
		Public Property Estado As Byte
			Get
				Return CByte(_Estado)
			End Get
			Set(value As Byte)
				_Estado = CType(value, EstadoRegistroType)
			End Set
		End Property

		''' <summary>
		''' Trae el código de error que haya producido el servicio al procesar esta factura. Solo presente si la transmisión ha tenido éxito, pero el registro ha sido rechazado.
		''' </summary>
		Public Property ErrNumber As String
			Get
				Return _ErrNumber
			End Get
			Friend Set(value As String)
				If value Is Nothing Then value = String.Empty
				_ErrNumber = value
			End Set
		End Property

		''' <summary>
		''' Trae el mensaje de error que haya producido el servicio al procesar esta factura. Solo presente si la transmisión ha tenido éxito, pero el registro ha sido rechazado.
		''' </summary>
		Public Property ErrMessage As String
			Get
				Return _ErrMessage
			End Get
			Friend Set(value As String)
				If value Is Nothing Then value = String.Empty
				_ErrMessage = value
			End Set
		End Property

		Public ReadOnly Property Hash As Byte()
			Get
				Using ms As New MemoryStream
					Using Hasher As New SHA256Managed
						Dim MyReg As LRPagosEmitidasType = Compile()
						Dim ns As New XmlSerializerNamespaces()
						ns.Add("sii", "https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroInformacion.xsd")
						ns.Add("siiLR", "https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroLR.xsd")
						Dim MyXml As New XmlSerializer(GetType(LRPagosEmitidasType))
						MyXml.Serialize(ms, MyReg, ns)
						ms.Position = 0
						Return Hasher.ComputeHash(ms)
					End Using
				End Using
			End Get
		End Property
	End Class
End Namespace
