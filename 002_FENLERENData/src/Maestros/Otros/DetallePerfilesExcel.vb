' Reads and writes Main.DetallePerfilesExcel, the lines of an Excel import template. Each line
' ties a 3-character Perfil key to a SortIndex, an Origen of up to 5 characters and a Destino of
' up to 100. The class has only the constructor, which registers these fields, and typed
' properties that read and write them by the same names. It runs no queries of its own.
Option Explicit On
Imports FENLEREN.Data.MainTables
Imports FENLEREN.Data.Maestros
Imports FENLEREN.Data.Common
Imports FENLEREN.Data.Maestros.Otros

Namespace Maestros.Otros
<Auditable("Esquema Principal", "Plantillas de importación de Excel (Detalles)", "DetallePerfilesExcel")> _
Public Class DetallePerfilesExcel
    Inherits FENLEREN.Data.Common.DataTable
    ''' <summary>
    ''' IDs here are 6 characters long, while the Perfil key is 3. The property names must match the
    ''' field names registered below.
    ''' </summary>
    Sub New()
        MyBase.New()
        Me.TableName = "DetallePerfilesExcel"
        Me.MaxIdLenght = 6
        Me.FixedLenght = True
        Me.Schema = "Main"
        FieldCollection.AddText("Perfil", 3).IsForeignKey = True
        FieldCollection.AddNumeric("SortIndex")
        FieldCollection.AddText("Origen", 5, True)
        FieldCollection.AddText("Destino", 100)
    End Sub
    <ComponentModel.[ReadOnly](True)> <ComponentModel.Browsable(False)> _
  Public Property Perfil() As String
        Get
            Return CStr(Me("Perfil"))
        End Get
        Set(ByVal value As String)
            Me("Perfil") = value
        End Set
    End Property

    <ComponentModel.[ReadOnly](True)> <ComponentModel.Browsable(False)> _
    Public Property SortIndex() As Integer
        Get
            ' The stored value is read back through CInt, so it must convert to an Integer.
            Return CInt(Item("SortIndex"))
        End Get
        Set(ByVal value As Integer)
            Item("SortIndex") = value
        End Set
    End Property

    <ComponentModel.[ReadOnly](True)> <ComponentModel.Browsable(False)> _
 Public Property Origen() As String
        Get
            Return CStr(Me("Origen"))
        End Get
        Set(ByVal value As String)
            Me("Origen") = value
        End Set
    End Property

    <ComponentModel.[ReadOnly](True)> <ComponentModel.Browsable(False)> _
    Public Property Destino() As String
        Get
            Return CStr(Me("Destino"))
        End Get
        Set(ByVal value As String)
            Me("Destino") = value
        End Set
    End Property
End Class
End Namespace
