' Defines the manual cash movement record, either income or expense, stored in MovsCaja. The
' constructor registers the fields and, only at run time, pre-fills date, register and seller from
' the current preferences. Each typed property wraps one field through the base item indexer, with
' TipoMovimiento converted to the nested enum. OnSearchBegin builds the search dialog with filters
' on concept, movement type, date, seller range and register range. It uses Vendedores and Cajas
' instances both as lookup sources for the range filters and as the schema and table names for the
' joins that supply the displayed names.
Imports Pribeza.Data

Namespace Movimientos.Tesoreria
    <Common.Auditable("Movimiento de Tesorería", "Movimientos de Caja", "MovsCaja")>
    Public Class MovsCaja
        Inherits Common.DataTable
        ''' <summary>
        ''' Only ID length, schema and fields are set here; no record is loaded.
        ''' </summary>
        Public Sub New()
            MyBase.TableName = "MovsCaja"
            MyBase.Schema = GlobalCompoments.Preferences.CurrentSchema
            MyBase.FixedLenght = True
            MyBase.MaxIdLenght = 10
            MyBase.FieldCollection.AddDate("Fecha", False)
            MyBase.FieldCollection.AddText("Caja", 2, True)
            MyBase.FieldCollection.AddText("Vendedor", 3, True)
            MyBase.FieldCollection.AddText("Concepto", 4, True)
            ' CierreCaja is 10 characters wide, the same as the CierresCaja ID limit, so it can
            ' hold a closing's ID.
            MyBase.FieldCollection.AddText("CierreCaja", 10, True)
            MyBase.FieldCollection.AddNumeric("TipoMovimiento", 0)
            MyBase.FieldCollection.AddNumeric("Importe", 2)
            MyBase.FieldCollection.AddText("Observaciones", 500)

            ' Skipped in the designer, where the preferences would be read without a running
            ' application.
            If System.ComponentModel.LicenseManager.UsageMode = ComponentModel.LicenseUsageMode.Runtime Then
                ' A function rather than a fixed value, so the date is taken when the default is
                ' applied, not when the object was built. Caja and Vendedor below are read once,
                ' at construction.
                MyBase.FieldCollection("Fecha").DefaultFunction = Function() Today
                MyBase.FieldCollection("Caja").DefaultValue = GlobalCompoments.Preferences.CurrentCaja
                MyBase.FieldCollection("Vendedor").DefaultValue = GlobalCompoments.Preferences.CurrentVendedor
            End If
        End Sub

        ''' <summary>
        ''' The only property left browsable and editable in property grids.
        ''' </summary>
        Public Property Fecha As Date
            Get
                Return MyBase.Item("Fecha")
            End Get
            Set(value As Date)
                MyBase.Item("Fecha") = value
            End Set
        End Property

        <System.ComponentModel.ReadOnly(True)>
        <System.ComponentModel.Browsable(False)>
        Public Property Caja As String
            Get
                Return MyBase.Item("Caja")
            End Get
            Set(value As String)
                MyBase.Item("Caja") = value
            End Set
        End Property

        <System.ComponentModel.Browsable(False)>
        <System.ComponentModel.ReadOnly(True)>
        Public Property Vendedor As String
            Get
                Return MyBase.Item("Vendedor")
            End Get
            Set(value As String)
                MyBase.Item("Vendedor") = value
            End Set
        End Property

        <System.ComponentModel.ReadOnly(True)>
        <System.ComponentModel.Browsable(False)>
        Public Property Concepto As String
            Get
                Return MyBase.Item("Concepto")
            End Get
            Set(value As String)
                MyBase.Item("Concepto") = value
            End Set
        End Property

        <System.ComponentModel.ReadOnly(True)>
        <System.ComponentModel.Browsable(False)>
        Public Property CierreCaja As String
            Get
                Return MyBase.Item("CierreCaja")
            End Get
            Set(value As String)
                MyBase.Item("CierreCaja") = value
            End Set
        End Property

        ''' <summary>
        ''' Stored as a numeric field with 0 decimals and cast to the Byte-based enum on read.
        ''' </summary>
        <System.ComponentModel.Browsable(False)>
        <System.ComponentModel.ReadOnly(True)>
        Public Property TipoMovimiento As TiposDeMovimiento
            Get
                Return MyBase.Item("TipoMovimiento")
            End Get
            Set(value As TiposDeMovimiento)
                MyBase.Item("TipoMovimiento") = value
            End Set
        End Property

        <System.ComponentModel.Browsable(False)>
        <System.ComponentModel.ReadOnly(True)>
        Public Property Importe As Decimal
            Get
                Return MyBase.Item("Importe")
            End Get
            Set(value As Decimal)
                MyBase.Item("Importe") = value
            End Set
        End Property

        <System.ComponentModel.ReadOnly(True)>
        <System.ComponentModel.Browsable(False)>
        Public Property Observaciones As String
            Get
                Return MyBase.Item("Observaciones")
            End Get
            Set(value As String)
                MyBase.Item("Observaciones") = value
            End Set
        End Property

        ''' <summary>
        ''' Ingreso is 0 and Gasto is 1. The search combo relies on these values.
        ''' </summary>
        Public Enum TiposDeMovimiento As Byte
            Ingreso
            Gasto
        End Enum

        ''' <summary>
        ''' The V and C instances are used only for their metadata and as lookup tables; neither is
        ''' loaded.
        ''' </summary>
        Protected Overrides Sub OnSearchBegin(e As SearchEventArgs)
            Dim V As New Maestros.Otros.Vendedores
            Dim C As New Maestros.Tesoreria.Cajas


            e.Title = "Búsqueda de movimientos"
            e.AddTextFilter("Concepto", SearchCondition.Like, "Descripcion")
            ' With ResultType Index, the filter compares the selected position: choosing "Gasto"
            ' (position 1) matches TipoMovimiento = 1, the enum's Gasto.
            e.AddComboBoxFilter("Tipo de movimiento", SearchCondition.Equals, New String() {"Ingreso", "Gasto"}, "TipoMovimiento").ResultType = Pribeza.WinForms.DbContentType.Index
            e.AddDatePickerFilter("Desde Fecha", SearchCondition.MoreOrEqual, "Fecha")
            e.AddDatePickerFilter("Hasta Fecha", SearchCondition.LessOrEqual, "Fecha")

            ' The range bounds are 3 characters, the width of Vendedor, and each bound can be
            ' picked from the Vendedores lookup.
            e.AddTextFilter("Desde Vendedor", SearchCondition.MoreOrEqual, True, 3, "Vendedor").RelatedTable = V
            e.AddTextFilter("Hasta Vendedor", SearchCondition.LessOrEqual, True, 3, "Vendedor").RelatedTable = V

            e.AddTextFilter("Desde Caja", SearchCondition.GreaterThanOrEqual, True, 2, "Caja").RelatedTable = C
            e.AddTextFilter("Hasta Caja", SearchCondition.LowerThanOrEqual, True, 2, "Caja").RelatedTable = C

            ' Conceptos is joined from the "Main" schema, while sellers and registers use their
            ' own instances' schema and table names. The aliases V and C feed the name columns
            ' below.
            e.AddRelation("Main", "Conceptos", "Concepto", "ID", Pribeza.Data.RelationType.LeftJoin, "A")
            e.AddRelation(V.Schema, V.TableName, "Vendedor", "ID", Pribeza.Data.RelationType.LeftJoin, "V")
            e.AddRelation(C.Schema, C.TableName, "Caja", "ID", Pribeza.Data.RelationType.LeftJoin, "C")


            With e.AddColumn("Fecha")
                .Format.DateFormat = DateFormat.ShortDate
            End With
            e.AddColumn("Concepto", "Descripcion")
            e.AddColumn("Vendedor", "V.Nombre")
            e.AddColumn("Caja", "C.Nombre")
            ' Shown with two decimals, matching the precision of Importe.
            With e.AddColumn("Importe", "ValorImporte", "Importe")
                .Format.Decimals = 2
            End With
            MyBase.OnSearchBegin(e)
        End Sub
    End Class

End Namespace
