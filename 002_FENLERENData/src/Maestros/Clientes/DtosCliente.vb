Imports FENLEREN.Data.Common
Imports Pribeza.Data
Namespace Maestros.Clientes

    ''' <summary>
    ''' Special discount rows per customer or branch. Each row holds a discount, a product scope
    ''' from Familia to Proveedor, a sort index and an expiry date in Caduca.
    ''' </summary>
    <Auditable("Maestros de Clientes", "Descuentos especiales por cliente / Delegación", "DtosCliente")>
    Public Class DtosCliente
        Inherits FENLEREN.Data.Common.DataTable

        ''' <summary>
        ''' No connection is passed to the base class here, unlike Delegaciones. Only the schema is
        ''' taken from the global preferences, at construction.
        ''' </summary>
        Public Sub New()

            Me.MaxIdLenght = 10
            ' The TableName, the Schema read from preferences and the columns declared below set
            ' up the table; every typed property in the class reads and writes one of these
            ' columns through the Me indexer by its declared name.
            Me.TableName = "DtosCliente"
            Me.Schema = GlobalCompoments.Preferences.CurrentSchema
            ' Cliente holds 6 characters here against 8 in Delegaciones. Cliente and Delegacion
            ' are both marked as foreign keys, and this constructor declares no key field.
            Me.FieldCollection.AddText("Cliente", 6).IsForeignKey = True
            Me.FieldCollection.AddText("Delegacion", 6, True).IsForeignKey = True
            ' SortIndex is declared with no second argument, while Dto below passes 2.
            Me.FieldCollection.AddNumeric("SortIndex")
            ' Familia through Proveedor make up the product scope, and each is declared with the
            ' same length and third argument as Delegacion.
            Me.FieldCollection.AddText("Familia", 6, True)
            Me.FieldCollection.AddText("SubFamilia", 6, True)
            Me.FieldCollection.AddText("Tipo", 6, True)
            Me.FieldCollection.AddText("Modelo", 6, True)
            Me.FieldCollection.AddText("Marca", 6, True)
            Me.FieldCollection.AddText("Proveedor", 6, True)
            Me.FieldCollection.AddNumeric("Dto", 2)
            ' Caduca is the only date column, and its property below is typed Date? rather than
            ' Date.
            Me.FieldCollection.AddDate("Caduca", False, True)

        End Sub

        ''' <summary>
        ''' Browsable(False) hides the property from property grids and ReadOnly(True) marks it
        ''' read-only for designers, but neither stops code from calling the setter, which writes
        ''' straight to the column.
        ''' </summary>
        <System.ComponentModel.ReadOnly(True)>
        <System.ComponentModel.Browsable(False)>
        Public Property SortIndex As Integer
            Get
                ' The stored numeric value is converted implicitly to Integer on read.
                Return Me("SortIndex")
            End Get
            Set(value As Integer)
                ' The Integer is written as given, with no range check.
                Me("SortIndex") = value
            End Set
        End Property

        ''' <summary>
        ''' This is the same attribute pair as on SortIndex, and every typed property in the class
        ''' carries it, so none of them shows in a property grid.
        ''' </summary>
        <System.ComponentModel.Browsable(False)>
        <System.ComponentModel.ReadOnly(True)>
        Public Property Cliente As String
            Get
                Return Me("Cliente")
            End Get
            Set(value As String)
                ' The value is passed on unchanged, with no check against the 6-character length
                ' declared for the column.
                Me("Cliente") = value
            End Set
        End Property

        <System.ComponentModel.Browsable(False)>
        <System.ComponentModel.ReadOnly(True)>
        Public Property Delegacion As String
            Get
                Return Me("Delegacion")
            End Get
            Set(value As String)
                Me("Delegacion") = value
            End Set
        End Property

        <System.ComponentModel.Browsable(False)>
        <System.ComponentModel.ReadOnly(True)>
        Public Property Familia As String
            Get
                ' Familia through Proveedor follow one pattern: each property reads and writes the
                ' column of its own name, so the string here must match the name passed to AddText
                ' in the constructor.
                Return Me("Familia")
            End Get
            Set(value As String)
                Me("Familia") = value
            End Set
        End Property

        <System.ComponentModel.Browsable(False)>
        <System.ComponentModel.ReadOnly(True)>
        Public Property SubFamilia As String
            Get
                Return Me("SubFamilia")
            End Get
            Set(value As String)
                Me("SubFamilia") = value
            End Set
        End Property

        <System.ComponentModel.Browsable(False)>
        <System.ComponentModel.ReadOnly(True)>
        Public Property Tipo As String
            Get
                Return Me("Tipo")
            End Get
            Set(value As String)
                Me("Tipo") = value
            End Set
        End Property

        <System.ComponentModel.Browsable(False)>
        <System.ComponentModel.ReadOnly(True)>
        Public Property Modelo As String
            Get
                Return Me("Modelo")
            End Get
            Set(value As String)
                Me("Modelo") = value
            End Set
        End Property

        <System.ComponentModel.Browsable(False)>
        <System.ComponentModel.ReadOnly(True)>
        Public Property Marca As String
            Get
                Return Me("Marca")
            End Get
            Set(value As String)
                Me("Marca") = value
            End Set
        End Property

        <System.ComponentModel.Browsable(False)>
        <System.ComponentModel.ReadOnly(True)>
        Public Property Proveedor As String
            Get
                Return Me("Proveedor")
            End Get
            Set(value As String)
                Me("Proveedor") = value
            End Set
        End Property

        <System.ComponentModel.Browsable(False)>
        <System.ComponentModel.ReadOnly(True)>
        Public Property Dto As Decimal
            Get
                ' The stored value is converted implicitly to Decimal, as SortIndex is to Integer,
                ' so a value that conversion cannot take fails here at read time, not when it is
                ' written.
                Return Me("Dto")
            End Get
            Set(value As Decimal)
                Me("Dto") = value
            End Set
        End Property

        <System.ComponentModel.Browsable(False)>
        <System.ComponentModel.ReadOnly(True)>
        Public Property Caduca As Date?
            Get
                ' The stored value is converted to Date? on read, and the setter below passes its
                ' value on unchanged, Nothing included.
                Return Me("Caduca")
            End Get
            Set(value As Date?)
                Me("Caduca") = value
            End Set
        End Property
    End Class

End Namespace
