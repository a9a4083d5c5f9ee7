' Defines data classes that XmlSerializer maps to and from XML. It holds no logic beyond storing
' values. Each public property becomes one XML element. The class's Order values fix the sequence
' of those elements, and its XmlType attribute fixes their schema namespace.
' RegistroRespuestaConsultaLLAAType nests RespuestaIvaDevengadoType alongside three other blocks,
' while LRFiltroVentaBienesConsignaType nests a date range and a single-field ClavePaginacion
' object. Every setter raises PropertyChanged with its property's name, so any attached handler
' hears about each assignment, including those XmlSerializer makes while reading a document.
Imports System.ComponentModel
Imports System.Xml.Serialization

Namespace SumFactRecb

    ''' <summary>
    ''' Flat container of twenty-one String values written as sibling elements. Serializable allows
    ''' runtime serialization, DesignerCategory("code") keeps designers from opening it as a
    ''' component, and DebuggerStepThrough makes the debugger step over every accessor below.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/RespuestaConsultaLR.xsd")>
    Public Class RespuestaIvaDevengadoType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Every value here, amounts included, is held as String. XmlSerializer therefore copies
        ''' element text unchanged in both directions, with no numeric parsing, rounding or culture
        ''' formatting. A caller that sums or compares these values must convert them itself. A
        ''' field left as Nothing makes XmlSerializer omit that element on output, and it stays
        ''' Nothing when the element is absent on input.
        ''' </summary>
        Private bI_RegimenGeneral4Field As String

        Private cI_RegimenGeneral4Field As String

        Private bI_RegimenGeneral10Field As String

        Private cI_RegimenGeneral10Field As String

        Private bI_RegimenGeneral21Field As String

        Private cI_RegimenGeneral21Field As String

        Private bI_AIBBienesYserviciosField As String

        Private cI_AIBBienesYserviciosField As String

        Private bI_OtrasOperacionesISPField As String

        Private cI_OtrasOperacionesISPField As String

        Private bI_ModificacionBasesCuotasField As String

        Private cI_ModificacionBasesCuotasField As String

        Private bI_RecargoEquivalencia05Field As String

        Private cI_RecargoEquivalencia05Field As String

        Private bI_RecargoEquivalencia14Field As String

        Private cI_RecargoEquivalencia14Field As String

        Private bI_RecargoEquivalencia52Field As String

        Private cI_RecargoEquivalencia52Field As String

        Private bI_ModificacionBasesCuotasRecargoEquivField As String

        Private cI_ModificacionBasesCuotasRecargoEquivField As String

        ''' <summary>
        ''' Kept as text like the others. Nothing in this class computes it from, or checks it
        ''' against, the paired values above.
        ''' </summary>
        Private totalCuotaField As String

        ''' <summary>
        ''' Order values 0 through 20 make XmlSerializer write and expect the elements in exactly
        ''' this sequence. Once any member carries Order, every serialized member of the class must
        ''' carry one too. A new property therefore needs its own Order number in the right
        ''' position, or building the serializer fails.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>
        Public Property BI_RegimenGeneral4() As String
            Get
                Return Me.bI_RegimenGeneral4Field
            End Get
            Set
                ' Stores the value as given, with no trimming or validation. An empty string is
                ' written as an empty element, whereas Nothing omits the element.
                Me.bI_RegimenGeneral4Field = value
                ' Raises the event on every assignment, even when the new value equals the old
                ' one. The literal must match the property name exactly, because binding code
                ' looks the property up by this string; renaming the property without editing it
                ' silently breaks updates.
                Me.RaisePropertyChanged("BI_RegimenGeneral4")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>
        Public Property CI_RegimenGeneral4() As String
            Get
                Return Me.cI_RegimenGeneral4Field
            End Get
            Set
                Me.cI_RegimenGeneral4Field = value
                Me.RaisePropertyChanged("CI_RegimenGeneral4")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>
        Public Property BI_RegimenGeneral10() As String
            Get
                Return Me.bI_RegimenGeneral10Field
            End Get
            Set
                Me.bI_RegimenGeneral10Field = value
                Me.RaisePropertyChanged("BI_RegimenGeneral10")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>
        Public Property CI_RegimenGeneral10() As String
            Get
                Return Me.cI_RegimenGeneral10Field
            End Get
            Set
                Me.cI_RegimenGeneral10Field = value
                Me.RaisePropertyChanged("CI_RegimenGeneral10")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>
        Public Property BI_RegimenGeneral21() As String
            Get
                Return Me.bI_RegimenGeneral21Field
            End Get
            Set
                Me.bI_RegimenGeneral21Field = value
                Me.RaisePropertyChanged("BI_RegimenGeneral21")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>
        Public Property CI_RegimenGeneral21() As String
            Get
                Return Me.cI_RegimenGeneral21Field
            End Get
            Set
                Me.cI_RegimenGeneral21Field = value
                Me.RaisePropertyChanged("CI_RegimenGeneral21")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=6)>
        Public Property BI_AIBBienesYservicios() As String
            Get
                Return Me.bI_AIBBienesYserviciosField
            End Get
            Set
                Me.bI_AIBBienesYserviciosField = value
                Me.RaisePropertyChanged("BI_AIBBienesYservicios")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=7)>
        Public Property CI_AIBBienesYservicios() As String
            Get
                Return Me.cI_AIBBienesYserviciosField
            End Get
            Set
                Me.cI_AIBBienesYserviciosField = value
                Me.RaisePropertyChanged("CI_AIBBienesYservicios")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=8)>
        Public Property BI_OtrasOperacionesISP() As String
            Get
                Return Me.bI_OtrasOperacionesISPField
            End Get
            Set
                Me.bI_OtrasOperacionesISPField = value
                Me.RaisePropertyChanged("BI_OtrasOperacionesISP")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=9)>
        Public Property CI_OtrasOperacionesISP() As String
            Get
                Return Me.cI_OtrasOperacionesISPField
            End Get
            Set
                Me.cI_OtrasOperacionesISPField = value
                Me.RaisePropertyChanged("CI_OtrasOperacionesISP")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=10)>
        Public Property BI_ModificacionBasesCuotas() As String
            Get
                Return Me.bI_ModificacionBasesCuotasField
            End Get
            Set
                Me.bI_ModificacionBasesCuotasField = value
                Me.RaisePropertyChanged("BI_ModificacionBasesCuotas")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=11)>
        Public Property CI_ModificacionBasesCuotas() As String
            Get
                Return Me.cI_ModificacionBasesCuotasField
            End Get
            Set
                Me.cI_ModificacionBasesCuotasField = value
                Me.RaisePropertyChanged("CI_ModificacionBasesCuotas")
            End Set
        End Property

        ''' <summary>
        ''' The XML element name contains a dot, which a VB identifier cannot, so the name is given
        ''' explicitly here while the property uses the dot-free form. The same split applies to the
        ''' next five properties, and each pair of names must be kept in step when editing.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("BI_RecargoEquivalencia0.5", Order:=12)>
        Public Property BI_RecargoEquivalencia05() As String
            Get
                Return Me.bI_RecargoEquivalencia05Field
            End Get
            Set
                Me.bI_RecargoEquivalencia05Field = value
                ' Reports the CLR property name, not the dotted XML element name, since handlers
                ' and bindings identify properties by their .NET names.
                Me.RaisePropertyChanged("BI_RecargoEquivalencia05")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute("CI_RecargoEquivalencia0.5", Order:=13)>
        Public Property CI_RecargoEquivalencia05() As String
            Get
                Return Me.cI_RecargoEquivalencia05Field
            End Get
            Set
                Me.cI_RecargoEquivalencia05Field = value
                Me.RaisePropertyChanged("CI_RecargoEquivalencia05")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute("BI_RecargoEquivalencia1.4", Order:=14)>
        Public Property BI_RecargoEquivalencia14() As String
            Get
                Return Me.bI_RecargoEquivalencia14Field
            End Get
            Set
                Me.bI_RecargoEquivalencia14Field = value
                Me.RaisePropertyChanged("BI_RecargoEquivalencia14")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute("CI_RecargoEquivalencia1.4", Order:=15)>
        Public Property CI_RecargoEquivalencia14() As String
            Get
                Return Me.cI_RecargoEquivalencia14Field
            End Get
            Set
                Me.cI_RecargoEquivalencia14Field = value
                Me.RaisePropertyChanged("CI_RecargoEquivalencia14")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute("BI_RecargoEquivalencia5.2", Order:=16)>
        Public Property BI_RecargoEquivalencia52() As String
            Get
                Return Me.bI_RecargoEquivalencia52Field
            End Get
            Set
                Me.bI_RecargoEquivalencia52Field = value
                Me.RaisePropertyChanged("BI_RecargoEquivalencia52")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute("CI_RecargoEquivalencia5.2", Order:=17)>
        Public Property CI_RecargoEquivalencia52() As String
            Get
                Return Me.cI_RecargoEquivalencia52Field
            End Get
            Set
                Me.cI_RecargoEquivalencia52Field = value
                Me.RaisePropertyChanged("CI_RecargoEquivalencia52")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=18)>
        Public Property BI_ModificacionBasesCuotasRecargoEquiv() As String
            Get
                Return Me.bI_ModificacionBasesCuotasRecargoEquivField
            End Get
            Set
                Me.bI_ModificacionBasesCuotasRecargoEquivField = value
                Me.RaisePropertyChanged("BI_ModificacionBasesCuotasRecargoEquiv")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=19)>
        Public Property CI_ModificacionBasesCuotasRecargoEquiv() As String
            Get
                Return Me.cI_ModificacionBasesCuotasRecargoEquivField
            End Get
            Set
                Me.cI_ModificacionBasesCuotasRecargoEquivField = value
                Me.RaisePropertyChanged("CI_ModificacionBasesCuotasRecargoEquiv")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=20)>
        Public Property TotalCuota() As String
            Get
                Return Me.totalCuotaField
            End Get
            Set
                Me.totalCuotaField = value
                Me.RaisePropertyChanged("TotalCuota")
            End Set
        End Property

        ''' <summary>
        ''' Declared separately in each class of this file, so a handler attached to an outer object
        ''' does not hear changes made inside its nested child objects.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Protected, so a subclass can raise the event for properties it adds. RaiseEvent does
        ''' nothing when no handler is attached, so assignments before anything subscribes cost only
        ''' the event-args allocation.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Groups a text notice with four nested blocks, each a separate object with its own
    ''' PropertyChanged event, written in the order given by Order 0 to 4.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/RespuestaConsultaLR.xsd")>
    Public Class RegistroRespuestaConsultaLLAAType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private mensajeAvisoField As String

        ''' <summary>
        ''' The nested blocks are reference-type fields that start as Nothing. A block whose element
        ''' is missing from the input stays Nothing, so code reading a response must test each one
        ''' before reaching into it. On output, a Nothing block is left out.
        ''' </summary>
        Private ivaDevengadoField As RespuestaIvaDevengadoType

        Private ivaDeducibleField As RespuestaIvaDeducibleType

        Private infoAdicionalField As RespuestaInfoAdicionalType

        Private operacionesEjercicioField As RespuestaOperacionesEjercicioType

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>
        Public Property MensajeAviso() As String
            Get
                Return Me.mensajeAvisoField
            End Get
            Set
                Me.mensajeAvisoField = value
                Me.RaisePropertyChanged("MensajeAviso")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>
        Public Property IvaDevengado() As RespuestaIvaDevengadoType
            Get
                Return Me.ivaDevengadoField
            End Get
            Set
                ' Replacing the whole block raises PropertyChanged here. Setting a property inside
                ' the block raises only the block's own event, not this one.
                Me.ivaDevengadoField = value
                Me.RaisePropertyChanged("IvaDevengado")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>
        Public Property IvaDeducible() As RespuestaIvaDeducibleType
            Get
                Return Me.ivaDeducibleField
            End Get
            Set
                Me.ivaDeducibleField = value
                Me.RaisePropertyChanged("IvaDeducible")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>
        Public Property InfoAdicional() As RespuestaInfoAdicionalType
            Get
                Return Me.infoAdicionalField
            End Get
            Set
                Me.infoAdicionalField = value
                Me.RaisePropertyChanged("InfoAdicional")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>
        Public Property OperacionesEjercicio() As RespuestaOperacionesEjercicioType
            Get
                Return Me.operacionesEjercicioField
            End Get
            Set
                Me.operacionesEjercicioField = value
                Me.RaisePropertyChanged("OperacionesEjercicio")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Its elements are written and read in Order 0 to 5: Ejercicio, Periodo, IdRegistro,
    ''' FechaPresentacion, OperacionModificada, ClavePaginacion. Each nested object is left out
    ''' while it is Nothing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/ConsultaLR.xsd")>
    Public Class LRFiltroVentaBienesConsignaType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' A String like the other scalar values, so any format rule for it is not enforced in this
        ''' class.
        ''' </summary>
        Private ejercicioField As String

        Private periodoField As TipoPeriodoType

        ''' <summary>
        ''' Independent of the IdRegistro inside ClavePaginacion; the two fields are stored and
        ''' serialized separately, and setting one never changes the other.
        ''' </summary>
        Private idRegistroField As String

        Private fechaPresentacionField As RangoFechaPresentacionType

        Private operacionModificadaField As FacturaModificadaType

        ''' <summary>
        ''' XmlSerializer pairs this flag with OperacionModificada through the "Specified" name
        ''' suffix. When the flag is False the element is left out of the output, whatever
        ''' OperacionModificada holds. After reading, it is True only if the element was present.
        ''' </summary>
        Private operacionModificadaFieldSpecified As Boolean

        Private clavePaginacionField As LRFiltroVentaBienesConsignaTypeClavePaginacion

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>
        Public Property Ejercicio() As String
            Get
                Return Me.ejercicioField
            End Get
            Set
                Me.ejercicioField = value
                Me.RaisePropertyChanged("Ejercicio")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>
        Public Property Periodo() As TipoPeriodoType
            Get
                Return Me.periodoField
            End Get
            Set
                Me.periodoField = value
                Me.RaisePropertyChanged("Periodo")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>
        Public Property IdRegistro() As String
            Get
                Return Me.idRegistroField
            End Get
            Set
                Me.idRegistroField = value
                Me.RaisePropertyChanged("IdRegistro")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>
        Public Property FechaPresentacion() As RangoFechaPresentacionType
            Get
                Return Me.fechaPresentacionField
            End Get
            Set
                Me.fechaPresentacionField = value
                Me.RaisePropertyChanged("FechaPresentacion")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>
        Public Property OperacionModificada() As FacturaModificadaType
            Get
                Return Me.operacionModificadaField
            End Get
            Set
                ' Assigning here does not touch OperacionModificadaSpecified. A caller that wants
                ' this value sent must also set that flag to True, or the element is silently
                ' dropped.
                Me.operacionModificadaField = value
                Me.RaisePropertyChanged("OperacionModificada")
            End Set
        End Property

        ''' <summary>
        ''' XmlIgnore keeps the flag itself out of the XML; it only steers whether
        ''' OperacionModificada is emitted, and it raises its own change notification.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property OperacionModificadaSpecified() As Boolean
            Get
                Return Me.operacionModificadaFieldSpecified
            End Get
            Set
                Me.operacionModificadaFieldSpecified = value
                Me.RaisePropertyChanged("OperacionModificadaSpecified")
            End Set
        End Property

        ''' <summary>
        ''' A nested object holding one IdRegistro value. When left as Nothing, the ClavePaginacion
        ''' element is omitted entirely rather than written empty.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>
        Public Property ClavePaginacion() As LRFiltroVentaBienesConsignaTypeClavePaginacion
            Get
                Return Me.clavePaginacionField
            End Get
            Set
                Me.clavePaginacionField = value
                Me.RaisePropertyChanged("ClavePaginacion")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Two strings serialized as Desde then Hasta, with no check of their format or that Desde
    ''' comes before Hasta. Either can be left as Nothing to omit that element.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroInformacion.xsd")>
    Public Class RangoFechaPresentacionType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private desdeField As String

        Private hastaField As String

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>
        Public Property Desde() As String
            Get
                Return Me.desdeField
            End Get
            Set
                Me.desdeField = value
                Me.RaisePropertyChanged("Desde")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>
        Public Property Hasta() As String
            Get
                Return Me.hastaField
            End Get
            Set
                Me.hastaField = value
                Me.RaisePropertyChanged("Hasta")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' AnonymousType marks this class as a type declared inline in the schema, with no name of its
    ''' own there. XmlSerializer therefore never writes it as a named xsi:type; it only appears as
    ''' the content of the ClavePaginacion element.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/ConsultaLR.xsd")>
    Public Class LRFiltroVentaBienesConsignaTypeClavePaginacion
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private idRegistroField As String

        ''' <summary>
        ''' The only element of this type. An instance whose IdRegistro is Nothing still produces an
        ''' empty ClavePaginacion element whenever the parent holds the instance.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>
        Public Property IdRegistro() As String
            Get
                Return Me.idRegistroField
            End Get
            Set
                Me.idRegistroField = value
                Me.RaisePropertyChanged("IdRegistro")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Wraps a single IDFactura element of IDFacturaExpedidaBCType. If IDFactura is left as
    ''' Nothing, that element is omitted and the wrapper serializes with no children.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/ConsultaLR.xsd")>
    Public Class LRFiltroInmueblesAdicionalesType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private iDFacturaField As IDFacturaExpedidaBCType

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>
        Public Property IDFactura() As IDFacturaExpedidaBCType
            Get
                Return Me.iDFacturaField
            End Get
            Set
                ' Stores the reference as given, so changes made later to the same
                ' IDFacturaExpedidaBCType object show up here without this event firing.
                Me.iDFacturaField = value
                Me.RaisePropertyChanged("IDFactura")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

End Namespace
