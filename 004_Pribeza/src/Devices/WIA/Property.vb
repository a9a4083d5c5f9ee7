Namespace Devices.WIA
    ''' <summary>
    ''' Una propiedad de un dispositivo o de un elemento WIA. Envuelve el objeto Property del
    ''' dispositivo y lee o escribe su valor en él en cada acceso.
    ''' </summary>
    Public Class [Property]
        Private ReadOnly ComObject As Object

        Friend Sub New(ComObj As Object)
            ComObject = ComObj
        End Sub

        ''' <summary>
        ''' Identificador WIA de la propiedad (ver <see cref="WiaProperties"/>).
        ''' </summary>
        Public ReadOnly Property PropertyID As WiaProperties
            Get
                Return CType(CInt(ComObject.PropertyID), WiaProperties)
            End Get
        End Property

        Public ReadOnly Property Name As String
            Get
                Return CStr(ComObject.Name)
            End Get
        End Property

        ''' <summary>
        ''' Valor actual de la propiedad en el dispositivo.
        ''' </summary>
        Public Property Value As Object
            Get
                Return ComObject.Value
            End Get
            Set(value As Object)
                ComObject.Value = value
            End Set
        End Property

        ''' <summary>
        ''' Indica si los valores admitidos son un rango, una lista o indicadores.
        ''' </summary>
        Public ReadOnly Property SubType As PropertySubTypes
            Get
                Return CType(CInt(ComObject.SubType), PropertySubTypes)
            End Get
        End Property

        Public ReadOnly Property SubTypeDefault As Object
            Get
                Return ComObject.SubTypeDefault
            End Get
        End Property

        Public ReadOnly Property SubTypeMin As Integer
            Get
                Return CInt(ComObject.SubTypeMin)
            End Get
        End Property

        Public ReadOnly Property SubTypeMax As Integer
            Get
                Return CInt(ComObject.SubTypeMax)
            End Get
        End Property

        ''' <summary>
        ''' Valores admitidos cuando <see cref="SubType"/> es ListSubType.
        ''' </summary>
        Public ReadOnly Property SubTypeValues As IEnumerable
            Get
                Return CType(ComObject.SubTypeValues, IEnumerable)
            End Get
        End Property
    End Class
End Namespace
