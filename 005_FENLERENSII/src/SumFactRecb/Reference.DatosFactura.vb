' Defines XML-serializable data classes for received-invoice records: rectified amounts, VAT
' breakdown lines, counterparty identity, and two response-record shapes that extend
' FacturaRespuestaType. XmlSerializer reads and writes these classes, and the attributes fix
' element names, order, namespaces and which optional elements appear. Every property setter
' stores its value and then raises PropertyChanged, so a bound view or other listener sees each
' assignment. Amounts, rates and dates are held as String and copied to XML exactly as given, so
' the caller does all number and date formatting. Optional value elements rely on a companion
' Specified flag that must be set along with the value.
Option Strict On
Option Explicit On

Imports System


Namespace SumFactRecb
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/apli"& _ 
        "caciones/es/aeat/ssii/fact/ws/SuministroInformacion.xsd")>  _
    Partial Public Class DesgloseRectificacionType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' The three rectified amounts are plain strings, so nothing checks or formats them;
        ''' "100.00" is written as &lt;BaseImponible&gt;100.00&lt;/BaseImponible&gt;-style text
        ''' exactly as stored, and Nothing means the element is left out.
        ''' </summary>
        Private baseRectificadaField As String
        
        Private cuotaRectificadaField As String
        
        Private cuotaRecargoRectificadoField As String
        
        ''' <summary>
        ''' Order values 0, 1 and 2 make XmlSerializer write these elements in that sequence and
        ''' expect them in that sequence when reading; renumbering changes the XML the schema
        ''' accepts.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property BaseRectificada() As String
            Get
                Return Me.baseRectificadaField
            End Get
            Set
                Me.baseRectificadaField = value
                ' The event is raised after the field is assigned, so a handler that reads the
                ' property gets the new value; it fires on every assignment, even when the value
                ' is unchanged.
                Me.RaisePropertyChanged("BaseRectificada")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property CuotaRectificada() As String
            Get
                Return Me.cuotaRectificadaField
            End Get
            Set
                Me.cuotaRectificadaField = value
                Me.RaisePropertyChanged("CuotaRectificada")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property CuotaRecargoRectificado() As String
            Get
                Return Me.cuotaRecargoRectificadoField
            End Get
            Set
                Me.cuotaRecargoRectificadoField = value
                Me.RaisePropertyChanged("CuotaRecargoRectificado")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Shared by all setters in this class: it notifies listeners with the property name passed
        ''' in, which must match the public property name so that bindings keyed on that name
        ''' update.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' PropertyChangedEvent is the hidden delegate field that Visual Basic creates for the
            ' PropertyChanged event; copying it to a local means a handler removed on another
            ' thread between the test and the call cannot leave a Nothing delegate to invoke.
            Dim propertyChangedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            ' With no subscribers the delegate is Nothing and the notification is skipped, so
            ' setting properties on an object nobody listens to costs only the assignment.
            If (Not (propertyChangedHandler) Is Nothing) Then
                propertyChangedHandler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/apli"& _ 
        "caciones/es/aeat/ssii/fact/ws/RespuestaConsultaLR.xsd")>  _
    Partial Public Class FacturaRespuestaInformadaClienteType
        Inherits FENLEREN.SII.SumFactRecb.FacturaRespuestaType
        
        ''' <summary>
        ''' This class adds its own elements after those of FacturaRespuestaType and uses a
        ''' different XmlType namespace from the breakdown types it holds, so its child types are
        ''' written in their own namespace.
        ''' </summary>
        Private desgloseFacturaField As DesgloseFacturaRecibidasType
        
        Private fechaRegContableField As String
        
        Private pagosField As FacturaARType
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property DesgloseFactura() As DesgloseFacturaRecibidasType
            Get
                Return Me.desgloseFacturaField
            End Get
            Set
                Me.desgloseFacturaField = value
                ' RaisePropertyChanged is not declared in this class, so the call goes to the
                ' member inherited from FacturaRespuestaType, and subscribers attach to that
                ' inherited event.
                Me.RaisePropertyChanged("DesgloseFactura")
            End Set
        End Property
        
        ''' <summary>
        ''' The registration date is a String rather than Date, so no culture or format conversion
        ''' happens; the text must already be in the form the schema expects.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property FechaRegContable() As String
            Get
                Return Me.fechaRegContableField
            End Get
            Set
                Me.fechaRegContableField = value
                Me.RaisePropertyChanged("FechaRegContable")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property Pagos() As FacturaARType
            Get
                Return Me.pagosField
            End Get
            Set
                ' Assigning a new FacturaARType raises the event, but changes made later inside
                ' the assigned object do not notify this class.
                Me.pagosField = value
                Me.RaisePropertyChanged("Pagos")
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/apli"& _ 
        "caciones/es/aeat/ssii/fact/ws/SuministroInformacion.xsd")>  _
    Partial Public Class DesgloseFacturaRecibidasType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Two separate arrays hold reverse-charge lines and ordinary VAT lines; a Nothing array
        ''' makes XmlSerializer omit that whole group element.
        ''' </summary>
        Private inversionSujetoPasivoField() As DetalleIVARecibida2Type
        
        Private desgloseIVAField() As DetalleIVARecibidaType
        
        ''' <summary>
        ''' XmlArray writes a wrapper element named after the property, and XmlArrayItem names each
        ''' entry DetalleIVA; with IsNullable false, Nothing entries in the array are skipped
        ''' instead of being written as nil elements.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=0),  _
         System.Xml.Serialization.XmlArrayItemAttribute("DetalleIVA", IsNullable:=false)>  _
        Public Property InversionSujetoPasivo() As DetalleIVARecibida2Type()
            Get
                Return Me.inversionSujetoPasivoField
            End Get
            Set
                Me.inversionSujetoPasivoField = value
                Me.RaisePropertyChanged("InversionSujetoPasivo")
            End Set
        End Property
        
        ''' <summary>
        ''' Both arrays use the same item name, DetalleIVA, so only the wrapper element
        ''' (InversionSujetoPasivo or DesgloseIVA) tells which item type the reader builds: entries
        ''' under the first become DetalleIVARecibida2Type, under the second DetalleIVARecibidaType.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=1),  _
         System.Xml.Serialization.XmlArrayItemAttribute("DetalleIVA", IsNullable:=false)>  _
        Public Property DesgloseIVA() As DetalleIVARecibidaType()
            Get
                Return Me.desgloseIVAField
            End Get
            Set
                ' Only replacing the array reference raises the event; changing an element inside
                ' the existing array, or an element's properties, does not notify listeners of
                ' this object.
                Me.desgloseIVAField = value
                Me.RaisePropertyChanged("DesgloseIVA")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Same pattern as the other classes: copy the delegate, test for Nothing, then invoke with
        ''' this instance as sender.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChangedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChangedHandler) Is Nothing) Then
                propertyChangedHandler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/apli"& _ 
        "caciones/es/aeat/ssii/fact/ws/SuministroInformacion.xsd")>  _
    Partial Public Class DetalleIVARecibida2Type
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' These fields match those of DetalleIVARecibidaType without the two compensation fields,
        ''' so BienInversion here is element number 5 rather than 7.
        ''' </summary>
        Private tipoImpositivoField As String
        
        Private baseImponibleField As String
        
        Private cuotaSoportadaField As String
        
        Private tipoRecargoEquivalenciaField As String
        
        Private cuotaRecargoEquivalenciaField As String
        
        ''' <summary>
        ''' BienInversion is paired with bienInversionFieldSpecified; XmlSerializer writes the
        ''' BienInversion element only when the flag is True, and sets the flag to True when it
        ''' reads one.
        ''' </summary>
        Private bienInversionField As BienInversionType
        
        Private bienInversionFieldSpecified As Boolean
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property TipoImpositivo() As String
            Get
                Return Me.tipoImpositivoField
            End Get
            Set
                Me.tipoImpositivoField = value
                Me.RaisePropertyChanged("TipoImpositivo")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property BaseImponible() As String
            Get
                Return Me.baseImponibleField
            End Get
            Set
                Me.baseImponibleField = value
                Me.RaisePropertyChanged("BaseImponible")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property CuotaSoportada() As String
            Get
                Return Me.cuotaSoportadaField
            End Get
            Set
                Me.cuotaSoportadaField = value
                Me.RaisePropertyChanged("CuotaSoportada")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property TipoRecargoEquivalencia() As String
            Get
                Return Me.tipoRecargoEquivalenciaField
            End Get
            Set
                Me.tipoRecargoEquivalenciaField = value
                Me.RaisePropertyChanged("TipoRecargoEquivalencia")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property CuotaRecargoEquivalencia() As String
            Get
                Return Me.cuotaRecargoEquivalenciaField
            End Get
            Set
                Me.cuotaRecargoEquivalenciaField = value
                Me.RaisePropertyChanged("CuotaRecargoEquivalencia")
            End Set
        End Property
        
        ''' <summary>
        ''' Example: BienInversion assigned but BienInversionSpecified left False means no
        ''' BienInversion element is written; both must be set for the value to reach the XML.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
        Public Property BienInversion() As BienInversionType
            Get
                Return Me.bienInversionField
            End Get
            Set
                Me.bienInversionField = value
                Me.RaisePropertyChanged("BienInversion")
            End Set
        End Property
        
        ''' <summary>
        ''' XmlIgnore keeps the flag itself out of the XML; it is read only by the serializer's
        ''' Specified naming convention for the BienInversion property.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property BienInversionSpecified() As Boolean
            Get
                Return Me.bienInversionFieldSpecified
            End Get
            Set
                ' This setter does not change BienInversion, and the BienInversion setter does not
                ' change this flag, so callers keep the two in step.
                Me.bienInversionFieldSpecified = value
                Me.RaisePropertyChanged("BienInversionSpecified")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Copying the delegate first avoids a Nothing reference if the last handler is removed
            ' between the test and the call.
            Dim propertyChangedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChangedHandler) Is Nothing) Then
                propertyChangedHandler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/apli"& _ 
        "caciones/es/aeat/ssii/fact/ws/SuministroInformacion.xsd")>  _
    Partial Public Class DetalleIVARecibidaType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Per-line VAT detail for ordinary received invoices; the rate, base, supported tax and
        ''' equivalence-surcharge values are strings written verbatim in element order 0 to 4.
        ''' </summary>
        Private tipoImpositivoField As String
        
        Private baseImponibleField As String
        
        Private cuotaSoportadaField As String
        
        Private tipoRecargoEquivalenciaField As String
        
        Private cuotaRecargoEquivalenciaField As String
        
        ''' <summary>
        ''' The two compensation fields come at orders 5 and 6 and are ordinary strings with no
        ''' Specified flag, so they are written whenever they are not Nothing.
        ''' </summary>
        Private porcentCompensacionREAGYPField As String
        
        Private importeCompensacionREAGYPField As String
        
        Private bienInversionField As BienInversionType
        
        Private bienInversionFieldSpecified As Boolean
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property TipoImpositivo() As String
            Get
                Return Me.tipoImpositivoField
            End Get
            Set
                Me.tipoImpositivoField = value
                Me.RaisePropertyChanged("TipoImpositivo")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property BaseImponible() As String
            Get
                Return Me.baseImponibleField
            End Get
            Set
                Me.baseImponibleField = value
                Me.RaisePropertyChanged("BaseImponible")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property CuotaSoportada() As String
            Get
                Return Me.cuotaSoportadaField
            End Get
            Set
                Me.cuotaSoportadaField = value
                Me.RaisePropertyChanged("CuotaSoportada")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property TipoRecargoEquivalencia() As String
            Get
                Return Me.tipoRecargoEquivalenciaField
            End Get
            Set
                Me.tipoRecargoEquivalenciaField = value
                Me.RaisePropertyChanged("TipoRecargoEquivalencia")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property CuotaRecargoEquivalencia() As String
            Get
                Return Me.cuotaRecargoEquivalenciaField
            End Get
            Set
                Me.cuotaRecargoEquivalenciaField = value
                Me.RaisePropertyChanged("CuotaRecargoEquivalencia")
            End Set
        End Property
        
        ''' <summary>
        ''' Adding an element before BienInversion here would shift its order; BienInversion must
        ''' stay last (order 7) to match the element sequence the reader expects.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
        Public Property PorcentCompensacionREAGYP() As String
            Get
                Return Me.porcentCompensacionREAGYPField
            End Get
            Set
                Me.porcentCompensacionREAGYPField = value
                Me.RaisePropertyChanged("PorcentCompensacionREAGYP")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
        Public Property ImporteCompensacionREAGYP() As String
            Get
                Return Me.importeCompensacionREAGYPField
            End Get
            Set
                Me.importeCompensacionREAGYPField = value
                Me.RaisePropertyChanged("ImporteCompensacionREAGYP")
            End Set
        End Property
        
        ''' <summary>
        ''' Like the reverse-charge detail type, this value appears in the XML only when
        ''' BienInversionSpecified is True.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=7)>  _
        Public Property BienInversion() As BienInversionType
            Get
                Return Me.bienInversionField
            End Get
            Set
                Me.bienInversionField = value
                Me.RaisePropertyChanged("BienInversion")
            End Set
        End Property
        
        ''' <summary>
        ''' Ignored by XmlSerializer as an element; it only controls whether BienInversion is
        ''' written and records whether it was present on read.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property BienInversionSpecified() As Boolean
            Get
                Return Me.bienInversionFieldSpecified
            End Get
            Set
                Me.bienInversionFieldSpecified = value
                Me.RaisePropertyChanged("BienInversionSpecified")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Notifies listeners; the local copy of PropertyChangedEvent protects the call from a
        ''' concurrent unsubscribe.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChangedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChangedHandler) Is Nothing) Then
                propertyChangedHandler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/apli"& _ 
        "caciones/es/aeat/ssii/fact/ws/RespuestaConsultaLR.xsd")>  _
    Partial Public Class FacturaRespuestaRecibidaType
        Inherits FENLEREN.SII.SumFactRecb.FacturaRespuestaType
        
        ''' <summary>
        ''' Full received-invoice response record: breakdown, counterparty, accounting date,
        ''' deductible tax, payments and deferred-deduction data, written after the inherited
        ''' FacturaRespuestaType elements.
        ''' </summary>
        Private desgloseFacturaField As DesgloseFacturaRecibidasType
        
        Private contraparteField As PersonaFisicaJuridicaType
        
        Private fechaRegContableField As String
        
        Private cuotaDeducibleField As String
        
        Private pagosField As FacturaARType
        
        ''' <summary>
        ''' ADeducirEnPeriodoPosterior and PeriodoDeduccion each have a Specified companion, so they
        ''' are optional in the XML, while the reference and String properties are left out simply
        ''' by being Nothing.
        ''' </summary>
        Private aDeducirEnPeriodoPosteriorField As DeducirEnPeriodoPosteriorType
        
        Private aDeducirEnPeriodoPosteriorFieldSpecified As Boolean
        
        ''' <summary>
        ''' The deduction year is a String with no range or format check; any text assigned is
        ''' written as given.
        ''' </summary>
        Private ejercicioDeduccionField As String
        
        Private periodoDeduccionField As TipoPeriodoType
        
        ''' <summary>
        ''' When reading, this flag is True only if a PeriodoDeduccion element was present, which
        ''' lets code tell a missing period from a period holding its default value.
        ''' </summary>
        Private periodoDeduccionFieldSpecified As Boolean
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property DesgloseFactura() As DesgloseFacturaRecibidasType
            Get
                Return Me.desgloseFacturaField
            End Get
            Set
                Me.desgloseFacturaField = value
                Me.RaisePropertyChanged("DesgloseFactura")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property Contraparte() As PersonaFisicaJuridicaType
            Get
                Return Me.contraparteField
            End Get
            Set
                Me.contraparteField = value
                Me.RaisePropertyChanged("Contraparte")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property FechaRegContable() As String
            Get
                Return Me.fechaRegContableField
            End Get
            Set
                Me.fechaRegContableField = value
                Me.RaisePropertyChanged("FechaRegContable")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property CuotaDeducible() As String
            Get
                Return Me.cuotaDeducibleField
            End Get
            Set
                Me.cuotaDeducibleField = value
                Me.RaisePropertyChanged("CuotaDeducible")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property Pagos() As FacturaARType
            Get
                Return Me.pagosField
            End Get
            Set
                Me.pagosField = value
                Me.RaisePropertyChanged("Pagos")
            End Set
        End Property
        
        ''' <summary>
        ''' Written at order 5 only when ADeducirEnPeriodoPosteriorSpecified is True; assigning this
        ''' property alone does not set that flag.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
        Public Property ADeducirEnPeriodoPosterior() As DeducirEnPeriodoPosteriorType
            Get
                Return Me.aDeducirEnPeriodoPosteriorField
            End Get
            Set
                Me.aDeducirEnPeriodoPosteriorField = value
                Me.RaisePropertyChanged("ADeducirEnPeriodoPosterior")
            End Set
        End Property
        
        ''' <summary>
        ''' XmlIgnore keeps this flag out of the XML; XmlSerializer matches it to
        ''' ADeducirEnPeriodoPosterior by the Specified suffix in its name.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property ADeducirEnPeriodoPosteriorSpecified() As Boolean
            Get
                Return Me.aDeducirEnPeriodoPosteriorFieldSpecified
            End Get
            Set
                Me.aDeducirEnPeriodoPosteriorFieldSpecified = value
                Me.RaisePropertyChanged("ADeducirEnPeriodoPosteriorSpecified")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
        Public Property EjercicioDeduccion() As String
            Get
                Return Me.ejercicioDeduccionField
            End Get
            Set
                Me.ejercicioDeduccionField = value
                Me.RaisePropertyChanged("EjercicioDeduccion")
            End Set
        End Property
        
        ''' <summary>
        ''' Order 7 puts the period after EjercicioDeduccion, and its presence depends on
        ''' PeriodoDeduccionSpecified in the same way as ADeducirEnPeriodoPosterior.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=7)>  _
        Public Property PeriodoDeduccion() As TipoPeriodoType
            Get
                Return Me.periodoDeduccionField
            End Get
            Set
                Me.periodoDeduccionField = value
                Me.RaisePropertyChanged("PeriodoDeduccion")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property PeriodoDeduccionSpecified() As Boolean
            Get
                Return Me.periodoDeduccionFieldSpecified
            End Get
            Set
                Me.periodoDeduccionFieldSpecified = value
                Me.RaisePropertyChanged("PeriodoDeduccionSpecified")
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/apli"& _ 
        "caciones/es/aeat/ssii/fact/ws/SuministroInformacion.xsd")>  _
    Partial Public Class PersonaFisicaJuridicaType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Counterparty identity: a name, an optional representative NIF, and one identifier that
        ''' is either an NIF string or an IDOtroType, held in the single Item property.
        ''' </summary>
        Private nombreRazonField As String
        
        Private nIFRepresentanteField As String
        
        ''' <summary>
        ''' Typed as Object because it holds one of two types; under Option Strict On, readers must
        ''' cast it explicitly, e.g. with TypeOf ... Is String before DirectCast.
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
        
        ''' <summary>
        ''' The two XmlElement attributes at the same order form a choice: XmlSerializer picks the
        ''' element name from the runtime type, so a String is written as NIF and an IDOtroType as
        ''' IDOtro; on reading, the element name decides the type created.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("IDOtro", GetType(IDOtroType), Order:=2),  _
         System.Xml.Serialization.XmlElementAttribute("NIF", GetType(String), Order:=2)>  _
        Public Property Item() As Object
            Get
                Return Me.itemField
            End Get
            Set
                ' The setter accepts any Object, but only String or IDOtroType values can be
                ' written; another type makes XmlSerializer fail when the object is written.
                Me.itemField = value
                Me.RaisePropertyChanged("Item")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Raises PropertyChanged for the named property through a local copy of the delegate, and
        ''' does nothing when no handler is attached.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChangedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChangedHandler) Is Nothing) Then
                propertyChangedHandler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
End Namespace
