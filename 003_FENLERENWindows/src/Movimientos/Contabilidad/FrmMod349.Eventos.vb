' Handles the Modelo 349 declaration form: validation and defaults for the operator grid,
' navigation from invoice lists to invoice forms, and generation of a new declaration from a
' report query. Editing a grid row's key fills unset defaults, routes the third party to the
' client or supplier column, and keeps the row's colouring and the totals in step.
' ComputeOperaciones is the core path: RPResultPreview and RPFilterValueChanged record the chosen
' period and declaration type in RPPeriodo and RPTipo, and the report SQL plus any earlier
' declaration for that period are grouped into DC and DCAnt. One transaction then writes a header,
' one detail row per group and its invoice links, and the form is pointed at the new header.
Imports FENLEREN.Data.GlobalCompoments

Namespace Movimientos.Contabilidad
Partial Public Class FrmMod349
    Inherits Components.BaseWindow

#Region "DGVOperadores"
    ''' <summary>
    ''' The key and the type column must agree. This check runs while either cell is being edited
    ''' and marks the cell being left. RowValidating repeats the same check when the row is left, so
    ''' a pair made invalid through the other column is still caught.
    ''' </summary>
    Private Sub DgvOperadores_CellValidating(sender As Object, e As Pribeza.WinForms.DGVCellValidatingEventArgs) Handles DgvOperadores.CellValidating
        Select Case e.ColumnIndex
            Case ClEsAcreedor.ColumnIndex, ClClave.ColumnIndex
                If Not Me.DgvOperadores.Rows(e.RowIndex).IsNewRow Then
                    ' DataValue is narrowed with CShort and then widened into the enum, so a
                    ' non-numeric or empty cell value fails here rather than in
                    ' CheckTipoSegunClave.
                    Dim c As Data.Movimientos.Contabilidad.ClaveOperacionMod349 = CShort(Me.DgvOperadores.Rows(e.RowIndex).Cells(ClClave.ColumnIndex).DataValue)
                    Dim t As Data.Movimientos.Contabilidad.TipoMod349 = CShort(Me.DgvOperadores.Rows(e.RowIndex).Cells(ClEsAcreedor.ColumnIndex).DataValue)
                    If Not CheckTipoSegunClave(c, t) Then
                        Me.DgvOperadores.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = String.Format("No puede Elegir el tipo {0} para la clave {1}.", t.ToString(), c.ToString())
                        e.Cancel = True
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' The error is always put on the type cell, whichever column changed. Cancelling keeps the
    ''' user on the row until the pair is valid.
    ''' </summary>
    Private Sub DgvOperadores_RowValidating(sender As Object, e As Pribeza.WinForms.DGVRowValidatingEventArgs) Handles DgvOperadores.RowValidating
        If Not Me.DgvOperadores.Rows(e.RowIndex).IsNewRow Then
            Dim c As Data.Movimientos.Contabilidad.ClaveOperacionMod349 = CShort(Me.DgvOperadores.Rows(e.RowIndex).Cells(ClClave.ColumnIndex).DataValue)
            Dim t As Data.Movimientos.Contabilidad.TipoMod349 = CShort(Me.DgvOperadores.Rows(e.RowIndex).Cells(ClEsAcreedor.ColumnIndex).DataValue)
            If Not CheckTipoSegunClave(c, t) Then
                Me.DgvOperadores.Rows(e.RowIndex).Cells(ClEsAcreedor.ColumnIndex).ErrorText = String.Format("No puede Elegir el tipo {0} para la clave {1}.", t.ToString(), c.ToString())
                e.Cancel = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' A value of -1 in the type or rectification column means "not chosen yet". A key change only
    ''' fills those cells when they are still -1, so choices the user made explicitly are kept.
    ''' </summary>
    Private Sub DgvOperadores_CellValueChanged(sender As Object, e As Pribeza.WinForms.DGVCellEventArgs) Handles DgvOperadores.CellValueChanged
        Dim ClaveOp As Data.Movimientos.Contabilidad.ClaveOperacionMod349
        Select Case e.ColumnIndex
            Case ClClave.ColumnIndex
                If Not Me.DgvOperadores.Rows(e.RowIndex).IsNewRow Then
                    ClaveOp = CShort(Me.DgvOperadores.Rows(e.RowIndex).Cells(ClClave.ColumnIndex).DataValue)
                    If Me.DgvOperadores.Rows(e.RowIndex).Cells(ClEsAcreedor.ColumnIndex).DataValue = -1 Then
                        ' Keys C and E default the row to a supplier (Proveedor). Every other key
                        ' defaults it to type B, which ComputeOperaciones also treats as the
                        ' client side.
                        If ClaveOp = Data.Movimientos.Contabilidad.ClaveOperacionMod349.C OrElse ClaveOp = Data.Movimientos.Contabilidad.ClaveOperacionMod349.E Then
                            Me.DgvOperadores.Rows(e.RowIndex).Cells(ClEsAcreedor.ColumnIndex).DataValue = Data.Movimientos.Contabilidad.TipoMod349.Proveedor
                        Else
                            Me.DgvOperadores.Rows(e.RowIndex).Cells(ClEsAcreedor.ColumnIndex).DataValue = Data.Movimientos.Contabilidad.TipoMod349.B
                        End If
                    End If
                    ' An unset rectification type becomes S. With S the rectification cells stay
                    ' read-only, because the ClTipoRec branch below unlocks them only for N.
                    If Me.DgvOperadores.Rows(e.RowIndex).Cells(ClTipoRec.ColumnIndex).DataValue = -1 Then
                        Me.DgvOperadores.Rows(e.RowIndex).Cells(ClTipoRec.ColumnIndex).DataValue = Data.Movimientos.Contabilidad.TipoRecMod349.S
                    End If
                    PintaFilaDGV(e.RowIndex)
                    CalculaTotales()
                End If
            ' The chosen third party is copied into exactly one of the two relation columns,
            ' decided by the same C/E rule, and the other column is emptied. This keeps a row from
            ' pointing at both a client and a supplier.
            Case ClTercero.ColumnIndex
                If Not Me.DgvOperadores.Rows(e.RowIndex).IsNewRow Then
                    ClaveOp = CShort(Me.DgvOperadores.Rows(e.RowIndex).Cells(ClClave.ColumnIndex).DataValue)
                    If ClaveOp = Data.Movimientos.Contabilidad.ClaveOperacionMod349.C OrElse ClaveOp = Data.Movimientos.Contabilidad.ClaveOperacionMod349.E Then
                        Me.DgvOperadores.Rows(e.RowIndex).Cells(ClCliente.ColumnIndex).DataValue = Nothing
                        Me.DgvOperadores.Rows(e.RowIndex).Cells(ClProveedor.ColumnIndex).DataValue = Me.DgvOperadores.Rows(e.RowIndex).Cells(ClTercero.ColumnIndex).DataValue
                        ' UpdateRelationData(True) is called on the cell that received the code so
                        ' that its related data follows the new value.
                        CType(Me.DgvOperadores.Rows(e.RowIndex).Cells(ClProveedor.ColumnIndex), Pribeza.WinForms.DGVTextBoxCell).UpdateRelationData(True)
                    Else
                        Me.DgvOperadores.Rows(e.RowIndex).Cells(ClProveedor.ColumnIndex).DataValue = Nothing
                        Me.DgvOperadores.Rows(e.RowIndex).Cells(ClCliente.ColumnIndex).DataValue = Me.DgvOperadores.Rows(e.RowIndex).Cells(ClTercero.ColumnIndex).DataValue
                        CType(Me.DgvOperadores.Rows(e.RowIndex).Cells(ClCliente.ColumnIndex), Pribeza.WinForms.DGVTextBoxCell).UpdateRelationData(True)
                    End If
                End If
            Case ClTipoRec.ColumnIndex
                If Not Me.DgvOperadores.Rows(e.RowIndex).IsNewRow Then
                    Dim TipoRec As Data.Movimientos.Contabilidad.TipoRecMod349 = CShort(Me.DgvOperadores.Rows(e.RowIndex).Cells(e.ColumnIndex).DataValue)
                    ' Year, period and amount of the rectification are editable only when the type
                    ' is N. This is the type ComputeOperaciones writes for rows that rectify an
                    ' earlier declaration.
                    Me.DgvOperadores.Rows(e.RowIndex).Cells(ClEjercicioRec.ColumnIndex).ReadOnly = Not (TipoRec = Data.Movimientos.Contabilidad.TipoRecMod349.N)
                    Me.DgvOperadores.Rows(e.RowIndex).Cells(ClPeriodoRec.ColumnIndex).ReadOnly = Not (TipoRec = Data.Movimientos.Contabilidad.TipoRecMod349.N)
                    Me.DgvOperadores.Rows(e.RowIndex).Cells(ClImporteRec.ColumnIndex).ReadOnly = Not (TipoRec = Data.Movimientos.Contabilidad.TipoRecMod349.N)
                    PintaFilaDGV(e.RowIndex)
                    CalculaTotales()
                End If
            ' A change to the amount only affects the totals, so the row is not repainted.
            Case ClImporte.ColumnIndex
                CalculaTotales()
        End Select
    End Sub

    ''' <summary>
    ''' The search button on the third-party cell opens the supplier search for keys C and E and the
    ''' client search for any other key. The result goes to the grid's active editor control.
    ''' </summary>
    Private Sub DgvOperadores_CellButtonClick(sender As Object, e As Pribeza.WinForms.CellButtonClickEventArgs) Handles DgvOperadores.CellButtonClick
        Select Case e.ColumnIndex
            Case Me.ClTercero.ColumnIndex
                Dim ClaveOp As Data.Movimientos.Contabilidad.ClaveOperacionMod349 = CShort(Me.DgvOperadores.Rows(e.RowIndex).Cells(Me.ClClave.ColumnIndex).DataValue)
                Dim ESacreedor As Data.Movimientos.Contabilidad.TipoMod349 = CShort(Me.DgvOperadores.Rows(e.RowIndex).Cells(Me.ClEsAcreedor.ColumnIndex).DataValue)
                Select Case ClaveOp
                    Case Data.Movimientos.Contabilidad.ClaveOperacionMod349.C, Data.Movimientos.Contabilidad.ClaveOperacionMod349.E
                        ' The supplier search is limited to creditors only when the row type is A.
                        ' For example, Proveedor gives False here.
                        Me.TProveedores.EsAcreedor = ESacreedor = Data.Movimientos.Contabilidad.TipoMod349.A
                        Me.TProveedores.Search(Me.DgvOperadores.EditorControl)
                    Case Else
                        Me.TClientes.Search(Me.DgvOperadores.EditorControl)
                End Select

        End Select
    End Sub

    ''' <summary>
    ''' Entering an existing row loads the invoices linked to that row's ID. Entering the new-row
    ''' placeholder just empties the list, since that row has no ID yet.
    ''' </summary>
    Private Sub DgvOperadores_RowEnter(sender As Object, e As Pribeza.WinForms.DGVCellEventArgs) Handles DgvOperadores.RowEnter
        If Me.DgvOperadores.Rows(e.RowIndex).IsNewRow Then
            ' Mono refuses Items.Clear on a list in virtual mode, which holds no items of its own.
            If Not LstFacturasOperacion.VirtualMode Then LstFacturasOperacion.Items.Clear()
        Else
            LoadFrasOperación(Me.DgvOperadores.Rows(e.RowIndex).GetID)
        End If
    End Sub

#End Region

    Protected Overrides Sub OnDBLoadFields(e As EventArgs)
        ' The invoice list is cleared and reloaded, and the grid repainted with totals recomputed,
        ' before the base class finishes loading.
        ' Mono refuses Items.Clear on a list in virtual mode, which holds no items of its own.
        If Not Me.LstFacturasOperacion.VirtualMode Then Me.LstFacturasOperacion.Items.Clear()
        LoadFras()
        RepintaDGV()
        CalculaTotales()
        MyBase.OnDBLoadFields(e)
    End Sub

    ''' <summary>
    ''' Cancelling keeps focus on the combo until a period is picked. The negative padding places
    ''' the error icon over the control's edge instead of to its right.
    ''' </summary>
    Private Sub CmbPeriodo_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles CmbPeriodo.Validating
        If Me.CmbPeriodo.SelectedIndex < 0 Then
            Me.ErrorProvider.SetIconPadding(sender, -40)
            e.Cancel = True
            Me.ErrorProvider.SetError(sender, "Debe seleccionar una opción del desplegable.")
        End If
    End Sub
    ''' <summary>
    ''' The error is cleared only once validation has passed.
    ''' </summary>
    Private Sub CmbPeriodo_Validated(sender As Object, e As System.EventArgs) Handles CmbPeriodo.Validated
        Me.ErrorProvider.SetError(sender, Nothing)
    End Sub


    ''' <summary>
    ''' The list runs in virtual mode, so the selected item is fetched with GetVirtualItem. Its Text
    ''' holds the invoice ID, which is typed into the opened form's ID box and validated there.
    ''' </summary>
    Private Sub LstEmitidas_ItemActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles LstEmitidas.ItemActivate
        If Me.LstEmitidas.SelectedIndices.Count <> 0 Then
            Dim ln As ListViewItem = LstEmitidas.GetVirtualItem(LstEmitidas.SelectedIndices(0))
            Dim Frm As Components.BaseWindow = Nothing
            Frm = Tools.Tools.ShowForm(GetType(FrmFacturasEmitidas))
            If Frm IsNot Nothing Then
                Frm.IDTextBox.Text = ln.Text
                Frm.IDTextBox.Validar()
            End If
        End If
    End Sub

    Private Sub LstRecibidas_ItemActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles LstRecibidas.ItemActivate
        If Me.LstRecibidas.SelectedIndices.Count <> 0 Then
            Dim ln As ListViewItem = LstRecibidas.GetVirtualItem(LstRecibidas.SelectedIndices(0))
            Dim Frm As Components.BaseWindow = Nothing
            Frm = Tools.Tools.ShowForm(GetType(FrmFacturasRecibidas))
            If Frm IsNot Nothing Then
                Frm.IDTextBox.Text = ln.Text
                Frm.IDTextBox.Validar()
            End If
        End If
    End Sub
    ''' <summary>
    ''' The third-party type column decides which form opens. Rows marked "Cliente" open issued
    ''' invoices, and any other text opens received invoices.
    ''' </summary>
    Private Sub LstFacturasOperacion_ItemActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles LstFacturasOperacion.ItemActivate
        If Me.LstFacturasOperacion.SelectedIndices.Count <> 0 Then
            Dim ln As ListViewItem = Me.LstFacturasOperacion.GetVirtualItem(Me.LstFacturasOperacion.SelectedIndices(0))
            Dim Frm As Components.BaseWindow = Nothing
            If ln.SubItems(Me.ClNTipoTercero.Index).Text = "Cliente" Then
                Frm = Tools.Tools.ShowForm(GetType(FrmFacturasEmitidas))
            Else
                Frm = Tools.Tools.ShowForm(GetType(FrmFacturasRecibidas))
            End If
            If Frm IsNot Nothing Then
                Frm.IDTextBox.Text = ln.Text
                Frm.IDTextBox.Validar()
            End If
        End If
    End Sub
    Private Sub UpdateTipoDeclaracion(sender As Object, e As System.EventArgs) Handles CmbPeriodo.SelectedIndexChanged
        If Me.CmbPeriodo.SelectedIndex >= 0 Then
            If Not IsLoading Then
            End If
        End If
    End Sub

