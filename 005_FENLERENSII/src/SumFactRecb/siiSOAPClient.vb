' Exposes the received-invoice service operations of the siiSOAP contract through a WCF ClientBase
' proxy. Each of the five operations comes as a pair of methods. A hidden member implements the
' contract method and hands a request message object straight to the channel built by ClientBase.
' A public method of the contract's name wraps one body object in that request, calls the hidden
' member through the interface and returns one member of the response. The constructors only
' choose the endpoint configuration, address or binding, and ClientBase owns the channel from then
' on.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.ServiceModel
Imports System.Xml.Serialization


Namespace SumFactRecb
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Partial Public Class siiSOAPClient
        Inherits System.ServiceModel.ClientBase(Of FENLEREN.SII.SumFactRecb.siiSOAP)
        Implements FENLEREN.SII.SumFactRecb.siiSOAP
        
        ''' <summary>
        ''' ClientBase looks up the endpoint for this contract in the application configuration and
        ''' throws if it finds none, or more than one, to choose between.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' The name must match an endpoint element in configuration for this contract, or
        ''' construction fails.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub
        
        ''' <summary>
        ''' The string address replaces the configured one and is parsed into an endpoint address,
        ''' so a malformed URI fails here rather than on the first call.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Builds the endpoint wholly from code with no configuration lookup, which suits hosts
        ''' without an app.config section.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' EditorBrowsable Advanced hides this member from ordinary completion lists. Implementing
        ''' the contract method under another name leaves the contract's own name free for the
        ''' public wrapper below, which takes the unwrapped body instead.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function SumFactRecb_siiSOAP_SuministroLRFacturasRecibidas(ByVal request As FENLEREN.SII.SumFactRecb.SuministroLRFacturasRecibidasRequest) As FENLEREN.SII.SumFactRecb.SuministroLRFacturasRecibidasResponse Implements FENLEREN.SII.SumFactRecb.siiSOAP.SuministroLRFacturasRecibidas
            ' Channel is the proxy that ClientBase creates for the endpoint, so transport, fault
            ' and timeout errors surface as exceptions from this call.
            Return MyBase.Channel.SuministroLRFacturasRecibidas(request)
        End Function
        
        ''' <summary>
        ''' For example, a SuministroLRFacturasRecibidas body passed here goes into a new request,
        ''' travels through the interface to the hidden member above and out on the channel. Only
        ''' RespuestaLRFacturasRecibidas is then taken from the reply.
        ''' </summary>
        Public Function SuministroLRFacturasRecibidas(ByVal SuministroLRFacturasRecibidas1 As FENLEREN.SII.SumFactRecb.SuministroLRFacturasRecibidas) As FENLEREN.SII.SumFactRecb.RespuestaLRFRecibidasType
            Dim inValue As FENLEREN.SII.SumFactRecb.SuministroLRFacturasRecibidasRequest = New FENLEREN.SII.SumFactRecb.SuministroLRFacturasRecibidasRequest()
            inValue.SuministroLRFacturasRecibidas = SuministroLRFacturasRecibidas1
            ' The cast to siiSOAP is needed because the class has no member by this name that
            ' takes the request type, so the call must go through the interface to reach the
            ' hidden implementation.
            Dim retVal As FENLEREN.SII.SumFactRecb.SuministroLRFacturasRecibidasResponse = CType(Me,FENLEREN.SII.SumFactRecb.siiSOAP).SuministroLRFacturasRecibidas(inValue)
            Return retVal.RespuestaLRFacturasRecibidas
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function SumFactRecb_siiSOAP_AnulacionLRFacturasRecibidas(ByVal request As FENLEREN.SII.SumFactRecb.AnulacionLRFacturasRecibidasRequest) As FENLEREN.SII.SumFactRecb.AnulacionLRFacturasRecibidasResponse Implements FENLEREN.SII.SumFactRecb.siiSOAP.AnulacionLRFacturasRecibidas
            ' Pure pass-through, the same as the other hidden members.
            Return MyBase.Channel.AnulacionLRFacturasRecibidas(request)
        End Function
        
        ''' <summary>
        ''' Same wrap, call and unwrap steps, except that the body is stored in
        ''' BajaLRFacturasRecibidas and the reply member is RespuestaLRBajaFacturasRecibidas.
        ''' </summary>
        Public Function AnulacionLRFacturasRecibidas(ByVal BajaLRFacturasRecibidas As FENLEREN.SII.SumFactRecb.BajaLRFacturasRecibidas) As FENLEREN.SII.SumFactRecb.RespuestaLRBajaFRecibidasType
            Dim inValue As FENLEREN.SII.SumFactRecb.AnulacionLRFacturasRecibidasRequest = New FENLEREN.SII.SumFactRecb.AnulacionLRFacturasRecibidasRequest()
            inValue.BajaLRFacturasRecibidas = BajaLRFacturasRecibidas
            Dim retVal As FENLEREN.SII.SumFactRecb.AnulacionLRFacturasRecibidasResponse = CType(Me,FENLEREN.SII.SumFactRecb.siiSOAP).AnulacionLRFacturasRecibidas(inValue)
            Return retVal.RespuestaLRBajaFacturasRecibidas
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function SumFactRecb_siiSOAP_ConsultaLRFacturasRecibidas(ByVal request As FENLEREN.SII.SumFactRecb.ConsultaLRFacturasRecibidasRequest) As FENLEREN.SII.SumFactRecb.ConsultaLRFacturasRecibidasResponse Implements FENLEREN.SII.SumFactRecb.siiSOAP.ConsultaLRFacturasRecibidas
            Return MyBase.Channel.ConsultaLRFacturasRecibidas(request)
        End Function
        
        ''' <summary>
        ''' The query body is an LRConsultaRecibidasType, which goes into the request's
        ''' ConsultaLRFacturasRecibidas member.
        ''' </summary>
        Public Function ConsultaLRFacturasRecibidas(ByVal ConsultaLRFacturasRecibidas1 As FENLEREN.SII.SumFactRecb.LRConsultaRecibidasType) As FENLEREN.SII.SumFactRecb.RespuestaConsultaLRFacturasRecibidasType
            Dim inValue As FENLEREN.SII.SumFactRecb.ConsultaLRFacturasRecibidasRequest = New FENLEREN.SII.SumFactRecb.ConsultaLRFacturasRecibidasRequest()
            inValue.ConsultaLRFacturasRecibidas = ConsultaLRFacturasRecibidas1
            Dim retVal As FENLEREN.SII.SumFactRecb.ConsultaLRFacturasRecibidasResponse = CType(Me,FENLEREN.SII.SumFactRecb.siiSOAP).ConsultaLRFacturasRecibidas(inValue)
            Return retVal.RespuestaConsultaLRFacturasRecibidas
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function SumFactRecb_siiSOAP_ConsultaLRFactInformadasProveedor(ByVal request As FENLEREN.SII.SumFactRecb.ConsultaLRFactInformadasProveedorRequest) As FENLEREN.SII.SumFactRecb.ConsultaLRFactInformadasProveedorResponse Implements FENLEREN.SII.SumFactRecb.siiSOAP.ConsultaLRFactInformadasProveedor
            Return MyBase.Channel.ConsultaLRFactInformadasProveedor(request)
        End Function
        
        ''' <summary>
        ''' Wraps the supplier query in its own request type and returns
        ''' RespuestaConsultaLRFactInformadasProveedor from the reply.
        ''' </summary>
        Public Function ConsultaLRFactInformadasProveedor(ByVal ConsultaLRFactInformadasProveedor1 As FENLEREN.SII.SumFactRecb.ConsultaLRFactInformadasProveedorType) As FENLEREN.SII.SumFactRecb.RespuestaConsultaLRFactInformadasProveedorType
            Dim inValue As FENLEREN.SII.SumFactRecb.ConsultaLRFactInformadasProveedorRequest = New FENLEREN.SII.SumFactRecb.ConsultaLRFactInformadasProveedorRequest()
            inValue.ConsultaLRFactInformadasProveedor = ConsultaLRFactInformadasProveedor1
            Dim retVal As FENLEREN.SII.SumFactRecb.ConsultaLRFactInformadasProveedorResponse = CType(Me,FENLEREN.SII.SumFactRecb.siiSOAP).ConsultaLRFactInformadasProveedor(inValue)
            Return retVal.RespuestaConsultaLRFactInformadasProveedor
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function SumFactRecb_siiSOAP_ConsultaLRFactInformadasAgrupadasProveedor(ByVal request As FENLEREN.SII.SumFactRecb.ConsultaLRFactInformadasAgrupadasProveedorRequest) As FENLEREN.SII.SumFactRecb.ConsultaLRFactInformadasAgrupadasProveedorResponse Implements FENLEREN.SII.SumFactRecb.siiSOAP.ConsultaLRFactInformadasAgrupadasProveedor
            Return MyBase.Channel.ConsultaLRFactInformadasAgrupadasProveedor(request)
        End Function
        
        ''' <summary>
        ''' The grouped variant follows the same steps with its own request, response and body
        ''' types.
        ''' </summary>
        Public Function ConsultaLRFactInformadasAgrupadasProveedor(ByVal ConsultaLRFactInformadasAgrupadasProveedor1 As FENLEREN.SII.SumFactRecb.ConsultaLRFactInformadasAgrupadasProveedorType) As FENLEREN.SII.SumFactRecb.RespuestaConsultaLRFactInformadasAgrupadasProveedorType
            Dim inValue As FENLEREN.SII.SumFactRecb.ConsultaLRFactInformadasAgrupadasProveedorRequest = New FENLEREN.SII.SumFactRecb.ConsultaLRFactInformadasAgrupadasProveedorRequest()
            inValue.ConsultaLRFactInformadasAgrupadasProveedor = ConsultaLRFactInformadasAgrupadasProveedor1
            Dim retVal As FENLEREN.SII.SumFactRecb.ConsultaLRFactInformadasAgrupadasProveedorResponse = CType(Me,FENLEREN.SII.SumFactRecb.siiSOAP).ConsultaLRFactInformadasAgrupadasProveedor(inValue)
            Return retVal.RespuestaConsultaLRFactInformadasAgrupadasProveedor
        End Function
    End Class
End Namespace
