' Maps the TiposMovimientosAlmacen table, the list of warehouse movement types, with IDs of at
' most 2 characters. Each row stores a description, a numeric Tipo exposed as the TipoMovimientos
' enum, and a PMP flag. Properties read and write these by field name through Item, and both quick
' search and the search dialog work on the description.
Imports FENLEREN.Data.Common
Imports Pribeza.Data

Namespace Maestros.Otros

    <Auditable("Otros Maestros", "Tipos de movimiento de almacén", "TiposMovimientosAlmacen")> _
  Public Class TiposMovimientosAlmacen
        Inherits FENLEREN.Data.Common.DataTable
        ''' <summary>
        ''' Constructor
        ''' </summary>
        Public Sub New()
            Me.MaxIdLenght = 2
            Me.TableName = "TiposMovimientosAlmacen"
            Me.Schema = GlobalCompoments.Preferences.CurrentSchema

            Me.FieldCollection.AddText("Nombre", 200)
            Me.FieldCollection.AddNumeric("Tipo")
            Me.FieldCollection.AddBoolean("PMP")

            Me.QuickSearchFields.Add("Nombre")
            Me.QuickSearchResults.Add(New SearchResult("Nombre"))
        End Sub

        ''' <summary>
        ''' Descripción del tipo de movimiento de almacén
        ''' </summary>
        <System.ComponentModel.Browsable(False)> _
         <System.ComponentModel.ReadOnly(True)> _
         Public Property Nombre() As String
            Get
                Return CStr(Me.Item("Nombre"))
            End Get
            Set(ByVal Value As String)
                Me.Item("Nombre") = Value
            End Set
        End Property


        <System.ComponentModel.Browsable(False)> _
             <System.ComponentModel.ReadOnly(True)> _
            Public Property Tipo() As TipoMovimientos
            Get
                ' Tipo is stored as a Byte and converted to TipoMovimientos on read. Any enum
                ' value written through the setter must lie between 0 and 255, or CByte fails.
                Return CByte(Me.Item("Tipo"))
            End Get
            Set(ByVal Value As TipoMovimientos)
                Me.Item("Tipo") = CByte(Value)
            End Set
        End Property

        <System.ComponentModel.Browsable(False)> _
             <System.ComponentModel.ReadOnly(True)> _
            Public Property PMP() As Boolean
            Get
                Return CBool(Me.Item("PMP"))
            End Get
            Set(ByVal Value As Boolean)
                Me.Item("PMP") = Value
            End Set
        End Property

        Protected Overrides Sub OnSearchBegin(ByVal e As Pribeza.Data.SearchEventArgs)
            e.Title = "Búsqueda de tipos de movimiento de almacén"
            ' Both the filter and the column show Nombre under the label Descripción.
            e.AddTextFilter("Descripción", SearchCondition.BeginWith, "Nombre")
            e.AddColumn("Descripción", "Nombre")
            MyBase.OnSearchBegin(e)
        End Sub

    End Class
End Namespace
