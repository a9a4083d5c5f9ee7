' Copies category discounts or special sale prices from another client or delegation into one of
' this dialog's two grids, and drives the postal-code, population and IBAN fields of the
' delegation form. The copy handler reads its settings from the four slots of
' CtxCopiarCondiciones.Tag, queries the chosen source table with parameters, then appends or
' replaces grid rows. Each address block (the plain controls and the *Fact controls) runs the same
' cycle. Typing a postal code triggers a lookup, and F3 or the search button opens the
' TPoblaciones or TPoblacionesFact search. Its SearchEnded handler writes the picked values back
' into the text boxes, which fires the TextChanged lookup again.
Imports FENLEREN.Windows.BaseControls
Imports FENLEREN.Windows.Tools


Namespace Maestros.Clientes
Partial Public Class DlgDelegaciones
    Inherits Components.BaseWindow

#Region "Delegación de condiciones por categoría"

    ''' <summary>
    ''' Not wired by a Handles clause here. Tag slot 0 holds an object that is disposed as soon as
    ''' the search ends, slot 1 says whether existing rows are cleared first, slot 2 is the
    ''' destination grid and slot 3 says whether the source is a delegation. All four slots must be
    ''' filled before the search starts. When Item is Nothing, only the disposal happens.
    ''' </summary>
    Private Sub MnuCopiaCondicionesDeCliente_SearchEnded(ByVal sender As Object, ByVal e As Pribeza.Data.SearchEndedEventArgs)
        Dim ReemplazaCondiciones As Boolean = CtxCopiarCondiciones.Tag(1)
        Dim DesdeDelegacion As Boolean = CtxCopiarCondiciones.Tag(3)
        Dim DgvDestino As DataGridView = CtxCopiarCondiciones.Tag(2)
        ' Marks the event handled before anything else, so every path, including the early
        ' returns, reports it handled.
        e.Handled = True
        ' Runs before the selection is examined, so the disposal happens whether or not an item
        ' was picked.
        CtxCopiarCondiciones.Tag(0).Dispose()
        If e.Item IsNot Nothing Then
            ' Picking the current client is rejected only for client-level copies. When copying
            ' from a delegation the same client may be chosen, because the delegation parameter
            ' then narrows the rows.
            If e.Item.Text = TClientes.ID AndAlso DesdeDelegacion = False Then
                MessageBox.Show("Ha seleccionado al mismo cliente!", "Datos de origen erróneos!", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return
            End If
            Dim Params As New List(Of SqlClient.SqlParameter)
            Params.Add(New SqlClient.SqlParameter("@Cliente", e.Item.Text))
            ' The delegation filter comes from the third column of the picked item only when the
            ' source is a delegation. The ISNULL in both WHERE clauses lets rows with a NULL
            ' Delegacion be compared by this same parameter.
            Params.Add(New SqlClient.SqlParameter("@Delegacion", If(DesdeDelegacion, e.Item.SubItems(2).Text, String.Empty)))
            ' The grid stored in Tag slot 2 picks the source table. DgvDtosCliente reads
            ' DtosCliente, and any other grid reads TarifasCli and fills DgvPreciosCliente.
            If DgvDestino Is DgvDtosCliente Then
                ' Every schema placeholder receives TClientes.Schema. The five lookup names all
                ' come back as columns called Nombre, which is why the loop reads them by
                ' position.
                Dim Statement As String = String.Format("SELECT A.Familia, F.Nombre, A.SubFamilia, S.Nombre, A.Tipo, T.Nombre, A.Modelo, Mo.Nombre, A.Marca, Ma.Nombre, A.Proveedor, P.NombreFiscal, A.Dto, A.Caduca 
	                                    FROM {0}.DtosCliente A
	                                    LEFT JOIN {1}.Familias F ON F.ID = A.Familia
	                                    LEFT JOIN {2}.SubFamilias S ON S.ID = A.SubFamilia
	                                    LEFT JOIN {3}.TiposArticulo T ON T.ID = A.Tipo
	                                    LEFT JOIN {4}.Modelos Mo ON Mo.ID = A.Modelo
	                                    LEFT JOIN {5}.Marcas Ma ON Ma.ID = A.Marca
	                                    LEFT JOIN {6}.Proveedores P ON P.EsAcreedor = 0 AND P.ID = A.Proveedor
	                                    WHERE A.Cliente = @Cliente AND ISNULL(A.Delegacion, '') = @Delegacion
                                        ORDER BY SortIndex ASC", TClientes.Schema, TClientes.Schema, TClientes.Schema, TClientes.Schema, TClientes.Schema, TClientes.Schema, TClientes.Schema)	'DtosCliente
                ' A Nothing table is treated as a database failure and an empty one as a source
                ' with nothing to copy. Both leave the grid untouched, and Using still disposes
                ' the table on these returns.
                Using CODtos As DataTable = Data.GlobalCompoments.Preferences.CurrentConection.ExecuteReadToTable(Statement, Params.ToArray)
                    If CODtos Is Nothing Then
                        ShowDbErrorMessage()
                        Return
                    ElseIf CODtos.Rows.Count = 0 Then
                        MessageBox.Show("El cliente seleccionado no tiene asignadas condiciones por categoría", "No hay datos de origen", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Return
                    Else
                        ' Any pending cell edit is cancelled before rows are added, and
                        ' BeginUpdate and EndUpdate bracket the whole loop.
                        DgvDtosCliente.CancelEdit()
                        DgvDtosCliente.BeginUpdate()
                        ' Without the replace flag the copied rows are appended after the existing
                        ' ones, with no check against conditions already in the grid.
                        If ReemplazaCondiciones Then DgvDtosCliente.Rows.Clear()
                        For Each Rw As DataRow In CODtos.Rows
                            ' Each category pair (code plus name) is filled only when its code is
                            ' not DBNull; otherwise both cells stay empty. The name ordinals
                            ' follow the SELECT list: 1 is the Familia name, 3 SubFamilia, 5 Tipo,
                            ' 7 Modelo and 9 Marca. The supplier name is read by its own column
                            ' name, NombreFiscal.
                            Dim NuevaFila As Pribeza.WinForms.DGVRow = DgvDtosCliente.Rows.Add
                            If Not IsDBNull(Rw("Familia")) Then
                                NuevaFila.Cells(ClDtosFamilia).DataValue = Rw("Familia")
                                NuevaFila.Cells(ClDtosNombreFamilia).DataValue = Rw(1)
                            End If
                            If Not IsDBNull(Rw("SubFamilia")) Then
                                NuevaFila.Cells(ClDtosSubFamilia).DataValue = Rw("SubFamilia")
                                NuevaFila.Cells(ClDtosNombreSubFamilia).DataValue = Rw(3)
                            End If
                            If Not IsDBNull(Rw("Tipo")) Then
                                NuevaFila.Cells(ClDtosTipo).DataValue = Rw("Tipo")
                                NuevaFila.Cells(ClDtosNombreTipo).DataValue = Rw(5)
                            End If
                            If Not IsDBNull(Rw("Modelo")) Then
                                NuevaFila.Cells(ClDtosModelo).DataValue = Rw("Modelo")
                                NuevaFila.Cells(ClDtosNombreModelo).DataValue = Rw(7)
                            End If
                            If Not IsDBNull(Rw("Marca")) Then
                                NuevaFila.Cells(ClDtosMarca).DataValue = Rw("Marca")
                                NuevaFila.Cells(ClDtosNombreMarca).DataValue = Rw(9)
                            End If
                            If Not IsDBNull(Rw("Proveedor")) Then
                                NuevaFila.Cells(CdDtosProveedor).DataValue = Rw("Proveedor")
                                NuevaFila.Cells(ClDtosNombreProveedor).DataValue = Rw("NombreFiscal")
                            End If
                            If Not IsDBNull(Rw("Caduca")) Then NuevaFila.Cells(ClDtosCaduca).DataValue = Rw("Caduca")
                            ' Dto is copied unconditionally, unlike the optional columns above, so
                            ' a DBNull discount is written as it is.
                            NuevaFila.Cells(CLDtosDto).DataValue = Rw("Dto")
                        Next
                        DgvDtosCliente.EndUpdate()
                        ' Scrolls to the last row, which is where the copied rows end.
                        DgvDtosCliente.EnsureVisible(0, DgvDtosCliente.Rows.Count - 1)
                    End If
                End Using
            Else
                ' Only one Nombre column appears in this query, so the article name can be read by
                ' name.
                Dim Statement As String = String.Format("SELECT A.Articulo, B.Nombre, A.UdsMin, A.Precio, A.Dto, A.Caduca
	                                    FROM {0}.TarifasCli A
	                                    LEFT JOIN {1}.Articulos B ON B.ID = A.Articulo
	                                    WHERE A.Cliente = @Cliente AND ISNULL(A.Delegacion, '') = @Delegacion
                                        ORDER BY SortIndex ASC", TClientes.Schema, TClientes.Schema)	'Clientes (precios)
                Using COPrecios As DataTable = Data.GlobalCompoments.Preferences.CurrentConection.ExecuteReadToTable(Statement, Params.ToArray)
                    If COPrecios Is Nothing Then
                        ShowDbErrorMessage()
                        Return
                    ElseIf COPrecios.Rows.Count = 0 Then
                        MessageBox.Show("El cliente seleccionado no tiene asignados precios especiales de venta", "No hay datos de origen", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Return
                    Else
                        ' Follows the same pattern as the discount grid: cancel the pending edit,
                        ' suspend redraw, optionally clear, then append.
                        DgvPreciosCliente.CancelEdit()
                        DgvPreciosCliente.BeginUpdate()
                        If ReemplazaCondiciones Then DgvPreciosCliente.Rows.Clear()
                        For Each Rw As DataRow In COPrecios.Rows
                            Dim NuevaFila As Pribeza.WinForms.DGVRow = DgvPreciosCliente.Rows.Add
                            ' Article code and name are always written. Quantity, discount, expiry
                            ' and price are written only when present in the source row.
                            NuevaFila.Cells(ClArtículosArticulo).DataValue = Rw("Articulo")
                            NuevaFila.Cells(ClArticulosNombre).DataValue = Rw("Nombre")
                            If Not IsDBNull(Rw("UdsMin")) Then NuevaFila.Cells(ClArticulosCantidad).DataValue = Rw("UdsMin")
                            If Not IsDBNull(Rw("Dto")) Then NuevaFila.Cells(ClArticulosDto).DataValue = Rw("Dto")
                            If Not IsDBNull(Rw("Caduca")) Then NuevaFila.Cells(ClArticulosCaduca).DataValue = Rw("Caduca")
                            If Not IsDBNull(Rw("Precio")) Then NuevaFila.Cells(ClArticulosPrecio).DataValue = Rw("Precio")
                        Next
                        DgvPreciosCliente.EndUpdate()
                        DgvPreciosCliente.EnsureVisible(0, DgvPreciosCliente.Rows.Count - 1)
                    End If
                End Using
            End If
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Looks up the population for the typed postal code on every change, except while IsLoading is
    ''' True. SearchPoblacion also triggers this lookup when it writes TxtCP.
    ''' </summary>
    Private Sub TxtCP_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtCP.TextChanged
        If IsLoading = False Then TPoblaciones.GetPoblacion(TxtCP.Text, CmbPoblacion.Text, CmbProvincia.Text, CmbPais.IdValue)
    End Sub

    ''' <summary>
    ''' F3 behaves like the search button, and SuppressKeyPress keeps the key from reaching the text
    ''' box.
    ''' </summary>
    Private Sub TxtCP_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtCP.KeyDown
        If e.KeyCode = Keys.F3 Then
            e.Handled = True
            e.SuppressKeyPress = True
            CmdSearchPobla_Click(CmdSearchPobla, EventArgs.Empty)
        End If
    End Sub

    ''' <summary>
    ''' Refills the population list from the current postal code each time the combo gets focus, so
    ''' the list follows later changes to TxtCP.
    ''' </summary>
    Private Sub CmbPoblacion_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbPoblacion.Enter
        TPoblaciones.LoadPoblaciones(TxtCP.Text, CmbPoblacion)
    End Sub

    ''' <summary>
    ''' Gives the *Fact postal code the same F3 shortcut.
    ''' </summary>
    Private Sub TxtCpFact_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtCpFact.KeyDown
        If e.KeyCode = Keys.F3 Then
            e.Handled = True
            e.SuppressKeyPress = True
            CmdSearchPoblaFact_Click(CmdSearchPoblaFact, EventArgs.Empty)
        End If
    End Sub

    ''' <summary>
    ''' Mirrors TxtCP_TextChanged for the *Fact controls, with the same IsLoading guard.
    ''' </summary>
    Private Sub TxtCpFact_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtCpFact.TextChanged
        If IsLoading = False Then TPoblaciones.GetPoblacion(TxtCpFact.Text, CmbPoblacionFact.Text, CmbProvinciaFact.Text, CmbPaisFact.IdValue)
    End Sub

    Private Sub CmbPoblacionFact_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbPoblacionFact.Enter
        TPoblaciones.LoadPoblaciones(TxtCpFact.Text, CmbPoblacionFact)
    End Sub

#Region "IBAN"

    ''' <summary>
    ''' The dialog starts from the current IBAN text. The field changes only when the dialog closes
    ''' with OK, and Using disposes it on both paths.
    ''' </summary>
    Private Sub CmdEditaIBAN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdEditaIBAN.Click
        Using CuentaBanco As New CommonDialogs.DlgCuentaBanco(TxtIBAN.Text)
            If CuentaBanco.ShowDialog(Me) <> DialogResult.OK Then Exit Sub
            TxtIBAN.Text = CuentaBanco.IbanResultado
        End Using
    End Sub

#End Region

    ''' <summary>
    ''' TxtCliente is filled from its Tag before the base load runs.
    ''' </summary>
    Protected Overrides Sub OnDBLoadFields(ByVal e As System.EventArgs)
        TxtCliente.Text = TxtCliente.Tag
        MyBase.OnDBLoadFields(e)
    End Sub

    Private Sub CmdSearchPobla_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdSearchPobla.Click
        ' The search opens only if Validate succeeds. Focus then moves to TxtCP before
        ' TPoblaciones.Search runs, and the result arrives in SearchPoblacion.
        If Validate() Then
            TxtCP.Select()
            TPoblaciones.Search()
        End If
    End Sub

    ''' <summary>
    ''' Columns 1, 2 and 3 of the picked item hold postal code, population and province. Writing
    ''' TxtCP fires TxtCP_TextChanged and its lookup. Nothing changes when no item was picked.
    ''' </summary>
    Private Sub SearchPoblacion(ByVal sender As Object, ByVal e As Pribeza.Data.SearchEndedEventArgs) Handles TPoblaciones.SearchEnded
        e.Handled = True
        If e.Item IsNot Nothing Then
            TxtCP.Text = e.Item.SubItems(1).Text
            CmbPoblacion.Text = e.Item.SubItems(2).Text
            CmbProvincia.Text = e.Item.SubItems(3).Text
        End If
    End Sub

    ''' <summary>
    ''' Runs the same sequence as CmdSearchPobla_Click for the *Fact controls, and
    ''' SearchPoblacionFAct handles the result.
    ''' </summary>
    Private Sub CmdSearchPoblaFact_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdSearchPoblaFact.Click
        If Validate() Then
            TxtCpFact.Select()
            TPoblacionesFact.Search()
        End If
    End Sub

    ''' <summary>
    ''' Writes the picked postal code, population and province into the *Fact controls, and leaves
    ''' them as they were when no item comes back.
    ''' </summary>
    Private Sub SearchPoblacionFAct(ByVal sender As Object, ByVal e As Pribeza.Data.SearchEndedEventArgs) Handles TPoblacionesFact.SearchEnded
        e.Handled = True
        If e.Item IsNot Nothing Then
            TxtCpFact.Text = e.Item.SubItems(1).Text
            CmbPoblacionFact.Text = e.Item.SubItems(2).Text
            CmbProvinciaFact.Text = e.Item.SubItems(3).Text
        End If
    End Sub
End Class
End Namespace
