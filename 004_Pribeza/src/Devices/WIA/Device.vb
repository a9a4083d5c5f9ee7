' Wraps a late-bound WIA device object, copying its properties and items into read-only
' collections once, at construction, so later reads of those lists never go back to the COM
' object. Each property is also indexed by numeric ID in a dictionary, which backs the default
' indexer, ContainsProperty and Name. CreateDevice is the factory the manager uses: it picks the
' concrete subclass from the COM device type.
Namespace Devices.WIA
    Public MustInherit Class Device

        Private ReadOnly ComObject As Object

        ''' <summary>
        ''' Objetos del dispositivo
        ''' </summary>
        Private ReadOnly Objetos As ObjectModel.ReadOnlyCollection(Of Pribeza.Devices.WIA.Item)

        ''' <summary>
        ''' Propiedades del dispositivo
        ''' </summary>
        Private ReadOnly Propiedades As ObjectModel.ReadOnlyCollection(Of Pribeza.Devices.WIA.Property)
        ''' <summary>
        ''' Clase del dispositivo
        ''' </summary>
        Friend Sub New(ComObj As Object)
            ComObject = ComObj
            Dim Res As New List(Of Pribeza.Devices.WIA.Property)
            For Each Propiedad As Object In ComObject.Properties
                Dim NewItem As New Pribeza.Devices.WIA.Property(Propiedad)
                ' Keyed by ID, so if two properties share an ID the later one wins here while both
                ' stay in the Properties list.
                DC(CLng(NewItem.PropertyID)) = NewItem
                Res.Add(NewItem)
            Next
            Propiedades = New ObjectModel.ReadOnlyCollection(Of Pribeza.Devices.WIA.Property)(Res)
            Dim Res2 As New List(Of Item)
            For Each Item As Object In ComObject.Items
                Res2.Add(New Item(Item))
            Next
            Objetos = New ObjectModel.ReadOnlyCollection(Of Pribeza.Devices.WIA.Item)(Res2)
        End Sub

        Friend Shared Function CreateDevice(ComClass As Object) As Device
            ' Only the scanner type maps to a subclass; any other type throws, so callers never
            ' get a Device for it.
            If ComClass.Type = DeviceTypes.ScannerDeviceType Then
                Return New Scanner(ComClass)
            Else
                Throw New UnsupportedDeviceException
            End If
        End Function

        ''' <summary>
        ''' Propiedades del dispositivo
        ''' </summary>
        Public ReadOnly Property Properties As ObjectModel.ReadOnlyCollection(Of Pribeza.Devices.WIA.Property)
            Get
                Return Propiedades
            End Get
        End Property

        Private ReadOnly DC As New Dictionary(Of Long, Pribeza.Devices.WIA.Property)

        ''' <summary>
        ''' Obtiene la propiedad indicada
        ''' </summary>
        Default Public ReadOnly Property PropertyItem(Index As WiaProperties) As Pribeza.Devices.WIA.Property
            Get
                ' An absent ID gives Nothing instead of the dictionary's KeyNotFoundException.
                If Not DC.ContainsKey(Index) Then Return Nothing
                Return DC.Item(CLng(Index).ToString)
            End Get
        End Property

        ''' <summary>
        ''' Indica si contiene la propiedad indicada
        ''' </summary>
        Public ReadOnly Property ContainsProperty(Index As WiaProperties) As Boolean
            Get
                Return DC.ContainsKey(Index)
            End Get
        End Property

        ''' <summary>
        ''' Obtiene el nombre del dispositivo
        ''' </summary>
        Public ReadOnly Property Name As String
            Get
                ' Depends on the device exposing the Name property, since the indexer returns
                ' Nothing when it is absent.
                Return Me.PropertyItem(WiaProperties.Name).Value
            End Get
        End Property

        ''' <summary>
        ''' Objetos del dispositivo
        ''' </summary>
        Public ReadOnly Property Items As ObjectModel.ReadOnlyCollection(Of Item)
            Get
                Return Objetos
            End Get
        End Property

    End Class
End Namespace
