' Maps per-client prices to the TarifasCli table. Each row ties a client and delegation to an
' Articulo, with optional UdsMin, Precio, Dto and Caduca. The constructor declares these columns,
' and the properties expose the optional ones through Nullable types, so a row can leave any of
' them without a value.
Namespace Maestros.Clientes

    <Common.Auditable("Maestros de Clientes", "Precios especiales por cliente / delegación", "TarifasCli")> _
    Public Class TarifasCliente
        Inherits Common.DataTable

#Region "Constructores"

        ''' <summary>
        ''' Construye una nueva instancia de TarifasCliente
        ''' </summary>
        ''' 
        Public Sub New()
            ' Ids may have up to 10 characters, the longest in this group of tables.
            MaxIdLenght = 10 : TableName = "TarifasCli" : Schema = GlobalCompoments.Preferences.CurrentSchema
            FieldCollection.AddText("Cliente", 6).IsForeignKey = True
            FieldCollection.AddText("Delegacion", 4, True).IsForeignKey = True
            FieldCollection.AddNumeric("SortIndex")
            ' Articulo is a plain 50-character text column and is not flagged as a foreign key.
            FieldCollection.AddText("Articulo", 50)
            FieldCollection.AddNumeric("UdsMin", True)
            ' The decimal places for Precio come from the current company's DecimalesVenta, read
            ' when the instance is constructed. Its default is set to Nothing rather than a
            ' number.
            FieldCollection.AddNumeric("Precio", GlobalCompoments.Preferences.CurrentEmpresa.DecimalesVenta, True).DefaultValue = Nothing
            ' Dto has a fixed 2 where Precio uses the company setting, and its default is also
            ' Nothing.
            FieldCollection.AddNumeric("Dto", 2, True).DefaultValue = Nothing
            ' Caduca is a date declared with an extra True argument, exposed below as Date?.
            FieldCollection.AddDate("Caduca", False, True)
        End Sub

#End Region

#Region "Propiedades"

        ''' <summary>
        ''' Establece o recupera el código del cliente asociado
        ''' </summary>
        ''' 
        <ComponentModel.Browsable(False)> _
        <ComponentModel.[ReadOnly](True)> _
        Public Shadows Property Cliente As String
            Get
                ' Cliente is declared Shadows, hiding any base member with the same name.
                Return Me.Item("Cliente")
            End Get
            Set(ByVal value As String)
                Me.Item("Cliente") = value
            End Set
        End Property

        ''' <summary>
        ''' Establece o recupera el código de delegación
        ''' </summary>
        ''' 
        <ComponentModel.Browsable(False)> _
        <ComponentModel.[ReadOnly](True)> _
        Public Property Delegacion As String
            Get
                Return Me.Item("Delegacion")
            End Get
            Set(ByVal value As String)
                Me.Item("Delegacion") = value
            End Set
        End Property

        <ComponentModel.Browsable(False)> _
        <ComponentModel.[ReadOnly](True)> _
        Public Property Articulo As String
            Get
                Return Me.Item("Articulo")
            End Get
            Set(ByVal value As String)
                Me.Item("Articulo") = value
            End Set
        End Property

        <ComponentModel.Browsable(False)> _
        <ComponentModel.[ReadOnly](True)> _
        Public Property UdsMin As Integer?
            Get
                ' The stored object is converted implicitly to Integer?, so an empty UdsMin can
                ' come back as no value.
                Return Me.Item("UdsMin")
            End Get
            Set(ByVal value As Integer?)
                Me.Item("UdsMin") = value
            End Set
        End Property

        <ComponentModel.Browsable(False)> _
        <ComponentModel.[ReadOnly](True)> _
        Public Property Precio As Decimal?
            Get
                ' Precio and Dto use Decimal?, matching their Nothing defaults in the constructor.
                Return Me.Item("Precio")
            End Get
            Set(ByVal value As Decimal?)
                Me.Item("Precio") = value
            End Set
        End Property

        <ComponentModel.Browsable(False)> _
        <ComponentModel.[ReadOnly](True)> _
        Public Property Dto As Decimal?
            Get
                Return Me.Item("Dto")
            End Get
            Set(ByVal value As Decimal?)
                Me.Item("Dto") = value
            End Set
        End Property

        <ComponentModel.Browsable(False)> _
        <ComponentModel.[ReadOnly](True)> _
        Public Property Caduca As Date?
            Get
                Return Me.Item("Caduca")
            End Get
            Set(ByVal value As Date?)
                Me.Item("Caduca") = value
            End Set
        End Property

#End Region

    End Class

End Namespace
