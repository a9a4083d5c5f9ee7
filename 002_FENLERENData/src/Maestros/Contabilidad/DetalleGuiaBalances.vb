Imports System.ComponentModel

Namespace Maestros.Contabilidad
    ''' <summary>
    ''' One node of a balance-sheet guide, with six-character fixed-length IDs. Nodes form a tree
    ''' through Parent, and Guia points to the owning guide.
    ''' </summary>
    <Common.Auditable("Maestros de Contabilidad", "Detalles de la Guia de balances contables", "DetalleGuiaBalances")> _
    Public Class DetalleGuiaBalances
        Inherits Common.DataTable
        ''' <summary>
        ''' Sets the table identity, then declares every column, then sets column defaults. A fixed
        ''' ID length of 6 equals the Parent column length, so any node's ID fits in another node's
        ''' Parent.
        ''' </summary>
        Public Sub New()
            Me.TableName = "DetalleGuiaBalances"
            Schema = Preferences.CurrentSchema
            MaxIdLenght = 6
            FixedLenght = True

            ' Length 3 matches the three-character IDs of GuiaBalances.
            FieldCollection.AddText("Guia", 3, False)
            ' Length 6 matches this table's own ID length, because Parent holds another node's ID.
            FieldCollection.AddText("Parent", 6, True)
            ' Nivel is exposed as Byte, so a stored level above 255 cannot be read through the
            ' property.
            FieldCollection.AddNumeric("Nivel")
            ' SortIndex is read back as an Integer.
            FieldCollection.AddNumeric("SortIndex")
            ' Cuenta allows up to 12 characters. Codigo allows 5, and Titulo and Notas allow 200
            ' each.
            FieldCollection.AddText("Cuenta", 12, True)
            FieldCollection.AddText("Titulo", 200)
            ' FontSize is numeric in storage but a Byte on the property. As with Nivel, a stored
            ' size above 255 fails conversion when it is read.
            FieldCollection.AddNumeric("FontSize")
            FieldCollection.AddBoolean("FontBold")
            FieldCollection.AddBoolean("FontUnderLined")
            ' FontColor holds the ARGB integer that the FontColor property writes and reads.
            FieldCollection.AddNumeric("FontColor")
            FieldCollection.AddText("Codigo", 5)
            FieldCollection.AddText("Notas", 200)
            ' TipoSaldo and Sumar store enum values that their setters narrow to Byte.
            FieldCollection.AddNumeric("TipoSaldo")
            FieldCollection.AddNumeric("Sumar")
            ' These flags are plain Boolean columns read and written through matching properties,
            ' with no logic in this class.
            FieldCollection.AddBoolean("Oculto")
            FieldCollection.AddBoolean("DetalleOculto")
            FieldCollection.AddBoolean("NoSuprimir")
            FieldCollection.AddBoolean("RoturaPagina")
            FieldCollection.AddBoolean("DetalleCuentas")
            ' These defaults give a new node a visible title, 10-point text and black colour, so
            ' it renders before anything is edited.
            FieldCollection.Item("Titulo").DefaultValue = "Nuevo nodo"
            ' The Titulo, FontSize and FontColor defaults are set after the columns are added,
            ' because Item looks them up by name.
            FieldCollection.Item("FontSize").DefaultValue = 10
            ' The colour is stored as a signed ARGB integer. Opaque black, 0xFF000000, is stored
            ' as -16777216.
            FieldCollection.Item("FontColor").DefaultValue = Drawing.Color.Black.ToArgb

        End Sub

        ''' <summary>
        ''' All 19 properties in this class carry ReadOnly(True) and Browsable(False), so none of
        ''' them appears in a PropertyGrid. Code can still assign them through their setters.
        ''' </summary>
        <[ReadOnly](True)> _
        <Browsable(False)> _
        Public Property Guia() As String
            Get
                ' The stored column value is converted implicitly to the declared property type.
                ' Each getter in the class depends on the stored value being convertible.
                Return Me.Item("Guia")
            End Get

            Set(ByVal value As String)
                Me.Item("Guia") = Value
            End Set
        End Property

        ''' <summary>
        ''' Parent stores another node's six-character ID. Walking Parent links climbs the tree
        ''' toward its top.
        ''' </summary>
        <[ReadOnly](True)> _
        <Browsable(False)> _
        Public Property Parent() As String
            Get
                Return Me.Item("Parent")
            End Get

            Set(ByVal value As String)
                Me.Item("Parent") = Value
            End Set
        End Property

        <[ReadOnly](True)> _
        <Browsable(False)> _
        Public Property Nivel() As Byte
            Get
                ' The getter narrows the stored number to Byte, so a stored 256 raises an overflow
                ' here instead of wrapping to 0.
                Return Me.Item("Nivel")
            End Get

            Set(ByVal value As Byte)
                Me.Item("Nivel") = Value
            End Set
        End Property

        ''' <summary>
        ''' SortIndex orders a node among its siblings. No ordering or uniqueness rule is enforced
        ''' in this class.
        ''' </summary>
        <[ReadOnly](True)> _
        <Browsable(False)> _
        Public Property SortIndex() As Integer
            Get
                Return Me.Item("SortIndex")
            End Get

            Set(ByVal value As Integer)
                Me.Item("SortIndex") = Value
            End Set
        End Property

        ''' <summary>
        ''' Cuenta must fit in the 12-character column. The setter does not check the length.
        ''' </summary>
        <[ReadOnly](True)> _
        <Browsable(False)> _
        Public Property Cuenta() As String
            Get
                Return Me.Item("Cuenta")
            End Get

            Set(ByVal value As String)
                Me.Item("Cuenta") = Value
            End Set
        End Property

        <[ReadOnly](True)> _
        <Browsable(False)> _
        Public Property Titulo() As String
            Get
                Return Me.Item("Titulo")
            End Get

            Set(ByVal value As String)
                Me.Item("Titulo") = Value
            End Set
        End Property

        <[ReadOnly](True)> _
        <Browsable(False)> _
        Public Property FontSize() As Byte
            Get
                ' For example, a FontSize of 12 reads back as 12, while a stored 300 raises an
                ' overflow on conversion to Byte.
                Return Me.Item("FontSize")
            End Get

            Set(ByVal value As Byte)
                Me.Item("FontSize") = Value
            End Set
        End Property

        <[ReadOnly](True)> _
        <Browsable(False)> _
        Public Property FontBold() As Boolean
            Get
                ' The Boolean getters convert the stored value implicitly, in the same way as the
                ' other getters.
                Return Me.Item("FontBold")
            End Get

            Set(ByVal value As Boolean)
                Me.Item("FontBold") = Value
            End Set
        End Property

        <[ReadOnly](True)> _
        <Browsable(False)> _
        Public Property FontUnderLined() As Boolean
            Get
                Return Me.Item("FontUnderLined")
            End Get

            Set(ByVal value As Boolean)
                Me.Item("FontUnderLined") = Value
            End Set
        End Property

        <[ReadOnly](True)> _
        <Browsable(False)> _
        Public Property FontColor() As Color
            Get
                ' Rebuilds the Color from the stored ARGB integer. Alpha is kept, and named-colour
                ' identity is not.
                Return Drawing.Color.FromArgb(Me.Item("FontColor"))
            End Get

            Set(ByVal value As Color)
                ' ToArgb includes alpha, so a colour with alpha 128 keeps its transparency when it
                ' is read back.
                Me.Item("FontColor") = Value.ToArgb
            End Set
        End Property

        ''' <summary>
        ''' Codigo must fit in five characters. The setter passes the value through unchanged.
        ''' </summary>
        <[ReadOnly](True)> _
        <Browsable(False)> _
        Public Property Codigo() As String
            Get
                Return Me.Item("Codigo")
            End Get

            Set(ByVal value As String)
                Me.Item("Codigo") = Value
            End Set
        End Property

        ''' <summary>
        ''' Notas shares the 200-character limit with Titulo.
        ''' </summary>
        <[ReadOnly](True)> _
        <Browsable(False)> _
        Public Property Notas() As String
            Get
                Return Me.Item("Notas")
            End Get

            Set(ByVal value As String)
                Me.Item("Notas") = Value
            End Set
        End Property


        <[ReadOnly](True)> _
        <Browsable(False)> _
        Public Property TipoSaldo() As TiposOperacionBalances
            Get
                ' The stored Byte is converted back to TiposOperacionBalances by value. A number
                ' with no matching member still comes back as that number, typed as the enum.
                Return Item("TipoSaldo")
            End Get

            Set(ByVal value As TiposOperacionBalances)
                ' CByte raises an overflow for any enum value outside 0 to 255, so
                ' TiposOperacionBalances members must stay in that range.
                Item("TipoSaldo") = CByte(value)
            End Set
        End Property

        <[ReadOnly](True)> _
        <Browsable(False)> _
        Public Property Sumar() As TiposSumaBalance
            Get
                ' Sumar is converted back to TiposSumaBalance by value in the same way as
                ' TipoSaldo.
                Return Item("Sumar")
            End Get

            Set(ByVal value As TiposSumaBalance)
                ' The same Byte limit applies to TiposSumaBalance members.
                Item("Sumar") = CByte(value)
            End Set
        End Property

        ''' <summary>
        ''' Oculto and DetalleOculto are stored independently, so each can be set without the other.
        ''' </summary>
        <[ReadOnly](True)> _
        <Browsable(False)> _
        Public Property Oculto() As Boolean
            Get
                Return Item("Oculto")
            End Get

            Set(ByVal value As Boolean)
                Item("Oculto") = value
            End Set
        End Property

        <[ReadOnly](True)> _
        <Browsable(False)> _
        Public Property DetalleOculto() As Boolean
            Get
                Return Item("DetalleOculto")
            End Get

            Set(ByVal value As Boolean)
                Item("DetalleOculto") = value
            End Set
        End Property


        ''' <summary>
        ''' RoturaPagina is a stored flag only; this class attaches no paging behaviour to it.
        ''' </summary>
        <[ReadOnly](True)> _
        <Browsable(False)> _
        Public Property RoturaPagina() As Boolean
            Get
                Return Item("RoturaPagina")
            End Get

            Set(ByVal value As Boolean)
                Item("RoturaPagina") = value
            End Set
        End Property

        ''' <summary>
        ''' NoSuprimir is declared after RoturaPagina here but before it in the constructor.
        ''' Property order and column order are independent.
        ''' </summary>
        <[ReadOnly](True)> _
        <Browsable(False)> _
        Public Property NoSuprimir() As Boolean
            Get
                Return Item("NoSuprimir")
            End Get

            Set(ByVal value As Boolean)
                Item("NoSuprimir") = value
            End Set
        End Property

        ''' <summary>
        ''' DetalleCuentas is the last column added in the constructor.
        ''' </summary>
        <[ReadOnly](True)> _
        <Browsable(False)> _
        Public Property DetalleCuentas() As Boolean
            Get
                Return Item("DetalleCuentas")
            End Get

            Set(ByVal value As Boolean)
                Item("DetalleCuentas") = value
            End Set
        End Property

    End Class
End Namespace
