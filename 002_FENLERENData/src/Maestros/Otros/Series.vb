Namespace Maestros.Otros
''' <summary>
''' Document series: for each kind of document, the printer and the print template
''' (Plantillas) it uses, plus the cash drawer opening sequence and the sales export code.
''' </summary>
<Common.Auditable("Herramientas", "Series de documentos", "Series")>
Public Class Series
    Inherits FENLEREN.Data.Common.DataTable

    ''' <summary>
    ''' Codes are up to four characters, and FixedLenght is switched off, which no other table shown
    ''' here does.
    ''' </summary>
    Public Sub New()
        Me.FixedLenght = False
        Me.MaxIdLenght = 4
        Me.Schema = GlobalCompoments.Preferences.CurrentSchema
        Me.TableName = "Series"
        Me.FieldCollection.AddText("Nombre", 40)
        ' Each kind of document has a pair of fields: a printer name of up to 200 characters and a
        ' 3-character template code, the length of Plantillas IDs.
        Me.FieldCollection.AddText("Impresora_Tickets", 200)
        Me.FieldCollection.AddText("Plantilla_Tickets", 3, True)
        Me.FieldCollection.AddText("Impresora_TicketA4", 200)
        Me.FieldCollection.AddText("Plantilla_TicketA4", 3, True)
        ' Plantilla_Regalo is the only template column without a matching Impresora_ column.
        Me.FieldCollection.AddText("Plantilla_Regalo", 3, True)
        Me.FieldCollection.AddText("Impresora_Presupuestos", 200)
        Me.FieldCollection.AddText("Plantilla_Presupuestos", 3, True)
        Me.FieldCollection.AddText("Impresora_PedCli", 200)
        Me.FieldCollection.AddText("Plantilla_PedCli", 3, True)
        Me.FieldCollection.AddText("Impresora_AlbVenta", 200)
        Me.FieldCollection.AddText("Plantilla_AlbVenta", 3, True)
        Me.FieldCollection.AddText("Impresora_FactVenta", 200)
        Me.FieldCollection.AddText("Plantilla_FactVenta", 3, True)
        Me.FieldCollection.AddText("Impresora_PedProv", 200)
        Me.FieldCollection.AddText("Plantilla_PedProv", 3, True)
        Me.FieldCollection.AddText("Impresora_AlbCompra", 200)
        Me.FieldCollection.AddText("Plantilla_AlbCompra", 3, True)
        Me.FieldCollection.AddText("Impresora_DevProv", 200)
        Me.FieldCollection.AddText("Plantilla_DevProv", 3, True)
        Me.FieldCollection.AddText("Impresora_TraspasoAlmacen", 200)
        Me.FieldCollection.AddText("Plantilla_TraspasoAlmacen", 3, True)
        Me.FieldCollection.AddText("Impresora_MovimientoAlmacen", 200)
        Me.FieldCollection.AddText("Plantilla_MovimientoAlmacen", 3, True)
        Me.FieldCollection.AddText("Impresora_Vales", 200)
        Me.FieldCollection.AddText("Plantilla_Vales", 3, True)
        Me.FieldCollection.AddText("Impresora_CierreCaja", 200)
        Me.FieldCollection.AddText("Plantilla_CierreCaja", 3, True)
        ' Cash closing has two pairs, like tickets, one for the ticket layout and one for A4.
        Me.FieldCollection.AddText("Impresora_CierreCajaA4", 200)
        Me.FieldCollection.AddText("Plantilla_CierreCajaA4", 3, True)
        Me.FieldCollection.AddText("Impresora_Reservas", 200)
        Me.FieldCollection.AddText("Plantilla_Reservas", 3, True)
        ' Apertura_Cajon is text of up to 200 characters and Exporta_Ventas of up to 20; neither
        ' has a typed property, so both are read and written through Item.
        Me.FieldCollection.AddText("Apertura_Cajon", 200)
        Me.FieldCollection.AddText("Exporta_Ventas", 20)
        ' Quick search matches only on Nombre and shows it as its one result.
        Me.QuickSearchFields.Add("Nombre")
        Me.QuickSearchResults.Add(New Pribeza.Data.SearchResult("Nombre"))
    End Sub

    <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
    Public Property Nombre As String
        Get
            Return Me.Item("Nombre")
        End Get
        Set(ByVal value As String)
            Me.Item("Nombre") = value
        End Set
    End Property

    Protected Overrides Sub OnSearchBegin(ByVal e As Pribeza.Data.SearchEventArgs)
        e.Title = "Búsqueda de Series"
        ' The Descripción label covers Nombre, and Contains matches any part of it; the base
        ' handler runs after the title, filter and column are set.
        e.AddTextFilter("Descripción", Pribeza.Data.SearchCondition.Contains, {"Nombre"})
        e.AddColumn("Descripción", "Nombre")
        MyBase.OnSearchBegin(e)
    End Sub

End Class
End Namespace
