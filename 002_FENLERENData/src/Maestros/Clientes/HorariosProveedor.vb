' Holds supplier schedules in the Horarios table: the days plus a from and a to time for each
' supplier. The rows are keyed by the same EsAcreedor and Proveedor pair that GruposCompra uses to
' reach Proveedores. The class has only the constructor and pass-through properties, with no
' search setup of its own.
Imports System.ComponentModel

Namespace Maestros.Clientes
Public Class HorariosProveedor
    Inherits FENLEREN.Data.Common.DataTable

    Public Sub New()
        Me.MaxIdLenght = 6
        ' The table name Horarios differs from the class name, and it is the name used for the
        ' database table.
        Me.TableName = "Horarios"
        Me.Schema = GlobalCompoments.Preferences.CurrentSchema

        ' Both parts of the key are flagged IsForeignKey, so each schedule row belongs to one
        ' combination of EsAcreedor and Proveedor.
        Me.FieldCollection.AddBoolean("EsAcreedor").IsForeignKey = True
        Me.FieldCollection.AddText("Proveedor", 6).IsForeignKey = True
        Me.FieldCollection.AddNumeric("SortIndex")
        Me.FieldCollection.AddText("Dias", 20)
        ' Desde and Hasta are five-character text fields, so times are kept as strings rather than
        ' as dates.
        Me.FieldCollection.AddText("Desde", 5)
        Me.FieldCollection.AddText("Hasta", 5)

    End Sub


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

    <[ReadOnly](True)> _
    <Browsable(False)> _
    Public Property Dias() As String
        Get
            Return MyBase.Item("Dias")
        End Get
        Set(ByVal value As String)
            MyBase.Item("Dias") = value
        End Set
    End Property

    <[ReadOnly](True)> _
    <Browsable(False)> _
    Public Property Desde() As String
        Get
            Return MyBase.Item("Desde")
        End Get
        Set(ByVal value As String)
            MyBase.Item("Desde") = value
        End Set
    End Property

    <[ReadOnly](True)> _
    <Browsable(False)> _
    Public Property Hasta() As String
        Get
            Return MyBase.Item("Hasta")
        End Get
        Set(ByVal value As String)
            MyBase.Item("Hasta") = value
        End Set
    End Property

End Class
End Namespace
