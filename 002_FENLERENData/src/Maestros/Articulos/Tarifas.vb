' Defines the sales price lists, each with a name and an IvaIncluido flag that says whether its
' prices include VAT. The overrides keep the shared tariff cache in step with the row by pushing
' the ID and IvaIncluido into it.
Imports System.ComponentModel

Namespace Maestros.Articulos

''' <summary>
''' Tarifas de Venta
''' </summary>
<FENLEREN.Data.Common.Auditable("Maestros de Artículos", "Tarifas", "Tarifas")> _
Public Class Tarifas
    Inherits Common.DataTable

    Public Sub New()
        Me.MaxIdLenght = 2
        Me.TableName = "Tarifas"
        Me.Schema = GlobalCompoments.Preferences.CurrentSchema

        Me.FieldCollection.AddText("Nombre", 45)
        Me.FieldCollection.AddBoolean("IvaIncluido")
    End Sub

    <Browsable(False)> _
    <[ReadOnly](True)> _
    Public Property IvaIncluido As Boolean
        Get
            Return MyBase.Item("IvaIncluido")
        End Get
        Set(ByVal value As Boolean)
            MyBase.Item("IvaIncluido") = value
        End Set
    End Property

    <Browsable(False)> _
    <[ReadOnly](True)> _
    Public Property Nombre() As String
        Get
            Return MyBase.Item("Nombre")
        End Get
        Set(ByVal value As String)
            MyBase.Item("Nombre") = value
        End Set
    End Property

    Protected Overrides Sub OnLoadRow(ByRef e As Pribeza.Data.DbCancelEventArgs)
        ' Runs when a row loads, before the base handler, so the cache holds the loaded flag for
        ' this tariff ID.
        Cache.Cache.Tarifas.SetIvaIncluido(ID, IvaIncluido)
        MyBase.OnLoadRow(e)
    End Sub

    Protected Overrides Sub OnFix(e As EventArgs)
        ' Repeats the cache update in OnFix, so the cache also carries the value the row holds at
        ' that point.
        Cache.Cache.Tarifas.SetIvaIncluido(Me.ID, Me.IvaIncluido)
        MyBase.OnFix(e)
    End Sub

    Protected Overrides Sub OnSearchBegin(ByVal e As Pribeza.Data.SearchEventArgs)
        e.Title = "Búsqueda de Tarifas"
        e.AddTextFilter("Descripción", Pribeza.Data.SearchCondition.Exacto, "Nombre")
        e.AddColumn("Descripción", "Nombre")
        MyBase.OnSearchBegin(e)
    End Sub


End Class
End Namespace
