' Defines loyalty-point rules per article. Each row gives a date range, starting at Desde and
' optionally ending at Hasta, together with a unit of measure, a quantity of units and the points
' it earns. The constructor declares the columns in the current schema. The typed properties read
' and write those columns by field name through the base indexer, converting implicitly to each
' declared type.
Namespace Maestros.Articulos
  <FENLEREN.Data.Common.Auditable("Maestros de Artículos", "Fidelización de cliente", "ArticulosFidelizacion")>
  Public Class ArticulosFidelizacion
    Inherits FENLEREN.Data.Common.DataTable
    Public Sub New()
      MyBase.New()
      TableName = "ArticulosFidelizacion"
      MaxIdLenght = 10
      Schema = GlobalCompoments.Preferences.CurrentSchema
      FieldCollection.AddText("Articulo", 50).IsForeignKey = True
      FieldCollection.AddNumeric("SortIndex")
      ' The default for Desde is a lambda returning Today, so each call yields the date at that
      ' moment rather than a date fixed at construction.
      FieldCollection.AddDate("Desde", False, False).DefaultFunction = Function() Today
      FieldCollection.AddDate("Hasta", False, True)
      FieldCollection.AddText("UdMedida", 2, True)
      ' Unidades follows the current company's unit-decimal setting. Puntos gets no precision
      ' argument and is exposed as an Integer.
      FieldCollection.AddNumeric("Unidades", GlobalCompoments.Preferences.CurrentEmpresa.DecimalesUnidades)
      FieldCollection.AddNumeric("Puntos")
    End Sub
    ''' <summary>
    ''' The properties are hidden from property grids and read-only there.
    ''' </summary>
    <ComponentModel.[ReadOnly](True)>
    <ComponentModel.Browsable(False)>
    Public Property SortIndex As Integer
      Get
        Return Me("SortIndex")
      End Get
      Set(value As Integer)
        Me("SortIndex") = value
      End Set
    End Property
    <ComponentModel.[ReadOnly](True)>
    <ComponentModel.Browsable(False)>
    Public Property Desde As Date
      Get
        Return Me("Desde")
      End Get
      Set(value As Date)
        Me("Desde") = value
      End Set
    End Property
    ''' <summary>
    ''' Hasta is a nullable Date, so a range with no end date is held as Nothing, while Desde is
    ''' always a plain Date.
    ''' </summary>
    <ComponentModel.[ReadOnly](True)>
    <ComponentModel.Browsable(False)>
    Public Property Hasta As Date?
      Get
        Return Me("Hasta")
      End Get
      Set(value As Date?)
        Me("Hasta") = value
      End Set
    End Property
    <ComponentModel.[ReadOnly](True)>
    <ComponentModel.Browsable(False)>
    Public Property UdMedida As String
      Get
        Return Me("UdMedida")
      End Get
      Set(value As String)
        Me("UdMedida") = value
      End Set
    End Property
    <ComponentModel.[ReadOnly](True)>
    <ComponentModel.Browsable(False)>
    Public Property Unidades As Decimal
      Get
        Return Me("Unidades")
      End Get
      Set(value As Decimal)
        Me("Unidades") = value
      End Set
    End Property
    <ComponentModel.[ReadOnly](True)>
    <ComponentModel.Browsable(False)>
    Public Property Puntos As Integer
      Get
        Return Me("Puntos")
      End Get
      Set(value As Integer)
        Me("Puntos") = value
      End Set
    End Property
    <ComponentModel.[ReadOnly](True)>
    <ComponentModel.Browsable(False)>
    Public Property Articulo As String
      Get
        Return Me("Articulo")
      End Get
      Set(value As String)
        Me("Articulo") = value
      End Set
    End Property
  End Class
End Namespace
