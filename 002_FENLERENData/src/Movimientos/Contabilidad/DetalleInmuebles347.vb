Namespace Movimientos.Contabilidad
    ''' <summary>
    ''' Leased premises declared in a model 347: the tenant, the amount and the location of the
    ''' property. The lines belong to the declaration through Ejercicio and Mod347.
    ''' </summary>
    <Common.Auditable("Modelos Fiscales", "Modelo 347 (Inmuebles)", "DetalleInmuebles347")>
    Public Class DetalleInmuebles347
        Inherits Common.DataTable

        ''' <summary>
        ''' The column layout the base table works with is declared here, and each string the
        ''' properties below pass to Me.Item must match a name added in this block, so renaming a
        ''' field means changing it in both places.
        ''' </summary>
        Public Sub New()
            MaxIdLenght = 10
            ' Schema is read from GlobalCompoments.Preferences.CurrentSchema once, while the
            ' instance is built; nothing else in this class reads that preference.
            Schema = GlobalCompoments.Preferences.CurrentSchema
            TableName = "DetalleInmuebles347"
            With FieldCollection
                ' Ejercicio and Mod347 are the two fields flagged as foreign keys, and only
                ' Ejercicio has a typed property here, so Mod347 is read and written through
                ' Me.Item("Mod347").
                .AddNumeric("Ejercicio").IsForeignKey = True
                .AddText("Mod347", 4).IsForeignKey = True
                ' SortIndex and Inmueble have no typed property in this class and are reached only
                ' through Me.Item with these exact names.
                .AddNumeric("SortIndex")
                .AddText("Inmueble", 6, True)
                ' NIFArrendatario is declared 9 characters wide; its property setter passes the
                ' string through without trimming it or checking that width.
                .AddText("NIFArrendatario", 9)
                .AddText("Nombre", 200)
                .AddText("Apellidos", 200)
                ' Importe is the only numeric field in this class exposed as a nullable property,
                ' so when the field returns Nothing the amount reads back as Nothing rather than
                ' 0.
                .AddNumeric("Importe", 2, True)
                ' Situacion is kept as a plain number; the Situacion property at the end converts
                ' it to and from SituacionInmuebleMod347.
                .AddNumeric("Situacion")
                .AddText("RefCatastral", 25)
                .AddText("TipoVia", 5)
                .AddText("NombreVia", 50)
                .AddText("TipoNum", 3)
                .AddText("Numero", 5)
                .AddText("Complemento", 40)
                .AddText("Bloque", 3)
                .AddText("Portal", 3)
                .AddText("Escalera", 3)
                .AddText("Planta", 3)
                .AddText("Puerta", 3)
                .AddText("Poblacion", 30)
                .AddText("Municipio", 30)
                .AddText("CodMunicipio", 5)
                .AddText("CodProvincia", 2)
                .AddText("CodPostal", 5)
            End With
        End Sub

        ''' <summary>
        ''' Browsable(False) hides the property from designer grids, and ReadOnly(True) only affects
        ''' such editors; code can still assign it through the setter, as with every property in
        ''' this class.
        ''' </summary>
        <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
        Public Property Ejercicio As Short
            Get
                ' Item returns an Object that is converted to Short on return: a field holding
                ' Nothing reads as 0, a fractional value is rounded (12.5 gives 12), and a value
                ' outside -32768 to 32767 throws OverflowException.
                Return Me.Item("Ejercicio")
            End Get
            Set(ByVal value As Short)
                Me.Item("Ejercicio") = value
            End Set
        End Property

        <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
        Public Property NIFArrendatario As String
            Get
                ' Strings are returned as stored, so a field holding Nothing reads as Nothing, not
                ' an empty string; callers that call string methods on the result must allow for
                ' that.
                Return Me.Item("NIFArrendatario")
            End Get
            Set(ByVal value As String)
                Me.Item("NIFArrendatario") = value
            End Set
        End Property

        <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
        Public Property Nombre As String
            Get
                Return Me.Item("Nombre")
            End Get
            Set(ByVal value As String)
                Me.Item("Nombre") = value
            End Set
        End Property

        <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
        Public Property Apellidos As String
            Get
                Return Me.Item("Apellidos")
            End Get
            Set(ByVal value As String)
                Me.Item("Apellidos") = value
            End Set
        End Property

        <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
        Public Property Importe As Decimal?
            Get
                ' Converting to Decimal? keeps Nothing as Nothing, while a stored number such as
                ' 1200.50 comes back as that value.
                Return Me.Item("Importe")
            End Get
            Set(ByVal value As Decimal?)
                ' Assigning a Decimal? with no value boxes to Nothing, so the field is emptied
                ' rather than set to 0.
                Me.Item("Importe") = value
            End Set
        End Property

        <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
        Public Property RefCatastral As String
            Get
                Return Me.Item("RefCatastral")
            End Get
            Set(ByVal value As String)
                Me.Item("RefCatastral") = value
            End Set
        End Property

        <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
        Public Property TipoVia As String
            Get
                ' TipoVia through CodPostal map one address column each, with no formatting in
                ' either direction; because the code fields are strings, a code such as "01" keeps
                ' its leading zero.
                Return Me.Item("TipoVia")
            End Get
            Set(ByVal value As String)
                Me.Item("TipoVia") = value
            End Set
        End Property

        <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
        Public Property NombreVia As String
            Get
                Return Me.Item("NombreVia")
            End Get
            Set(ByVal value As String)
                Me.Item("NombreVia") = value
            End Set
        End Property

        <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
        Public Property TipoNum As String
            Get
                Return Me.Item("TipoNum")
            End Get
            Set(ByVal value As String)
                Me.Item("TipoNum") = value
            End Set
        End Property

        <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
        Public Property Numero As String
            Get
                Return Me.Item("Numero")
            End Get
            Set(ByVal value As String)
                Me.Item("Numero") = value
            End Set
        End Property

        <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
        Public Property Complemento As String
            Get
                Return Me.Item("Complemento")
            End Get
            Set(ByVal value As String)
                Me.Item("Complemento") = value
            End Set
        End Property

        <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
        Public Property Bloque As String
            Get
                Return Me.Item("Bloque")
            End Get
            Set(ByVal value As String)
                Me.Item("Bloque") = value
            End Set
        End Property

        <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
        Public Property Portal As String
            Get
                Return Me.Item("Portal")
            End Get
            Set(ByVal value As String)
                Me.Item("Portal") = value
            End Set
        End Property

        <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
        Public Property Escalera As String
            Get
                Return Me.Item("Escalera")
            End Get
            Set(ByVal value As String)
                Me.Item("Escalera") = value
            End Set
        End Property

        <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
        Public Property Planta As String
            Get
                Return Me.Item("Planta")
            End Get
            Set(ByVal value As String)
                Me.Item("Planta") = value
            End Set
        End Property

        <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
        Public Property Puerta As String
            Get
                Return Me.Item("Puerta")
            End Get
            Set(ByVal value As String)
                Me.Item("Puerta") = value
            End Set
        End Property

        <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
        Public Property Poblacion As String
            Get
                Return Me.Item("Poblacion")
            End Get
            Set(ByVal value As String)
                Me.Item("Poblacion") = value
            End Set
        End Property

        <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
        Public Property Municipio As String
            Get
                Return Me.Item("Municipio")
            End Get
            Set(ByVal value As String)
                Me.Item("Municipio") = value
            End Set
        End Property

        <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
        Public Property CodMunicipio As String
            Get
                Return Me.Item("CodMunicipio")
            End Get
            Set(ByVal value As String)
                Me.Item("CodMunicipio") = value
            End Set
        End Property

        <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
        Public Property CodProvincia As String
            Get
                Return Me.Item("CodProvincia")
            End Get
            Set(ByVal value As String)
                Me.Item("CodProvincia") = value
            End Set
        End Property

        <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
        Public Property CodPostal As String
            Get
                Return Me.Item("CodPostal")
            End Get
            Set(ByVal value As String)
                Me.Item("CodPostal") = value
            End Set
        End Property

        <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
        Public Property Situacion As SituacionInmuebleMod347
            Get
                ' CShort narrows the stored number before it becomes SituacionInmuebleMod347: a
                ' field holding Nothing reads as the enum value 0, and a number that matches no
                ' member still converts without error.
                Return CShort(Me.Item("Situacion"))
            End Get
            Set(ByVal value As SituacionInmuebleMod347)
                ' The enum's number, not its name, is stored, unlike Clave in
                ' DetalleOperadores347, so renaming members leaves stored rows readable but
                ' renumbering them changes their meaning.
                Me.Item("Situacion") = CShort(value)
            End Set
        End Property

    End Class
End Namespace
