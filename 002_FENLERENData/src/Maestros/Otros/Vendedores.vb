Imports FENLEREN.Data.Common

Namespace Maestros.Otros
''' <summary>
''' Sales agents, with 3-character IDs. Besides the contact data it holds the locks and
''' permissions of the agent's handheld (PDA) and its pre-sale and van-sale warehouses.
''' </summary>
<Auditable("Otros Maestros", "Vendedores", "Vendedores")>
Public Class Vendedores
    Inherits FENLEREN.Data.Common.DataTable

    ''' <summary>
    ''' Codes are three characters, the length of the Vendedor columns in PedidosCliente,
    ''' RutasPorVendedor and Documentos.
    ''' </summary>
    Public Sub New()
        Me.MaxIdLenght = 3
        Me.Schema = GlobalCompoments.Preferences.CurrentSchema
        Me.TableName = "Vendedores"
        Me.FieldCollection.AddText("Nombre", 100)
        Me.FieldCollection.AddText("NIF", 15)
        Me.FieldCollection.AddText("Domicilio", 200)
        Me.FieldCollection.AddText("CP", 10)
        Me.FieldCollection.AddText("Poblacion", 100)
        Me.FieldCollection.AddText("Provincia", 100)
        Me.FieldCollection.AddText("Telefono", 25)
        Me.FieldCollection.AddText("Email", 50)
        Me.FieldCollection.AddText("Observaciones")
        Me.FieldCollection.AddBoolean("Bloqueado")
        ' These three codes are two characters long; the two warehouse codes match the length of
        ' the Almacen column in PedidosCliente.
        Me.FieldCollection.AddText("AlmacenPreventa", 2, True)
        Me.FieldCollection.AddText("AlmacenAutoventa", 2, True)
        Me.FieldCollection.AddText("CajaTesoreriaPDA", 2, True)
        Me.FieldCollection.AddText("PasswordPDA", 20)
        ' BloqueoPDA and the Bloqueo* flags after it are separate from Bloqueado and have no typed
        ' properties, so they are read through Item.
        Me.FieldCollection.AddBoolean("BloqueoPDA")
        Me.FieldCollection.AddBoolean("BloqueoPreventa")
        Me.FieldCollection.AddBoolean("BloqueoAutoventa")
        Me.FieldCollection.AddBoolean("BloqueoPickingVentas")
        Me.FieldCollection.AddBoolean("BloqueoPickingCompras")
        Me.FieldCollection.AddBoolean("BloqueoPickingAbonos")
        ' Stored as the byte of TipoCambioDtosVendedor.
        Me.FieldCollection.AddNumeric("PDACambiarDtos")
        ' The PDA* flags from here on are plain booleans, unlike PDACambiarDtos above, which holds
        ' an enum byte.
        Me.FieldCollection.AddBoolean("PDACambiarPrecios")
        Me.FieldCollection.AddBoolean("PDACrearClientes")
        Me.FieldCollection.AddBoolean("PDAPedidoProvisional")
        Me.FieldCollection.AddBoolean("PDAPropDevolucion")
        Me.FieldCollection.AddBoolean("PDATraspasoProvisional")
        Me.FieldCollection.AddBoolean("PDAVenderSinStock")
        ' Quick search uses only Nombre, while the full search in OnSearchBegin also filters by
        ' NIF.
        Me.QuickSearchFields.Add("Nombre")
        Me.QuickSearchResults.Add(New Pribeza.Data.SearchResult("Nombre"))
    End Sub

#Region "Propiedades"
    <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
    Public Property Nombre As String
        Get
            Return Me.Item("Nombre")
        End Get
        Set(ByVal value As String)
            Me.Item("Nombre") = value
        End Set
    End Property

    ''' <summary>
    ''' Bloqueado is the only flag of this table with a typed property.
    ''' </summary>
    <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
    Public Property Bloqueado As Boolean
        Get
            Return Me.Item("Bloqueado")
        End Get
        Set(ByVal value As Boolean)
            Me.Item("Bloqueado") = value
        End Set
    End Property

#End Region

    Protected Overrides Sub OnSearchBegin(ByVal e As Pribeza.Data.SearchEventArgs)
        e.Title = "Búsqueda de Vendedores"
        e.AddTextFilter("Nombre", Pribeza.Data.SearchCondition.Contains, {"Nombre"})
        ' Contains lets a partial NIF or DNI match.
        e.AddTextFilter("NIF o DNI", Pribeza.Data.SearchCondition.Contains, {"NIF"})
        e.AddColumn("Nombre", "Nombre")
        ' The result grid shows the name, phone and town, read from Nombre, Telefono and
        ' Poblacion.
        e.AddColumn("Teléfono", "Telefono")
        e.AddColumn("Población", "Poblacion")
        MyBase.OnSearchBegin(e)
    End Sub

End Class
End Namespace
