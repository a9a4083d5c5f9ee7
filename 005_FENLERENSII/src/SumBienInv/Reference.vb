' Defines XML-serializable data classes: an invoice identifier made of issuer identity, series
' number and issue date, plus the issuer and foreign-ID parts it nests. Each property setter
' stores the value and then raises PropertyChanged with the property's name. The serializer writes
' elements in the sequence set by each Order value. The issuer's ID slot holds either a plain
' string or an IDOtroType, and the serializer picks the element name from its runtime type. An
' optional country code is written only when its companion Boolean is True.
Imports System.ComponentModel
Imports System.Xml.Serialization

Namespace SumBienInv
	
	''' <summary>
	''' The XmlType namespace ties these elements to the schema namespace. A serialized element from
	''' another namespace will not bind to this class.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
	 System.SerializableAttribute(),  _
	 System.Diagnostics.DebuggerStepThroughAttribute(),  _
	 System.ComponentModel.DesignerCategoryAttribute("code"),  _
	 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroInformacion.xsd")>  _
	Public Class IDFacturaComunitariaType
		Inherits Object
		Implements System.ComponentModel.INotifyPropertyChanged
		
		Private iDEmisorFacturaField As IDFacturaComunitariaTypeIDEmisorFactura
		
		Private numSerieFacturaEmisorField As String
		
		''' <summary>
		''' The issue date is kept as text, so callers must format it themselves. Nothing here
		''' parses or checks it.
		''' </summary>
		Private fechaExpedicionFacturaEmisorField As String
		
		''' <summary>
		''' XmlSerializer requires Order on every element of a type once any element uses it. Keep
		''' the 0, 1, 2 sequence contiguous when adding members.
		''' </summary>
		<System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
		Public Property IDEmisorFactura() As IDFacturaComunitariaTypeIDEmisorFactura
			Get
				Return Me.iDEmisorFacturaField
			End Get
			Set
				Me.iDEmisorFacturaField = value
				' The event fires on every set, even when the new value equals the old one.
				Me.RaisePropertyChanged("IDEmisorFactura")
			End Set
		End Property
		
		<System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
		Public Property NumSerieFacturaEmisor() As String
			Get
				Return Me.numSerieFacturaEmisorField
			End Get
			Set
				Me.numSerieFacturaEmisorField = value
				Me.RaisePropertyChanged("NumSerieFacturaEmisor")
			End Set
		End Property
		
		<System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
		Public Property FechaExpedicionFacturaEmisor() As String
			Get
				Return Me.fechaExpedicionFacturaEmisorField
			End Get
			Set
				Me.fechaExpedicionFacturaEmisorField = value
				Me.RaisePropertyChanged("FechaExpedicionFacturaEmisor")
			End Set
		End Property
		
		Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
		
		''' <summary>
		''' Copies the implicit PropertyChangedEvent delegate to a local before the null test. This
		''' way a handler removed between the test and the call cannot cause a null invocation.
		''' </summary>
		Protected Sub RaisePropertyChanged(ByVal propertyName As String)
			Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
			If (Not (propertyChanged) Is Nothing) Then
				propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
			End If
		End Sub
	End Class
	
	'''<remarks/>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
	 System.SerializableAttribute(),  _
	 System.Diagnostics.DebuggerStepThroughAttribute(),  _
	 System.ComponentModel.DesignerCategoryAttribute("code"),  _
	 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroInformacion.xsd")>  _
	Public Class IDFacturaComunitariaTypeIDEmisorFactura
		Inherits Object
		Implements System.ComponentModel.INotifyPropertyChanged
		
		Private nombreRazonField As String
		
		''' <summary>
		''' Typed Object because it carries one of two shapes: a String, serialized as NIF, or an
		''' IDOtroType, serialized as IDOtro. The serializer throws on any other type.
		''' </summary>
		Private itemField As Object
		
		<System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
		Public Property NombreRazon() As String
			Get
				Return Me.nombreRazonField
			End Get
			Set
				Me.nombreRazonField = value
				Me.RaisePropertyChanged("NombreRazon")
			End Set
		End Property
		
		'''<remarks/>
		<System.Xml.Serialization.XmlElementAttribute("IDOtro", GetType(IDOtroType), Order:=1),  _
		 System.Xml.Serialization.XmlElementAttribute("NIF", GetType(String), Order:=1)>  _
		Public Property Item() As Object
			Get
				Return Me.itemField
			End Get
			Set
				' Assigning a new object replaces the previous choice, so only one of NIF and
				' IDOtro is ever written.
				Me.itemField = value
				Me.RaisePropertyChanged("Item")
			End Set
		End Property
		
		Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
		
		Protected Sub RaisePropertyChanged(ByVal propertyName As String)
			Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
			If (Not (propertyChanged) Is Nothing) Then
				propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
			End If
		End Sub
	End Class
	
	'''<remarks/>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
	 System.SerializableAttribute(),  _
	 System.Diagnostics.DebuggerStepThroughAttribute(),  _
	 System.ComponentModel.DesignerCategoryAttribute("code"),  _
	 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroInformacion.xsd")>  _
	Public Class IDOtroType
		Inherits Object
		Implements System.ComponentModel.INotifyPropertyChanged
		
		Private codigoPaisField As CountryType2
		
		''' <summary>
		''' CodigoPais is a value type and cannot be Nothing. XmlSerializer writes it only while
		''' this flag is True, so it starts as False and the country code is omitted. On
		''' deserialization the flag is set to True when the element is present.
		''' </summary>
		Private codigoPaisFieldSpecified As Boolean
		
		''' <summary>
		''' Unlike CodigoPais, IDType has no Specified flag, so it is always written, using the
		''' enum's default value if never set.
		''' </summary>
		Private iDTypeField As PersonaFisicaJuridicaIDTypeType
		
		Private idField As String
		
		'''<remarks/>
		<System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
		Public Property CodigoPais() As CountryType2
			Get
				Return Me.codigoPaisField
			End Get
			Set
				Me.codigoPaisField = value
				Me.RaisePropertyChanged("CodigoPais")
			End Set
		End Property
		
		'''<remarks/>
		<System.Xml.Serialization.XmlIgnoreAttribute()>  _
		Public Property CodigoPaisSpecified() As Boolean
			Get
				Return Me.codigoPaisFieldSpecified
			End Get
			Set
				Me.codigoPaisFieldSpecified = value
				Me.RaisePropertyChanged("CodigoPaisSpecified")
			End Set
		End Property
		
		'''<remarks/>
		<System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
		Public Property IDType() As PersonaFisicaJuridicaIDTypeType
			Get
				Return Me.iDTypeField
			End Get
			Set
				Me.iDTypeField = value
				Me.RaisePropertyChanged("IDType")
			End Set
		End Property
		
		'''<remarks/>
		<System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
		Public Property ID() As String
			Get
				Return Me.idField
			End Get
			Set
				Me.idField = value
				Me.RaisePropertyChanged("ID")
			End Set
		End Property
		
		Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
		
		''' <summary>
		''' Handlers run on the calling thread, synchronously, before the setter returns.
		''' </summary>
		Protected Sub RaisePropertyChanged(ByVal propertyName As String)
			Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
			If (Not (propertyChanged) Is Nothing) Then
				propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
			End If
		End Sub
	End Class
	
End Namespace
