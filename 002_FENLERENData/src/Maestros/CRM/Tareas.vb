Imports FENLEREN.Data.Common
Imports Pribeza.Data

Namespace Maestros.CRM
    ''' <summary>
    ''' Follow-up tasks attached to an opportunity through CrmOportunidad, ordered by SortIndex.
    ''' </summary>
    <Auditable("Maestros de CRM", "Resultados de oportunidades", "CrmTareas")>
    Public Class Tareas
        Inherits FENLEREN.Data.Common.DataTable

        ''' <summary>
        ''' Sets the table identity and registers every column with its type and size. Each property
        ''' below reads and writes Me by one of these names as a literal string. Renaming a column
        ''' therefore means changing the AddX call, the property, and any search filter or column
        ''' that uses the same string, or they will no longer line up.
        ''' </summary>
        Public Sub New()
            ' IDs of this table are at most 6 characters.
            MyBase.MaxIdLenght = 6
            ' Same string as the third argument of the Auditable attribute on this class, so the
            ' audited table and the stored table carry one and the same name.
            MyBase.TableName = "CrmTareas"
            ' The schema is read once, when the object is built. An instance keeps the schema that
            ' was current then, even if the preference changes later.
            MyBase.Schema = GlobalCompoments.Preferences.CurrentSchema


            ' The link to the owning opportunity. The Oportunidad search filter compares this
            ' column exactly and offers Oportunidades as its RelatedTable. No length is passed
            ' here, while every other text field of this table gives one.
            MyBase.FieldCollection.AddText("CrmOportunidad").IsForeignKey = True
            ' Read back through CInt, so a fractional value is rounded on read and one beyond
            ' Integer range raises OverflowException.
            MyBase.FieldCollection.AddNumeric("SortIndex")
            MyBase.FieldCollection.AddNumeric("Prioridad")
            ' Descripcion and Comentarios share the 1000-character limit. Descripcion also appears
            ' as a result column in the search, and Comentarios does not.
            MyBase.FieldCollection.AddText("Descripcion", 1000)
            MyBase.FieldCollection.AddDate("FechaCreacion", False)
            ' FechaVencimiento and FechaRealizacion take an extra True argument that FechaCreacion
            ' lacks. All three are still read back through CDate into a plain Date.
            MyBase.FieldCollection.AddDate("FechaVencimiento", False, True)
            MyBase.FieldCollection.AddDate("FechaRealizacion", False, True)
            ' This three-character code is the left side of the relation aliased L in
            ' OnSearchBegin. There it is joined to the ID column of CrmTipoActividad and shown as
            ' L.Nombre.
            MyBase.FieldCollection.AddText("CrmTipoActividad", 3)
            ' Duracion and Progreso are both numeric, but their getters convert to Integer and
            ' Int16 respectively, so the range each can return differs.
            MyBase.FieldCollection.AddNumeric("Duracion")
            MyBase.FieldCollection.AddNumeric("Progreso")
            MyBase.FieldCollection.AddText("Comentarios", 1000)
        End Sub

        ''' <summary>
        ''' Browsable(False) hides the property from property grids. ReadOnly(True) only affects
        ''' designers, so the setter still writes the field.
        ''' </summary>
        <System.ComponentModel.Browsable(False), _
        System.ComponentModel.ReadOnly(True)> _
        Public Property SortIndex() As Integer
            Get
                ' SortIndex orders the tasks of one opportunity. The setter stores the Integer as
                ' given, with no check against the values of the other tasks.
                Return CInt(Me("SortIndex"))
            End Get
            Set(ByVal Value As Integer)
                Me("SortIndex") = Value
            End Set
        End Property
        ''' <summary>
        ''' The parent opportunity ID, registered as a foreign key in the constructor. Tareas gives
        ''' typed access to no opportunity data beyond this ID.
        ''' </summary>
        <System.ComponentModel.Browsable(False), _
        System.ComponentModel.ReadOnly(True)> _
        Public Property CrmOportunidad() As String
            Get
                ' CStr turns the stored value into text. The search filter on this column uses
                ' Igual, so it needs the whole ID, not a fragment.
                Return CStr(Me("CrmOportunidad"))
            End Get
            Set(ByVal Value As String)
                Me("CrmOportunidad") = Value
            End Set
        End Property
        ''' <summary>
        ''' Prioridad is the only filterable field of Tareas that is not also shown as a result
        ''' column.
        ''' </summary>
        <System.ComponentModel.Browsable(False), _
        System.ComponentModel.ReadOnly(True)> _
        Public Property Prioridad() As Int16
            Get
                ' Read as Int16, so a stored value outside -32768 to 32767 raises
                ' OverflowException here instead of being truncated.
                Return CType(Me("Prioridad"), Int16)
            End Get
            Set(ByVal Value As Int16)
                ' Because the setter takes an Int16, any value written through this property
                ' already fits the range the getter reads back.
                Me("Prioridad") = Value
            End Set
        End Property
        <System.ComponentModel.Browsable(False), _
        System.ComponentModel.ReadOnly(True)> _
        Public Property Descripcion() As String
            Get
                Return CStr(Me("Descripcion"))
            End Get
            Set(ByVal Value As String)
                Me("Descripcion") = Value
            End Set
        End Property
        <System.ComponentModel.Browsable(False), _
        System.ComponentModel.ReadOnly(True)> _
        Public Property FechaCreacion() As Date
            Get
                ' CDate converts whatever the indexer returns, and a value that is already a Date
                ' passes through unchanged.
                Return CDate(Me("FechaCreacion"))
            End Get
            Set(ByVal Value As Date)
                Me("FechaCreacion") = Value
            End Set
        End Property
        <System.ComponentModel.Browsable(False), _
        System.ComponentModel.ReadOnly(True)> _
        Public Property FechaVencimiento() As Date
            Get
                Return CDate(Me("FechaVencimiento"))
            End Get
            Set(ByVal Value As Date)
                Me("FechaVencimiento") = Value
            End Set
        End Property
        <System.ComponentModel.Browsable(False), _
        System.ComponentModel.ReadOnly(True)> _
        Public Property FechaRealizacion() As Date
            Get
                Return CDate(Me("FechaRealizacion"))
            End Get
            Set(ByVal Value As Date)
                Me("FechaRealizacion") = Value
            End Set
        End Property
        <System.ComponentModel.Browsable(False), _
        System.ComponentModel.ReadOnly(True)> _
        Public Property CrmTipoActividad() As String
            Get
                ' Returns the code only. Its name is not loaded here; searches show it through the
                ' L.Nombre join.
                Return CStr(Me("CrmTipoActividad"))
            End Get
            Set(ByVal Value As String)
                Me("CrmTipoActividad") = Value
            End Set
        End Property
        <System.ComponentModel.Browsable(False), _
        System.ComponentModel.ReadOnly(True)> _
        Public Property Duracion() As Integer
            Get
                ' CInt rounds to the nearest even integer, so a stored 2.5 reads as 2 and 3.5
                ' reads as 4.
                Return CInt(Me("Duracion"))
            End Get
            Set(ByVal Value As Integer)
                Me("Duracion") = Value
            End Set
        End Property
        <System.ComponentModel.Browsable(False), _
        System.ComponentModel.ReadOnly(True)> _
        Public Property Progreso() As Int16
            Get
                ' Read as Int16 like Prioridad. The search grid labels this value "%Progreso".
                Return CType(Me("Progreso"), Int16)
            End Get
            Set(ByVal Value As Int16)
                ' Written as Int16 with no further range check, so the percent heading in the
                ' search does not bound what is stored.
                Me("Progreso") = Value
            End Set
        End Property
        <System.ComponentModel.Browsable(False), _
        System.ComponentModel.ReadOnly(True)> _
        Public Property Comentarios() As String
            Get
                Return CStr(Me("Comentarios"))
            End Get
            Set(ByVal Value As String)
                Me("Comentarios") = Value
            End Set
        End Property

        ''' <summary>
        ''' Builds the task search by setting the title, adding the TipoActividad join, adding the
        ''' filters and adding the result columns.
        ''' </summary>
        Protected Overrides Sub OnSearchBegin(ByVal e As Pribeza.Data.SearchEventArgs)
            e.Title = "Búsqueda de Tareas"

            ' These instances are only handed to the filters as RelatedTable.
            Dim oOportunidad As New Oportunidades
            Dim oTipoActividad As New TipoActividad

            ' The alias "L" set here is the one the "L.Nombre" column below reads, so the two must
            ' change together. A left join keeps tasks that have no activity type.
            e.AddRelation(MyBase.Schema, "CrmTipoActividad", "CrmTipoActividad", "ID", RelationType.LeftJoin, "L")

            ' An exact match, so a partial opportunity ID finds nothing.
            With e.AddTextFilter("Oportunidad", SearchCondition.Igual, "CrmOportunidad")
                .RelatedTable = oOportunidad
            End With
            ' The date filters use Igual, so each one matches a single day, not a range.
            e.AddDatePickerFilter("Fecha Creacion", SearchCondition.Igual, "FechaCreacion")
            e.AddDatePickerFilter("Fecha Vto", SearchCondition.Igual, "FechaVencimiento")
            e.AddDatePickerFilter("Fecha Realización", SearchCondition.Igual, "FechaRealizacion")
            ' Equality too: a filter value of 2 matches only tasks whose Prioridad is exactly 2,
            ' not 2 or higher.
            e.AddNumericFilter("Prioridad", SearchCondition.Igual, "Prioridad")
            ' Filters on this table's own CrmTipoActividad code, not on the joined L.Nombre, so
            ' the condition compares the stored code rather than the name.
            With e.AddTextFilter("Tipo Actividad", SearchCondition.Igual, "CrmTipoActividad")
                .RelatedTable = oTipoActividad
            End With

            ' Result columns are added in display order, and each pair gives the heading first and
            ' the column second. Prioridad and Comentarios are not shown, though Prioridad can
            ' still be filtered.
            With e
                .AddColumn("Oportunidad", "CrmOportunidad")
                .AddColumn("F.Creacion", "FechaCreacion")
                .AddColumn("F.Vto", "FechaVencimiento")
                .AddColumn("F. Realización", "FechaRealizacion")
                ' Depends on the "L" alias of the TipoActividad relation above.
                .AddColumn("Tpo Activ.", "L.Nombre")
                ' Descripcion and Duracion are passed by field name alone, without a separate
                ' heading argument.
                .AddColumn("Descripcion")
                .AddColumn("Duracion")
                .AddColumn("%Progreso", "Progreso")
            End With

            ' Called last, so the base receives e with the title, relation, filters and columns
            ' already on it. Moving this call earlier would hand the base an e without them.
            MyBase.OnSearchBegin(e)

        End Sub

    End Class

    ''' <summary>
    ''' Lookup of contact outcomes, holding only a name. IDs are at most 4 characters.
    ''' </summary>
    <Auditable("Maestros de CRM", "Resultados de contacto con clientes potenciales", "CrmResultados")>
    Public Class CrmResultados
        Inherits FENLEREN.Data.Common.DataTable

        ''' <summary>
        ''' The 4-character ID limit equals the width of the Resultado field in CrmCliPotContacto,
        ''' so any result ID fits there. Widening one means widening the other.
        ''' </summary>
        Public Sub New()
            MyBase.MaxIdLenght = 4
            MyBase.TableName = "CrmResultados"
            MyBase.Schema = GlobalCompoments.Preferences.CurrentSchema

            ' Nombre is the only field this lookup registers, at most 50 characters.
            MyBase.FieldCollection.AddText("Nombre", 50)
        End Sub

        <System.ComponentModel.Browsable(False), _
        System.ComponentModel.ReadOnly(True)> _
        Public Property Nombre() As String
            Get
                Return CType(Me("Nombre"), String)
            End Get
            Set(ByVal Value As String)
                Me("Nombre") = Value
            End Set
        End Property

        ''' <summary>
        ''' Search on result types: one filter and one column, both on Nombre, then the base call
        ''' with e fully set.
        ''' </summary>
        Protected Overrides Sub OnSearchBegin(ByVal e As Pribeza.Data.SearchEventArgs)
            ' The title is the only text in this search setup that differs from the CrmCategorias
            ' one.
            e.Title = "Búsqueda de Tipos de resultado"
            ' Contiene matches the typed text anywhere in the name.
            e.AddTextFilter("Nombre", SearchCondition.Contiene, "Nombre")

            ' Nombre is the single result column this override adds.
            e.AddColumn("Nombre")

            MyBase.OnSearchBegin(e)
        End Sub

    End Class

    ''' <summary>
    ''' Lookup of customer categories. Its 3-character IDs fit the Categoria field of
    ''' CrmCliPotContacto.
    ''' </summary>
    <Auditable("Maestros de CRM", "Categorías de clientes", "CrmCategorias")>
    Public Class CrmCategorias
        Inherits FENLEREN.Data.Common.DataTable

        ''' <summary>
        ''' Same shape as CrmResultados: an ID limit, the table name, the current schema and one
        ''' 50-character Nombre field.
        ''' </summary>
        Public Sub New()
            MyBase.MaxIdLenght = 3
            MyBase.TableName = "CrmCategorias"
            MyBase.Schema = GlobalCompoments.Preferences.CurrentSchema

            MyBase.FieldCollection.AddText("Nombre", 50)
        End Sub

        <System.ComponentModel.Browsable(False), _
        System.ComponentModel.ReadOnly(True)> _
        Public Property Nombre() As String
            Get
                Return CType(Me("Nombre"), String)
            End Get
            Set(ByVal Value As String)
                Me("Nombre") = Value
            End Set
        End Property

        ''' <summary>
        ''' Same search shape as CrmResultados. For example, typing "ay" finds both "Mayorista" and
        ''' "Playa".
        ''' </summary>
        Protected Overrides Sub OnSearchBegin(ByVal e As Pribeza.Data.SearchEventArgs)
            e.Title = "Búsqueda de Categorías"
            e.AddTextFilter("Nombre", SearchCondition.Contiene, "Nombre")

            e.AddColumn("Nombre")

            MyBase.OnSearchBegin(e)
        End Sub

    End Class

    ''' <summary>
    ''' One log entry per contact with a prospect, linked by ClientePotencial and ordered by
    ''' SortIndex. IDs are at most 10 characters.
    ''' </summary>
    <Auditable("Maestros de CRM", "Detalle de contacto con cliente potenciales", "CrmCliPotContacto")>
    Public Class CrmCliPotContacto
        Inherits FENLEREN.Data.Common.DataTable

        ''' <summary>
        ''' Declares the contact-log columns in storage order. No OnSearchBegin override follows, so
        ''' this class adds no search filters or columns of its own.
        ''' </summary>
        Public Sub New()
            MyBase.MaxIdLenght = 10
            MyBase.TableName = "CrmCliPotContacto"
            MyBase.Schema = GlobalCompoments.Preferences.CurrentSchema

            ' The length of 6 matches MaxIdLenght of ClientesPotenciales, so any prospect ID fits
            ' here.
            MyBase.FieldCollection.AddText("ClientePotencial", 6).IsForeignKey = True
            ' SortIndex has no typed property in this class; it is reached through the indexer by
            ' name.
            MyBase.FieldCollection.AddNumeric("SortIndex")
            ' The date is added with the same False argument as FechaCreacion in Tareas.
            MyBase.FieldCollection.AddDate("Fecha", False)
            ' Vendedor, Categoria, Contacto and Resultado all carry the third True argument, the
            ' same one the code fields of ClientesPotenciales use. Vendedor has the same
            ' 3-character width as the Vendedor field there, so a prospect's seller code fits here
            ' unchanged.
            MyBase.FieldCollection.AddText("Vendedor", 3, True)
            ' Interlocutor is free text of up to 50 characters, not a code.
            MyBase.FieldCollection.AddText("Interlocutor", 50)
            ' The length of 3 matches MaxIdLenght of CrmCategorias.
            MyBase.FieldCollection.AddText("Categoria", 3, True)
            ' Contacto holds four characters, the same width as Resultado below.
            MyBase.FieldCollection.AddText("Contacto", 4, True)
            ' Four characters, equal to MaxIdLenght of CrmResultados, so every result ID fits.
            MyBase.FieldCollection.AddText("Resultado", 4, True)
            ' Observaciones here allows 200 characters, while ClientesPotenciales declares its own
            ' Observaciones without a length.
            MyBase.FieldCollection.AddText("Observaciones", 200)
        End Sub

        ''' <summary>
        ''' ClientePotencial is the prospect ID this contact belongs to, up to six characters.
        ''' </summary>
        <System.ComponentModel.Browsable(False), _
        System.ComponentModel.ReadOnly(True)> _
        Public Property ClientePotencial() As String
            Get
                Return CType(Me("ClientePotencial"), String)
            End Get
            Set(ByVal Value As String)
                Me("ClientePotencial") = Value
            End Set
        End Property
        <System.ComponentModel.Browsable(False), _
        System.ComponentModel.ReadOnly(True)> _
        Public Property Fecha() As Date
            Get
                Return CDate(Me("Fecha"))
            End Get
            Set(ByVal Value As Date)
                Me("Fecha") = Value
            End Set
        End Property
        <System.ComponentModel.Browsable(False), _
        System.ComponentModel.ReadOnly(True)> _
        Public Property Vendedor() As String
            Get
                Return CStr(Me("Vendedor"))
            End Get
            Set(ByVal Value As String)
                Me("Vendedor") = Value
            End Set
        End Property
        <System.ComponentModel.Browsable(False), _
        System.ComponentModel.ReadOnly(True)> _
        Public Property Interlocutor() As String
            Get
                Return CType(Me("Interlocutor"), String)
            End Get
            Set(ByVal Value As String)
                Me("Interlocutor") = Value
            End Set
        End Property
        <System.ComponentModel.Browsable(False), _
        System.ComponentModel.ReadOnly(True)> _
        Public Property Categoria() As String
            Get
                Return CType(Me("Categoria"), String)
            End Get
            Set(ByVal Value As String)
                Me("Categoria") = Value
            End Set
        End Property
        <System.ComponentModel.Browsable(False), _
        System.ComponentModel.ReadOnly(True)> _
        Public Property Contacto() As String
            Get
                Return CType(Me("Contacto"), String)
            End Get
            Set(ByVal Value As String)
                Me("Contacto") = Value
            End Set
        End Property
        <System.ComponentModel.Browsable(False), _
        System.ComponentModel.ReadOnly(True)> _
        Public Property Resultado() As String
            Get
                Return CType(Me("Resultado"), String)
            End Get
            Set(ByVal Value As String)
                Me("Resultado") = Value
            End Set
        End Property
        <System.ComponentModel.Browsable(False), _
        System.ComponentModel.ReadOnly(True)> _
        Public Property Observaciones() As String
            Get
                Return CType(Me("Observaciones"), String)
            End Get
            Set(ByVal Value As String)
                Me("Observaciones") = Value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Prospective clients. Their 6-character IDs are referenced by CrmCliPotContacto, and
    ''' NifDuplicado checks their tax IDs against both customers and other prospects.
    ''' </summary>
    <Auditable("Maestros de CRM", "Clientes Potenciales", "ClientesPotenciales")>
    Public Class ClientesPotenciales
        Inherits FENLEREN.Data.Common.DataTable

        ''' <summary>
        ''' Registers the prospect columns first and then the quick-search setup. The names given to
        ''' QuickSearchFields and QuickSearchResults therefore all refer to columns already
        ''' registered above.
        ''' </summary>
        Public Sub New()
            MyBase.MaxIdLenght = 6
            MyBase.TableName = "ClientesPotenciales"
            MyBase.Schema = GlobalCompoments.Preferences.CurrentSchema


            ' Nombre and the two surnames are stored, but neither quick search nor the search
            ' filters below use them. Those work on the fiscal and commercial names.
            MyBase.FieldCollection.AddText("Nombre", 50)
            MyBase.FieldCollection.AddText("Apellido1", 40)
            MyBase.FieldCollection.AddText("Apellido2", 40)
            MyBase.FieldCollection.AddText("NombreFiscal", 100)
            MyBase.FieldCollection.AddText("NombreComercial", 100)
            MyBase.FieldCollection.AddText("Domicilio", 100)
            MyBase.FieldCollection.AddText("Poblacion", 40)
            MyBase.FieldCollection.AddText("Provincia", 40)
            ' CP and the three phone fields are plain text, so leading zeros and separators are
            ' kept as typed. Fax, Telfs and Movil each allow 25 characters.
            MyBase.FieldCollection.AddText("CP", 10)
            MyBase.FieldCollection.AddText("Fax", 25)
            MyBase.FieldCollection.AddText("Telfs", 25)
            MyBase.FieldCollection.AddText("Movil", 25)
            ' The 15-character NIF is the column NifDuplicado compares, both here and in Clientes,
            ' using the value exactly as passed.
            MyBase.FieldCollection.AddText("NIF", 15)
            MyBase.FieldCollection.AddText("Email", 50)
            MyBase.FieldCollection.AddText("Web", 50)
            ' Pais takes two characters. Like the other short code fields here, it passes the
            ' third True argument.
            MyBase.FieldCollection.AddText("Pais", 2, True)
            ' No length is given here, unlike the other text fields of this table.
            MyBase.FieldCollection.AddText("Observaciones")

            ' Zona, Sector, SubSector and Vendedor are codes with the third True argument. Sector
            ' and SubSector share the same 6-character width.
            MyBase.FieldCollection.AddText("Zona", 4, True)
            ' FechaCrea is added by name only, with none of the extra arguments that the date
            ' fields of the other tables in this file pass.
            MyBase.FieldCollection.AddDate("FechaCrea")
            MyBase.FieldCollection.AddText("Sector", 6, True)
            MyBase.FieldCollection.AddText("SubSector", 6, True)
            MyBase.FieldCollection.AddText("Vendedor", 3, True)

            ' Quick search looks in both names and the tax ID. The results added below show the
            ' same three fields, with the NIF first.
            Me.QuickSearchFields.Add("NombreFiscal")
            Me.QuickSearchFields.Add("NombreComercial")
            Me.QuickSearchFields.Add("NIF")

            ' Quick-search results appear in the order added: NIF, then fiscal name, then
            ' commercial name.
            Me.QuickSearchResults.Add(New SearchResult("DNI / NIF", "NIF"))
            Me.QuickSearchResults.Add(New SearchResult("Nombre Fiscal", "NombreFiscal"))
            Me.QuickSearchResults.Add(New SearchResult("Nombre Comercial", "NombreComercial"))

        End Sub

        <System.ComponentModel.Browsable(False), _
        System.ComponentModel.ReadOnly(True)> _
        Public Property Nombre() As String
            Get
                Return CType(Me("Nombre"), String)
            End Get
            Set(ByVal Value As String)
                Me("Nombre") = Value
            End Set
        End Property
        <System.ComponentModel.Browsable(False), _
        System.ComponentModel.ReadOnly(True)> _
        Public Property Apellido1() As String
            Get
                Return CType(Me("Apellido1"), String)
            End Get
            Set(ByVal Value As String)
                Me("Apellido1") = Value
            End Set
        End Property
        <System.ComponentModel.Browsable(False), _
        System.ComponentModel.ReadOnly(True)> _
        Public Property Apellido2() As String
            Get
                Return CType(Me("Apellido2"), String)
            End Get
            Set(ByVal Value As String)
                Me("Apellido2") = Value
            End Set
        End Property
        <System.ComponentModel.Browsable(False), _
        System.ComponentModel.ReadOnly(True)> _
        Public Property NombreFiscal() As String
            Get
                Return CType(Me("NombreFiscal"), String)
            End Get
            Set(ByVal Value As String)
                Me("NombreFiscal") = Value
            End Set
        End Property
        <System.ComponentModel.Browsable(False), _
        System.ComponentModel.ReadOnly(True)> _
        Public Property NombreComercial() As String
            Get
                Return CType(Me("NombreComercial"), String)
            End Get
            Set(ByVal Value As String)
                Me("NombreComercial") = Value
            End Set
        End Property
        <System.ComponentModel.Browsable(False), _
        System.ComponentModel.ReadOnly(True)> _
        Public Property Domicilio() As String
            Get
                Return CType(Me("Domicilio"), String)
            End Get
            Set(ByVal Value As String)
                Me("Domicilio") = Value
            End Set
        End Property
        <System.ComponentModel.Browsable(False), _
        System.ComponentModel.ReadOnly(True)> _
        Public Property Poblacion() As String
            Get
                Return CType(Me("Poblacion"), String)
            End Get
            Set(ByVal Value As String)
                Me("Poblacion") = Value
            End Set
        End Property
        <System.ComponentModel.Browsable(False), _
        System.ComponentModel.ReadOnly(True)> _
        Public Property Provincia() As String
            Get
                Return CType(Me("Provincia"), String)
            End Get
            Set(ByVal Value As String)
                Me("Provincia") = Value
            End Set
        End Property
        <System.ComponentModel.Browsable(False), _
        System.ComponentModel.ReadOnly(True)> _
        Public Property CP() As String
            Get
                Return CType(Me("CP"), String)
            End Get
            Set(ByVal Value As String)
                Me("CP") = Value
            End Set
        End Property
        <System.ComponentModel.Browsable(False), _
        System.ComponentModel.ReadOnly(True)> _
        Public Property Fax() As String
            Get
                Return CType(Me("Fax"), String)
            End Get
            Set(ByVal Value As String)
                Me("Fax") = Value
            End Set
        End Property
        <System.ComponentModel.Browsable(False), _
        System.ComponentModel.ReadOnly(True)> _
        Public Property Telfs() As String
            Get
                Return CType(Me("Telfs"), String)
            End Get
            Set(ByVal Value As String)
                Me("Telfs") = Value
            End Set
        End Property
        <System.ComponentModel.Browsable(False), _
        System.ComponentModel.ReadOnly(True)> _
        Public Property Movil() As String
            Get
                Return CType(Me("Movil"), String)
            End Get
            Set(ByVal Value As String)
                Me("Movil") = Value
            End Set
        End Property
        ''' <summary>
        ''' Read and written as text, so this value can be handed straight to NifDuplicado as its
        ''' Nif argument.
        ''' </summary>
        <System.ComponentModel.Browsable(False), _
        System.ComponentModel.ReadOnly(True)> _
        Public Property NIF() As String
            Get
                Return CType(Me("NIF"), String)
            End Get
            Set(ByVal Value As String)
                Me("NIF") = Value
            End Set
        End Property
        <System.ComponentModel.Browsable(False), _
        System.ComponentModel.ReadOnly(True)> _
        Public Property Email() As String
            Get
                Return CType(Me("Email"), String)
            End Get
            Set(ByVal Value As String)
                Me("Email") = Value
            End Set
        End Property
        <System.ComponentModel.Browsable(False), _
        System.ComponentModel.ReadOnly(True)> _
        Public Property Web() As String
            Get
                Return CType(Me("Web"), String)
            End Get
            Set(ByVal Value As String)
                Me("Web") = Value
            End Set
        End Property
        <System.ComponentModel.Browsable(False), _
        System.ComponentModel.ReadOnly(True)> _
        Public Property Pais() As String
            Get
                Return CType(Me("Pais"), String)
            End Get
            Set(ByVal Value As String)
                Me("Pais") = Value
            End Set
        End Property
        <System.ComponentModel.Browsable(False), _
        System.ComponentModel.ReadOnly(True)> _
        Public Property Observaciones() As String
            Get
                Return CType(Me("Observaciones"), String)
            End Get
            Set(ByVal Value As String)
                Me("Observaciones") = Value
            End Set
        End Property

        <System.ComponentModel.Browsable(False), _
        System.ComponentModel.ReadOnly(True)> _
        Public Property Zona() As String
            Get
                Return CType(Me("Zona"), String)
            End Get
            Set(ByVal Value As String)
                Me("Zona") = Value
            End Set
        End Property
        ''' <summary>
        ''' FechaCrea is read through CDate, like the other date getters in this file.
        ''' </summary>
        <System.ComponentModel.Browsable(False), _
        System.ComponentModel.ReadOnly(True)> _
        Public Property FechaCrea() As Date
            Get
                Return CDate(Me("FechaCrea"))
            End Get
            Set(ByVal Value As Date)
                Me("FechaCrea") = Value
            End Set
        End Property
        <System.ComponentModel.Browsable(False), _
        System.ComponentModel.ReadOnly(True)> _
        Public Property Sector() As String
            Get
                Return CType(Me("Sector"), String)
            End Get
            Set(ByVal Value As String)
                Me("Sector") = Value
            End Set
        End Property
        <System.ComponentModel.Browsable(False), _
        System.ComponentModel.ReadOnly(True)> _
        Public Property SubSector() As String
            Get
                Return CType(Me("SubSector"), String)
            End Get
            Set(ByVal Value As String)
                Me("SubSector") = Value
            End Set
        End Property
        <System.ComponentModel.Browsable(False), _
        System.ComponentModel.ReadOnly(True)> _
        Public Property Vendedor() As String
            Get
                Return CType(Me("Vendedor"), String)
            End Get
            Set(ByVal Value As String)
                Me("Vendedor") = Value
            End Set
        End Property

        ''' <summary>
        ''' Sets up the full prospect search with four Contiene filters and six result columns, then
        ''' makes the base call.
        ''' </summary>
        Protected Overrides Sub OnSearchBegin(ByVal e As Pribeza.Data.SearchEventArgs)
            e.Title = "Búsqueda de clientes potenciales"


            ' One filter covers two columns, so the text may match either the fiscal or the
            ' commercial name.
            e.AddTextFilter("Nombre Fiscal/Comercial", SearchCondition.Contiene, "NombreFiscal", "NombreComercial")
            ' Contiene also applies to the NIF, so a fragment such as its last digits finds every
            ' prospect whose NIF contains them.
            e.AddTextFilter("NIF / DNI", SearchCondition.Contiene, "NIF")
            e.AddTextFilter("Población", SearchCondition.Contiene, "Poblacion")
            e.AddTextFilter("Provincia", SearchCondition.Contiene, "Provincia")

            ' Result columns run NIF, names, town and both phones. Provincia can be filtered but
            ' is not shown as a column, and Email and Web are neither filtered nor shown.
            e.AddColumn("NIF / DNI", "NIF")
            e.AddColumn("Nombre Fiscal", "NombreFiscal")
            e.AddColumn("Nombre Comercial", "NombreComercial")
            e.AddColumn("Población", "Poblacion")
            e.AddColumn("Teléfono Fijo", "Telfs")
            e.AddColumn("Teléfono Móvil", "Movil")

            ' Handed to the base after the filters and columns are on e, the same order every
            ' search override in this file follows.
            MyBase.OnSearchBegin(e)
        End Sub

        ''' <summary>
        ''' Tells whether a tax ID is already used by a customer or by another prospect. ExcludeID
        ''' is the ID of the prospect being saved.
        ''' </summary>
        Public Overloads Function NifDuplicado(ByVal Nif As String, ByVal ExcludeID As String) As Boolean
            ' Nif must not be Nothing, since Trim is called on it. A blank or whitespace-only NIF
            ' is never a duplicate and sends no query. A non-blank NIF is matched exactly as
            ' given, without trimming.
            If Nif.Trim = String.Empty Then
                ' A Nif of three spaces trims to empty and returns False here, before ICONN is
                ' used. By contrast, a Nif of "X1" with ExcludeID "P00001" runs the query. If any
                ' customer has NIF X1, the query yields 1 and the comparison is True. If the only
                ' row with X1 is prospect P00001 itself, the inner union yields no row, so there
                ' is nothing to compare as 1 and the check reports no duplicate.
                Return False
            End If

            ' The check covers both tables in the same schema. Any row in Clientes with this NIF
            ' counts as a duplicate, while in ClientesPotenciales the row whose ID equals
            ' ExcludeID is skipped, so a prospect being edited does not match itself. UNION ALL is
            ' enough because only whether a row exists matters, not how many.
            Dim sSQL As String = String.Format("SELECT 1 FROM (SELECT 1 AS uno FROM {0}.Clientes WHERE NIF = @NIF UNION ALL SELECT 1 FROM {0}.ClientesPotenciales WHERE NIF = @NIF AND ID <> @ID) X", MyBase.Schema)
            ' The outer select returns 1 for each matching row, so the result equals 1 as soon as
            ' either table has a match. NIF and ID are passed as parameters, but the schema is
            ' formatted into the SQL text.
            Return (Me.ICONN.ExecuteScalar(sSQL, New SqlClient.SqlParameter("@NIF", Nif), New SqlClient.SqlParameter("@ID", ExcludeID)) = 1)

        End Function
    End Class

   
    ''' <summary>
    ''' Lookup of the channels through which prospects arrive. IDs are at most 3 characters.
    ''' </summary>
    <Auditable("Maestros de CRM", "Canal de Entrada", "CrmCanalEntrada")>
    Public Class CanalEntrada
        Inherits FENLEREN.Data.Common.DataTable

        ''' <summary>
        ''' Same lookup shape as CrmResultados, with a 3-character ID limit and the table
        ''' CrmCanalEntrada.
        ''' </summary>
        Public Sub New()
            MyBase.MaxIdLenght = 3
            ' The table name differs from the class name CanalEntrada. This string and the
            ' Auditable attribute both use CrmCanalEntrada.
            MyBase.TableName = "CrmCanalEntrada"
            MyBase.Schema = GlobalCompoments.Preferences.CurrentSchema

            MyBase.FieldCollection.AddText("Nombre", 50)
        End Sub
        <System.ComponentModel.Browsable(False), _
        System.ComponentModel.ReadOnly(True)> _
        Public Property Nombre() As String
            Get
                Return CType(Me("Nombre"), String)
            End Get
            Set(ByVal Value As String)
                Me("Nombre") = Value
            End Set
        End Property

        ''' <summary>
        ''' Contiene filter and a single column on Nombre, then the base call.
        ''' </summary>
        Protected Overrides Sub OnSearchBegin(ByVal e As Pribeza.Data.SearchEventArgs)
            e.Title = "Búsqueda de canales de entrada"
            e.AddTextFilter("Nombre", SearchCondition.Contiene, "Nombre")

            e.AddColumn("Nombre")

            MyBase.OnSearchBegin(e)
        End Sub
    End Class

    ''' <summary>
    ''' Lookup of opportunity statuses. IDs are at most 3 characters.
    ''' </summary>
    <Auditable("Maestros de CRM", "Resultados de unidades de negocio", "CrmEstado")>
    Public Class Estado
        Inherits FENLEREN.Data.Common.DataTable

        ''' <summary>
        ''' Same lookup shape again: 3-character IDs, table CrmEstado, current schema and one Nombre
        ''' field.
        ''' </summary>
        Public Sub New()
            MyBase.MaxIdLenght = 3
            MyBase.TableName = "CrmEstado"
            MyBase.Schema = GlobalCompoments.Preferences.CurrentSchema


            MyBase.FieldCollection.AddText("Nombre", 50)
        End Sub

        <System.ComponentModel.Browsable(False), _
                System.ComponentModel.ReadOnly(True)> _
                Public Property Nombre() As String
            Get
                Return CType(Me("Nombre"), String)
            End Get
            Set(ByVal Value As String)
                Me("Nombre") = Value
            End Set
        End Property

        ''' <summary>
        ''' Searches statuses by any part of their name and lists only Nombre.
        ''' </summary>
        Protected Overrides Sub OnSearchBegin(ByVal e As Pribeza.Data.SearchEventArgs)
            e.Title = "Búsqueda de estado de oportunidades"
            e.AddTextFilter("Nombre", SearchCondition.Contiene, "Nombre")

            e.AddColumn("Nombre")

            MyBase.OnSearchBegin(e)
        End Sub

    End Class

    ''' <summary>
    ''' Lookup of closing reasons, stored in CrmMotivoCierre.
    ''' </summary>
    <Auditable("Maestros de CRM", "Resultados de unidades de negocio", "CrmMotivoCierre")>
    Public Class MotivoSalida
        Inherits FENLEREN.Data.Common.DataTable

        ''' <summary>
        ''' Lookup constructor with the same fields as the others, plus the FixedLenght flag set
        ''' between the ID limit and the table name.
        ''' </summary>
        Public Sub New()
            MyBase.MaxIdLenght = 3
            ' Unlike the other lookups in this file, this one also sets FixedLenght next to its
            ' 3-character MaxIdLenght.
            MyBase.FixedLenght = True
            ' The class is named MotivoSalida, but its table and the third Auditable argument are
            ' CrmMotivoCierre. Code that queries the table by name must use this string.
            MyBase.TableName = "CrmMotivoCierre"
            MyBase.Schema = GlobalCompoments.Preferences.CurrentSchema


            MyBase.FieldCollection.AddText("Nombre", 50)
        End Sub

        <System.ComponentModel.Browsable(False), _
                System.ComponentModel.ReadOnly(True)> _
                Public Property Nombre() As String
            Get
                Return CType(Me("Nombre"), String)
            End Get
            Set(ByVal Value As String)
                Me("Nombre") = Value
            End Set
        End Property

        ''' <summary>
        ''' Closing reasons are searched by any part of the name, with Nombre as the only column.
        ''' </summary>
        Protected Overrides Sub OnSearchBegin(ByVal e As Pribeza.Data.SearchEventArgs)
            e.Title = "Búsqueda de motivos de cierre"
            e.AddTextFilter("Nombre", SearchCondition.Contiene, "Nombre")

            e.AddColumn("Nombre")

            MyBase.OnSearchBegin(e)
        End Sub

    End Class


End Namespace
