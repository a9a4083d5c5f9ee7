' Maps administrative centres to the CentrosAdmin table. The constructor declares the table, its
' id rules, its text columns and the quick-search setup. Typed properties read and write those
' columns by name, and an override configures the full search. Some property names differ from the
' column they use, so renaming a column means changing both the field declaration and the string
' key in its accessor.
Namespace Maestros.Clientes

    ''' <summary>
    ''' Clase que representa a la entidad Centro Administrador
    ''' </summary>
    ''' 
    <Common.Auditable("Otros Maestros", "Centros administrativos", "CentrosAdmin")>
    Public Class CentrosAdministrativos
        Inherits Common.DataTable

#Region "Constructores"

        ''' <summary>
        ''' Construye una nueva instancia de CentrosAdministrativos
        ''' </summary>
        ''' 
        Public Sub New()
            ' Ids may have up to 9 characters. FixedLenght is set to False, which no other class
            ' in this group sets.
            MaxIdLenght = 9
            FixedLenght = False
            ' The schema comes from the current company's CurrentEmpresa.Schema, not from
            ' Preferences.CurrentSchema as in the other client tables.
            Schema = GlobalCompoments.Preferences.CurrentEmpresa.Schema
            TableName = "CentrosAdmin"

            ' Each AddText call gives a column name and its maximum length. The accessors below
            ' must use these exact names, including the lower-case email.
            FieldCollection.AddText("Nombre", 50)

            FieldCollection.AddText("Domicilio", 50)
            FieldCollection.AddText("Poblacion", 50)
            FieldCollection.AddText("Provincia", 40)
            FieldCollection.AddText("CodPostal", 10)
            FieldCollection.AddText("Telefono", 25)
            FieldCollection.AddText("Responsable", 50)
            FieldCollection.AddText("Apellido1", 50)
            FieldCollection.AddText("Apellido2", 50)
            FieldCollection.AddText("email", 200)

            ' QuickSearchFields lists the columns the quick search looks in, and
            ' QuickSearchResults lists the columns it shows. The second result shows Poblacion
            ' under the caption Población.
            QuickSearchFields.Add("Nombre")
            QuickSearchFields.Add("Poblacion")
            QuickSearchResults.Add(New Pribeza.Data.SearchResult("Nombre"))
            QuickSearchResults.Add(New Pribeza.Data.SearchResult("Población", "Poblacion"))

        End Sub

#End Region

#Region "Propiedades"

        ''' <summary>
        ''' Obtiene o establece el nombre formal de la entidad
        ''' </summary>
        ''' 
        <ComponentModel.Browsable(False)> _
        <ComponentModel.[ReadOnly](True)> _
        Public Property Nombre As String
            Get
                ' CType to String needs the column to hold text or Nothing; a DBNull value cannot
                ' be converted and raises an exception.
                Return CType(Me.Item("Nombre"), String)
            End Get
            Set(ByVal value As String)
                Me.Item("Nombre") = value
            End Set
        End Property

        <ComponentModel.Browsable(False)> _
        <ComponentModel.[ReadOnly](True)> _
        Public Property Domicilio As String
            Get
                Return CType(Me.Item("Domicilio"), String)
            End Get
            Set(ByVal value As String)
                Me.Item("Domicilio") = value
            End Set
        End Property

        <ComponentModel.Browsable(False)> _
        <ComponentModel.[ReadOnly](True)> _
        Public Property Poblacion As String
            Get
                Return CType(Me.Item("Poblacion"), String)
            End Get
            Set(ByVal value As String)
                Me.Item("Poblacion") = value
            End Set
        End Property

        <ComponentModel.Browsable(False)> _
        <ComponentModel.[ReadOnly](True)> _
        Public Property Provincia As String
            Get
                Return CType(Me.Item("Provincia"), String)
            End Get
            Set(ByVal value As String)
                Me.Item("Provincia") = value
            End Set
        End Property

        <ComponentModel.Browsable(False)> _
        <ComponentModel.[ReadOnly](True)> _
        Public Property Tlf As String
            Get
                ' Tlf reads and writes the Telefono column.
                Return CType(Me.Item("Telefono"), String)
            End Get
            Set(ByVal value As String)
                Me.Item("Telefono") = value
            End Set
        End Property

        <ComponentModel.Browsable(False)> _
        <ComponentModel.[ReadOnly](True)> _
        Public Property CP As String
            Get
                ' CP reads and writes the CodPostal column.
                Return CType(Me.Item("CodPostal"), String)
            End Get
            Set(ByVal value As String)
                Me.Item("CodPostal") = value
            End Set
        End Property

        <ComponentModel.Browsable(False)> _
        <ComponentModel.[ReadOnly](True)> _
        Public Property Email As String
            Get
                ' The key is the lower-case email column declared in the constructor.
                Return CType(Me.Item("email"), String)
            End Get
            Set(ByVal value As String)
                Me.Item("email") = value
            End Set
        End Property

        <ComponentModel.Browsable(False)> _
        <ComponentModel.[ReadOnly](True)> _
        Public Property Responsable As String
            Get
                ' Responsable, Apellido1 and Apellido2 are three separate 50-character columns,
                ' each with its own property.
                Return CType(Me.Item("Responsable"), String)
            End Get
            Set(ByVal value As String)
                Me.Item("Responsable") = value
            End Set
        End Property

        <ComponentModel.Browsable(False)> _
        <ComponentModel.[ReadOnly](True)> _
        Public Property Apellido1 As String
            Get
                Return CType(Me.Item("Apellido1"), String)
            End Get
            Set(ByVal value As String)
                Me.Item("Apellido1") = value
            End Set
        End Property

        <ComponentModel.Browsable(False)> _
        <ComponentModel.[ReadOnly](True)> _
        Public Property Apellido2 As String
            Get
                Return CType(Me.Item("Apellido2"), String)
            End Get
            Set(ByVal value As String)
                Me.Item("Apellido2") = value
            End Set
        End Property

#End Region

        ''' <summary>
        ''' The full search offers contains-filters on Nombre and Poblacion and shows Nombre,
        ''' Teléfono and Población. No relation is added, so the column names carry no table prefix.
        ''' </summary>
        Protected Overrides Sub OnSearchBegin(e As Pribeza.Data.SearchEventArgs)

            e.Title = "Búsqueda de Centros Administrativos"
            e.AddTextFilter("Nombre", Pribeza.Data.SearchCondition.Contains, "Nombre")
            e.AddTextFilter("Población", Pribeza.Data.SearchCondition.Contains, "Poblacion")
            e.AddColumn("Nombre")
            e.AddColumn("Teléfono", "Telefono")
            e.AddColumn("Población", "Poblacion")

            ' The base handler is called only after the search is configured.
            MyBase.OnSearchBegin(e)

        End Sub

    End Class

End Namespace
