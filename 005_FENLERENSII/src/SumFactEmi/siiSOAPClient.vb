' SOAP client, built on WCF's ClientBase, for five issued-invoice operations: supply,
' cancellation, query, and two queries of invoices reported by clients. Each operation appears
' twice. A convenience function takes the bare body, wraps it in a request message, calls itself
' through the siiSOAP interface and returns the unwrapped reply. The matching interface
' implementation hands the request message to the ClientBase channel. Every call therefore runs
' convenience function, then interface member, then Channel, then service. Binding and address
' come from whichever constructor is used.
Option Strict On
Option Explicit On


Namespace SumFactEmi
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Public Class siiSOAPClient
        Inherits System.ServiceModel.ClientBase(Of FENLEREN.SII.SumFactEmi.siiSOAP)
        Implements FENLEREN.SII.SumFactEmi.siiSOAP
        
        ''' <summary>
        ''' ClientBase looks up the endpoint for the siiSOAP contract in application configuration.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Uses the named endpoint entry from configuration.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub
        
        ''' <summary>
        ''' Takes the binding from the named configuration entry, but the given address string
        ''' replaces the configured address.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Needs no configuration file: both binding and address are supplied in code, which is how
        ''' SiiBienesInv builds its own client.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Advanced browsability hides this member from normal IntelliSense; the convenience method
        ''' below reaches it through the interface cast.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function SumFactEmi_siiSOAP_SuministroLRFacturasEmitidas(ByVal request As FENLEREN.SII.SumFactEmi.SuministroLRFacturasEmitidasRequest) As FENLEREN.SII.SumFactEmi.SuministroLRFacturasEmitidasResponse Implements FENLEREN.SII.SumFactEmi.siiSOAP.SuministroLRFacturasEmitidas
            ' ClientBase creates the Channel and opens it on first use. Faults and communication
            ' errors propagate to the caller unchanged.
            Return MyBase.Channel.SuministroLRFacturasEmitidas(request)
        End Function
        
        Public Function SuministroLRFacturasEmitidas(ByVal SuministroLRFacturasEmitidas1 As FENLEREN.SII.SumFactEmi.SuministroLRFacturasEmitidas) As FENLEREN.SII.SumFactEmi.RespuestaLRFEmitidasType
            ' Wraps the bare body in the request message the contract expects.
            Dim inValue As FENLEREN.SII.SumFactEmi.SuministroLRFacturasEmitidasRequest = New FENLEREN.SII.SumFactEmi.SuministroLRFacturasEmitidasRequest()
            inValue.SuministroLRFacturasEmitidas = SuministroLRFacturasEmitidas1
            ' The cast dispatches to the Implements member above, not back into this method, since
            ' the parameter types differ.
            Dim retVal As FENLEREN.SII.SumFactEmi.SuministroLRFacturasEmitidasResponse = CType(Me,FENLEREN.SII.SumFactEmi.siiSOAP).SuministroLRFacturasEmitidas(inValue)
            ' Only the reply body is returned; the response wrapper is discarded.
            Return retVal.RespuestaLRFacturasEmitidas
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function SumFactEmi_siiSOAP_AnulacionLRFacturasEmitidas(ByVal request As FENLEREN.SII.SumFactEmi.AnulacionLRFacturasEmitidasRequest) As FENLEREN.SII.SumFactEmi.AnulacionLRFacturasEmitidasResponse Implements FENLEREN.SII.SumFactEmi.siiSOAP.AnulacionLRFacturasEmitidas
            Return MyBase.Channel.AnulacionLRFacturasEmitidas(request)
        End Function
        
        Public Function AnulacionLRFacturasEmitidas(ByVal BajaLRFacturasEmitidas As FENLEREN.SII.SumFactEmi.BajaLRFacturasEmitidas) As FENLEREN.SII.SumFactEmi.RespuestaLRBajaFEmitidasType
            ' The cancellation body goes into the BajaLRFacturasEmitidas slot of the request, not
            ' a slot named after the operation.
            Dim inValue As FENLEREN.SII.SumFactEmi.AnulacionLRFacturasEmitidasRequest = New FENLEREN.SII.SumFactEmi.AnulacionLRFacturasEmitidasRequest()
            inValue.BajaLRFacturasEmitidas = BajaLRFacturasEmitidas
            Dim retVal As FENLEREN.SII.SumFactEmi.AnulacionLRFacturasEmitidasResponse = CType(Me,FENLEREN.SII.SumFactEmi.siiSOAP).AnulacionLRFacturasEmitidas(inValue)
            ' Returns the cancellation reply body, RespuestaLRBajaFacturasEmitidas.
            Return retVal.RespuestaLRBajaFacturasEmitidas
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function SumFactEmi_siiSOAP_ConsultaLRFacturasEmitidas(ByVal request As FENLEREN.SII.SumFactEmi.ConsultaLRFacturasEmitidasRequest) As FENLEREN.SII.SumFactEmi.ConsultaLRFacturasEmitidasResponse Implements FENLEREN.SII.SumFactEmi.siiSOAP.ConsultaLRFacturasEmitidas
            Return MyBase.Channel.ConsultaLRFacturasEmitidas(request)
        End Function
        
        Public Function ConsultaLRFacturasEmitidas(ByVal ConsultaLRFacturasEmitidas1 As FENLEREN.SII.SumFactEmi.LRConsultaEmitidasType) As FENLEREN.SII.SumFactEmi.RespuestaConsultaLRFacturasEmitidasType
            ' Same wrap, call and unwrap sequence as the supply operation, applied to an
            ' LRConsultaEmitidasType query.
            Dim inValue As FENLEREN.SII.SumFactEmi.ConsultaLRFacturasEmitidasRequest = New FENLEREN.SII.SumFactEmi.ConsultaLRFacturasEmitidasRequest()
            inValue.ConsultaLRFacturasEmitidas = ConsultaLRFacturasEmitidas1
            Dim retVal As FENLEREN.SII.SumFactEmi.ConsultaLRFacturasEmitidasResponse = CType(Me,FENLEREN.SII.SumFactEmi.siiSOAP).ConsultaLRFacturasEmitidas(inValue)
            Return retVal.RespuestaConsultaLRFacturasEmitidas
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function SumFactEmi_siiSOAP_ConsultaLRFactInformadasCliente(ByVal request As FENLEREN.SII.SumFactEmi.ConsultaLRFactInformadasClienteRequest) As FENLEREN.SII.SumFactEmi.ConsultaLRFactInformadasClienteResponse Implements FENLEREN.SII.SumFactEmi.siiSOAP.ConsultaLRFactInformadasCliente
            Return MyBase.Channel.ConsultaLRFactInformadasCliente(request)
        End Function
        
        Public Function ConsultaLRFactInformadasCliente(ByVal ConsultaLRFactInformadasCliente1 As FENLEREN.SII.SumFactEmi.ConsultaLRFactInformadasClienteType) As FENLEREN.SII.SumFactEmi.RespuestaConsultaLRFactInformadasClienteType
            ' Wraps the query body; the reply type is the matching
            ' RespuestaConsultaLRFactInformadasClienteType.
            Dim inValue As FENLEREN.SII.SumFactEmi.ConsultaLRFactInformadasClienteRequest = New FENLEREN.SII.SumFactEmi.ConsultaLRFactInformadasClienteRequest()
            inValue.ConsultaLRFactInformadasCliente = ConsultaLRFactInformadasCliente1
            Dim retVal As FENLEREN.SII.SumFactEmi.ConsultaLRFactInformadasClienteResponse = CType(Me,FENLEREN.SII.SumFactEmi.siiSOAP).ConsultaLRFactInformadasCliente(inValue)
            Return retVal.RespuestaConsultaLRFactInformadasCliente
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function SumFactEmi_siiSOAP_ConsultaLRFactInformadasAgrupadasCliente(ByVal request As FENLEREN.SII.SumFactEmi.ConsultaLRFactInformadasAgrupadasClienteRequest) As FENLEREN.SII.SumFactEmi.ConsultaLRFactInformadasAgrupadasClienteResponse Implements FENLEREN.SII.SumFactEmi.siiSOAP.ConsultaLRFactInformadasAgrupadasCliente
            Return MyBase.Channel.ConsultaLRFactInformadasAgrupadasCliente(request)
        End Function
        
        Public Function ConsultaLRFactInformadasAgrupadasCliente(ByVal ConsultaLRFactInformadasAgrupadasCliente1 As FENLEREN.SII.SumFactEmi.ConsultaLRFactInformadasAgrupadasClienteType) As FENLEREN.SII.SumFactEmi.RespuestaConsultaLRFactInformadasAgrupadasClienteType
            ' Wraps the grouped query body; as with the others, an exception from the channel
            ' leaves retVal unassigned and propagates.
            Dim inValue As FENLEREN.SII.SumFactEmi.ConsultaLRFactInformadasAgrupadasClienteRequest = New FENLEREN.SII.SumFactEmi.ConsultaLRFactInformadasAgrupadasClienteRequest()
            inValue.ConsultaLRFactInformadasAgrupadasCliente = ConsultaLRFactInformadasAgrupadasCliente1
            Dim retVal As FENLEREN.SII.SumFactEmi.ConsultaLRFactInformadasAgrupadasClienteResponse = CType(Me,FENLEREN.SII.SumFactEmi.siiSOAP).ConsultaLRFactInformadasAgrupadasCliente(inValue)
            Return retVal.RespuestaConsultaLRFactInformadasAgrupadasCliente
        End Function
    End Class
End Namespace
