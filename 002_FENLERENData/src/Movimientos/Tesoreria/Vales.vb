Imports Pribeza.Data

Namespace Movimientos.Tesoreria
''' <summary>
''' Credit vouchers (table ValesAbono) issued by a ticket and spent on later tickets. What has
''' been spent of each voucher is in ValesUso; Pagado is the amount consumed.
''' </summary>
<Common.Auditable("TPV", "Vales de Abono", "ValesAbono")>
Public Class Vales
    Inherits Common.DataTable

    Public Sub New()
        MyBase.TableName = "ValesAbono"
        MyBase.MaxIdLenght = 10
        MyBase.Schema = GlobalCompoments.Preferences.CurrentSchema

        FieldCollection.AddDate("Fecha").DefaultFunction = Function() GlobalCompoments.Preferences.WorkDate
        FieldCollection.AddText("TicketOrigen", 8, True)
        FieldCollection.AddText("Vendedor", 3, True)
        FieldCollection.AddText("Cliente", 6)
        FieldCollection.AddNumeric("Importe", 2)
        FieldCollection.AddNumeric("Pagado", 2)
        QuickSearchFields.Add("Cliente")
        QuickSearchResults.Add(New SearchResult("Fecha"))
        QuickSearchResults.Add(New SearchResult("Cliente"))
        QuickSearchResults.Add(New SearchResult("Importe", "Importe", HorizontalAlignment.Right))
    End Sub

    <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
    Public Property Cliente As String
        Get
            Return Me.Item("Cliente")
        End Get
        Set(ByVal value As String)
            Me.Item("Cliente") = value
        End Set
    End Property

    <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
    Public Property Importe As Decimal
        Get
            Return Me.Item("Importe")
        End Get
        Set(ByVal value As Decimal)
            Me.Item("Importe") = value
        End Set
    End Property

    <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
    Public Property Pagado As Decimal
        Get
            Return Me.Item("Pagado")
        End Get
        Set(ByVal value As Decimal)
            Me.Item("Pagado") = value
        End Set
    End Property

    ''' <summary>
    ''' What is left to spend of the loaded voucher.
    ''' </summary>
    <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
    Public ReadOnly Property Pendiente As Decimal
        Get
            Return Importe - Pagado
        End Get
    End Property

    ''' <summary>
    ''' Loads the voucher issued by the given ticket (within TRS when given). Returns False when the read fails; with no
    ''' voucher for that ticket the record is cleared and Found is False.
    ''' </summary>
    Public Function ReadByTicket(ByVal Ticket As String, Optional ByVal TRS As System.Data.Common.DbTransaction = Nothing) As Boolean
        Dim SQL As String = String.Format("SELECT TOP(1) ID FROM {0} WHERE TicketOrigen = @Ticket ORDER BY ID", SQLTableName)
        Dim Vale As Object = ICONN.ExecuteScalar(SQL, TRS, New SqlClient.SqlParameter("@Ticket", Ticket))
        If Vale Is Nothing OrElse IsDBNull(Vale) Then
            Clear()
            Return True
        End If
        Return Read(CStr(Vale), TRS)
    End Function

    ''' <summary>
    ''' What is left of the loaded voucher counting the uses stored now in ValesUso, except those
    ''' of the given ticket, so a ticket being edited can spend again what it already used.
    ''' </summary>
    Public Function GetPendienteOnline(ByVal Ticket As String) As Decimal
        Dim SQL As String = String.Format("SELECT A.Importe - ISNULL((SELECT SUM(B.Importe) FROM {0}.ValesUso B WHERE B.Vale = A.ID AND B.Ticket <> @Ticket), 0)
                                             FROM {0}.ValesAbono A WHERE A.ID = @Vale", [Schema])
        Dim Pendiente As Object = ICONN.ExecuteScalar(SQL, New SqlClient.SqlParameter("@Ticket", If(Ticket, String.Empty)), New SqlClient.SqlParameter("@Vale", ID))
        If Pendiente Is Nothing OrElse IsDBNull(Pendiente) Then Return 0
        Return CDec(Pendiente)
    End Function

    ''' <summary>
    ''' The vouchers a ticket spent, in the columns of the voucher payment grid: voucher, date,
    ''' customer, customer name, amount, available before this ticket, spent by it and left.
    ''' </summary>
    Public Function GetValesUsados(ByVal Ticket As String) As SqlClient.SqlDataReader
        Dim SQL As String = String.Format("SELECT U.Vale, V.Fecha, V.Cliente, ISNULL(C.NombreFiscal, '') AS NombreCliente, V.Importe, D.Disponible, U.Importe AS Consumo, D.Disponible - U.Importe AS Resta
                                             FROM {0}.ValesUso U
                                             INNER JOIN {0}.ValesAbono V ON V.ID = U.Vale
                                             LEFT JOIN {0}.Clientes C ON C.ID = V.Cliente
                                             CROSS APPLY (SELECT V.Importe - ISNULL(SUM(X.Importe), 0) AS Disponible FROM {0}.ValesUso X WHERE X.Vale = U.Vale AND X.Ticket <> @Ticket) D
                                             WHERE U.Ticket = @Ticket ORDER BY U.ID", [Schema])
        Return DirectCast(ICONN.ExecuteRead(SQL, New SqlClient.SqlParameter("@Ticket", If(Ticket, String.Empty))), SqlClient.SqlDataReader)
    End Function

    Protected Overrides Sub OnSearchBegin(ByVal e As SearchEventArgs)
        e.Title = "Búsqueda de Vales"
        Dim TCli As New Maestros.Clientes.Clientes
        e.AddDatePickerFilter("Desde Fecha", SearchCondition.MoreOrEqual, "Fecha")
        e.AddDatePickerFilter("Hasta Fecha", SearchCondition.LessOrEqual, "Fecha")
        e.AddTextFilter("Cliente", SearchCondition.Equal, "Cliente").RelatedTable = TCli
        e.AddTextFilter("Ticket", SearchCondition.Equal, "TicketOrigen")
        e.AddColumn("Fecha", "Fecha")
        e.AddColumn("Cliente", "Cliente")
        e.AddColumn("Ticket", "TicketOrigen")
        e.AddColumn("Importe", "Importe", HorizontalAlignment.Right)
        e.AddColumn("Pendiente", "Importe - Pagado", HorizontalAlignment.Right)
        MyBase.OnSearchBegin(e)
    End Sub

End Class
End Namespace
