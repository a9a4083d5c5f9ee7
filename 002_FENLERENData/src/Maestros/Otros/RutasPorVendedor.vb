Namespace Maestros.Otros
''' <summary>
''' Routes assigned to a sales agent.
''' </summary>
<Common.Auditable("Otros Maestros", "Rutas por Vendedor", "RutasPorVendedor")>
Public Class RutasPorVendedor
    Inherits FENLEREN.Data.Common.DataTable

    ''' <summary>
    ''' Each row pairs one agent, whose 3-character Vendedor code is the owning key, with one
    ''' 4-character Rutas code; SortIndex orders that agent's routes.
    ''' </summary>
    Public Sub New()
        Me.MaxIdLenght = 6
        Me.Schema = GlobalCompoments.Preferences.CurrentSchema
        Me.TableName = "RutasPorVendedor"
        Me.FieldCollection.AddText("Vendedor", 3).IsForeignKey = True
        Me.FieldCollection.AddNumeric("SortIndex")
        Me.FieldCollection.AddText("Ruta", 4)
    End Sub

End Class
End Namespace
