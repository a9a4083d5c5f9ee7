' Holds the rappel rows for a customer, each with Importe, Rappel and Premio values plus a
' SortIndex, exposed as typed properties over the columns declared in the constructor.
Imports System.ComponentModel

Namespace Maestros.Clientes
<FENLEREN.Data.Common.Auditable("Maestros de Clientes", "Rappels de Clientes", "Rappels")> _
Public Class Rappels
    Inherits FENLEREN.Data.Common.DataTable

    Public Sub New()
        Me.MaxIdLenght = 8
        Me.Schema = GlobalCompoments.Preferences.CurrentSchema
        Me.TableName = "Rappels"

        ' Cliente is six characters long and flagged IsForeignKey, tying each row to one customer.
        Me.FieldCollection.AddText("Cliente", 6).IsForeignKey = True
        Me.FieldCollection.AddNumeric("SortIndex")
        Me.FieldCollection.AddNumeric("Importe")
        ' Within this table, only Rappel passes 2 to AddNumeric and only Rappel is exposed as
        ' Decimal; Importe and Premio are exposed as Integer.
        Me.FieldCollection.AddNumeric("Rappel", 2)
        Me.FieldCollection.AddNumeric("Premio")


    End Sub

    <[ReadOnly](True)> _
    <Browsable(False)> _
    Public Property Cliente() As String
        Get
            Return MyBase.Item("Cliente")
        End Get
        Set(ByVal value As String)
            MyBase.Item("Cliente") = value
        End Set
    End Property

    <[ReadOnly](True)> _
    <Browsable(False)> _
    Public Property Importe() As Integer
        Get
            Return MyBase.Item("Importe")
        End Get
        Set(ByVal value As Integer)
            MyBase.Item("Importe") = value
        End Set
    End Property


    <[ReadOnly](True)> _
    <Browsable(False)> _
    Public Property Rappel() As Decimal
        Get
            Return MyBase.Item("Rappel")
        End Get
        Set(ByVal value As Decimal)
            MyBase.Item("Rappel") = value
        End Set
    End Property

    <[ReadOnly](True)> _
    <Browsable(False)> _
    Public Property Premio() As Integer
        Get
            Return MyBase.Item("Premio")
        End Get
        Set(ByVal value As Integer)
            MyBase.Item("Premio") = value
        End Set
    End Property

End Class
End Namespace