#Region "Consulta"
    ''' <summary>
    ''' Generation only starts once AskForSave returns True for the current unsaved state.
    ''' </summary>
    Private Sub IniciaBusqueda(sender As Object, e As EventArgs)
        If AskForSave(SaveReasons.YesNoCancel) Then
            ComputeOperaciones()
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Invoices are grouped by key, rectification type, third-party type, number, country, and
    ''' rectified year and period. For example, two invoices of 100 and 250 under the same key give
    ''' Importe 350 and two Documentos. Tercero and Nombre are overwritten by each call, so the last
    ''' invoice added supplies them.
    ''' </summary>
    Private Sub AddData(ByRef DIC As Dictionary(Of KeyDC, Operacion), Clave As Data.Movimientos.Contabilidad.ClaveOperacionMod349, Tipo As Data.Movimientos.Contabilidad.TipoRecMod349, TipoTercero As Data.Movimientos.Contabilidad.TipoMod349, Numero As String, codPais As String, EjRect As Integer, PeriodoRect As Data.Movimientos.Contabilidad.Periodos349, Tercero As String, Nombre As String, ImpRect As Decimal, Importe As Decimal, EjFactura As Integer, NumFactura As String)
        Dim key As New KeyDC(Clave, Tipo, TipoTercero, Numero, codPais, EjRect, PeriodoRect)
        If Not DIC.ContainsKey(key) Then DIC(key) = New Operacion
        DIC(key).Tercero = Tercero
        DIC(key).Nombre = Nombre
        DIC(key).ImporteRect += ImpRect
        DIC(key).Importe += Importe
        Dim Fac As New CdFactura
        Fac.Ejercicio = EjFactura
        Fac.Numero = NumFactura
        DIC(key).Documentos.Add(Fac)
    End Sub

    ''' <summary>
    ''' The first two report fields are read by position: the period combo and the declaration type
    ''' combo. Their selected indexes are what ComputeOperaciones later uses as RPPeriodo and
    ''' RPTipo.
    ''' </summary>
    Private Sub RPResultPreview(sender As Object, e As Pribeza.Data.ReportDefinition.ResultPreviewEventArgs) Handles RP.ResultPreview
        RPPeriodo = CType(Me.RP.Fields(0), Pribeza.Data.SearchComboBoxField).SelectedIndex
        RPTipo = CType(Me.RP.Fields(1), Pribeza.Data.SearchComboBoxField).SelectedIndex
    End Sub

    ''' <summary>
    ''' A change in filter row 0 (the period) recomputes the date range for the current fiscal year.
    ''' The range is written by position into column 2 of rows 2 and 3, which this code treats as
    ''' the from and to dates.
    ''' </summary>
    Private Sub RPFilterValueChanged(sender As Object, e As Pribeza.Data.ReportDefinition.FilterValueChangedEventArgs) Handles RP.FilterValueChanged
        If e.RowIndex = 0 Then
            RPPeriodo = e.DGV.Rows(e.RowIndex).Cells(e.ColumnIndex).DataValue
            Dim D As Date = Nothing
            Dim H As Date = Nothing
            CalcuDesdeHasta(CShort(RPPeriodo), Preferences.CurrentEjercicio, D, H)
            e.DGV.Rows(2).Cells(2).Value = D
            e.DGV.Rows(3).Cells(2).Value = H

        End If
    End Sub

    ''' <summary>
    ''' Both dictionaries are cleared first, so a second run never mixes groups from an earlier one.
    ''' If the report yields no SQL, nothing is read or written.
    ''' </summary>
    Private Sub ComputeOperaciones()
        Dim Sql As String
        Dim MF As New Data.Movimientos.Contabilidad.Modelo349
        Dim DtModOp As New Data.Movimientos.Contabilidad.DetalleOperadores349
        Dim SqlDetalleFactura As String
        DC.Clear()
        DCAnt.Clear()
        Dim Sql1 As String = RP.GetSQLSentence(True, Me)

        If Not String.IsNullOrEmpty(Sql1) Then
            ' Each early Exit Sub leaves the Using without Commit. Disposing the SqlTransaction
            ' then rolls back anything already written.
            Using Tran As SqlClient.SqlTransaction = Preferences.CurrentConection.NewTransaction
                Dim FParam As New SqlClient.SqlParameter("@Ejer", Preferences.CurrentEjercicio)
                Dim FParam2 As New SqlClient.SqlParameter("@Periodo", RPPeriodo)

                ' The most recent declaration, by Fecha, for the current year and chosen period is
                ' treated as the previous declaration.
                Sql = $"SELECT TOP 1 ID FROM {Preferences.CurrentSchema}.Modelo349
                                WHERE Ejercicio = @Ejer and Periodo = @Periodo
                                ORDER BY Fecha DESC"
                MF.Ejercicio = Preferences.CurrentEjercicio
                Dim Mod349ID As String = CType(Preferences.CurrentConection.ExecuteScalar(Sql, Tran, {FParam, FParam2}), String)
                ' A missing result is replaced by a fixed ID so that Read is always called with a
                ' value. The Found checks below decide what happens next.
                If Mod349ID = Nothing Then Mod349ID = "NOENCONTRADO"
                CType(MF, Pribeza.Data.DataTable).Read(Mod349ID, Tran)
                Select Case RPTipo
                    ' Type 0 is refused when a declaration for the period already exists. Types 1
                    ' and 2 go ahead without one and only warn the user.
                    Case 0
                        If CType(MF, Pribeza.Data.DataTable).Found Then
                            MessageBox.Show("Ya existe una Declaración previa para este Periodo. debe de realizar una declaración sustitutiva, complementaria o borrar la anterior.", "Error de selección", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Exit Sub
                        End If
                    Case 1, 2
                        If Not CType(MF, Pribeza.Data.DataTable).Found Then
                            MessageBox.Show("No existe una Declaración previa para este Periodo. deberá Indicar los datos previos manualmente.", "Aviso de selección", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Else
                            ' Issued and received invoice links are unioned, keeping only TipoIva
                            ' 3. Issued rows are given EsAcreedor 0. The union is then joined to
                            ' the operator rows of the previous declaration, so DCAnt receives
                            ' what that declaration contained.
                            Sql = String.Format("SELECT S.Tipo, S.Ejercicio,S.ID, S.Fecha, S.Nfra, S.ImporteBase, S.TipoIva, S.CdTercero, S.Nif, S.NombreFiscal, S.Pais, s.EsAcreedor
							FROM
							    (SELECT 'FE' as Tipo, Ejercicio, FE.ID, Fecha, Nfra, ImporteBase, TipoIva, cliente AS CdTercero, ClNif AS Nif, ClNombreFiscal AS NombreFiscal, Pais, 0 As EsAcreedor, DF.DetMod349
                                    FROM {0}.DetalleFacturas349 DF
								    LEFT JOIN {1}.FacturasEmitidas FE ON FE.ID = DF.IDFE AND FE.Ejercicio = DF.EjercicioFE
                                    WHERE
	                                    TipoIva = 3 AND IDFE IS NOT NULL
                                  UNION ALL
                                    SELECT 'FR' as Tipo, Ejercicio, FR.ID, FechaFactura AS Fecha, Nfra, ImporteBase, TipoIva, Proveedor AS CdTercero, PRNif AS Nif, PRNombreFiscal AS NombreFiscal, Pais, EsAcreedor, DF.DetMod349
                                    FROM {2}.DetalleFacturas349 DF
								    LEFT JOIN {3}.FacturasRecibidas FR ON FR.ID = DF.IDFR AND FR.Ejercicio = DF.EjercicioFR
                                    WHERE
	                                    TipoIva = 3 AND IDFR IS NOT NULL
									    ) AS S
							LEFT JOIN {4}.DetalleOperadores349 DO ON DO.ID = S.DetMod349
							WHERE DO.Mod349 = @IdMod AND DO.Ejercicio = @Ejer", Preferences.CurrentSchema, Preferences.CurrentSchema, Preferences.CurrentSchema, Preferences.CurrentSchema, Preferences.CurrentSchema)

                            Dim ModeloAntParam As New SqlClient.SqlParameter("@IdMod", CType(MF, Pribeza.Data.DataTable).ID)
                            ' The previous declaration's invoices are handed to CargaDc together
                            ' with DCAnt. The current period's report rows go into DC in the same
                            ' way just below.
                            CargaDc(DCAnt, Sql, Tran, ModeloAntParam, FParam)
                        End If
                End Select
                CargaDc(DC, Sql1, Tran)

                ' The header is filled from the active company and the report choices. Types 1 and
                ' 2 also point it back to the previous declaration.
                TModelo349.Clear()
                TModelo349.Ejercicio = Preferences.CurrentEjercicio
                TModelo349.ID = "."
                TModelo349.Fecha = Today
                TModelo349.Periodo = CShort(RPPeriodo)
                TModelo349.TipoDeclaracion = RPTipo
                TModelo349.NIF = Preferences.CurrentEmpresa.NIF
                TModelo349.Apellidos = Preferences.CurrentEmpresa.NombreFiscal
                TModelo349.NombreContacto = Preferences.CurrentEmpresa.NombreContacto
                TModelo349.TelefonoContacto = Preferences.CurrentEmpresa.TelfContacto
                If RPTipo = 1 Or RPTipo = 2 Then
                    TModelo349.EjercicioAnt = Preferences.CurrentEjercicio
                    TModelo349.IDAnt = CType(MF, Pribeza.Data.DataTable).ID
                End If
                ' The header must be saved first. Its ID after Update is what each detail row
                ' stores in Mod349.
                If Not CType(TModelo349, Pribeza.Data.DataTable).Update(Tran) Then Tools.Tools.ShowDbErrorMessage() : Exit Sub
                ' One detail row is written per grouping key. Key B sets Cliente; any other type
                ' sets Proveedor, with EsAcreedor True only for type A.
                For Each Dc0 In DC.Keys
                    TDetalleOperadores349.Clear()
                    TDetalleOperadores349.Ejercicio = TModelo349.Ejercicio
                    TDetalleOperadores349.ID = "."
                    TDetalleOperadores349.Mod349 = TModelo349.ID
                    TDetalleOperadores349.Clave = Dc0.Clave
                    TDetalleOperadores349.TipoRec = Dc0.Tipo
                    TDetalleOperadores349.TipoTercero = Dc0.TipoTercero
                    If Dc0.TipoTercero = Data.Movimientos.Contabilidad.TipoMod349.B Then
                        TDetalleOperadores349.Cliente = DC(Dc0).Tercero
                    Else
                        TDetalleOperadores349.Proveedor = DC(Dc0).Tercero
                        TDetalleOperadores349.EsAcreedor = Dc0.TipoTercero = Data.Movimientos.Contabilidad.TipoMod349.A
                    End If
                    TDetalleOperadores349.Tercero = DC(Dc0).Tercero
                    TDetalleOperadores349.Numero = Dc0.Numero
                    TDetalleOperadores349.CodigoPais = Dc0.CodPais
                    TDetalleOperadores349.Nombre = DC(Dc0).Nombre
                    TDetalleOperadores349.BaseImponible = DC(Dc0).Importe
                    ' For types 1 and 2 every row becomes an N rectification of the previous
                    ' declaration's year and period. This overrides the Tipo taken from the key.
                    If RPTipo = 2 Or RPTipo = 1 Then
                        TDetalleOperadores349.EjercicioRec = MF.Ejercicio
                        TDetalleOperadores349.PeriodoRec = MF.Periodo
                        TDetalleOperadores349.TipoRec = Data.Movimientos.Contabilidad.TipoRecMod349.N
                        ' Type 2 keeps the new amount and records the old one beside it. Type 1
                        ' writes only the difference, so 800 now against 500 before gives a base
                        ' of 300.
                        If DCAnt.ContainsKey(Dc0) Then
                            If RPTipo = 2 Then
                                TDetalleOperadores349.BaseImponibleAnt = DCAnt(Dc0).Importe
                            ElseIf RPTipo = 1 Then
                                TDetalleOperadores349.BaseImponibleAnt = 0
                                TDetalleOperadores349.BaseImponible = DC(Dc0).Importe - DCAnt(Dc0).Importe
                            End If
                        End If
                    End If
                    ' Rows where both amounts are 0 are skipped. For example, type 1 with 500 now
                    ' and 500 before is not saved. If either amount is null the comparison is not
                    ' True, so the row is still saved.
                    If Not (TDetalleOperadores349.BaseImponibleAnt = 0 AndAlso TDetalleOperadores349.BaseImponible = 0).GetValueOrDefault() Then
                        If Not CType(TDetalleOperadores349, Pribeza.Data.DataTable).Update(Tran) Then Tools.Tools.ShowDbErrorMessage() : Exit Sub
                        ' The suffix picks the column pair, EjercicioFE/IDFE or EjercicioFR/IDFR.
                        ' These are the same columns the previous-declaration query joins on.
                        Dim Sufijo As String = "FR"
                        If Dc0.TipoTercero = Data.Movimientos.Contabilidad.TipoMod349.B Then Sufijo = "FE"
                        For Each CdFact In DC(Dc0).Documentos
                            ' For type 1, invoices that were already in the previous declaration
                            ' under the same key are not linked again. Only new invoices are
                            ' linked to the difference row.
                            If Not ((RPTipo = 1 And DCAnt.ContainsKey(Dc0)) AndAlso DCAnt(Dc0).ContainsDocument(CdFact)) Then

                                Dim IdParam As New SqlClient.SqlParameter("@IdOperadores349", CType(TDetalleOperadores349, Pribeza.Data.DataTable).ID)
                                Dim EjercicioParam As New SqlClient.SqlParameter("@EjFact", CdFact.Ejercicio)
                                Dim IdFactParam As New SqlClient.SqlParameter("@IdFact", CdFact.Numero)
                                SqlDetalleFactura = String.Format("INSERT INTO {0}.DetalleFacturas349 (DetMod349, Ejercicio{1}, ID{2})
                                VALUES (@IdOperadores349, @EjFact, @IdFact)", Preferences.CurrentSchema, Sufijo, Sufijo)
                                If Not Preferences.CurrentConection.ExecuteNonQuery(SqlDetalleFactura, Tran, {IdParam, EjercicioParam, IdFactParam}) Then Tools.Tools.ShowDbErrorMessage() : Exit Sub
                            End If
                        Next
                    End If
                Next
                Tran.Commit()
            End Using
            ' The new header ID is entered into the form's ID box and validated after clearing the
            ' modified flag. This is the same way the list handlers open invoices.
            MF.Dispose()
            DtModOp.Dispose()
            Modified = False
            Me.IDTextBox.Text = TModelo349.ID
            Me.IDTextBox.Validar()
        End If
    End Sub
End Class
End Namespace
