Namespace WinForms
    ''' <summary>
    ''' Numbered 0 to 5 in order and stored as a Byte.
    ''' </summary>
    Public Enum DbContentType As Byte
        [String]
        Index
        ForeignKey
        NullForeignKey
        NullableIndex
        ' The item's code, or Nothing with no item (the other kinds of ComboBox and DGVComboBoxCell): FrmSeries's
        ' template combos store the template's ID so.
        [DATE]
        ' Other names the callers use. Each takes the value of the kind it stores: the text
        ' (String), the position (Index), the item's code (ForeignKey) or the code or Nothing
        ' (NullForeignKey).
        Text = [String] : Cadena = [String] : Caracter = [String] : CharType = [String] : C = [String] : AlfaNumeric = [String]
        DbString = [String] : DbText = [String] : LongString = [String] : MediumText = [String] : ShortString = [String]
        StringField = [String] : StringValue = [String] : TextValue = [String] : Textos = [String] : UnicodeText = [String]
        VarChar = [String] : s_string = [String] : StringDb = [String] : FreeText = [String] : Free = [String] : LiteralString = [String]
        ReturnText = [String] : UpperCase = [String] : InitialCap_ON = [String] : InitialCap_OFF = [String] : Simple = [String]
        AutoWildCard = [String] : AutoDiccionario = [String] : SearchString = [String] : Value = [String] : AnyValue = [String]
        All = [String] : None = [String] : Ninguno = [String] : NoContent = [String] : Undefined = [String] : Otro = [String]
        Self = [String] : Separator = [String] : Tabulator = [String] : CustomContent = [String] : ExtendedCustomContent = [String] : Predefined = [String]
        StaticData = [String] : DatosInternos = [String] : SystemTranslationTable = [String] : Combinado = [String] : Combo = [String] : ComboBox = [String]
        ConstantComboBox = [String] : ConstantEditableCombo = [String] : EditableCombo = [String] : FechaHora = [String]
        Date_ON = [String] : Image = [String]
        [Integer] = Index : Int = Index : Int16 = Index : Int32 = Index : Entero = Index : Enteros = Index
        EnteroSimple = Index : CTInteger = Index : dctInteger = Index : DbInt = Index : DbIntop = Index : IntegerData = Index
        IntegerField = Index : IntegerNumber = Index : IntegerValue = Index : TinyInt = Index : Number = Index : Numbers = Index
        Numeric = Index : NumericContent = Index : NumericValue = Index : NumericList = Index : DbNumeric = Index : [Decimal] = Index
        Bit = Index : Bool = Index : [Boolean] = Index : BooleanValue = Index : CheckBox = Index : YesNoSelection = Index
        IsFalse = Index : [Enum] = Index : Enums = Index : ListIndex = Index : IndexID = Index
        Options = Index : Selection = Index : Discrete = Index : List = Index : Listas = Index
        ListBased = Index : Items = Index : Array = Index : LiteralList = Index : StaticList = Index : StringList = Index
        CustomList = Index : ListItemLabel = Index : Fixed = Index : Moneda = Index
        ' CreateAndSearch: FrmMod303's period, stored as its position (Periodos303).
        CreateAndSearch = Index
        ' Filtrado: FrmGestionTransferencias' type, expenses, concept and file combos, stored as their position
        ' (TipoOperacion, Gastos, Concepto, Fichero).
        Filtrado = Index
        ' SortKey_ID and ItemCode: the NIF type of FrmFacturasEmitidas and FrmFacturasRecibidas, a list whose position is
        ' the value or nothing (ClTipoNIF, PrTipoNIF), as the NIF type combos of the other documents keep it (NullableIndex).
        SortKey_ID = NullableIndex : ItemCode = NullableIndex
        ' StringType: a list of plain strings whose position is the value (FrmTraspasosAlmacen's obsolescence
        ' filter, A.Obsoleto <= position, as Articulos' search has it with Discrete).
        StringType = Index
        ' LongText: FrmEmpleados' driving licence types, a list of fixed items over the number Empleados_Carnet.Tipo, and
        ' FrmExtracto's filters (read by their position).
        LongText = Index
        Code = ForeignKey : SqlString = ForeignKey : Sql = ForeignKey : ID = ForeignKey : Key = ForeignKey : PrimaryKey = ForeignKey
        Lookup = ForeignKey : Relacion = ForeignKey : MasterTable = ForeignKey : Table = ForeignKey : Tabla = ForeignKey
        DataTable = ForeignKey : DbObject = ForeignKey : OjbectRelation = ForeignKey : SearchBox = ForeignKey : DbSearch = ForeignKey : CustomSearch = ForeignKey
        Numerical_ID = ForeignKey : String_IdString = ForeignKey : NameID = ForeignKey : CuentaContable = ForeignKey : Iva = ForeignKey
        Paises = ForeignKey : TipoNif = ForeignKey : SIITipoNif = ForeignKey : UnidadMedida = ForeignKey : Viasdato = ForeignKey : StringContent = ForeignKey
        Main = ForeignKey : Sequence = ForeignKey
        ' EmployeeName: FrmEmpleados' lists over other tables' records (contract type, nationality, bank), each item's code.
        EmployeeName = ForeignKey
        IsNull = NullForeignKey
        ' Enumeration: FrmClientesPot's contact grid, combos over CrmCategorias, CrmContactos and CrmResultados into
        ' nullable text fields (Categoria, Contacto, Resultado), each item's code or Nothing.
        Enumeration = NullForeignKey
        [Byte] = Index : Características = Index : [JOIN] = ForeignKey
    End Enum
End Namespace
