' Plain data holders that XmlSerializer reads and writes as XML: each class keeps one private
' field per XML element and exposes it through a property whose Order attribute fixes the
' element's position. Every setter stores the new value and then raises PropertyChanged with the
' property's own name, so bound views or listeners see each assignment.
' RegistroRespuestaConsultaEmitidasType nests an IDFacturaExpedidaType, which in turn nests an
' IDFacturaExpedidaTypeIDEmisorFactura. The other three classes hold only strings. No value is
' checked, parsed or converted anywhere, so amounts and dates stay as the exact text found in the
' XML.
Imports System.ComponentModel
Imports System.Xml.Serialization

Namespace SumFactRecb

    ''' <summary>
    ''' The XmlType namespace here is the same one used on the next three classes;
    ''' IDFacturaExpedidaType further down uses a different one, so its child elements are written
    ''' and expected under that other namespace even when nested inside this record.
    ''' DebuggerStepThrough makes the debugger step over these accessors, and
    ''' DesignerCategory("code") opens the file in code view rather than a designer.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/RespuestaConsultaLR.xsd")> _
    Public Class RegistroRespuestaConsultaEmitidasType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Backing field for IDFactura; it holds a reference to a shared object, so changes made
        ''' through that object are not reported by this class's PropertyChanged.
        ''' </summary>
        Private iDFacturaField As IDFacturaExpedidaType

        Private datosFacturaEmitidaField As FacturaRespuestaExpedidaType

        Private datosPresentacionField As DatosPresentacion2Type

        Private estadoFacturaField As EstadoFacturaType

        ''' <summary>
        ''' Like the other reference-typed fields, this stays Nothing until assigned, and
        ''' XmlSerializer then writes no DatosDescuadreContraparte element at all, because
        ''' XmlElement is not marked IsNullable.
        ''' </summary>
        Private datosDescuadreContraparteField As DatosDescuadreContraparteType

        ''' <summary>
        ''' XmlSerializer requires an Order on every element member once any member has one. The
        ''' values 0 to 4 fix the output sequence, so IDFactura is always written first and
        ''' DatosDescuadreContraparte last. Reordering these numbers changes the XML and can break
        ''' validation against the schema.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
        Public Property IDFactura() As IDFacturaExpedidaType
            Get
                Return Me.iDFacturaField
            End Get
            Set(ByVal value As IDFacturaExpedidaType)
                Me.iDFacturaField = value
                ' The event is raised after the field is written, so a handler that reads
                ' IDFactura sees the new value. There is no equality test: assigning the same
                ' object again still raises the event.
                Me.RaisePropertyChanged("IDFactura")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)> _
        Public Property DatosFacturaEmitida() As FacturaRespuestaExpedidaType
            Get
                Return Me.datosFacturaEmitidaField
            End Get
            Set(ByVal value As FacturaRespuestaExpedidaType)
                Me.datosFacturaEmitidaField = value
                ' The string passed to RaisePropertyChanged must match the property name exactly,
                ' because listeners compare PropertyName against it; renaming the property without
                ' changing this literal silently breaks bindings.
                Me.RaisePropertyChanged("DatosFacturaEmitida")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=2)> _
        Public Property DatosPresentacion() As DatosPresentacion2Type
            Get
                Return Me.datosPresentacionField
            End Get
            Set(ByVal value As DatosPresentacion2Type)
                Me.datosPresentacionField = value
                Me.RaisePropertyChanged("DatosPresentacion")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=3)> _
        Public Property EstadoFactura() As EstadoFacturaType
            Get
                Return Me.estadoFacturaField
            End Get
            Set(ByVal value As EstadoFacturaType)
                Me.estadoFacturaField = value
                Me.RaisePropertyChanged("EstadoFactura")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=4)> _
        Public Property DatosDescuadreContraparte() As DatosDescuadreContraparteType
            Get
                Return Me.datosDescuadreContraparteField
            End Get
            Set(ByVal value As DatosDescuadreContraparteType)
                Me.datosDescuadreContraparteField = value
                Me.RaisePropertyChanged("DatosDescuadreContraparte")
            End Set
        End Property

        ''' <summary>
        ''' Declaring this event makes Visual Basic create a hidden delegate field named
        ''' PropertyChangedEvent, which RaisePropertyChanged reads directly. When XmlSerializer
        ''' builds an object it calls these setters on a fresh instance that has no subscribers yet,
        ''' so deserialization raises nothing.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Protected so a derived class can report its own properties through the same event.
        ''' Example: setting EstadoFactura makes every handler receive this instance as sender and
        ''' "EstadoFactura" as PropertyName.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' The delegate is copied to a local first. If the last handler is removed on another
            ' thread between the test and the call, the local copy is still non-null, so the call
            ' cannot fail with a null reference.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            ' Visual Basic applies Is before Not, so this reads as "propertyChanged is not
            ' Nothing". With no subscribers the method returns without allocating event arguments.
            If (Not (propertyChanged) Is Nothing) Then
                ' Invoking the multicast delegate calls the handlers in subscription order. An
                ' exception thrown by one handler stops the remaining handlers and propagates out
                ' of the property setter that made the change.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class

    ''' <summary>
    ''' All eight properties are strings, so an amount such as "1234.56" round-trips exactly as
    ''' written, with no rounding or culture-dependent parsing. Any arithmetic must parse the text
    ''' first, and an empty or missing element must be handled by the caller.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/RespuestaConsultaLR.xsd")> _
    Public Class RespuestaOperacionesEjercicioType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Every field starts as Nothing; a property left unset produces no element when the object
        ''' is serialized.
        ''' </summary>
        Private opRegimenGeneralField As String

        Private entregasIntraExentaField As String

        Private exportacYotrasOperacExentasConDerechoDeduccField As String

        Private opNoSujetaReglasLocalizacField As String

        Private operSujetasISPField As String

        Private operNoSujetasReglasLocalizOSSField As String

        Private operSujetasOSSField As String

        ''' <summary>
        ''' TotalVolOperac is only stored text. Nothing here checks that it equals the sum of the
        ''' seven other values, so a mismatch passes through unchanged.
        ''' </summary>
        Private totalVolOperacField As String

        ''' <summary>
        ''' The Order values 0 to 7 match the declaration order of the fields, so elements are
        ''' written in that same sequence, starting with OpRegimenGeneral.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
        Public Property OpRegimenGeneral() As String
            Get
                Return Me.opRegimenGeneralField
            End Get
            Set(ByVal value As String)
                Me.opRegimenGeneralField = value
                Me.RaisePropertyChanged("OpRegimenGeneral")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)> _
        Public Property EntregasIntraExenta() As String
            Get
                Return Me.entregasIntraExentaField
            End Get
            Set(ByVal value As String)
                Me.entregasIntraExentaField = value
                Me.RaisePropertyChanged("EntregasIntraExenta")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=2)> _
        Public Property ExportacYotrasOperacExentasConDerechoDeducc() As String
            Get
                Return Me.exportacYotrasOperacExentasConDerechoDeduccField
            End Get
            Set(ByVal value As String)
                Me.exportacYotrasOperacExentasConDerechoDeduccField = value
                Me.RaisePropertyChanged("ExportacYotrasOperacExentasConDerechoDeducc")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=3)> _
        Public Property OpNoSujetaReglasLocalizac() As String
            Get
                Return Me.opNoSujetaReglasLocalizacField
            End Get
            Set(ByVal value As String)
                Me.opNoSujetaReglasLocalizacField = value
                Me.RaisePropertyChanged("OpNoSujetaReglasLocalizac")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=4)> _
        Public Property OperSujetasISP() As String
            Get
                Return Me.operSujetasISPField
            End Get
            Set(ByVal value As String)
                Me.operSujetasISPField = value
                Me.RaisePropertyChanged("OperSujetasISP")
            End Set
        End Property

        ''' <summary>
        ''' This class and RespuestaInfoAdicionalType both have properties named
        ''' OperNoSujetasReglasLocalizOSS, OperSujetasOSS and OperSujetasISP, but they sit at
        ''' different Order positions in each, so the values cannot be copied by position from one
        ''' class to the other.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=5)> _
        Public Property OperNoSujetasReglasLocalizOSS() As String
            Get
                Return Me.operNoSujetasReglasLocalizOSSField
            End Get
            Set(ByVal value As String)
                Me.operNoSujetasReglasLocalizOSSField = value
                Me.RaisePropertyChanged("OperNoSujetasReglasLocalizOSS")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=6)> _
        Public Property OperSujetasOSS() As String
            Get
                Return Me.operSujetasOSSField
            End Get
            Set(ByVal value As String)
                Me.operSujetasOSSField = value
                Me.RaisePropertyChanged("OperSujetasOSS")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=7)> _
        Public Property TotalVolOperac() As String
            Get
                Return Me.totalVolOperacField
            End Get
            Set(ByVal value As String)
                Me.totalVolOperacField = value
                Me.RaisePropertyChanged("TotalVolOperac")
            End Set
        End Property

        ''' <summary>
        ''' Each class declares its own event and helper rather than sharing a base class, so a
        ''' change to the notification logic has to be repeated in every class.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class

    ''' <summary>
    ''' Seven string properties, written in Order 0 to 6. They are set and read independently, with
    ''' no rule linking one to another.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/RespuestaConsultaLR.xsd")> _
    Public Class RespuestaInfoAdicionalType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Each field maps one-to-one to the property with the same name and a leading capital, and
        ''' only the property carries the XmlElement attribute.
        ''' </summary>
        Private entregasIntracBienesServiciosField As String

        Private exportacionesYoperacAsimiladasField As String

        Private operNoSujetasoISPField As String

        Private operNoSujetasReglasLocalizExcepto123Field As String

        ''' <summary>
        ''' OperSujetasISP appears here at Order 4, while in RespuestaOperacionesEjercicioType it is
        ''' at Order 4 as well but sits after a different set of siblings, so the surrounding
        ''' element sequence differs between the two classes.
        ''' </summary>
        Private operSujetasISPField As String

        Private operNoSujetasReglasLocalizOSSField As String

        Private operSujetasOSSField As String

        ''' <summary>
        ''' Because the XmlElement attribute gives no ElementName, each element name is the property
        ''' name exactly, such as EntregasIntracBienesServicios, and renaming a property renames the
        ''' XML element.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
        Public Property EntregasIntracBienesServicios() As String
            Get
                Return Me.entregasIntracBienesServiciosField
            End Get
            Set(ByVal value As String)
                Me.entregasIntracBienesServiciosField = value
                Me.RaisePropertyChanged("EntregasIntracBienesServicios")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)> _
        Public Property ExportacionesYoperacAsimiladas() As String
            Get
                Return Me.exportacionesYoperacAsimiladasField
            End Get
            Set(ByVal value As String)
                Me.exportacionesYoperacAsimiladasField = value
                Me.RaisePropertyChanged("ExportacionesYoperacAsimiladas")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=2)> _
        Public Property OperNoSujetasoISP() As String
            Get
                Return Me.operNoSujetasoISPField
            End Get
            Set(ByVal value As String)
                Me.operNoSujetasoISPField = value
                ' Listeners receive "OperNoSujetasoISP" with the lowercase o kept as written, so
                ' any handler that filters on this name must use the identical spelling.
                Me.RaisePropertyChanged("OperNoSujetasoISP")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=3)> _
        Public Property OperNoSujetasReglasLocalizExcepto123() As String
            Get
                Return Me.operNoSujetasReglasLocalizExcepto123Field
            End Get
            Set(ByVal value As String)
                Me.operNoSujetasReglasLocalizExcepto123Field = value
                Me.RaisePropertyChanged("OperNoSujetasReglasLocalizExcepto123")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=4)> _
        Public Property OperSujetasISP() As String
            Get
                Return Me.operSujetasISPField
            End Get
            Set(ByVal value As String)
                Me.operSujetasISPField = value
                Me.RaisePropertyChanged("OperSujetasISP")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=5)> _
        Public Property OperNoSujetasReglasLocalizOSS() As String
            Get
                Return Me.operNoSujetasReglasLocalizOSSField
            End Get
            Set(ByVal value As String)
                Me.operNoSujetasReglasLocalizOSSField = value
                Me.RaisePropertyChanged("OperNoSujetasReglasLocalizOSS")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=6)> _
        Public Property OperSujetasOSS() As String
            Get
                Return Me.operSujetasOSSField
            End Get
            Set(ByVal value As String)
                Me.operSujetasOSSField = value
                Me.RaisePropertyChanged("OperSujetasOSS")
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

    ''' <summary>
    ''' Sixteen string properties. Fifteen are stored BI_/CI_ values, and most come in BI_ then CI_
    ''' pairs that share a suffix, one pair per even/odd Order. CI_CompensacionesRegimenAGYP has no
    ''' BI_ partner, and TotalDeducir comes last. No total is computed here.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/RespuestaConsultaLR.xsd")> _
    Public Class RespuestaIvaDeducibleType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Fields follow the pairing of the properties: each BI_ field is declared immediately
        ''' before the CI_ field with the same suffix.
        ''' </summary>
        Private bI_CuotasSoportadasOperacInterioresCorrientesField As String

        Private cI_CuotasSoportadasOperacInterioresCorrientesField As String

        Private bI_CuotasSoportadasOperacInterioresBienesInversionField As String

        Private cI_CuotasSoportadasOperacInterioresBienesInversionField As String

        Private bI_CuotasSoportadasImportacionesBienesCorrientesField As String

        Private cI_CuotasSoportadasImportacionesBienesCorrientesField As String

        Private bI_CuotasSoportadasImportacionesBienesInversionField As String

        Private cI_CuotasSoportadasImportacionesBienesInversionField As String

        Private bI_AIBBienesServiciosCorrientesField As String

        Private cI_AIBBienesServiciosCorrientesField As String

        Private bI_AIBBienesInversionField As String

        Private cI_AIBBienesInversionField As String

        Private bI_RectificacionesDeducionesField As String

        Private cI_RectificacionesDeducionesField As String

        ''' <summary>
        ''' This field has no BI_ counterpart, so from here on the strict BI_/CI_ alternation ends
        ''' and Order 14 belongs to a CI_ value.
        ''' </summary>
        Private cI_CompensacionesRegimenAGYPField As String

        ''' <summary>
        ''' TotalDeducir is plain text, like the rest. Example: BI_ and CI_ values of "100.00" and
        ''' "21.00" do not affect it; whatever text arrives in the TotalDeducir element is stored as
        ''' is.
        ''' </summary>
        Private totalDeducirField As String

        ''' <summary>
        ''' The Order values run 0 to 15 with no gaps. Inserting a new element means renumbering
        ''' every later property, or the serializer writes the elements in a sequence the schema
        ''' rejects.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
        Public Property BI_CuotasSoportadasOperacInterioresCorrientes() As String
            Get
                Return Me.bI_CuotasSoportadasOperacInterioresCorrientesField
            End Get
            Set(ByVal value As String)
                Me.bI_CuotasSoportadasOperacInterioresCorrientesField = value
                Me.RaisePropertyChanged("BI_CuotasSoportadasOperacInterioresCorrientes")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)> _
        Public Property CI_CuotasSoportadasOperacInterioresCorrientes() As String
            Get
                Return Me.cI_CuotasSoportadasOperacInterioresCorrientesField
            End Get
            Set(ByVal value As String)
                Me.cI_CuotasSoportadasOperacInterioresCorrientesField = value
                Me.RaisePropertyChanged("CI_CuotasSoportadasOperacInterioresCorrientes")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=2)> _
        Public Property BI_CuotasSoportadasOperacInterioresBienesInversion() As String
            Get
                Return Me.bI_CuotasSoportadasOperacInterioresBienesInversionField
            End Get
            Set(ByVal value As String)
                Me.bI_CuotasSoportadasOperacInterioresBienesInversionField = value
                Me.RaisePropertyChanged("BI_CuotasSoportadasOperacInterioresBienesInversion")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=3)> _
        Public Property CI_CuotasSoportadasOperacInterioresBienesInversion() As String
            Get
                Return Me.cI_CuotasSoportadasOperacInterioresBienesInversionField
            End Get
            Set(ByVal value As String)
                Me.cI_CuotasSoportadasOperacInterioresBienesInversionField = value
                Me.RaisePropertyChanged("CI_CuotasSoportadasOperacInterioresBienesInversion")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=4)> _
        Public Property BI_CuotasSoportadasImportacionesBienesCorrientes() As String
            Get
                Return Me.bI_CuotasSoportadasImportacionesBienesCorrientesField
            End Get
            Set(ByVal value As String)
                Me.bI_CuotasSoportadasImportacionesBienesCorrientesField = value
                Me.RaisePropertyChanged("BI_CuotasSoportadasImportacionesBienesCorrientes")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=5)> _
        Public Property CI_CuotasSoportadasImportacionesBienesCorrientes() As String
            Get
                Return Me.cI_CuotasSoportadasImportacionesBienesCorrientesField
            End Get
            Set(ByVal value As String)
                Me.cI_CuotasSoportadasImportacionesBienesCorrientesField = value
                Me.RaisePropertyChanged("CI_CuotasSoportadasImportacionesBienesCorrientes")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=6)> _
        Public Property BI_CuotasSoportadasImportacionesBienesInversion() As String
            Get
                Return Me.bI_CuotasSoportadasImportacionesBienesInversionField
            End Get
            Set(ByVal value As String)
                Me.bI_CuotasSoportadasImportacionesBienesInversionField = value
                Me.RaisePropertyChanged("BI_CuotasSoportadasImportacionesBienesInversion")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=7)> _
        Public Property CI_CuotasSoportadasImportacionesBienesInversion() As String
            Get
                Return Me.cI_CuotasSoportadasImportacionesBienesInversionField
            End Get
            Set(ByVal value As String)
                Me.cI_CuotasSoportadasImportacionesBienesInversionField = value
                Me.RaisePropertyChanged("CI_CuotasSoportadasImportacionesBienesInversion")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=8)> _
        Public Property BI_AIBBienesServiciosCorrientes() As String
            Get
                Return Me.bI_AIBBienesServiciosCorrientesField
            End Get
            Set(ByVal value As String)
                Me.bI_AIBBienesServiciosCorrientesField = value
                Me.RaisePropertyChanged("BI_AIBBienesServiciosCorrientes")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=9)> _
        Public Property CI_AIBBienesServiciosCorrientes() As String
            Get
                Return Me.cI_AIBBienesServiciosCorrientesField
            End Get
            Set(ByVal value As String)
                Me.cI_AIBBienesServiciosCorrientesField = value
                Me.RaisePropertyChanged("CI_AIBBienesServiciosCorrientes")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=10)> _
        Public Property BI_AIBBienesInversion() As String
            Get
                Return Me.bI_AIBBienesInversionField
            End Get
            Set(ByVal value As String)
                Me.bI_AIBBienesInversionField = value
                Me.RaisePropertyChanged("BI_AIBBienesInversion")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=11)> _
        Public Property CI_AIBBienesInversion() As String
            Get
                Return Me.cI_AIBBienesInversionField
            End Get
            Set(ByVal value As String)
                Me.cI_AIBBienesInversionField = value
                Me.RaisePropertyChanged("CI_AIBBienesInversion")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=12)> _
        Public Property BI_RectificacionesDeduciones() As String
            Get
                Return Me.bI_RectificacionesDeducionesField
            End Get
            Set(ByVal value As String)
                Me.bI_RectificacionesDeducionesField = value
                Me.RaisePropertyChanged("BI_RectificacionesDeduciones")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=13)> _
        Public Property CI_RectificacionesDeduciones() As String
            Get
                Return Me.cI_RectificacionesDeducionesField
            End Get
            Set(ByVal value As String)
                Me.cI_RectificacionesDeducionesField = value
                Me.RaisePropertyChanged("CI_RectificacionesDeduciones")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=14)> _
        Public Property CI_CompensacionesRegimenAGYP() As String
            Get
                Return Me.cI_CompensacionesRegimenAGYPField
            End Get
            Set(ByVal value As String)
                Me.cI_CompensacionesRegimenAGYPField = value
                Me.RaisePropertyChanged("CI_CompensacionesRegimenAGYP")
            End Set
        End Property

        ''' <summary>
        ''' TotalDeducir is serialized after all fifteen BI_/CI_ elements because it has the highest
        ''' Order.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=15)> _
        Public Property TotalDeducir() As String
            Get
                Return Me.totalDeducirField
            End Get
            Set(ByVal value As String)
                Me.totalDeducirField = value
                Me.RaisePropertyChanged("TotalDeducir")
            End Set
        End Property

        ''' <summary>
        ''' Subscribers must be removed by the code that added them, since the event keeps each
        ''' handler's target reachable for as long as this object is alive.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' This is the same helper as in the other classes; only the set of property names that
        ''' reach it differs.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class

    ''' <summary>
    ''' The XmlType namespace here differs from that of the classes above, so when this type is
    ''' nested inside RegistroRespuestaConsultaEmitidasType its child elements carry this namespace
    ''' and not the parent's.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroInformacion.xsd")> _
    Public Class IDFacturaExpedidaType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Holds a nested IDFacturaExpedidaTypeIDEmisorFactura. Left as Nothing, no IDEmisorFactura
        ''' element is written.
        ''' </summary>
        Private iDEmisorFacturaField As IDFacturaExpedidaTypeIDEmisorFactura

        Private numSerieFacturaEmisorField As String

        ''' <summary>
        ''' NumSerieFacturaEmisorResumenFin is kept separately from NumSerieFacturaEmisor and
        ''' serialized right after it. Both are independent strings, and neither is required by the
        ''' code.
        ''' </summary>
        Private numSerieFacturaEmisorResumenFinField As String

        ''' <summary>
        ''' The date is kept as text, so its format is whatever the XML carries; nothing here
        ''' converts it to or from a Date value.
        ''' </summary>
        Private fechaExpedicionFacturaEmisorField As String

        ''' <summary>
        ''' Order 0 to 3 puts the IDEmisorFactura element first, then the two number strings, then
        ''' the date.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
        Public Property IDEmisorFactura() As IDFacturaExpedidaTypeIDEmisorFactura
            Get
                Return Me.iDEmisorFacturaField
            End Get
            Set(ByVal value As IDFacturaExpedidaTypeIDEmisorFactura)
                Me.iDEmisorFacturaField = value
                Me.RaisePropertyChanged("IDEmisorFactura")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)> _
        Public Property NumSerieFacturaEmisor() As String
            Get
                Return Me.numSerieFacturaEmisorField
            End Get
            Set(ByVal value As String)
                Me.numSerieFacturaEmisorField = value
                Me.RaisePropertyChanged("NumSerieFacturaEmisor")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=2)> _
        Public Property NumSerieFacturaEmisorResumenFin() As String
            Get
                Return Me.numSerieFacturaEmisorResumenFinField
            End Get
            Set(ByVal value As String)
                Me.numSerieFacturaEmisorResumenFinField = value
                Me.RaisePropertyChanged("NumSerieFacturaEmisorResumenFin")
            End Set
        End Property

        ''' <summary>
        ''' Because this is a String and not a Date, a value such as "31-12-2020" is written back
        ''' exactly as stored. Any check of the date's format is left to the caller or to schema
        ''' validation.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)> _
        Public Property FechaExpedicionFacturaEmisor() As String
            Get
                Return Me.fechaExpedicionFacturaEmisorField
            End Get
            Set(ByVal value As String)
                Me.fechaExpedicionFacturaEmisorField = value
                Me.RaisePropertyChanged("FechaExpedicionFacturaEmisor")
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

    ''' <summary>
    ''' AnonymousType:=True tells XmlSerializer that this class maps to a type defined inline inside
    ''' the schema's IDFacturaExpedidaType element and not to a named schema type. It is used only
    ''' as the type of IDFacturaExpedidaType.IDEmisorFactura.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroInformacion.xsd")> _
    Public Class IDFacturaExpedidaTypeIDEmisorFactura
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' The only data of this class; the NIF string is stored without any check of its length or
        ''' format.
        ''' </summary>
        Private nIFField As String

        ''' <summary>
        ''' With a single member, Order 0 only keeps this class consistent with the rule that
        ''' ordered members must all declare an Order.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
        Public Property NIF() As String
            Get
                Return Me.nIFField
            End Get
            Set(ByVal value As String)
                Me.nIFField = value
                Me.RaisePropertyChanged("NIF")
            End Set
        End Property

        ''' <summary>
        ''' A change to NIF is reported only to handlers attached to this object; the owning
        ''' IDFacturaExpedidaType raises no event of its own, so listeners on it are not told.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Identical to the helper in every other class here, and reached only from the NIF setter,
        ''' so handlers only ever receive "NIF" as PropertyName.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class

End Namespace
