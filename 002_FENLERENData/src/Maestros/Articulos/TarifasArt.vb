' Holds per-article price list entries. For an article and optional variant, each entry has a
' tariff code, a minimum quantity with its unit, a price, a discount and the date of the last
' change. Like the barcode table, it is a set of typed properties over columns declared in the
' constructor, tied to the parent article through two foreign-key fields.
Imports System.ComponentModel

Namespace Maestros.Articulos

''' <summary>
''' Códigos de tarifa por artículo
''' </summary>
<FENLEREN.Data.Common.Auditable("Maestros de Artículos", "Configuración de tarifas por artículo", "TarifasArt")> _
Public Class TarifasArt
    Inherits Data.Common.DataTable

    Public Sub New()
        MyBase.New()
        MyBase.MaxIdLenght = 10
        MyBase.TableName = "TarifasArt"
        MyBase.Schema = GlobalCompoments.Preferences.CurrentSchema

        'Campos
        Me.FieldCollection.AddText("Articulo", 50).IsForeignKey = True
        Me.FieldCollection.AddText("Variante", 4, True).IsForeignKey = True
        Me.FieldCollection.AddNumeric("SortIndex")
        ' Tarifa is two characters long, the same as the MaxIdLenght of the Tarifas table, so it
        ' can hold a tariff ID.
        Me.FieldCollection.AddText("Tarifa", 2)
        Me.FieldCollection.AddNumeric("UdsMin")
        ' UdMedida is also two characters long, the same as the MaxIdLenght of UnidMedidas.
        Me.FieldCollection.AddText("UdMedida", 2)
        ' The PVP argument is read from the company's DecimalesVenta once, when the instance is
        ' built, so a later preference change does not reach an existing instance.
        Me.FieldCollection.AddNumeric("PVP", GlobalCompoments.Preferences.CurrentEmpresa.DecimalesVenta)
        Me.FieldCollection.AddNumeric("DTO", 2)
        ' DefaultFunction is a lambda, so Today is taken when the default is applied, not at
        ' construction.
        Me.FieldCollection.AddDate("FechaUltimoCambio", False, False).DefaultFunction = Function() Today
    End Sub

    ''' <summary>
    ''' Every property in this class only passes through to its named column; Browsable(False) and
    ''' ReadOnly(True) change only how designers show it.
    ''' </summary>
    <Browsable(False)> _
    <System.ComponentModel.ReadOnlyAttribute(True)> _
    Public Property Articulo() As String
        Get
            Return MyBase.Item("Articulo")
        End Get
        Set(ByVal value As String)
            MyBase.Item("Articulo") = value
        End Set
    End Property

    <Browsable(False)> _
    <System.ComponentModel.ReadOnlyAttribute(True)> _
    Public Property Variante() As String
        Get
            Return MyBase.Item("Variante")
        End Get
        Set(ByVal value As String)
            MyBase.Item("Variante") = value
        End Set
    End Property

    <Browsable(False)> _
    <System.ComponentModel.ReadOnlyAttribute(True)> _
    Public Property SortIndex() As Integer
        Get
            Return MyBase.Item("SortIndex")
        End Get
        Set(ByVal value As Integer)
            MyBase.Item("SortIndex") = value
        End Set
    End Property

    <Browsable(False)> _
    <System.ComponentModel.ReadOnlyAttribute(True)> _
    Public Property UdMedida() As String
        Get
            Return MyBase.Item("UdMedida")
        End Get
        Set(ByVal value As String)
            MyBase.Item("UdMedida") = value
        End Set
    End Property

    <Browsable(False)> _
    <System.ComponentModel.ReadOnlyAttribute(True)> _
    Public Property Tarifa() As String
        Get
            Return MyBase.Item("Tarifa")
        End Get
        Set(ByVal value As String)
            MyBase.Item("Tarifa") = value
        End Set
    End Property


    <Browsable(False)> _
    <System.ComponentModel.ReadOnlyAttribute(True)> _
    Public Property UdsMin() As Integer
        Get
            Return MyBase.Item("UdsMin")
        End Get
        Set(ByVal value As Integer)
            MyBase.Item("UdsMin") = value
        End Set
    End Property
    <Browsable(False)> _
    <System.ComponentModel.ReadOnlyAttribute(True)> _
    Public Property PVP() As Decimal
        Get
            Return MyBase.Item("PVP")
        End Get
        Set(ByVal value As Decimal)
            MyBase.Item("PVP") = value
        End Set
    End Property

    <Browsable(False)> _
    <System.ComponentModel.ReadOnlyAttribute(True)> _
    Public Property Dto() As Decimal
        Get
            Return MyBase.Item("Dto")
        End Get
        Set(ByVal value As Decimal)
            MyBase.Item("Dto") = value
        End Set
    End Property

    <Browsable(False)> _
    <System.ComponentModel.ReadOnlyAttribute(True)> _
    Public Property FechaUltimoCambio() As Date
        Get
            Return MyBase.Item("FechaUltimoCambio")
        End Get
        Set(ByVal value As Date)
            MyBase.Item("FechaUltimoCambio") = value
        End Set
    End Property


End Class
End Namespace
