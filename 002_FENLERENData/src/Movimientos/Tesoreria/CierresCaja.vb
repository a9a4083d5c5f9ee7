' Defines the cash-register closing record and the query for the customer deliveries tied to it.
' The constructor maps the class to the CierresCaja table in the current schema and registers its
' fields; the typed properties read and write those fields through the base item indexer.
' OnSearchBegin configures the search dialog, joining Cajas to show the register name and a net
' cash column. LoadEntregas depends on whether a record is loaded: with one, it lists deliveries
' already assigned to that closing; without one, it lists the given register's deliveries that no
' closing has claimed yet.
Imports Pribeza.Data

Namespace Movimientos.Tesoreria
    <Common.Auditable("Movimiento de Tesorería", "Cierres de Caja", "CierresCaja")>
    Public Class CierresCaja
        Inherits Common.DataTable

        ''' <summary>
        ''' Sets a 10-character ID limit and registers the fields; Caja is 2 characters wide, the
        ''' same width MovsCaja uses for its Caja field.
        ''' </summary>
        Public Sub New()
            MyBase.MaxIdLenght = 10
            MyBase.Schema = GlobalCompoments.Preferences.CurrentSchema
            MyBase.TableName = "CierresCaja"

            MyBase.FieldCollection.AddText("Caja", 2)
            MyBase.FieldCollection.AddDate("Fecha", True)
            MyBase.FieldCollection.AddNumeric("Arqueo", 2)
            MyBase.FieldCollection.AddNumeric("Recuento", 2)
            MyBase.FieldCollection.AddNumeric("TotalEfectivo", 2)
            MyBase.FieldCollection.AddNumeric("Ejercicio", 0, True)
            MyBase.FieldCollection.AddText("Asiento", 6, True)
        End Sub

        ''' <summary>
        ''' Each property converts the underlying field value implicitly. The ComponentModel
        ''' attributes hide the property from property grids and mark it read-only there.
        ''' </summary>
        <System.ComponentModel.ReadOnly(True)>
        <System.ComponentModel.Browsable(False)>
        Public Property Arqueo As Decimal
            Get
                Return MyBase.Item("Arqueo")
            End Get
            Set(value As Decimal)
                MyBase.Item("Arqueo") = value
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

        <System.ComponentModel.ReadOnly(True)>
        <System.ComponentModel.Browsable(False)>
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
        Public Property Recuento As Decimal
            Get
                Return MyBase.Item("Recuento")
            End Get
            Set(value As Decimal)
                MyBase.Item("Recuento") = value
            End Set
        End Property

        <System.ComponentModel.ReadOnly(True)>
        <System.ComponentModel.Browsable(False)>
        Public Property TotalEfectivo As Decimal
            Get
                Return MyBase.Item("TotalEfectivo")
            End Get
            Set(value As Decimal)
                MyBase.Item("TotalEfectivo") = value
            End Set
        End Property

        ''' <summary>
        ''' Nullable, so a closing with no exercise year is represented as Nothing rather than zero.
        ''' </summary>
        <System.ComponentModel.ReadOnly(True)>
        <System.ComponentModel.Browsable(False)>
        Public Property Ejercicio As Short?
            Get
                Return MyBase.Item("Ejercicio")
            End Get
            Set(value As Short?)
                MyBase.Item("Ejercicio") = value
            End Set
        End Property

        <System.ComponentModel.ReadOnly(True)>
        <System.ComponentModel.Browsable(False)>
        Public Property Asiento As String
            Get
                Return MyBase.Item("Asiento")
            End Get
            Set(value As String)
                MyBase.Item("Asiento") = value
            End Set
        End Property

        Protected Overrides Sub OnSearchBegin(e As SearchEventArgs)
            e.Title = "Buscar cierres de caja"
            e.AddDatePickerFilter("Desde Fecha", SearchCondition.GreaterThanOrEqual, "Fecha")
            e.AddDatePickerFilter("Hasta Fecha", SearchCondition.LowerThanOrEqual, "Fecha")
            ' The filter compares the selected register's value against Caja. Because it is not
            ' required and can be cleared, the search may span all registers.
            With e.AddComboBoxFilter("Filtrar por Caja", SearchCondition.Equals, MyBase.Schema & ".Cajas", "Nombre", "Caja")
                .CanDelete = True
                .ResultType = Pribeza.WinForms.DbContentType.Value
                .IsRequired = False
            End With
            ' The alias C is what the "C.Nombre" column below refers to; a left join keeps
            ' closings whose register row is missing.
            e.AddRelation(Schema, "Cajas", "Caja", "ID", Pribeza.Data.RelationType.LeftJoin, "C")

            e.AddColumn("Fecha")
            e.AddColumn("Caja", "C.Nombre")
            ' The net figure is computed in SQL, e.g. TotalEfectivo 500.00 and Arqueo 100.00
            ' display as 400.00.
            e.AddColumn("Total en Efectivo", "CierresCaja.TotalEfectivo - CierresCaja.Arqueo")

            MyBase.OnSearchBegin(e)
        End Sub

        ''' <summary>
        ''' Returns an open reader on the shared connection, so the caller must close it before
        ''' issuing another read.
        ''' </summary>
        Public Function LoadEntregas(IDCaja As String) As SqlClient.SqlDataReader
            Dim pID As SqlClient.SqlParameter
            ' The parameter chosen here and the WHERE fragment chosen below both depend on
            ' Found(), which keeps the parameter name in step with the condition.
            If Found() = False Then
                pID = New SqlClient.SqlParameter("@Caja", IDCaja)
            Else
                pID = New SqlClient.SqlParameter("@Cierre", ID)
            End If

            ' Schema fills all four table prefixes. The condition B.ID IS NOT NULL drops detail
            ' rows whose delivery header did not join. Rows are ordered by delivery date, then by
            ' detail ID.
            Dim Sql = String.Format("SELECT B.ID, B.Fecha, A.Pedido, A.Albaran, A.Factura, A.Ticket, B.Cliente, C.NombreFiscal, B.TipoPago, D.Nombre AS NombreVendedor, A.Importe
                                	FROM {0}.DetalleEntregas A
	                                LEFT JOIN {1}.Entregas B ON B.ID = A.Entrega
	                                LEFT JOIN {2}.Clientes C ON C.ID = B.Cliente
	                                LEFT JOIN {3}.Vendedores D ON D.ID = B.Vendedor
	                                WHERE B.ID IS NOT NULL AND {4}
	                                ORDER BY B.Fecha ASC, A.ID ASC", Schema, Schema, Schema, Schema, If(Found(), "B.CierreCaja = @Cierre", "B.Caja = @Caja AND B.CierreCaja IS NULL"))

            Return ICONN.ExecuteRead(Sql, pID)
        End Function


    End Class
End Namespace
