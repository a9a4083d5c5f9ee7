' Holds the XML-serialized message types and the SOAP client for sending and querying payment
' records of received invoices. Each data class keeps its values in private fields and raises
' PropertyChanged on every property set, while the XmlElement Order attributes fix the order of
' child elements when serialized. siiSOAPClient builds on a WCF ClientBase channel. Its public
' methods wrap the payload in a request object, call the siiSOAP interface implementation, which
' forwards to the channel, and return the body taken from the response wrapper.
Option Strict On
Option Explicit On


Namespace SumPagosRecibidas
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es"& _ 
        "/aeat/ssii/fact/ws/SuministroInformacion.xsd")>  _
    Public Class PersonaFisicaJuridicaESType
        Inherits Object
        Implements Global.System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Backing fields for the three elements. A field left as Nothing is left out of the
        ''' serialized XML rather than written as an empty element.
        ''' </summary>
        Private nombreRazonField As String
        
        Private nIFRepresentanteField As String
        
        Private nIFField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property NombreRazon() As String
            Get
                Return Me.nombreRazonField
            End Get
            Set
                Me.nombreRazonField = value
                ' The event fires on every assignment, even when the new value equals the old one.
                Me.RaisePropertyChanged("NombreRazon")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property NIFRepresentante() As String
            Get
                Return Me.nIFRepresentanteField
            End Get
            Set
                Me.nIFRepresentanteField = value
                Me.RaisePropertyChanged("NIFRepresentante")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property NIF() As String
            Get
                Return Me.nIFField
            End Get
            Set
                Me.nIFField = value
                Me.RaisePropertyChanged("NIF")
            End Set
        End Property
        
        Public Event PropertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' The event's hidden backing delegate, PropertyChangedEvent, is copied to a local before
        ''' the null check. A handler removed between the check and the call therefore cannot turn
        ''' the invocation into a NullReferenceException.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es"& _ 
        "/aeat/ssii/fact/ws/SuministroInformacion.xsd")>  _
    Public Class SuministroInformacionCobrosPagos
        Inherits Object
        Implements Global.System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Header element, serialized first (Order 0).
        ''' </summary>
        Private cabeceraField As CabeceraSiiCobrosPagos
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property Cabecera() As CabeceraSiiCobrosPagos
            Get
                Return Me.cabeceraField
            End Get
            Set
                Me.cabeceraField = value
                Me.RaisePropertyChanged("Cabecera")
            End Set
        End Property
        
        Public Event PropertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    ''' <summary>
    ''' Client proxy: every operation call goes through MyBase.Channel, which ClientBase opens from
    ''' whichever constructor overload was used.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Public Class siiSOAPClient
        Inherits System.ServiceModel.ClientBase(Of FENLEREN.SII.SumPagosRecibidas.siiSOAP)
        Implements FENLEREN.SII.SumPagosRecibidas.siiSOAP
        
        ''' <summary>
        ''' The parameterless overload takes the binding and address from the single matching client
        ''' endpoint in the application configuration. The string overload chooses that endpoint by
        ''' its configuration name.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub
        
        ''' <summary>
        ''' Uses the named configuration's binding but replaces its address with remoteAddress.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Needs no configuration entry, since the caller supplies both the binding and the
        ''' address.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function SumPagosRecibidas_siiSOAP_SuministroLRPagosRecibidas(ByVal request As FENLEREN.SII.SumPagosRecibidas.SuministroLRPagosRecibidasRequest) As FENLEREN.SII.SumPagosRecibidas.SuministroLRPagosRecibidasResponse Implements FENLEREN.SII.SumPagosRecibidas.siiSOAP.SuministroLRPagosRecibidas
            ' Explicit interface implementation, hidden from IntelliSense by EditorBrowsable
            ' Advanced. It forwards the whole request wrapper to the channel, so SOAP faults and
            ' communication errors surface here as exceptions.
            Return MyBase.Channel.SuministroLRPagosRecibidas(request)
        End Function
        
        Public Function SuministroLRPagosRecibidas(ByVal SuministroLRPagosRecibidas1 As FENLEREN.SII.SumPagosRecibidas.SuministroLRPagosRecibidas) As FENLEREN.SII.SumPagosRecibidas.RespuestaLRPagosRecibidasType
            ' The payload is placed inside the request wrapper that the channel contract expects.
            Dim inValue As FENLEREN.SII.SumPagosRecibidas.SuministroLRPagosRecibidasRequest = New FENLEREN.SII.SumPagosRecibidas.SuministroLRPagosRecibidasRequest()
            inValue.SuministroLRPagosRecibidas = SuministroLRPagosRecibidas1
            ' The cast to siiSOAP routes the call through the interface member, which is the
            ' Advanced method above, instead of recursing into this overload.
            Dim retVal As FENLEREN.SII.SumPagosRecibidas.SuministroLRPagosRecibidasResponse = CType(Me,FENLEREN.SII.SumPagosRecibidas.siiSOAP).SuministroLRPagosRecibidas(inValue)
            ' Only the response body is returned; the wrapper itself is discarded.
            Return retVal.RespuestaLRPagosRecibidas
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function SumPagosRecibidas_siiSOAP_ConsultaLRPagosRecibidas(ByVal request As FENLEREN.SII.SumPagosRecibidas.ConsultaLRPagosRecibidasRequest) As FENLEREN.SII.SumPagosRecibidas.ConsultaLRPagosRecibidasResponse Implements FENLEREN.SII.SumPagosRecibidas.siiSOAP.ConsultaLRPagosRecibidas
            Return MyBase.Channel.ConsultaLRPagosRecibidas(request)
        End Function
        
        ''' <summary>
        ''' Query counterpart of SuministroLRPagosRecibidas, following the same wrap, dispatch
        ''' through the interface and unwrap sequence.
        ''' </summary>
        Public Function ConsultaLRPagosRecibidas(ByVal ConsultaPagos As FENLEREN.SII.SumPagosRecibidas.ConsultaPagosType) As FENLEREN.SII.SumPagosRecibidas.RespuestaConsultaPagosType
            Dim inValue As FENLEREN.SII.SumPagosRecibidas.ConsultaLRPagosRecibidasRequest = New FENLEREN.SII.SumPagosRecibidas.ConsultaLRPagosRecibidasRequest()
            inValue.ConsultaPagos = ConsultaPagos
            Dim retVal As FENLEREN.SII.SumPagosRecibidas.ConsultaLRPagosRecibidasResponse = CType(Me,FENLEREN.SII.SumPagosRecibidas.siiSOAP).ConsultaLRPagosRecibidas(inValue)
            Return retVal.RespuestaConsultaPagos
        End Function
    End Class
    
End Namespace
