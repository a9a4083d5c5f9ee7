' Maps the application's user table onto a Common.DataTable. The constructor registers the schema,
' the table name, every column with its length and default, and the quick-search setup. Each typed
' property then reads or writes the current row through the inherited indexer, using the column
' name registered there. Some values are converted on the way through: the password is held as
' encrypted bytes, colours as ARGB integers, the sixteen custom colours as one 64-byte block, and
' enums as bytes. OnSearchBegin configures the search dialog's title, filters and result columns
' before handing control to the base class.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms
Imports Pribeza.WinForms
Imports Pribeza.Data

Namespace MainTables

    ''' <summary>
    ''' Every property below addresses its column by a string literal that must match the name given
    ''' in the constructor exactly, so a rename has to be made in both places; a mismatch only shows
    ''' up at run time.
    ''' </summary>
    <FENLEREN.Data.Common.Auditable("Esquema Principal", "Usuarios de la aplicación",
                            "Usuarios")> Public Class Usuarios
        Inherits Common.DataTable

        ''' <summary>
        ''' Binds to whichever connection the global preferences hold when the object is created; a
        ''' later change of connection does not rebind an existing instance.
        ''' </summary>
        Public Sub New()
            MyClass.New(GlobalCompoments.Preferences.CurrentConection)
        End Sub
        Public Sub New(ByVal Connection As IConn)
            MyBase.New(Connection)
            ' The schema is fixed to "Main" here, rather than taken from the preferences, so user
            ' rows are shared regardless of the current schema.
            Schema = "Main"
            MaxIdLenght = 20
            FixedLenght = False
            TableName = "Usuarios"
            ' Holds ciphertext, not text; read and write it through PassWord, which encrypts and
            ' decrypts, never by assigning a string to this column.
            FieldCollection.AddBinary("Password")
            FieldCollection.AddBoolean("Bloqueado")
            FieldCollection.AddText("Grupo", 3, True)
            FieldCollection.AddText("BarCode", 50)
            FieldCollection.AddBoolean("LockOnConnection")
            FieldCollection.AddText("Nombre", 100)
            FieldCollection.AddText("DNI", 15)
            FieldCollection.AddText("Domicilio", 200)
            FieldCollection.AddText("CPostal", 10)
            FieldCollection.AddText("Poblacion", 100)
            FieldCollection.AddText("Provincia", 100)
            FieldCollection.AddText("Telefono", 25)
            FieldCollection.AddText("Movil", 25)
            FieldCollection.AddText("Cargo", 20)
            FieldCollection.AddText("email", 200)
            FieldCollection.AddText("Empresa", 3, True)
            ' This boolean column gets its default as the number 1 while TabNavigation uses True;
            ' reading through CBool turns 1 into True, so both start switched on.
            FieldCollection.AddBoolean("SelectEmpresa").DefaultValue = 1
            ' Marked nullable so the LastConnectionDate property can carry Nothing for a user who
            ' has never connected.
            FieldCollection.AddDate("LastConnectionDate", True).Nullable = True
            ' Stores the sixteen custom colours as a single 64-byte block; see CustomColors for
            ' the packing.
            FieldCollection.AddBinary("CustomColors")
            FieldCollection.AddBoolean("OpenDataFormOnList")
            FieldCollection.AddBoolean("TabNavigation").DefaultValue = True
            ' Colour columns keep Color.ToArgb integers; -1 is 0xFFFFFFFF, so Color.FromArgb(-1)
            ' gives opaque white, and the getters treat a stored 0 as Color.Empty.
            FieldCollection.AddNumeric("OddRowBackColor").DefaultValue = -983056
            FieldCollection.AddNumeric("EvenRowBackColor").DefaultValue = -1
            FieldCollection.AddNumeric("EditRowBackColor")
            FieldCollection.AddNumeric("EditRowBorderStyle")
            FieldCollection.AddNumeric("TextBoxBackColor").DefaultValue = -1
            FieldCollection.AddNumeric("ReadOnlyBackColor").DefaultValue = -1120086
            FieldCollection.AddNumeric("EditTextBackColor").DefaultValue = -983041

            FieldCollection.AddNumeric("FavoritesStyle")

            ' These defaults sit inside the ranges the setters enforce (2 within 1 to 5, 30 up to
            ' 180, 30 up to 90), but column defaults do not pass through the setters, so changing
            ' them here is not checked.
            FieldCollection.AddNumeric("ChartYears").DefaultValue = 2
            FieldCollection.AddNumeric("ChartValue").DefaultValue = 0
            FieldCollection.AddNumeric("ChartStyle").DefaultValue = 0
            FieldCollection.AddBoolean("Chart3D").DefaultValue = False
            FieldCollection.AddNumeric("ChartRotation").DefaultValue = 30
            FieldCollection.AddNumeric("ChartInclination").DefaultValue = 30

            'Configuración de la búsqueda rápida
            QuickSearchFields.Add("Nombre")
            ' The quick search both matches on and displays the same column, Nombre.
            QuickSearchResults.Add(New SearchResult("Nombre"))
        End Sub

        <[ReadOnly](True)> <Browsable(False)>
        Public Property PassWord() As String
            Get
                ' A missing or zero-length block short-circuits to an empty string, so nothing is
                ' decrypted for a user without a password.
                If EncryptedPassword Is Nothing OrElse EncryptedPassword.Length = 0 Then
                    Return String.Empty
                Else
                    Return Pribeza.IO.Encription.Rijndael.Rijndael.DecryptBytes(EncryptedPassword, "ENCRYPTION_PASSWORD_PLACEHOLDER_", "ENCRYPTION_SALT_PLACEHOLDER")
                End If
            End Get
            Set(ByVal value As String)
                ' Null or empty input is stored as a zero-length array instead of being encrypted,
                ' which the getter turns back into an empty string. The key and salt passed here
                ' must stay identical to the ones in the getter, or stored passwords can no longer
                ' be read.
                EncryptedPassword = If(String.IsNullOrEmpty(value), New Byte() {}, Pribeza.IO.Encription.Rijndael.Rijndael.EncryptToBytes(value, "ENCRYPTION_PASSWORD_PLACEHOLDER_", "ENCRYPTION_SALT_PLACEHOLDER"))
            End Set
        End Property
        ''' <summary>
        ''' Kept private so callers cannot write raw bytes into the Password column and bypass
        ''' encryption.
        ''' </summary>
        Private Property EncryptedPassword() As Byte()
            Get
                Return CType(Me("Password"), Byte())
            End Get
            Set(ByVal value As Byte())
                Me("Password") = value
            End Set
        End Property


        ''' <summary>
        ''' Each property in this class carries ReadOnly(True) and Browsable(False), which keeps it
        ''' out of property grids and designers; it is edited only through code.
        ''' </summary>
        <[ReadOnly](True)> <Browsable(False)>
        Public Property Bloqueado() As Boolean
            Get
                Return CBool(Me("Bloqueado"))
            End Get
            Set(ByVal value As Boolean)
                Me("Bloqueado") = value
            End Set
        End Property


        <[ReadOnly](True)> <Browsable(False)>
        Public Property Grupo() As String
            Get
                Return CStr(Me("Grupo"))
            End Get
            Set(ByVal value As String)
                Me("Grupo") = value
            End Set
        End Property

        <[ReadOnly](True)> <Browsable(False)>
        Public Property BarCode() As String
            Get
                Return CStr(Me("BarCode"))
            End Get
            Set(ByVal value As String)
                Me("BarCode") = value
            End Set
        End Property


        <[ReadOnly](True)> <Browsable(False)>
        Public Property LockOnConnection() As Boolean
            Get
                Return CBool(Me("LockOnConnection"))
            End Get
            Set(ByVal value As Boolean)
                Me("LockOnConnection") = value
            End Set
        End Property


        <[ReadOnly](True)> <Browsable(False)>
        Public Property Nombre() As String
            Get
                Return CStr(Me("Nombre"))
            End Get
            Set(ByVal value As String)
                Me("Nombre") = value
            End Set
        End Property

        <[ReadOnly](True)> <Browsable(False)>
        Public Property DNI() As String
            Get
                Return CStr(Me("DNI"))
            End Get
            Set(ByVal value As String)
                Me("DNI") = value
            End Set
        End Property

        <[ReadOnly](True)> <Browsable(False)>
        Public Property Domicilio() As String
            Get
                Return CStr(Me("Domicilio"))
            End Get
            Set(ByVal value As String)
                Me("Domicilio") = value
            End Set
        End Property

        <[ReadOnly](True)> <Browsable(False)>
        Public Property CPostal() As String
            Get
                Return CStr(Me("CPostal"))
            End Get
            Set(ByVal value As String)
                Me("CPostal") = value
            End Set
        End Property

        <[ReadOnly](True)> <Browsable(False)>
        Public Property Poblacion() As String
            Get
                Return CStr(Me("Poblacion"))
            End Get
            Set(ByVal value As String)
                Me("Poblacion") = value
            End Set
        End Property

        <[ReadOnly](True)> <Browsable(False)>
        Public Property Provincia() As String
            Get
                Return CStr(Me("Provincia"))
            End Get
            Set(ByVal value As String)
                Me("Provincia") = value
            End Set
        End Property

        <[ReadOnly](True)> <Browsable(False)>
        Public Property Telefono() As String
            Get
                Return CStr(Me("Telefono"))
            End Get
            Set(ByVal value As String)
                Me("Telefono") = value
            End Set
        End Property

        ''' <summary>
        ''' Unlike Telefono this returns the raw stored object without CStr, so callers receive
        ''' whatever the row holds.
        ''' </summary>
        <[ReadOnly](True)> <Browsable(False)>
        Public Property Movil() As Object
            Get
                Return Me("Movil")
            End Get
            Set(ByVal value As Object)
                Me("Movil") = value
            End Set
        End Property

        <[ReadOnly](True)> <Browsable(False)>
        Public Property Cargo() As String
            Get
                Return CStr(Me("Cargo"))
            End Get
            Set(ByVal value As String)
                Me("Cargo") = value
            End Set
        End Property

        <[ReadOnly](True)> <Browsable(False)>
        Public Property email() As String
            Get
                Return CStr(Me("email"))
            End Get
            Set(ByVal value As String)
                Me("email") = value
            End Set
        End Property

        <[ReadOnly](True)> <Browsable(False)>
        Public Property Empresa() As String
            Get
                Return CStr(Me("Empresa"))
            End Get
            Set(ByVal value As String)
                Me("Empresa") = value
            End Set
        End Property

        <[ReadOnly](True)> <Browsable(False)>
        Public Property SelectEmpresa() As Boolean
            Get
                Return CBool(Me("SelectEmpresa"))
            End Get
            Set(ByVal value As Boolean)
                Me("SelectEmpresa") = value
            End Set
        End Property

        <[ReadOnly](True)> <Browsable(False)>
        Public Property LastConnectionDate() As Date?
            Get
                ' Converting to Date? lets a nullable column come back as Nothing instead of
                ' forcing a date.
                Return CType(Me("LastConnectionDate"), Date?)
            End Get
            Set(ByVal value As Date?)
                Me("LastConnectionDate") = value
            End Set
        End Property

        <[ReadOnly](True)> <Browsable(False)>
        Public Property CustomColors() As Integer()
            Get
                ' Every one of the 16 slots starts as 16777215, so a row with no stored block
                ' still yields a full array.
                Dim ret(15) As Integer
                For c As Integer = 0 To 15
                    ret(c) = 16777215
                Next
                Dim data() As Byte = CType(Me("CustomColors"), Byte())
                If Not data Is Nothing Then
                    ' Copies 64 bytes, that is 16 integers of 4 bytes each, over the defaults when
                    ' a block is stored.
                    Buffer.BlockCopy(data, 0, ret, 0, 64)
                End If
                Return ret
            End Get
            Set(ByVal value As Integer())
                ' Packs the first 16 integers into 64 bytes, e.g. value(0) = 255 becomes bytes 0
                ' to 3 of the block, in machine byte order, which the getter's BlockCopy reverses.
                Dim bin(63) As Byte
                Buffer.BlockCopy(value, 0, bin, 0, 64)
                Me("CustomColors") = bin
            End Set
        End Property
        <[ReadOnly](True)> <Browsable(False)>
        Public Property OpenDataFormOnList() As Boolean
            Get
                Return Me("OpenDataFormOnList")
            End Get
            Set(ByVal value As Boolean)
                Me("OpenDataFormOnList") = value
            End Set
        End Property
        <[ReadOnly](True)> <Browsable(False)>
        Public Property TabNavigation() As Boolean
            Get
                Return CBool(Me("TabNavigation"))
            End Get
            Set(ByVal value As Boolean)
                Me("TabNavigation") = value
            End Set
        End Property

        <[ReadOnly](True)> <Browsable(False)>
        Public Property OddRowBackColor() As Color
            Get
                ' Zero maps to Color.Empty, and Color.Empty.ToArgb is 0, so Empty round-trips; any
                ' other value, such as -1, is rebuilt with FromArgb. A colour whose ARGB is
                ' exactly 0 therefore reads back as Empty.
                Return If(Me("OddRowBackColor") = 0, Color.Empty, Color.FromArgb(CInt(Me("OddRowBackColor"))))
            End Get
            Set(ByVal value As Color)
                Me("OddRowBackColor") = value.ToArgb
            End Set
        End Property

        <[ReadOnly](True)> <Browsable(False)>
        Public Property EvenRowBackColor() As Color
            Get
                Return If(Me("EvenRowBackColor") = 0, Color.Empty, Color.FromArgb(CInt(Me("EvenRowBackColor"))))
            End Get
            Set(ByVal value As Color)
                Me("EvenRowBackColor") = value.ToArgb
            End Set
        End Property

        <[ReadOnly](True)> <Browsable(False)>
        Public Property EditRowBackColor() As Color
            Get
                Return If(Me("EditRowBackColor") = 0, Color.Empty, Color.FromArgb(CInt(Me("EditRowBackColor"))))
            End Get
            Set(ByVal value As Color)
                Me("EditRowBackColor") = value.ToArgb
            End Set
        End Property

        <[ReadOnly](True)> <Browsable(False)>
        Public Property EditRowBorderStyle() As Pribeza.WinForms.DGVCellStyle.BorderStyles
            Get
                ' The stored number is narrowed to a byte and then converted to the enum, so
                ' stored values must lie between 0 and 255.
                Return CByte(Me("EditRowBorderStyle"))
            End Get
            Set(ByVal value As Pribeza.WinForms.DGVCellStyle.BorderStyles)
                Me("EditRowBorderStyle") = value
            End Set
        End Property
        <[ReadOnly](True)> <Browsable(False)>
        Public Property TextBoxBackColor() As Color
            Get
                Return If(Me("TextBoxBackColor") = 0, Color.Empty, Color.FromArgb(CInt(Me("TextBoxBackColor"))))
            End Get
            Set(ByVal value As Color)
                Me("TextBoxBackColor") = value.ToArgb
            End Set
        End Property

        <[ReadOnly](True)> <Browsable(False)>
        Public Property ReadOnlyBackColor() As Color
            Get
                Return If(Me("ReadOnlyBackColor") = 0, Color.Empty, Color.FromArgb(CInt(Me("ReadOnlyBackColor"))))
            End Get
            Set(ByVal value As Color)
                Me("ReadOnlyBackColor") = value.ToArgb
            End Set
        End Property

        <[ReadOnly](True)> <Browsable(False)>
        Public Property EditTextBackColor() As Color
            Get
                Return If(Me("EditTextBackColor") = 0, Color.Empty, Color.FromArgb(CInt(Me("EditTextBackColor"))))
            End Get
            Set(ByVal value As Color)
                Me("EditTextBackColor") = value.ToArgb
            End Set
        End Property
        <[ReadOnly](True)> <Browsable(False)>
        Public Property FavoritesStyle() As View
            Get
                Return CType(Me("FavoritesStyle"), View)
            End Get
            Set(ByVal value As View)
                ' The View value is narrowed with CByte; ListView's View members are small
                ' numbers, so they fit in a byte.
                Me("FavoritesStyle") = CByte(value)
            End Set
        End Property
#Region "Config En Lista"

        <[ReadOnly](True)> <Browsable(False)>
        Public Property ChartYears() As Byte
            Get
                Return Me("ChartYears")
            End Get
            Set(ByVal value As Byte)
                ' Accepts 1 to 5 years only; for example 0 or 6 throws and leaves the stored value
                ' untouched.
                If value < 1 Or value > 5 Then
                    Throw New ArgumentOutOfRangeException("El valor de ChartYears debe ser un número entre 1 y 5")
                End If
                Me("ChartYears") = value
            End Set
        End Property
        <[ReadOnly](True)> <Browsable(False)>
        Public Property ChartValue() As ChartValues
            Get
                Return CType(Me("ChartValue"), ChartValues)
            End Get
            Set(ByVal value As ChartValues)
                Me("ChartValue") = CByte(value)
            End Set
        End Property
        <[ReadOnly](True)> <Browsable(False)>
        Public Property ChartStyle() As ChartStyles
            Get
                Return CType(Me("ChartStyle"), ChartStyles)
            End Get
            Set(ByVal value As ChartStyles)
                Me("ChartStyle") = CByte(value)
            End Set
        End Property
        <[ReadOnly](True)> <Browsable(False)>
        Public Property Chart3D() As Boolean
            Get
                Return Me("Chart3D")
            End Get
            Set(ByVal value As Boolean)
                Me("Chart3D") = value
            End Set
        End Property
        <[ReadOnly](True)> <Browsable(False)>
        Public Property ChartRotation() As Byte
            Get
                Return Me("ChartRotation")
            End Get
            Set(ByVal value As Byte)
                ' The parameter is a Byte, so it can't be negative and only the upper bound of 180
                ' needs checking.
                If value > 180 Then Throw New ArgumentOutOfRangeException("El valor de ChartRotation no puede ser superior a 180")
                Me("ChartRotation") = value
            End Set
        End Property
        <[ReadOnly](True)> <Browsable(False)>
        Public Property ChartInclination() As Byte
            Get
                Return Me("ChartInclination")
            End Get
            Set(ByVal value As Byte)
                ' Same pattern as ChartRotation, with 90 as the upper bound.
                If value > 90 Then Throw New ArgumentOutOfRangeException("El valor de ChartInclination no puede ser superior a 90")
                Me("ChartInclination") = value
            End Set
        End Property
#End Region

        ''' <summary>
        ''' Sets up the user search dialog: two filters with the Start condition, on Nombre and
        ''' Poblacion, and four result columns, the first shown with the caption "Nombre de
        ''' Usuario".
        ''' </summary>
        Protected Overrides Sub OnSearchBegin(ByVal e As Pribeza.Data.SearchEventArgs)
            e.Title = "Búsqueda de usuarios"
            e.AddTextFilter("Nombre de Usuario", SearchCondition.Start, "Nombre")
            e.AddTextFilter("Poblacion", SearchCondition.Start, "Poblacion")
            e.AddColumn("Nombre de Usuario", "Nombre")
            e.AddColumn("Telefono")
            e.AddColumn("Movil")
            e.AddColumn("Domicilio")
            ' The base handler runs last, so it sees the title, filters and columns already added
            ' here.
            MyBase.OnSearchBegin(e)
        End Sub
    End Class
End Namespace
