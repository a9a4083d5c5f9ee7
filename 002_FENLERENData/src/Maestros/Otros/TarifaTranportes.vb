' Maps TarifaTranportes, a rate list for each transporter. Each row links to a transporter through
' the Transporte foreign key and holds a SortIndex, a weight, a price and a price type. Typed
' properties read and write the fields by name through Item; TipoPrecio is kept as a Byte in
' storage and exposed as the TiposDePrecio enum.
Imports FENLEREN.Data.Common

Namespace Maestros.Otros
<Auditable("Otros Maestros", "Detalle de Tarifas de transportistas", "TarifaTranportes")> _
Public Class TarifaTranportes
    Inherits FENLEREN.Data.Common.DataTable
    Public Enum TiposDePrecio As Byte
        ImporteFijo = 0
        PrecioPorKilo = 1
        ''' <summary>
        ''' Unitario is an alias of ImporteFijo, so both names map to 0, and a stored 0 reads back
        ''' as either name.
        ''' </summary>
        Unitario = ImporteFijo
    End Enum
    Public Sub New()
        Me.MaxIdLenght = 6
        Me.TableName = "TarifaTranportes"
        Me.Schema = GlobalCompoments.Preferences.CurrentSchema
        Me.FieldCollection.AddText("Transporte", 6).IsForeignKey = True

        Me.FieldCollection.AddNumeric("SortIndex")
        Me.FieldCollection.AddNumeric("Peso", 3)
        Me.FieldCollection.AddNumeric("Precio", 3)
        Me.FieldCollection.AddNumeric("TipoPrecio")
    End Sub

    <System.ComponentModel.Browsable(False)> _
    <System.ComponentModel.ReadOnly(True)> _
    Public Property Transporte() As String
        Get
            Return CStr(Me.Item("Transporte"))
        End Get
        Set(ByVal Value As String)
            Me.Item("Transporte") = Value
        End Set
    End Property

    ''' <summary>
    ''' Peso carries no Browsable(False) attribute, so property grids list it, unlike the other
    ''' properties in this class.
    ''' </summary>
    Public Property Peso() As Decimal
        Get
            Return Me.Item("Peso")
        End Get
        Set(ByVal Value As Decimal)
            Me.Item("Peso") = Value
        End Set
    End Property

    <System.ComponentModel.Browsable(False)> _
    <System.ComponentModel.ReadOnly(True)> _
    Public Property Precio() As Decimal
        Get
            Return CDec(Me.Item("Precio"))
        End Get
        Set(ByVal Value As Decimal)
            Me.Item("Precio") = Value
        End Set
    End Property

    <System.ComponentModel.Browsable(False)> _
    <System.ComponentModel.ReadOnly(True)> _
    Public Property TipoPrecio() As TiposDePrecio
        Get
            ' Values are converted to Byte in both directions, matching the Byte-based enum.
            Return CByte(Me.Item("TipoPrecio"))
        End Get
        Set(ByVal Value As TiposDePrecio)
            Me.Item("TipoPrecio") = CByte(Value)
        End Set
    End Property
End Class
End Namespace
