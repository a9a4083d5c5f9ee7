' Maps each line of an accounting entry onto the DetalleAsientos table through the
' Common.DataTable base. The constructor registers every column with its type and width. Each
' property then reads or writes its matching column through Me.Item, so no state is held outside
' the base's item store. Asiento is flagged as the foreign key column and Ejercicio as a filter
' column.
Imports FENLEREN.Data.Common
Imports System.ComponentModel
Imports Pribeza.Data

Namespace Movimientos.Contabilidad

    <Auditable("Movimiento de Contabilidad", "Asientos Contables (Lineas de Detalle)", "DetalleAsientos")>
    Public Class DetalleAsientos
        Inherits Common.DataTable

        ''' <summary>
        ''' Every accessor looks its column up by name, so all columns must be registered here
        ''' before any property is used. The schema is read from the current preferences once, at
        ''' construction.
        ''' </summary>
        Public Sub New()
            MyBase.New
            Me.FixedLenght = True
            ' Ids of detail lines may be up to 10 characters, wider than the 6 allowed by
            ' FacturasEmitidas.
            Me.MaxIdLenght = 10
            Me.Schema = GlobalCompoments.Preferences.CurrentSchema
            Me.TableName = "DetalleAsientos"

            Me.FieldCollection.AddNumeric("SortIndex")
            Me.FieldCollection.AddNumeric("Ejercicio").IsFilter = True
            ' Six characters wide, the same width FacturasEmitidas gives its NumeroAsiento column.
            Me.FieldCollection.AddText("Asiento", 6).IsForeignKey = True
            Me.FieldCollection.AddDate("Fecha")
            Me.FieldCollection.AddNumeric("Tipo")
            Me.FieldCollection.AddText("Cuenta", 12)
            Me.FieldCollection.AddText("Comentario", 200)
            Me.FieldCollection.AddText("Ccoste", 4, True)
            ' Debe and Haber take 2 as the extra argument, matching the Decimal type of their
            ' properties.
            Me.FieldCollection.AddNumeric("Debe", 2)
            Me.FieldCollection.AddNumeric("Haber", 2)
            Me.FieldCollection.AddBoolean("Punteado")
        End Sub

        ''' <summary>
        ''' These System.ComponentModel attributes only hide the property from property grids and
        ''' designers and make it read-only there; code can still assign it.
        ''' </summary>
        <[ReadOnly](True), Browsable(False)>
        Public Property SortIndex As Integer
            Get
                Return Me.Item("SortIndex")
            End Get
            Set(ByVal value As Integer)
                Me.Item("SortIndex") = value
            End Set
        End Property

        <[ReadOnly](True), Browsable(False)>
        Public Property Ejercicio As Short
            Get
                Return Me.Item("Ejercicio")
            End Get
            Set(ByVal value As Short)
                Me.Item("Ejercicio") = value
            End Set
        End Property

        <[ReadOnly](True), Browsable(False)>
        Public Property Asiento As String
            Get
                Return Me.Item("Asiento")
            End Get
            Set(ByVal value As String)
                Me.Item("Asiento") = value
            End Set
        End Property

        <[ReadOnly](True), Browsable(False)>
        Public Property Fecha As Date
            Get
                Return Me.Item("Fecha")
            End Get
            Set(ByVal value As Date)
                Me.Item("Fecha") = value
            End Set
        End Property

        <[ReadOnly](True), Browsable(False)>
        Public Property Tipo As TiposAsiento
            Get
                ' The column holds a byte. It is narrowed with CByte and then cast to
                ' TiposAsiento, so a stored value above 255 raises an overflow, while a byte that
                ' matches no member casts without error.
                Return CType(CByte(Me.Item("Tipo")), TiposAsiento)
            End Get
            Set(ByVal value As TiposAsiento)
                Me.Item("Tipo") = CByte(value)
            End Set
        End Property

        <[ReadOnly](True), Browsable(False)>
        Public Property Cuenta As String
            Get
                Return Me.Item("Cuenta")
            End Get
            Set(ByVal value As String)
                Me.Item("Cuenta") = value
            End Set
        End Property

        <[ReadOnly](True), Browsable(False)>
        Public Property Comentario As String
            Get
                Return Me.Item("Comentario")
            End Get
            Set(ByVal value As String)
                Me.Item("Comentario") = value
            End Set
        End Property

        <[ReadOnly](True), Browsable(False)>
        Public Property CCoste As String
            Get
                Return Me.Item("CCoste")
            End Get
            Set(ByVal value As String)
                Me.Item("CCoste") = value
            End Set
        End Property

        <[ReadOnly](True), Browsable(False)>
        Public Property Debe As Decimal
            Get
                Return Me.Item("Debe")
            End Get
            Set(ByVal value As Decimal)
                Me.Item("Debe") = value
            End Set
        End Property

        <[ReadOnly](True), Browsable(False)>
        Public Property Haber As Decimal
            Get
                Return Me.Item("Haber")
            End Get
            Set(ByVal value As Decimal)
                Me.Item("Haber") = value
            End Set
        End Property

        <[ReadOnly](True), Browsable(False)>
        Public Property Punteado As Boolean
            Get
                Return Me.Item("Punteado")
            End Get
            Set(ByVal value As Boolean)
                Me.Item("Punteado") = value
            End Set
        End Property

    End Class

End Namespace
