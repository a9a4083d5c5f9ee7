Namespace Maestros.Otros
''' <summary>
''' Customers of a route, in visiting order (SortIndex).
''' </summary>
<Common.Auditable("Otros Maestros", "Clientes por Ruta", "SubRutas")>
Public Class SubRutas
    Inherits FENLEREN.Data.Common.DataTable

    ''' <summary>
    ''' Each row links one 6-character customer code to a 4-character Rutas code, which is marked as
    ''' the owning key; SortIndex gives the customer's place within the route.
    ''' </summary>
    Public Sub New()
        Me.MaxIdLenght = 6
        Me.Schema = GlobalCompoments.Preferences.CurrentSchema
        Me.TableName = "SubRutas"
        Me.FieldCollection.AddText("Ruta", 4).IsForeignKey = True
        Me.FieldCollection.AddNumeric("SortIndex")
        Me.FieldCollection.AddText("Cliente", 6)
    End Sub

End Class
End Namespace
