' Defines purchasing groups. Each has a name and a supplier identified by the pair EsAcreedor plus
' Proveedor. Its search joins Proveedores on that pair, so groups can be found and listed by the
' supplier's names.
Imports System.ComponentModel
Imports Pribeza.Data

Namespace Maestros.Clientes
<FENLEREN.Data.Common.Auditable("Maestros de Clientes", "Grupos de Compra", "GruposCompra")> _
Public Class GruposCompra
    Inherits FENLEREN.Data.Common.DataTable

    Public Sub New()
        Me.MaxIdLenght = 3
        Me.Schema = GlobalCompoments.Preferences.CurrentSchema
        Me.TableName = "GruposCompra"

        Me.FieldCollection.AddText("Nombre", 50)
        Me.FieldCollection.AddBoolean("EsAcreedor")
        Me.FieldCollection.AddText("Proveedor", 6)
    End Sub

    <[ReadOnly](True)> _
    <Browsable(False)> _
    Public Property Nombre() As String
        Get
            Return MyBase.Item("Nombre")
        End Get
        Set(ByVal value As String)
            MyBase.Item("Nombre") = value
        End Set
    End Property

    <[ReadOnly](True)> _
    <Browsable(False)> _
    Public Property EsAcreedor() As Boolean
        Get
            Return MyBase.Item("EsAcreedor")
        End Get
        Set(ByVal value As Boolean)
            MyBase.Item("EsAcreedor") = value
        End Set
    End Property

    <[ReadOnly](True)> _
    <Browsable(False)> _
    Public Property Proveedor() As String
        Get
            Return MyBase.Item("Proveedor")
        End Get
        Set(ByVal value As String)
            MyBase.Item("Proveedor") = value
        End Set
    End Property


    Protected Overrides Sub OnSearchBegin(ByVal e As Pribeza.Data.SearchEventArgs)
        e.Title = "Búsqueda de grupo de Compras"
        e.AddTextFilter("Nombre del Grupo", SearchCondition.Exacto, "GruposCompra.Nombre")
        ' The supplier-name filter is given both CX.NombreFiscal and CX.NombreComercial; the CX
        ' alias it uses comes from the relation added on the next line.
        e.AddTextFilter("Nombre del Proveedor", SearchCondition.Exacto, "CX.NombreFiscal", "CX.NombreComercial")
        ' LeftFields and RightFields are added in matching order, EsAcreedor then Proveedor
        ' against EsAcreedor then ID, because the supplier key spans both columns.
        Dim prel As SearchRelation = e.AddRelation(Me.Schema, "Proveedores", RelationType.Join, "CX")
        prel.LeftFields.Add(New SearchRelationField("EsAcreedor"))
        prel.LeftFields.Add(New SearchRelationField("Proveedor"))
        prel.RightFields.Add(New SearchRelationField("EsAcreedor"))
        prel.RightFields.Add(New SearchRelationField("ID"))
        e.AddColumn("Nombre", "GruposCompra.Nombre")
        e.AddColumn("Proveedor", "GruposCompra.Proveedor")
        e.AddColumn("Nombre Fiscal", "CX.NombreFiscal")
        MyBase.OnSearchBegin(e)
    End Sub

End Class
End Namespace
