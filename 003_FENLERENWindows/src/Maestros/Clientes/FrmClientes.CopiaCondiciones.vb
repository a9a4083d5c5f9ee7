' Copies conditions from another customer into the open customer's grids, moves customers from one
' salesperson to another, and opens a new quote for the current customer. The copy handler takes
' its settings from the Tag array of CtxCopiarCondiciones, which must be filled before the search
' ends: slot 0 holds a disposable object, slot 1 the replace flag, slot 2 the target grid, and
' slot 3 whether the source is a Delegacion. The salesperson change runs its lookups and its
' stored procedure in one transaction, and commits only when every step succeeds.
Imports Pribeza.Data
Imports Pribeza.WinForms
Imports FENLEREN.Data.GlobalCompoments
Imports FENLEREN.Data.Maestros.Clientes
Imports FENLEREN.Data.Maestros.Otros
Imports FENLEREN.Windows.Components
Imports FENLEREN.Windows.Tools.Tools

#Disable Warning IDE1006 ' Estilos de nombres
Namespace Maestros.Clientes
Partial Public Class FrmClientes
    Inherits BaseWindow

    ''' <summary>
    ''' Runs when a customer search ends. It loads the chosen source's discount rows into
    ''' DgvDtosCliente, or its price rows into DgvPreciosCliente, depending on which grid is stored
    ''' in the Tag. With replace set, the target rows are cleared first; otherwise the copied rows
    ''' are appended after the existing ones.
    ''' </summary>
    Private Sub MnuCopiaCondicionesDeCliente_SearchEnded(sender As Object, e As SearchEndedEventArgs)

        ' The Tag slots are read by position, so the code that fills the Tag must use the same
        ' order: 1 for replace, 2 for the grid, 3 for the Delegacion flag.
        Dim bReplace As Boolean = CType(CtxCopiarCondiciones.Tag(1), Boolean)
        Dim bFromDelegacion As Boolean = CType(CtxCopiarCondiciones.Tag(3), Boolean)
        Dim DgvTarget As FENLEREN.Windows.BaseControls.DataGridView = CType(CtxCopiarCondiciones.Tag(2), FENLEREN.Windows.BaseControls.DataGridView)

        ' The event is marked handled, and the object in slot 0 is disposed before the selection
        ' is checked, so it is released even when no item was chosen.
        e.Handled = True
        CtxCopiarCondiciones.Tag(0).Dispose()

        ' A search closed without a selection leaves both grids untouched.
        If e.Item IsNot Nothing Then
            ' Copying from the open customer itself is blocked only at customer level. With a
            ' Delegacion source, the same customer ID is allowed because the rows are filtered to
            ' that Delegacion.
            If e.Item.Text = TClientes.ID AndAlso bFromDelegacion = False Then
                MessageBox.Show("Ha seleccionado al mismo cliente!", "Datos de origen erróneos!", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            Dim par As New List(Of System.Data.SqlClient.SqlParameter)
            par.Add(New System.Data.SqlClient.SqlParameter("@Cliente", e.Item.Text))
            ' For a customer-level copy, @Delegacion is an empty string. The query compares
            ' ISNULL(A.Delegacion, '') against it, so rows whose Delegacion is NULL match, while a
            ' Delegacion code taken from the third subitem matches only that Delegacion's rows.
            par.Add(New System.Data.SqlClient.SqlParameter("@Delegacion", If(bFromDelegacion, e.Item.SubItems(2).Text, String.Empty)))
            ' This is a reference comparison against the grid stored in the Tag. Any other grid
            ' falls through to the price copy.
            If DgvTarget Is DgvDtosCliente Then
                ' Every placeholder receives TClientes.Schema. Several selected columns are all
                ' named Nombre, so the loop below reads those descriptions by position (1, 3, 5,
                ' 7, 9), and reads the provider's name by NombreFiscal.
                Dim sql As String = String.Format("SELECT A.Familia, F.Nombre, A.SubFamilia, S.Nombre, A.Tipo, T.Nombre, A.Modelo, Mo.Nombre, A.Marca, Ma.Nombre, A.Proveedor, P.NombreFiscal, A.Dto, A.Caduca " & vbCrLf &
                                                    "FROM {0}.DtosCliente A" & vbCrLf &
                                                    "LEFT JOIN {1}.Familias F ON F.ID = A.Familia" & vbCrLf &
                                                    "LEFT JOIN {2}.SubFamilias S ON S.ID = A.SubFamilia" & vbCrLf &
                                                    "LEFT JOIN {3}.TiposArticulo T ON T.ID = A.Tipo" & vbCrLf &
                                                    "LEFT JOIN {4}.Modelos Mo ON Mo.ID = A.Modelo" & vbCrLf &
                                                    "LEFT JOIN {5}.Marcas Ma ON Ma.ID = A.Marca" & vbCrLf &
                                                    "LEFT JOIN {6}.Proveedores P ON P.EsAcreedor = 0 AND P.ID = A.Proveedor" & vbCrLf &
                                                    "WHERE A.Cliente = @Cliente AND ISNULL(A.Delegacion, '') = @Delegacion" & vbCrLf &
                                                        "ORDER BY SortIndex ASC", TClientes.Schema, TClientes.Schema, TClientes.Schema, TClientes.Schema, TClientes.Schema, TClientes.Schema, TClientes.Schema)

                ' A Nothing table is treated as a database failure. A table with no rows means the
                ' source has nothing to copy, and in both cases the grid is left unchanged.
                Using dt As System.Data.DataTable = Preferences.CurrentConection.ExecuteReadToTable(sql, par.ToArray)
                    If dt Is Nothing Then
                        ShowDbErrorMessage()
                        Exit Sub
                    ElseIf dt.Rows.Count = 0 Then
                        MessageBox.Show("El cliente seleccionado no tiene asignadas condiciones por categoría", "No hay datos de origen", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Exit Sub
                    Else
                        ' Any pending cell edit is cancelled before rows are added or cleared.
                        ' BeginUpdate is paired with the EndUpdate after the loop.
                        DgvDtosCliente.CancelEdit()
                        DgvDtosCliente.BeginUpdate()
                        If bReplace Then DgvDtosCliente.Rows.Clear()
                        For Each row As System.Data.DataRow In dt.Rows
                            Dim NewRow As DGVRow = DgvDtosCliente.Rows.Add
                            ' Each code and its description are copied together and only when the
                            ' code is not NULL, so a row with only Familia set fills just that
                            ' pair of cells.
                            If IsDBNull(row.Item("Familia")) = False Then
                                NewRow.Cells(ClDtosFamilia).DataValue = row.Item("Familia")
                                NewRow.Cells(ClDtosNombreFamilia).DataValue = row.Item(1)
                            End If
                            If IsDBNull(row.Item("SubFamilia")) = False Then
                                NewRow.Cells(ClDtosSubFamilia).DataValue = row.Item("SubFamilia")
                                NewRow.Cells(ClDtosNombreSubFamilia).DataValue = row.Item(3)
                            End If
                            If IsDBNull(row.Item("Tipo")) = False Then
                                NewRow.Cells(ClDtosTipo).DataValue = row.Item("Tipo")
                                NewRow.Cells(ClDtosNombreTipo).DataValue = row.Item(5)
                            End If
                            If IsDBNull(row.Item("Modelo")) = False Then
                                NewRow.Cells(ClDtosModelo).DataValue = row.Item("Modelo")
                                NewRow.Cells(ClDtosNombreModelo).DataValue = row.Item(7)
                            End If
                            If IsDBNull(row.Item("Marca")) = False Then
                                NewRow.Cells(ClDtosMarca).DataValue = row.Item("Marca")
                                NewRow.Cells(ClDtosNombreMarca).DataValue = row.Item(9)
                            End If
                            If IsDBNull(row.Item("Proveedor")) = False Then
                                NewRow.Cells(CdDtosProveedor).DataValue = row.Item("Proveedor")
                                NewRow.Cells(ClDtosNombreProveedor).DataValue = row.Item("NombreFiscal")
                            End If
                            If IsDBNull(row.Item("Caduca")) = False Then NewRow.Cells(ClDtosCaduca).DataValue = row.Item("Caduca")
                            ' Dto is copied without a NULL check, unlike the optional columns
                            ' above.
                            NewRow.Cells(CLDtosDto).DataValue = row.Item("Dto")
                        Next
                        DgvDtosCliente.EndUpdate()
                        ' Passes 0 and the last row index. For example, when the grid holds 5 rows
                        ' the second argument is 4.
                        DgvDtosCliente.EnsureVisible(0, DgvDtosCliente.Rows.Count - 1)
                    End If
                End Using
            Else
                ' This query has a single Nombre column, so the price loop can read every column
                ' by name.
                Dim sql As String = String.Format("SELECT A.Articulo, B.Nombre, A.UdsMin, A.Precio, A.Dto, A.Caduca" & vbCrLf &
                                                    "FROM {0}.TarifasCli A" & vbCrLf &
                                                    "LEFT JOIN {1}.Articulos B ON B.ID = A.Articulo" & vbCrLf &
                                                    "WHERE A.Cliente = @Cliente AND ISNULL(A.Delegacion, '') = @Delegacion" & vbCrLf &
                                                        "ORDER BY SortIndex ASC", TClientes.Schema, TClientes.Schema)
                Using dt As System.Data.DataTable = Preferences.CurrentConection.ExecuteReadToTable(sql, par.ToArray)
                    If dt Is Nothing Then
                        ShowDbErrorMessage()
                        Exit Sub
                    ElseIf dt.Rows.Count = 0 Then
                        MessageBox.Show("El cliente seleccionado no tiene asignados precios especiales de venta", "No hay datos de origen", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Exit Sub
                    Else
                        DgvPreciosCliente.CancelEdit()
                        DgvPreciosCliente.BeginUpdate()
                        If bReplace Then DgvPreciosCliente.Rows.Clear()
                        For Each row As System.Data.DataRow In dt.Rows
                            Dim NewRow As DGVRow = DgvPreciosCliente.Rows.Add
                            ' Articulo and Nombre are assigned unconditionally. Nombre comes from
                            ' a LEFT JOIN and may therefore be DBNull. The other columns are
                            ' copied only when they are not NULL.
                            NewRow.Cells(ClArtículosArticulo).DataValue = row.Item("Articulo")
                            NewRow.Cells(ClArticulosNombre).DataValue = row.Item("Nombre")
                            If IsDBNull(row.Item("UdsMin")) = False Then NewRow.Cells(ClArticulosCantidad).DataValue = row.Item("UdsMin")
                            If IsDBNull(row.Item("Dto")) = False Then NewRow.Cells(ClArticulosDto).DataValue = row.Item("Dto")
                            If IsDBNull(row.Item("Caduca")) = False Then NewRow.Cells(ClArticulosCaduca).DataValue = row.Item("Caduca")
                            If IsDBNull(row.Item("Precio")) = False Then NewRow.Cells(ClArticulosPrecio).DataValue = row.Item("Precio")
                        Next
                        DgvPreciosCliente.EndUpdate()
                        DgvPreciosCliente.EnsureVisible(0, DgvPreciosCliente.Rows.Count - 1)
                    End If
                End Using
            End If
        End If
    End Sub

    Private Sub MnuCambioVendedor_Click(sender As Object, e As EventArgs) Handles MnuCambioVendedor.Click
        ' The dialog opens with both salesperson codes empty. Cancelling it stops before any
        ' transaction is opened.
        Using dlg As New Dialogos.DlgCambioVendedorCliente("", "")
            If dlg.ShowDialog = DialogResult.Cancel Then Exit Sub

            Dim sVendNew As String = dlg.TxtCodVendedorNuevo.Text
            Dim sVendOld As String = dlg.TxtCodVendedorViejo.Text

            ' Both salesperson reads and the stored procedure share this transaction. Leaving the
            ' Using block without a Commit disposes the transaction uncommitted, which rolls it
            ' back.
            Using tr As SqlClient.SqlTransaction = Preferences.CurrentConection.NewTransaction
                Using NewVendedor As New Vendedores, OldVendedor As New Vendedores
                    ' Read returning False is treated as a database error. A successful read with
                    ' Found False means the code does not exist, and in that case the transaction
                    ' is rolled back explicitly before the warning is shown.
                    If NewVendedor.Read(sVendNew, tr) = False Then
                        FENLEREN.Windows.Tools.Tools.ShowDbErrorMessage()
                        Exit Sub
                    ElseIf NewVendedor.Found = False Then
                        tr.Rollback()
                        System.Windows.Forms.MessageBox.Show("El Vendedor Nuevo no existe!!", "Código no válido", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Warning)
                        Exit Sub
                    ElseIf OldVendedor.Read(sVendOld, tr) = False Then
                        FENLEREN.Windows.Tools.Tools.ShowDbErrorMessage()
                        Exit Sub
                    ElseIf OldVendedor.Found = False Then
                        tr.Rollback()
                        System.Windows.Forms.MessageBox.Show("El Vendedor Viejo no existe!!", "Código no válido", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Warning)
                        Exit Sub
                    ElseIf MessageBox.Show(String.Format("Se van a cambiar todos los clientes, Delegaciones y Clientes Potenciales{0}del Vendedor: {1} {2}al Vendedor: {3} {4} ¿Desea Continuar?", vbCrLf, OldVendedor.Nombre, vbCrLf, NewVendedor.Nombre, vbCrLf), "¿Cambiar Vendedor?", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then
                        Exit Sub
                    Else

                        Dim par1 As New SqlClient.SqlParameter("@ViejoID", OldVendedor.ID)
                        Dim par2 As New SqlClient.SqlParameter("@NuevoID", NewVendedor.ID)
                        ' The procedure name is qualified with Preferences.CurrentSchema and
                        ' receives the two salesperson IDs rather than the typed codes.
                        If Preferences.CurrentConection.ExecuteNonQuery("EXEC " & Preferences.CurrentSchema & ".CambioVendedorClientes @ViejoID,@NuevoID", tr, par1, par2) = False Then
                            FENLEREN.Windows.Tools.Tools.ShowDbErrorMessage()
                            Exit Sub
                        Else

                            ' Commit is reached only after both salespeople are found, the user
                            ' confirms, and the procedure reports success.
                            tr.Commit()
                        End If
                    End If
                End Using
            End Using
        End Using
        ' Every failure or cancel path above uses Exit Sub, so this message is shown only after
        ' the commit.
        MessageBox.Show("Se ha cambiado el vendedor de los clientes y delegaciones con éxito.", "Cambio de Vendedor", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub CmdNuevoPresupuesto_Click(sender As Object, e As EventArgs) Handles CmdNuevoPresupuesto.Click
        ' ShowForm can return Nothing, and in that case no quote fields are set.
        Dim fr As Movimientos.Ventas.FrmPresupuestos = ShowForm(GetType(Movimientos.Ventas.FrmPresupuestos))
        If Not fr Is Nothing Then
            ' The quote's ID box is given "." and validated first. The customer is then copied
            ' from this form's IDTextBox and validated, so the quote's customer is set after its
            ' ID validation has already run.
            fr.IDTextBox.Text = "."
            fr.IDTextBox.Validar()
            fr.TxtCliente.Text = IDTextBox.Text
            fr.TxtCliente.Validar()
        End If
    End Sub

    Private Sub LblTickets_Click(sender As Object, e As EventArgs) Handles LblTickets.Click

    End Sub

    Private Sub LvDetalleReservas_SelectedIndexChanged(sender As Object, e As EventArgs) Handles LvDetalleReservas.SelectedIndexChanged

    End Sub
End Class
End Namespace
#Enable Warning IDE1006 ' Estilos de nombres
