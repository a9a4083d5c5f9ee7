' Supports the supplier and creditor maintenance form: it titles the form from the loaded record,
' clears the title and town list on clear, and fills postal code, town and province from the town
' lookup. It also opens the ledger statement and payment receipt windows from the current record.
' LoadDocuments runs on every record load and on every tab change, but it only queries the
' database while the receipts tab is selected.
Imports System.Data.SqlClient
Imports FENLEREN.Data.GlobalCompoments
Imports Pribeza.Data
Imports Pribeza.WinForms

Namespace Maestros.Clientes
  Partial Public Class FrmAcreedores
    Inherits FENLEREN.Windows.Components.BaseWindow

#Region " Metodos "

    Private Sub TsbExtracto_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TsbExtracto.Click
      ' Does nothing until a record is loaded, because the account number is built from its ID.
      If TProveedores.ID <> String.Empty Then
        Dim m As Form
        Dim extracto As Movimientos.Contabilidad.FrmExtracto
        m = Tools.Tools.ShowForm(GetType(Movimientos.Contabilidad.FrmExtracto))
        extracto = CType(m, Movimientos.Contabilidad.FrmExtracto)
        If Not extracto Is Nothing Then
          If TProveedores.CuentaProveedor = String.Empty Then
            ' Uses the 400 prefix when this instance is a FrmProveedores or a subclass of it, and
            ' 410 otherwise.
            If GetType(FrmProveedores).IsAssignableFrom(Me.GetType) Then
              ' Pads the ID to PgcChars minus 3 so the prefix brings it to the full account
              ' length. For example, PgcChars 8 and ID "12" give "400" & "00012" = "40000012".
              extracto.TxtCuenta.Text = "400" & TProveedores.ID.PadLeft(Preferences.CurrentEmpresa.PgcChars - 3, "0"c)
            Else
              extracto.TxtCuenta.Text = "410" & TProveedores.ID.PadLeft(Preferences.CurrentEmpresa.PgcChars - 3, "0"c)
            End If
          Else
            extracto.TxtCuenta.Text = TProveedores.CuentaProveedor
          End If
          ' Runs the box's own validation on the assigned account before focus moves to the start
          ' date.
          extracto.TxtCuenta.Validar()
          extracto.TxtDesdeFecha.Focus()
        End If
      End If
    End Sub

    Protected Overrides Sub OnDBLoadFields(ByVal e As System.EventArgs)
      LblTitulo.Text = String.Format("{0}: {1}", TProveedores.ID, TProveedores.NombreFiscal)
      LoadDocuments()
      MyBase.OnDBLoadFields(e)
    End Sub

    Protected Overrides Sub OnDBClearFields(ByVal e As System.EventArgs)
      LblTitulo.Text = String.Empty
      CmbPoblacion.Items.Clear()
      MyBase.OnDBClearFields(e)
    End Sub

    Protected Overrides Sub OnDBSearch(ByVal e As System.ComponentModel.HandledEventArgs)
      If TxtCP.Focused Then
        ' Marks the search as handled before calling the base, so the key press in the postal code
        ' box searches towns instead of the form's default search.
        e.Handled = True
        TPoblaciones.Search()
      End If
      MyBase.OnDBSearch(e)
    End Sub

    ''' <summary>
    ''' Shared by three grids, so it reaches the rows through sender. It clears any message left by
    ''' the validation failure handlers below.
    ''' </summary>
    Private Sub CellValidated(ByVal sender As Object, ByVal e As DGVCellEventArgs) Handles DgvVacaciones.CellValidated, DgvHorarios.CellValidated, DgvContactos.CellValidated
      sender.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = String.Empty
    End Sub

    Private Sub DgvVacaciones_CellValidationFails(ByVal sender As Object, ByVal e As CellValidationFailsEventArgs) Handles DgvVacaciones.CellValidationFails
      DgvVacaciones.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "Debe indicar una fecha o borrar la fila"
    End Sub

    Private Sub DgvHorarios_CellValidationFails(ByVal sender As Object, ByVal e As CellValidationFailsEventArgs) Handles DgvHorarios.CellValidationFails
      DgvHorarios.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "Debe indicar una fecha o borrar la fila"
    End Sub

    Private Sub CmdSearchPobla_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdSearchPobla.Click
      If Validate() Then
        TxtCP.Select()
        TPoblaciones.Search()
      End If
    End Sub

    Private Sub SearchPoblacion(ByVal sender As Object, ByVal e As SearchEndedEventArgs) Handles TPoblaciones.SearchEnded
      ' Handled is set even when nothing was picked, so the search result never reaches other
      ' handling.
      e.Handled = True
      If Not e.Item Is Nothing Then
        ' Sub-items 1 to 3 hold postal code, town and province; sub-item 0 is not used.
        TxtCP.Text = e.Item.SubItems(1).Text
        CmbPoblacion.Text = e.Item.SubItems(2).Text
        CmbProvincia.Text = e.Item.SubItems(3).Text
      End If
    End Sub

    Protected Overridable Sub LoadDocuments()
      If MainTab.SelectedTab Is TbpRecibos Then
        Dim sql As String
        Dim sqArgs As List(Of SqlParameter)

        ' The schema is inserted as text, while supplier and creditor flag go in as parameters.
        ' The open WHERE clause lets the two queries below append their own filter.
        sql = String.Format("SELECT RecibosPago.ID, Factura,FechaEmision, FechaVcto, NumeroVcto,Importe,Pagado, Pendiente , Concepto " & vbCrLf &
                            "                                       FROM {0}.RecibosPago                                           " & vbCrLf &
                            "                                       WHERE RecibosPago.Proveedor = @Proveedor and RecibosPago.EsAcreedor=@EsAcreedor", Preferences.CurrentSchema)

        sqArgs = New List(Of SqlParameter)
        sqArgs.Add(New SqlParameter("@Proveedor", TProveedores.ID))
        sqArgs.Add(New SqlParameter("@EsAcreedor", TProveedores.EsAcreedor))
        LvRecibosPend.BeginUpdate()
        LvRecibosPag.BeginUpdate()
        ' Receipts with Pendiente above zero go to the pending list and those at exactly zero go
        ' to the paid list.
        LvRecibosPend.SetVirtualData(Preferences.CurrentConection.ExecuteReadToTable(sql & " AND PENDIENTE>0  ORDER BY FechaEmision DESC", sqArgs.ToArray))
        LvRecibosPag.SetVirtualData(Preferences.CurrentConection.ExecuteReadToTable(sql & " AND PENDIENTE=0   ORDER BY FechaEmision DESC", sqArgs.ToArray))
        ' Sizes columns to content and then to header text. This sits inside BeginUpdate and
        ' EndUpdate so both lists redraw once.
        LvRecibosPend.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
        LvRecibosPend.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
        LvRecibosPag.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
        LvRecibosPag.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
        LvRecibosPend.EndUpdate()
        LvRecibosPag.EndUpdate()
      End If
    End Sub

    Private Sub LvRecibosPend_ItemActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles LvRecibosPend.ItemActivate
      ' Only the first selected row is used.
      If Not Me.IsDisposed AndAlso LvRecibosPend.SelectedIndices.Count <> 0 Then
        Dim w As Movimientos.Tesoreria.FrmRPagos
        w = Tools.Tools.ShowForm(GetType(Movimientos.Tesoreria.FrmRPagos))
        If Not w Is Nothing Then
          ' The item text is the first selected column, RecibosPago.ID. Validar then loads that
          ' receipt in the opened window.
          w.IDTextBox.Text = LvRecibosPend.GetVirtualItem(LvRecibosPend.SelectedIndices.Item(0)).Text
          w.IDTextBox.Validar()
        End If
      End If
    End Sub

    Private Sub LvRecibosPag_ItemActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles LvRecibosPag.ItemActivate
      If Not Me.IsDisposed AndAlso LvRecibosPag.SelectedIndices.Count <> 0 Then
        Dim w As Movimientos.Tesoreria.FrmRPagos
        w = Tools.Tools.ShowForm(GetType(Movimientos.Tesoreria.FrmRPagos))
        If Not w Is Nothing Then
          w.IDTextBox.Text = LvRecibosPag.GetVirtualItem(LvRecibosPag.SelectedIndices.Item(0)).Text
          w.IDTextBox.Validar()
        End If
      End If
    End Sub

#End Region

#Region " Eventos "

    ''' <summary>
    ''' Reloads on every tab switch, so the receipts lists refresh each time that tab is opened.
    ''' </summary>
    Private Sub MainTab_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MainTab.SelectedIndexChanged
      LoadDocuments()
    End Sub

#End Region

  End Class

End Namespace
