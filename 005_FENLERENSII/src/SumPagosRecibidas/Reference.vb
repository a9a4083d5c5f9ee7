' Defines XML-serializable data classes for one entry of a payments list. LRPagosEmitidasType
' pairs an invoice identifier with an array of payment records. IDFacturaRecibidaNombreBCType
' identifies the invoice by its issuer, a series number and an issue date. The issuer class holds
' a name and one identifier that is written as either an IDOtro element or a NIF element. Every
' property setter stores the value and then raises PropertyChanged with the property's name, which
' lets bound views refresh. XmlElement Order values fix the sequence of the child elements in the
' serialized XML.
Option Strict Off
Option Explicit On

Namespace SumPagosRecibidas
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/" &  _
        "ssii/fact/ws/SuministroLR.xsd")>  _
    Partial Public Class LRPagosEmitidasType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Backing store for IDFactura, written first because of Order 0.
        ''' </summary>
        Private iDFacturaField As IDFacturaRecibidaNombreBCType
        
        ''' <summary>
        ''' Serialized as a Pagos wrapper with one Pago child per array entry, in the namespace
        ''' given on the item attribute. Because IsNullable is false, a Nothing entry is not written
        ''' as a nil element.
        ''' </summary>
        Private pagosField() As DatosPagoCobroType
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property IDFactura() As IDFacturaRecibidaNombreBCType
            Get
                Return Me.iDFacturaField
            End Get
            Set
                Me.iDFacturaField = value
                ' The event fires on every assignment, even when the new value equals the old one,
                ' because no comparison is made first.
                Me.RaisePropertyChanged("IDFactura")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=1),  _
         System.Xml.Serialization.XmlArrayItemAttribute("Pago", [Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicacione"& _ 
            "s/es/aeat/ssii/fact/ws/SuministroInformacion.xsd", IsNullable:=false)>  _
        Public Property Pagos() As DatosPagoCobroType()
            Get
                Return Me.pagosField
            End Get
            Set
                ' Only replacing the whole array raises the event. Changing an element inside the
                ' existing array goes unnoticed by listeners.
                Me.pagosField = value
                Me.RaisePropertyChanged("Pagos")
            End Set
        End Property
        
        ''' <summary>
        ''' VB backs this event with a hidden PropertyChangedEvent field, which RaisePropertyChanged
        ''' reads directly.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Copying the handler to a local first means a subscriber removed between the test and
            ' the call cannot leave a null delegate to be invoked.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            ' Parsed as Not (propertyChanged Is Nothing), so the event is raised only when there
            ' is at least one subscriber.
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
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/" &  _
        "ssii/fact/ws/SuministroInformacion.xsd")>  _
    Partial Public Class IDFacturaRecibidaNombreBCType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private iDEmisorFacturaField As IDFacturaRecibidaNombreBCTypeIDEmisorFactura
        
        Private numSerieFacturaEmisorField As String
        
        ''' <summary>
        ''' Kept as a plain string that the serializer writes unchanged. No date format is checked
        ''' or applied here.
        ''' </summary>
        Private fechaExpedicionFacturaEmisorField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property IDEmisorFactura() As IDFacturaRecibidaNombreBCTypeIDEmisorFactura
            Get
                Return Me.iDEmisorFacturaField
            End Get
            Set
                Me.iDEmisorFacturaField = value
                Me.RaisePropertyChanged("IDEmisorFactura")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property NumSerieFacturaEmisor() As String
            Get
                ' Written second, between the issuer and the date, as Order 1 requires.
                Return Me.numSerieFacturaEmisorField
            End Get
            Set
                Me.numSerieFacturaEmisorField = value
                Me.RaisePropertyChanged("NumSerieFacturaEmisor")
            End Set
        End Property
        
        '''<remarks/>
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
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Same snapshot-then-test pattern as in LRPagosEmitidasType.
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
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/"& _ 
        "es/aeat/ssii/fact/ws/SuministroInformacion.xsd")>  _
    Partial Public Class IDFacturaRecibidaNombreBCTypeIDEmisorFactura
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private nombreRazonField As String
        
        ''' <summary>
        ''' Holds either an IDOtroType or a String. When the object is serialized, the runtime type
        ''' picks the element name: a String becomes NIF, and an IDOtroType becomes IDOtro.
        ''' </summary>
        Private itemField As Object
        
        '''<remarks/>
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
                ' A caller reading this must test the runtime type to know which identifier was
                ' deserialized.
                Return Me.itemField
            End Get
            Set
                ' The setter accepts any object. A value of some other type is only rejected when
                ' the object is serialized, because it matches neither XmlElement mapping.
                Me.itemField = value
                Me.RaisePropertyChanged("Item")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Uses the same local-copy guard as the other classes, so listeners receive this
            ' instance as the sender.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
End Namespace
