' Describes the detail rows that list the by-products of a formula. Each row is tied to its
' formula by a foreign-key column and holds an article, an optional variant, a unit of measure, a
' quantity and two flags, CopiaVariante and Reciclaje. The properties read and write these columns
' through the base class indexer. No quick-search fields are registered and OnSearchBegin is not
' overridden, so searching uses only the base class behaviour.
Namespace Maestros.Produccion
<FENLEREN.Data.Common.Auditable("Maestros de Producción", "Detalle de subproductos del escandallo", "SubProductoEscandallo")>
Public Class SubProductoEscandallo
    Inherits FENLEREN.Data.Common.DataTable
    Public Sub New()
        Me.TableName = "SubProductoEscandallo"
        Me.Schema = GlobalCompoments.Preferences.CurrentSchema
        Me.MaxIdLenght = 6
        'Campos de la tabla
        'Fórmula
        Dim newField As Pribeza.Data.DbField
        ' AddText returns the created DbField, which is kept only to flag Formula as the foreign
        ' key linking each by-product row to its formula.
        newField = Me.FieldCollection.AddText("Formula", 6)
        newField.IsForeignKey = True
        Me.FieldCollection.AddText("Articulo", 50)
        Me.FieldCollection.AddText("Variante", 4, True)
        Me.FieldCollection.AddText("UndMedida", 2)
        Me.FieldCollection.AddNumeric("Unidades", 3)
        Me.FieldCollection.AddBoolean("CopiaVariante")
        ' Reciclaje is the only column that MateriasEscandallo does not register as well. Every
        ' other column, and every length, is the same in both classes.
        Me.FieldCollection.AddBoolean("Reciclaje")
    End Sub

#Region "Propiedades"
    ''' <summary>
    ''' These attributes only affect how property grids and designers show the property. Code can
    ''' still assign through the setter.
    ''' </summary>
    <ComponentModel.Browsable(False), ComponentModel.ReadOnly(True)>
    Public Property Formula() As String
        Get
            Return Me("Formula")
        End Get
        Set(ByVal Value As String)
            Me("Formula") = Value
        End Set
    End Property
    <ComponentModel.Browsable(False), ComponentModel.ReadOnly(True)>
    Public Property Articulo() As String
        Get
            Return Me("Articulo")
        End Get
        Set(ByVal Value As String)
            Me("Articulo") = Value
        End Set
    End Property
    <ComponentModel.Browsable(False), ComponentModel.ReadOnly(True)>
    Public Property Variante() As String
        Get
            Return Me("Variante")
        End Get
        Set(ByVal Value As String)
            Me("Variante") = Value
        End Set
    End Property
    <ComponentModel.Browsable(False), ComponentModel.ReadOnly(True)>
    Public Property UndMedida() As String
        Get
            Return Me("UndMedida")
        End Get
        Set(ByVal Value As String)
            Me("UndMedida") = Value
        End Set
    End Property
    <ComponentModel.Browsable(False), ComponentModel.ReadOnly(True)>
    Public Property Unidades() As Decimal
        Get
            Return Me("Unidades")
        End Get
        Set(ByVal Value As Decimal)
            Me("Unidades") = Value
        End Set
    End Property
    <ComponentModel.Browsable(False), ComponentModel.ReadOnly(True)>
    Public Property CopiaVariante() As Boolean
        Get
            Return Me("CopiaVariante")
        End Get
        Set(ByVal Value As Boolean)
            Me("CopiaVariante") = Value
        End Set
    End Property
    <ComponentModel.Browsable(False), ComponentModel.ReadOnly(True)>
    Public Property Reciclaje() As Boolean
        Get
            Return Me("Reciclaje")
        End Get
        Set(ByVal Value As Boolean)
            Me("Reciclaje") = Value
        End Set
    End Property
#End Region 'Propiedades de clase

End Class
End Namespace
