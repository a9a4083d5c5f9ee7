' Defines record classes over two tables in the current schema: client bank accounts and client
' invoicing groups. Each constructor sets the table name, the maximum id length and the column
' list. The typed properties read and write those columns by name through the inherited Item
' indexer, so the strings in the accessors must match the declared columns. The bank class adds a
' lookup that finds a row key by client and IBAN and then loads the row with the inherited Read.
' The group class builds its search around a join to Clientes.
Imports System.Data.SqlClient
Imports System.Data.Common

Namespace Maestros.Clientes

    ''' <summary>
    ''' The third argument of Auditable matches the TableName set in the constructor.
    ''' </summary>
    <Common.Auditable("Maestros de Clientes", "Bancos de Clientes", "BancosClientes")>
    Public Class BancosClientes
        Inherits Common.DataTable

        Public Sub New()
            MaxIdLenght = 6 : TableName = "BancosClientes"
            Schema = GlobalCompoments.Preferences.CurrentSchema
            ' Cliente is the 6-character client code and is flagged as a foreign key; Banco is
            ' declared last with an extra True argument.
            FieldCollection.AddText("Cliente", 6).IsForeignKey = True
            FieldCollection.AddNumeric("SortIndex")
            FieldCollection.AddText("IBAN", 40)
            FieldCollection.AddText("Banco", 4, True)
        End Sub

        ''' <summary>
        ''' Browsable(False) and ReadOnly(True) only hide and lock the property in designers and
        ''' property grids; code can still set it.
        ''' </summary>
        <ComponentModel.ReadOnly(True), ComponentModel.Browsable(False)>
        Public Shadows Property SortIndex As Integer
            Get
                ' Shadows hides the base member with this name. The cast needs a stored number,
                ' because a DBNull value cannot be converted to Int32.
                Return CType(Me.Item("SortIndex"), Int32)
            End Get
            Set(value As Integer)
                Me.Item("SortIndex") = value
            End Set
        End Property

        <ComponentModel.ReadOnly(True), ComponentModel.Browsable(False)>
        Public Property Cliente As String
            Get
                Return CType(Me.Item("Cliente"), String)
            End Get
            Set(value As String)
                Me.Item("Cliente") = value
            End Set
        End Property

        <ComponentModel.ReadOnly(True), ComponentModel.Browsable(False)>
        Public Property IBAN As String
            Get
                Return CType(Me.Item("IBAN"), String)
            End Get
            Set(value As String)
                Me.Item("IBAN") = value
            End Set
        End Property

        <ComponentModel.ReadOnly(True), ComponentModel.Browsable(False)>
        Public Property Banco As String
            Get
                Return CType(Me.Item("Banco"), String)
            End Get
            Set(value As String)
                Me.Item("Banco") = value
            End Set
        End Property

        Public Overloads Function Read(ByVal [Cliente] As String, ByVal [Banco] As String) As Boolean
            ' The Banco argument is compared with the IBAN column, not the Banco column. The table
            ' name is formatted into the text, while both values travel as SQL parameters.
            Dim sql As String = String.Format("SELECT * FROM {0} WHERE Cliente = @Cliente AND IBAN = @Banco", TableName)
            Dim cliparam As New SqlParameter("@Cliente", [Cliente])
            Dim bancoparam As New SqlParameter("@Banco", [Banco])
            ' ExecuteScalar returns the first column of the first matching row, and that value is
            ' then used as the key for Read.
            Dim id As String = CType(ICONN.ExecuteScalar(sql, New DbParameter() {cliparam, bancoparam}), String)
            ' When nothing matches, the record is cleared and True is still returned, so True
            ' alone does not show that a row was found.
            If IsDBNull(id) OrElse String.IsNullOrEmpty(id) Then Clear() : Return True
            Return Read(id)
        End Function

    End Class

#Region "Grupos de Facturación"

    ''' <summary>
    ''' Clase que representa a un Grupo de Factura de Cliente
    ''' </summary>
    ''' <remarks>Los Grupos de Factura son la fórmula de agrupación de albaranes en vez de hacerlo por cliente</remarks>
    ''' 
    <Common.Auditable("Maestros de Clientes", "Grupos de Facturación", "GruposFact")>
    Public Class GruposFact
        Inherits Common.DataTable

#Region "Constructores"

        ''' <summary>
        ''' Construye una nueva instancia de GruposFact
        ''' </summary>
        ''' 
        Public Sub New()
            ' Group ids are at most 3 characters, fewer than the 6 used for Cliente.
            MaxIdLenght = 3 : Schema = GlobalCompoments.Preferences.CurrentSchema
            TableName = "GruposFact" : FieldCollection.AddText("Nombre", 40)
            FieldCollection.AddText("Cliente", 6)
        End Sub

#End Region

#Region "Propiedades"

        ''' <summary>
        ''' Obtiene o establece el nombre del grupo
        ''' </summary>
        ''' 
        <ComponentModel.Browsable(False)> _
        <ComponentModel.[ReadOnly](True)> _
        Public Property Nombre As String
            Get
                Return Me.Item("Nombre")
            End Get
            Set(ByVal value As String)
                Me.Item("Nombre") = value
            End Set
        End Property

        ''' <summary>
        ''' Obtiene o establece el código del cliente al que pertenece el grupo
        ''' </summary>
        ''' 
        <ComponentModel.Browsable(False)> _
        <ComponentModel.[ReadOnly](True)> _
        Public Property Cliente As String
            Get
                Return Me.Item("Cliente")
            End Get
            Set(ByVal value As String)
                Me.Item("Cliente") = value
            End Set
        End Property

#End Region

#Region "Eventos"

        Protected Overrides Sub OnSearchBegin(e As Pribeza.Data.SearchEventArgs)

            e.Title = "Búsqueda de grupo de facturación"
            e.AddTextFilter("Nombre del Grupo", Pribeza.Data.SearchCondition.Contains, "GruposFact.Nombre")
            e.AddTextFilter("Nombre del Cliente", Pribeza.Data.SearchCondition.Contains,
                            "CX.NombreFiscal", "CX.NombreComercial")
            ' The join exposes Clientes under the alias CX, which the filter above and the column
            ' below refer to. Because it is an inner join, groups without a matching client are
            ' left out of the results.
            e.AddRelation(Schema, "Clientes", "Cliente", "ID", Pribeza.Data.RelationType.InnerJoin, "CX")
            e.AddColumn("Nombre", "GruposFact.Nombre")
            e.AddColumn("Cliente", "GruposFact.Cliente")
            e.AddColumn("Nombre Fiscal", "CX.NombreFiscal")

            ' The base handler runs after the title, filters, relation and columns are set.
            MyBase.OnSearchBegin(e)

        End Sub

#End Region

    End Class

#End Region

End Namespace
