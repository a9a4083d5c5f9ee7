Namespace Movimientos.Contabilidad
    ''' <summary>
    ''' Intra-community operators declared in a model 349, one line per operator and key, with the
    ''' rectified period and previous base for rectifications (TipoRec). The lines belong to the
    ''' declaration through Ejercicio and Mod349. CodigoPaisEF, NumeroEF and NombreEF are the
    ''' substitute operator's data.
    ''' </summary>
    <Common.Auditable("Modelos Fiscales", "Modelo 349 (Operadores)", "DetalleOperadores349")>
    Public Class DetalleOperadores349
        Inherits Common.DataTable

        ''' <summary>
        ''' Builds the column set in the current schema with 10-character IDs. Ejercicio and Mod349
        ''' are marked as foreign keys, and SortIndex keeps the lines in order within one
        ''' declaration. The trailing True is given to Cliente, Proveedor and CodigoPais, and also
        ''' to the two bases, EjercicioRec and PeriodoRec, whose properties are Decimal?, Short? or
        ''' map NotSet to Nothing.
        ''' </summary>
        Public Sub New()
            MaxIdLenght = 10
            Schema = GlobalCompoments.Preferences.CurrentSchema
            TableName = "DetalleOperadores349"
            With FieldCollection
                .AddNumeric("Ejercicio").IsForeignKey = True
                .AddText("Mod349", 4).IsForeignKey = True
                .AddNumeric("SortIndex")
                ' Clave is one character wide. The Clave property writes the enum's numeric value
                ' as digits, and when reading it accepts either digits or a member name.
                .AddText("Clave", 1)
                ' TipoRec and TipoTercero hold enum values as plain numbers, and their properties
                ' cast to and from Short.
                .AddNumeric("TipoRec")
                .AddNumeric("TipoTercero")
                .AddText("Cliente", 6, True)
                .AddText("Proveedor", 6, True)
                .AddBoolean("EsAcreedor")
                .AddText("Tercero", 6)
                .AddText("Numero", 17)
                .AddText("CodigoPais", 2, True)
                .AddText("Nombre", 200)
                ' Apellidos and ApellidosEF: columns of FrmMod349's operator grid.
                .AddText("Apellidos", 200)
                .AddNumeric("BaseImponible", 2, True)
                .AddNumeric("BaseImponibleAnt", 2, True)
                ' EjercicioRec and PeriodoRec locate the rectified period. The PeriodoRec property
                ' stores Nothing here when the period is NotSet.
                .AddNumeric("EjercicioRec", True)
                .AddNumeric("PeriodoRec", True)
                ' NumeroEF and NombreEF are narrower (15 and 40) than Numero and Nombre (17 and
                ' 200), so keep the widths in mind when copying text from the main columns.
                .AddText("CodigoPaisEF", 2)
                .AddText("NumeroEF", 15)
                .AddText("NombreEF", 40)
                .AddText("ApellidosEF", 40)
            End With
        End Sub

        ''' <summary>
        ''' Every typed property here carries Browsable(False) and ReadOnly(True). These
        ''' System.ComponentModel attributes only hide the property from designer grids and lock it
        ''' there; code can still set it. Each getter returns the Object held in Item, converted
        ''' implicitly to the declared type at run time, so a stored value of another type only
        ''' fails when it is read.
        ''' </summary>
        <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
        Public Property Ejercicio As Short
            Get
                Return Me.Item("Ejercicio")
            End Get
            Set(ByVal value As Short)
                Me.Item("Ejercicio") = value
            End Set
        End Property

        <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
        Public Property Mod349 As String
            Get
                Return Me.Item("Mod349")
            End Get
            Set(ByVal value As String)
                Me.Item("Mod349") = value
            End Set
        End Property

        <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
        Public Property Cliente As String
            Get
                Return Me.Item("Cliente")
            End Get
            Set(ByVal value As String)
                Me.Item("Cliente") = value
            End Set
        End Property

        <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
        Public Property Proveedor As String
            Get
                Return Me.Item("Proveedor")
            End Get
            Set(ByVal value As String)
                Me.Item("Proveedor") = value
            End Set
        End Property

        <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
        Public Property EsAcreedor As Boolean
            Get
                Return Me.Item("EsAcreedor")
            End Get
            Set(ByVal value As Boolean)
                Me.Item("EsAcreedor") = value
            End Set
        End Property

        <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
        Public Property Tercero As String
            Get
                Return Me.Item("Tercero")
            End Get
            Set(ByVal value As String)
                Me.Item("Tercero") = value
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
        Public Property CodigoPais As String
            Get
                Return Me.Item("CodigoPais")
            End Get
            Set(ByVal value As String)
                Me.Item("CodigoPais") = value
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

        ''' <summary>
        ''' Decimal? matches the column declared with the trailing True, so the base can be left as
        ''' Nothing instead of being forced to 0; the same holds for BaseImponibleAnt.
        ''' </summary>
        <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
        Public Property BaseImponible As Decimal?
            Get
                Return Me.Item("BaseImponible")
            End Get
            Set(ByVal value As Decimal?)
                Me.Item("BaseImponible") = value
            End Set
        End Property

        <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
        Public Property BaseImponibleAnt As Decimal?
            Get
                Return Me.Item("BaseImponibleAnt")
            End Get
            Set(ByVal value As Decimal?)
                Me.Item("BaseImponibleAnt") = value
            End Set
        End Property

        ''' <summary>
        ''' Short? so a line that rectifies nothing can keep Nothing here; check HasValue before
        ''' using it.
        ''' </summary>
        <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
        Public Property EjercicioRec As Short?
            Get
                Return Me.Item("EjercicioRec")
            End Get
            Set(ByVal value As Short?)
                Me.Item("EjercicioRec") = value
            End Set
        End Property

        <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
        Public Property CodigoPaisEF As String
            Get
                Return Me.Item("CodigoPaisEF")
            End Get
            Set(ByVal value As String)
                Me.Item("CodigoPaisEF") = value
            End Set
        End Property

        <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
        Public Property NumeroEF As String
            Get
                Return Me.Item("NumeroEF")
            End Get
            Set(ByVal value As String)
                Me.Item("NumeroEF") = value
            End Set
        End Property

        <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
        Public Property NombreEF As String
            Get
                Return Me.Item("NombreEF")
            End Get
            Set(ByVal value As String)
                Me.Item("NombreEF") = value
            End Set
        End Property

        ''' <summary>
        ''' Stored as the key's position (E = 0, M = 1 ...), as FrmMod349's key column (NumericContent) keeps it;
        ''' its name (ToString) is the letter the AEAT file takes.
        ''' </summary>
        <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
        Public Property Clave As ClaveOperacionMod349
            Get
                ' CStr of Nothing gives Nothing, and IsNullOrEmpty catches that together with
                ' empty text; blank text is caught by the Trim check. All three read as None.
                Dim Letra As String = CStr(Me.Item("Clave"))
                If String.IsNullOrEmpty(Letra) OrElse Letra.Trim = String.Empty Then Return ClaveOperacionMod349.None
                ' Enum.Parse accepts either the stored digits or a member name. "1" gives the
                ' member whose value is 1 (M, by the layout in the summary), and a letter such as
                ' "E" gives that member by name. Text matching neither throws ArgumentException.
                Return CType([Enum].Parse(GetType(ClaveOperacionMod349), Letra.Trim), ClaveOperacionMod349)
            End Get
            Set(ByVal value As ClaveOperacionMod349)
                ' None is written as empty text so the getter's blank check maps it back to None.
                ' Any other key is written as its numeric value in digits, so M becomes "1".
                Me.Item("Clave") = If(value = ClaveOperacionMod349.None, String.Empty, CShort(value).ToString)
            End Set
        End Property

        <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
        Public Property TipoRec As TipoRecMod349
            Get
                ' CShort reads the stored number and then widens it implicitly to the enum. The
                ' setter stores a Short so the numeric column receives a number, not the enum
                ' object.
                Return CShort(Me.Item("TipoRec"))
            End Get
            Set(ByVal value As TipoRecMod349)
                Me.Item("TipoRec") = CShort(value)
            End Set
        End Property

        <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
        Public Property TipoTercero As TipoMod349
            Get
                Return CShort(Me.Item("TipoTercero"))
            End Get
            Set(ByVal value As TipoMod349)
                Me.Item("TipoTercero") = CShort(value)
            End Set
        End Property

        <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
        Public Property PeriodoRec As Periodos349
            Get
                ' A missing value returns NotSet before reaching CShort. Without this check,
                ' CShort(Nothing) would give 0, which PeriodoRecMod349 would write as "1T".
                If Me.Item("PeriodoRec") Is Nothing Then Return Periodos349.NotSet
                Return CShort(Me.Item("PeriodoRec"))
            End Get
            Set(ByVal value As Periodos349)
                ' NotSet is stored as Nothing. CObj is needed: without it, If would type its
                ' result as Short and turn Nothing into 0, which would store a real period instead
                ' of an empty one.
                Me.Item("PeriodoRec") = If(value = Periodos349.NotSet, Nothing, CObj(CShort(value)))
            End Set
        End Property

        ''' <summary>
        ''' The rectified period as the AEAT file writes it: "1T" to "4T" for quarters, "01" to
        ''' "12" for months, as Modelo349.PeriodoMod349 does.
        ''' </summary>
        <System.ComponentModel.Browsable(False)>
        Public ReadOnly Property PeriodoRecMod349 As String
            Get
                ' Two spaces keep the field two characters wide when no period is being rectified.
                ' The NotSet case is handled first so it never reaches the arithmetic below.
                If PeriodoRec = Periodos349.NotSet Then Return "  "
                ' Quarters are the values up to CuartoTrimestre, and months follow them. For
                ' example, stored 2 gives 2 + 1, that is "3T"; stored 4 gives 4 - 3 = 1, padded to
                ' "01"; stored 15 gives "12".
                If CShort(PeriodoRec) <= Periodos349.CuartoTrimestre Then
                    Return CStr(CShort(PeriodoRec) + 1) & "T"
                Else
                    Return CStr(CShort(PeriodoRec) - 3).PadLeft(2, "0"c)
                End If
            End Get
        End Property

    End Class
End Namespace
