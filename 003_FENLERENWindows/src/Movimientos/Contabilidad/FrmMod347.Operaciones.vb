' Prints, previews, exports to PDF and e-mails the Modelo 347 letters, and builds and saves the
' declaration itself. Each letter handler closes its drop-downs, sets PrintHelper.FiltroEspecial
' to the current grid row's Numero (or clears it for all operators), asks AskForSave, and passes
' TModelo347.ID with the template named by the clicked item's Tag to PrintHelper. The build starts
' in IniciaBusqueda: ComputeOperaciones opens one transaction, checks any earlier declaration of
' the exercise against RPTipo (set by RPResultPreview), then runs CargaDc to group invoices into
' DC and GuardaDC to write DC out, committing after both. DC, RPTipo and TModelo347 are the state
' these steps share.
Imports FENLEREN.Windows.Components

Namespace Movimientos.Contabilidad
Partial Public Class FrmMod347
    Inherits FENLEREN.Windows.Components.BaseWindow

#Region "Declaraciones"

#End Region

#Region "Impresión"

    ''' <summary>
    ''' Previews the letter of the selected operator only. The nested and the parent drop-down are
    ''' both closed before anything else runs.
    ''' </summary>
    Private Sub BtnCartasPrevisualizarOnlyOne_DropDownItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles BtnCartasPrevisualizarOnlyOne.DropDownItemClicked
        Me.BtnCartasPrevisualizarOnlyOne.DropDown.Close()
        Me.BtnCartasPrevisualizar.DropDown.Close()
        ' Rows(Me.DgvOperadores.Row) needs at least one row, so an empty grid ends here.
        If Me.DgvOperadores.Rows.Count = 0 Then Exit Sub
        ' The filter is the Numero cell of the current row. It stays on PrintHelper until another
        ' handler overwrites it, which is why every handler here sets it before calling
        ' PrintHelper.
        Me.PrintHelper.FiltroEspecial = Me.DgvOperadores.Rows(Me.DgvOperadores.Row).Cells(Me.ClNumero.ColumnIndex).DataValue
        ' Nothing is previewed unless AskForSave returns True for the PrintPreview reason.
        If Me.AskForSave(BaseWindow.SaveReasons.PrintPreview) Then
            Me.PrintHelper.PrintPreview(Me.TModelo347.ID, Cache.Plantillas.CachePlantillas.GetPlantilla(e.ClickedItem.Tag))
        End If
    End Sub

    ''' <summary>
    ''' The button face only opens its menu; printing happens in the sub-item handlers, with the
    ''' template taken from the Tag of the clicked entry.
    ''' </summary>
    Private Sub BtnCartasImprimir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnCartasImprimir.ButtonClick
        Me.BtnCartasImprimir.ShowDropDown()
    End Sub

    ''' <summary>
    ''' Prints the letters of every operator: FiltroEspecial is cleared so the report is not
    ''' narrowed to one Numero. Unlike the single-operator handlers, this one does not check whether
    ''' the grid is empty.
    ''' </summary>
    Private Sub BtnCartasImprimirAll_DropDownItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles BtnCartasImprimirAll.DropDownItemClicked
        Me.BtnCartasImprimirAll.DropDown.Close()
        Me.BtnCartasImprimir.DropDown.Close()
        Me.PrintHelper.FiltroEspecial = String.Empty
        If Me.AskForSave(BaseWindow.SaveReasons.Print) Then
            Me.PrintHelper.Print(Me.TModelo347.ID, Cache.Plantillas.CachePlantillas.GetPlantilla(CStr(e.ClickedItem.Tag)))
        End If
    End Sub

    ''' <summary>
    ''' Same flow as the single preview, but sends the selected operator's letter to the printer.
    ''' </summary>
    Private Sub BtnCartasImprimirOnlyOne_DropDownItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles BtnCartasImprimirOnlyOne.DropDownItemClicked
        Me.BtnCartasImprimirOnlyOne.DropDown.Close()
        Me.BtnCartasImprimir.DropDown.Close()
        If Me.DgvOperadores.Rows.Count = 0 Then Exit Sub
        Me.PrintHelper.FiltroEspecial = CStr(Me.DgvOperadores.Rows(Me.DgvOperadores.Row).Cells(Me.ClNumero.ColumnIndex).DataValue)
        If Me.AskForSave(BaseWindow.SaveReasons.Print) Then
            Me.PrintHelper.Print(Me.TModelo347.ID, Cache.Plantillas.CachePlantillas.GetPlantilla(CStr(e.ClickedItem.Tag)))
        End If
    End Sub

    ''' <summary>
    ''' The button face only opens the PDF menu; its entries pick all operators or the selected one.
    ''' </summary>
    Private Sub BtnCartasPDF_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnCartasPDF.ButtonClick
        Me.BtnCartasPDF.ShowDropDown()
    End Sub

    ''' <summary>
    ''' Exports the letters of every operator to disk as PDF, with no operator filter.
    ''' </summary>
    Private Sub BtnCartasPDFAll_DropDownItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles BtnCartasPdfAll.DropDownItemClicked
        Me.BtnCartasPdfAll.DropDown.Close()
        Me.BtnCartasPDF.DropDown.Close()
        Me.PrintHelper.FiltroEspecial = String.Empty
        If Me.AskForSave(BaseWindow.SaveReasons.ExportPDF) Then
            Me.PrintHelper.ExportToDisk(Me.TModelo347.ID, CrystalDecisions.Shared.ExportFormatType.PortableDocFormat, Cache.Plantillas.CachePlantillas.GetPlantilla(CStr(e.ClickedItem.Tag)))
        End If
    End Sub

    ''' <summary>
    ''' Exports only the current row's letter as PDF; an empty grid ends the handler before the
    ''' filter is set.
    ''' </summary>
    Private Sub BtnCartasPDFOnlyOne_DropDownItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles BtnCartasPdfOnlyOne.DropDownItemClicked
        Me.BtnCartasPdfOnlyOne.DropDown.Close()
        Me.BtnCartasPDF.DropDown.Close()
        If Me.DgvOperadores.Rows.Count = 0 Then Exit Sub
        Me.PrintHelper.FiltroEspecial = CStr(Me.DgvOperadores.Rows(Me.DgvOperadores.Row).Cells(Me.ClNumero.ColumnIndex).DataValue)
        If Me.AskForSave(BaseWindow.SaveReasons.ExportPDF) Then
            Me.PrintHelper.ExportToDisk(Me.TModelo347.ID, CrystalDecisions.Shared.ExportFormatType.PortableDocFormat, Cache.Plantillas.CachePlantillas.GetPlantilla(CStr(e.ClickedItem.Tag)))
        End If
    End Sub

    ''' <summary>
    ''' The button face only opens the e-mail menu, whose entries send to all operators, to one, or
    ''' to a single chosen recipient.
    ''' </summary>
    Private Sub BtnCartasEMAIL_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnCartasMail.ButtonClick
        Me.BtnCartasMail.ShowDropDown()
    End Sub

    ''' <summary>
    ''' Mails each operator its own letter. TModelo347.GetClientesEmail gives one row per operator;
    ''' operators without an address are listed so the user can stop, and the sending itself runs in
    ''' SendMails under a progress dialog.
    ''' </summary>
    Private Sub BtnCartasEMAILAll_DropDownItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles BtnCartasEMailAll.DropDownItemClicked
        Me.BtnCartasEMailAll.DropDown.Close()
        Me.BtnCartasMail.DropDown.Close()
        Me.PrintHelper.FiltroEspecial = String.Empty
        Dim TEmails As DataTable
        Dim SinEmail, Tipo As String
        Dim Plantilla As CrystalDecisions.CrystalReports.Engine.ReportDocument
        ' AndAlso keeps AskForSave from being asked when the grid is empty.
        If Me.DgvOperadores.Rows.Count <> 0 AndAlso Me.AskForSave(BaseWindow.SaveReasons.SendEmail) Then
            TEmails = Me.TModelo347.GetClientesEmail()
            SinEmail = ""
            Tipo = ""
            For Each Row As DataRow In TEmails.Rows
                If Row("EMail") = "" Then
                    ' The line break goes only between entries, so the list neither starts nor
                    ' ends with an empty line.
                    If SinEmail <> "" Then
                        SinEmail &= vbCrLf
                    End If
                    ' TipoTercero 2 reads as Cliente, 0 as Proveedor and any other value as
                    ' Acreedor; a row with TipoTercero 1 adds "Acreedor <Tercero> NIF:<Numero>."
                    ' to the list.
                    Select Case Row("TipoTercero")
                        Case 2
                            Tipo = "Cliente"
                        Case 0
                            Tipo = "Proveedor"
                        Case Else
                            Tipo = "Acreedor"
                    End Select
                    SinEmail &= String.Format("{0} {1} NIF:{2}.", Tipo, Row("Tercero"), Row("Numero"))
                End If
            Next
            ' Answering No ends the handler before any mail is sent; answering Yes goes on, and
            ' SendMails skips the rows without an address.
            If SinEmail <> "" Then
                If MessageBox.Show("Los siguientes Operadores no tienen E-mail definido" & vbCrLf & "(No se les enviará E-Mail si continua)" & vbCrLf & SinEmail & vbCrLf & "¿Desea Continuar?", "Error de E-mail", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = DialogResult.No Then
                    Exit Sub
                End If
            End If
            ' The template is fetched here and packed with TEmails into the parameters array,
            ' which SendMails reads by position: 0 the table, 1 the template.
            Dim Progreso As New Pribeza.Threading.ProgressDialog(AddressOf SendMails, Me)
            Plantilla = Cache.Plantillas.CachePlantillas.GetPlantilla(CStr(e.ClickedItem.Tag))
            Progreso.Start("Envia E-mails a los Operadores", False, New Object() {TEmails, Plantilla})
        End If
    End Sub

    ''' <summary>
    ''' Sends one PDF letter per operator with an address, each to that address alone. Progress is
    ''' reported before the counter moves, against Count - 1: with three rows the dialog shows 0/2,
    ''' 1/2 and 2/2.
    ''' </summary>
    Private Sub SendMails(ByVal Parameters As Object, ByVal PA As Pribeza.Threading.ProgressArguments)
        Dim TEmails As DataTable = CType(Parameters(0), DataTable)
        Dim Contador As Integer = 0
        Dim Plantilla As CrystalDecisions.CrystalReports.Engine.ReportDocument = CType(Parameters(1), CrystalDecisions.CrystalReports.Engine.ReportDocument)
        PA.UpdateInfo("Enviando E-Mails....")
        For Each Row As DataRow In TEmails.Rows
            PA.UpdateProgress(CUInt(Contador), CUInt(TEmails.Rows.Count - 1))
            Contador += 1
            If Not Row("EMail") = "" Then
                ' FiltroEspecial is set per row just before SendByEmail, so each mail is built
                ' from that operator's Numero and not from the previous row's.
                Me.PrintHelper.FiltroEspecial = CStr(Row("Numero"))
                Dim Destinatarios As New List(Of Pribeza.IO.MAPI.Recipient)
                Destinatarios.Add(New Pribeza.IO.MAPI.Recipient(CStr(Row("Email"))))
                Me.PrintHelper.SendByEmail(Me.TModelo347.ID, CrystalDecisions.Shared.ExportFormatType.PortableDocFormat, Plantilla, False, Destinatarios.ToArray())
            End If
        Next
    End Sub

    ''' <summary>
    ''' Mails the current operator's letter to recipients picked in DlgSelectEMail. Customers are
    ''' read into TClientes and offered their EmailFacturas and Email; suppliers and creditors are
    ''' read into TProveedores. A Nothing result from the dialog sends nothing, and leaving with
    ''' Exit Sub still disposes Dlg through the Using.
    ''' </summary>
    Private Sub BtnCartasEMAILOnlyOne_DropDownItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles BtnCartasEMailOnlyOne.DropDownItemClicked
        Me.BtnCartasEMailOnlyOne.DropDown.Close()
        Me.BtnCartasMail.DropDown.Close()
        If Me.DgvOperadores.Rows.Count <> 0 AndAlso Me.AskForSave(BaseWindow.SaveReasons.SendEmail) Then
            Me.PrintHelper.FiltroEspecial = CStr(Me.DgvOperadores.Rows(Me.DgvOperadores.Row).Cells(Me.ClNumero.ColumnIndex).DataValue)
            Using Dlg As New FENLEREN.Windows.CommonDialogs.DlgSelectEMail()
                Dim Tercero As String = CStr(Me.DgvOperadores.Rows(Me.DgvOperadores.Row).Cells(Me.ClTercero.ColumnIndex).DataValue)
                Dim DestClientes As Pribeza.IO.MAPI.Recipient()
                ' The ClEsAcreedor cell holds the operator type, compared here with
                ' TipoTerceroMod347.Cliente; every other type falls through to the supplier
                ' branch.
                If Me.DgvOperadores.Rows(Me.DgvOperadores.Row).Cells(Me.ClEsAcreedor).DataValue = FENLEREN.Data.Movimientos.Contabilidad.TipoTerceroMod347.Cliente Then
                    Me.TClientes.Read(Tercero)
                    DestClientes = Dlg.ShowClientes(Me.TClientes.ID, "", New String() {Me.TClientes.EmailFacturas, Me.TClientes.Email})
                    If DestClientes Is Nothing Then Exit Sub
                    Me.PrintHelper.SendByEmail(Me.TModelo347.ID, CrystalDecisions.Shared.ExportFormatType.PortableDocFormat, Cache.Plantillas.CachePlantillas.GetPlantilla(CStr(e.ClickedItem.Tag)), DestClientes)
                    Exit Sub
                End If
                ' Only non-customers reach this line: Acreedor sets EsAcreedor to True, Proveedor
                ' to False, before the supplier is read by its code.
                Me.TProveedores.EsAcreedor = (Me.DgvOperadores.Rows(Me.DgvOperadores.Row).Cells(Me.ClEsAcreedor).DataValue = FENLEREN.Data.Movimientos.Contabilidad.TipoTerceroMod347.Acreedor)
                Me.TProveedores.Read(Tercero)
                Dim DestProveedores As Pribeza.IO.MAPI.Recipient() = Dlg.ShowProveedores(Me.TProveedores.ID)
                If DestProveedores Is Nothing Then Exit Sub
                Me.PrintHelper.SendByEmail(Me.TModelo347.ID, CrystalDecisions.Shared.ExportFormatType.PortableDocFormat, Cache.Plantillas.CachePlantillas.GetPlantilla(CStr(e.ClickedItem.Tag)), DestProveedores)
            End Using
        End If
    End Sub

    ''' <summary>
    ''' Sends the letters of all operators in one mail with an empty recipient array, instead of one
    ''' mail per operator as the All entry does.
    ''' </summary>
    Private Sub BtnCartasEMAILAllToOne_DropDownItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles BtnCartasEMailAllToOne.DropDownItemClicked
        Me.BtnCartasEMailAllToOne.DropDown.Close()
        Me.BtnCartasMail.DropDown.Close()
        Me.PrintHelper.FiltroEspecial = String.Empty
        If Me.AskForSave(BaseWindow.SaveReasons.SendEmail) Then
            Me.PrintHelper.SendByEmail(Me.TModelo347.ID, CrystalDecisions.Shared.ExportFormatType.PortableDocFormat, Cache.Plantillas.CachePlantillas.GetPlantilla(CStr(e.ClickedItem.Tag)), New Pribeza.IO.MAPI.Recipient() {})
        End If
    End Sub

    ''' <summary>
    ''' Same single mail with an empty recipient array, but filtered to the current row's Numero; an
    ''' empty grid or a refused save sends nothing.
    ''' </summary>
    Private Sub BtnCartasEMAILOnlyOneToOne_DropDownItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles BtnCartasEMailOnlyOneToOne.DropDownItemClicked
        Me.BtnCartasEMailOnlyOneToOne.DropDown.Close()
        Me.BtnCartasMail.DropDown.Close()
        If Me.DgvOperadores.Rows.Count <> 0 AndAlso Me.AskForSave(BaseWindow.SaveReasons.SendEmail) Then
            Me.PrintHelper.FiltroEspecial = CStr(Me.DgvOperadores.Rows(Me.DgvOperadores.Row).Cells(Me.ClNumero.ColumnIndex).DataValue)
            Me.PrintHelper.SendByEmail(Me.TModelo347.ID, CrystalDecisions.Shared.ExportFormatType.PortableDocFormat, Cache.Plantillas.CachePlantillas.GetPlantilla(CStr(e.ClickedItem.Tag)), New Pribeza.IO.MAPI.Recipient() {})
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Builds a new declaration from the current search once AskForSave, asked with YesNoCancel,
    ''' returns True.
    ''' </summary>
    Private Sub IniciaBusqueda(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnNuevoModelo.Click
        If Me.AskForSave(BaseWindow.SaveReasons.YesNoCancel) Then
            Me.ComputeOperaciones()
        End If
    End Sub

    ''' <summary>
    ''' Keeps the selected index of the search's first field in RPTipo. ComputeOperaciones checks it
    ''' against the earlier declaration, and GuardaDC stores it as TipoDeclaracion.
    ''' </summary>
    Private Sub RPResultPreview(ByVal sender As Object, ByVal e As Pribeza.Data.ReportDefinition.ResultPreviewEventArgs) Handles RP.ResultPreview
        Me.RPTipo = (CType(Me.RP.Fields(0), Pribeza.Data.SearchComboBoxField)).SelectedIndex
    End Sub

    Private Sub ComputeOperaciones()
        ' DC is emptied first because CargaDc adds onto existing entries; without this a second
        ' run would add the same invoices' amounts to the previous totals.
        Me.DC.Clear()
        Dim Sql As String
        Dim Filtro As String = Me.RP.GetSQLSentence(True, Me)
        ' With no search sentence nothing is built, and DC stays empty.
        If String.IsNullOrEmpty(Filtro) Then Exit Sub
        Dim IDModelo As String
        ' One transaction covers the lookup, the load and the save. Commit is the last step inside
        ' the Using, so leaving the block without it, by Exit Sub or an exception, disposes the
        ' transaction uncommitted, which rolls it back.
        Using Trans As SqlClient.SqlTransaction = CType(FENLEREN.Data.GlobalCompoments.Preferences.CurrentConection.NewTransaction(), SqlClient.SqlTransaction)
            Using Modelo As New FENLEREN.Data.Movimientos.Contabilidad.Modelo347()
                Using Detalle As New FENLEREN.Data.Movimientos.Contabilidad.DetalleOperadores349()
                    Dim ParamEjercicio As New SqlClient.SqlParameter("@Ejer", FENLEREN.Data.GlobalCompoments.Preferences.CurrentEjercicio)
                    ' The schema is put into the text; the exercise goes in as the @Ejer
                    ' parameter.
                    Sql = String.Format("SELECT TOP 1 ID FROM {0}.Modelo347 WHERE Ejercicio = @Ejer", FENLEREN.Data.GlobalCompoments.Preferences.CurrentSchema)
                    Modelo.Ejercicio = FENLEREN.Data.GlobalCompoments.Preferences.CurrentEjercicio
                    IDModelo = CStr(CType(FENLEREN.Data.GlobalCompoments.Preferences.CurrentConection, Pribeza.Data.IConn).ExecuteScalar(Sql, Trans, New Common.DbParameter() {ParamEjercicio}))
                    ' When no declaration exists the scalar is Nothing; it becomes "" so Read and
                    ' GuardaDC see an empty ID and GuardaDC leaves IDAnt unset.
                    If IDModelo = Nothing Then IDModelo = ""
                    Modelo.Read(IDModelo, Trans)
                    ' RPTipo 0 with an existing declaration stops before anything is written.
                    ' RPTipo 1 or 2 without one only warns and goes on, saving a declaration that
                    ' points to no earlier one.
                    Select Case Me.RPTipo
                        Case 0
                            If Modelo.Found() Then
                                MessageBox.Show("Ya existe una Declaración previa para este Periodo. debe de realizar una declaración sustitutiva, complementaria o borrar la anterior.", "Error de selección", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                Exit Sub
                            End If
                        Case 1, 2
                            If Not Modelo.Found() Then
                                MessageBox.Show("No existe una Declaración previa para este Periodo.", "Aviso de selección", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            End If
                    End Select
                    ' GuardaDC writes the DC that CargaDc fills, so the two progress dialogs run
                    ' in this order and share the same transaction.
                    Dim Carga As New Pribeza.Threading.ProgressDialog(AddressOf CargaDc, Me)
                    Carga.Start("Carga de Datos de facturas", False, New Object() {Filtro, Trans})
                    Dim Guardado As New Pribeza.Threading.ProgressDialog(AddressOf GuardaDC, Me)
                    Guardado.Start("Guardando Modelo 347", False, New Object() {IDModelo, Trans})
                    Trans.Commit()
                End Using
            End Using
        End Using
        ' The save is committed, so the window is marked unchanged, and the ID that GuardaDC left
        ' in TModelo347 goes into IDTextBox and is validated there.
        Me.Modified = False
        Me.IDTextBox.Text = Me.TModelo347.ID
        Me.IDTextBox.Validar()
    End Sub

    ''' <summary>
    ''' Yearly amount above which an operator is declared (Clave A and B: over 3.005,06 euros), and
    ''' cash received from one customer above which it is declared whatever its amount.
    ''' </summary>
    Private Const Umbral347 As Decimal = 3005.06D
    Private Const UmbralMetalico347 As Decimal = 6000D

    ''' <summary>
    ''' Groups the rows of the search (Parameters: the SQL of RP and the transaction) into DC: one
    ''' operation per operator key, with its yearly and quarterly amounts and its invoices. FE rows
    ''' are customers (clave B), FR rows suppliers or creditors (clave A), CM rows cash received
    ''' from a customer, counted by quarter apart from the invoiced amounts.
    ''' </summary>
    Private Sub CargaDc(ByVal Parameters As Object, ByVal PA As Pribeza.Threading.ProgressArguments)
        ' The parameters are read by position, in the order ComputeOperaciones builds the array:
        ' the search SQL, then the transaction.
        Dim Sql As String = CStr(Parameters(0))
        Dim Trans As SqlClient.SqlTransaction = CType(Parameters(1), SqlClient.SqlTransaction)
        PA.UpdateInfo("Leyendo facturas....")
        ' The columns come in the order RP.AddColumn gives them: 0 Tipo, 1 Ejercicio, 2 ID, 3 Fecha,
        ' 5 ImporteTotal, 7 CdTercero, 8 Nif, 9 NombreFiscal, 10 Pais, 11 EsAcreedor, 12 Inmueble, 15 CP.
        Using Dt As DataTable = FENLEREN.Data.GlobalCompoments.Preferences.CurrentConection.ExecuteReadToTable(Sql, Trans)
            ' A failed read throws, so ComputeOperaciones never reaches GuardaDC or Commit.
            If Dt Is Nothing Then Throw New ApplicationException("No se han podido leer las facturas del Modelo 347.", FENLEREN.Data.GlobalCompoments.Preferences.CurrentConection.LastErrorMsg)
            For Cont As Integer = 0 To Dt.Rows.Count - 1
                ' Progress is Cont of Count, so the last row shows Count - 1 of Count.
                PA.UpdateProgress(CUInt(Cont), CUInt(Dt.Rows.Count))
                Dim Row As DataRow = Dt.Rows(Cont)
                Dim TipoDoc As String = CStr(Row(0))
                Dim Fecha As Date = CDate(Row(3))
                ' Months 1-3 give quarter 1, months 4-6 quarter 2, and so on: a date in August
                ' gives (8 - 1) \ 3 + 1 = 3.
                Dim Trimestre As Short = CShort((Fecha.Month - 1) \ 3 + 1)
                ' A null amount counts as 0; the invoice is still listed under its operator.
                Dim Importe As Decimal = If(IsDBNull(Row(5)), 0D, CDec(Row(5)))
                Dim Pais As String = If(IsDBNull(Row(10)), "", CStr(Row(10)).Trim)
                ' A missing country is taken as Spain, which also leaves NifComunitario empty
                ' below.
                If Pais = "" Then Pais = "ES"
                Dim Nif As String = If(IsDBNull(Row(8)), "", CStr(Row(8)).Trim)
                Dim Inmueble As String = If(IsDBNull(Row(12)), "", CStr(Row(12)).Trim)
                Dim Clave As FENLEREN.Data.Movimientos.Contabilidad.ClaveOperacionMod347
                Dim TipoTercero As FENLEREN.Data.Movimientos.Contabilidad.TipoTerceroMod347
                ' Only "FR" rows are supplier side with Clave A; every other type, FE and CM
                ' included, becomes a customer with Clave B.
                If TipoDoc = "FR" Then
                    Clave = FENLEREN.Data.Movimientos.Contabilidad.ClaveOperacionMod347.A
                    TipoTercero = If(CBool(Row(11)), FENLEREN.Data.Movimientos.Contabilidad.TipoTerceroMod347.Acreedor, FENLEREN.Data.Movimientos.Contabilidad.TipoTerceroMod347.Proveedor)
                Else
                    Clave = FENLEREN.Data.Movimientos.Contabilidad.ClaveOperacionMod347.B
                    TipoTercero = FENLEREN.Data.Movimientos.Contabilidad.TipoTerceroMod347.cliente
                End If
                ' Operators outside Spain are declared by their community tax id.
                Dim NifComunitario As String = If(Pais = "ES", "", Nif)
                ' The key is built from clave, operator type, country, NIF, community NIF and a
                ' flag that is 1 when the row names a property and 0 otherwise; the remaining
                ' fields are always 0.
                Dim Key As New KeyDC(Clave, TipoTercero, Pais, Nif, NifComunitario, 0, CShort(If(Inmueble = "", 0, 1)), 0, 0, 0)
                ' A new Operacion gets its document list and both dictionaries empty, so the code
                ' below can add to them without null checks.
                If Not DC.ContainsKey(Key) Then
                    Dim Op As New Operacion
                    Op.Documentos = New List(Of CdFactura)
                    Op.DCMetalico = New Dictionary(Of Short, Decimal)
                    Op.DCFrasInmuebles = New Dictionary(Of String, List(Of CdFactura))
                    DC(Key) = Op
                End If
                Dim Ope As Operacion = DC(Key)
                ' Name, code and postcode are overwritten by every row of the key, so the last row
                ' read supplies them.
                Ope.Apellido = If(IsDBNull(Row(9)), "", CStr(Row(9)))
                Ope.Tercero = If(IsDBNull(Row(7)), "", CStr(Row(7)))
                Ope.CP = If(IsDBNull(Row(15)), "", CStr(Row(15)))
                ' Cash rows only add to their quarter in DCMetalico. They skip the document list,
                ' the invoiced totals and the property lists.
                If TipoDoc = "CM" Then
                    If Not Ope.DCMetalico.ContainsKey(Trimestre) Then Ope.DCMetalico(Trimestre) = 0D
                    Ope.DCMetalico(Trimestre) += Importe
                    Continue For
                End If
                Dim Doc As New CdFactura With {.Ejercicio = CInt(Row(1)), .Numero = CStr(Row(2)), .Importe = Importe}
                ' When ContainsDocument reports the invoice already held, it is skipped, so its
                ' amount is not added a second time.
                If Ope.ContainsDocument(Doc) Then Continue For
                Ope.Documentos.Add(Doc)
                Ope.ImporteOperaciones += Importe
                ' 1.000 invoiced in February and 500 in November give ImporteOperaciones 1.500,
                ' ImporteOperaciones1T 1.000 and ImporteOperaciones4T 500.
                Select Case Trimestre
                    Case 1 : Ope.ImporteOperaciones1T += Importe
                    Case 2 : Ope.ImporteOperaciones2T += Importe
                    Case 3 : Ope.ImporteOperaciones3T += Importe
                    Case Else : Ope.ImporteOperaciones4T += Importe
                End Select
                ' Rents of a business premises: the invoice is kept under its property for the
                ' properties list.
                If Inmueble <> "" AndAlso Not Ope.InmueblesContainsFra(Inmueble, Doc) Then
                    If Not Ope.DCFrasInmuebles.ContainsKey(Inmueble) Then Ope.DCFrasInmuebles(Inmueble) = New List(Of CdFactura)
                    Ope.DCFrasInmuebles(Inmueble).Add(Doc)
                End If
            Next
        End Using
    End Sub

    ''' <summary>
    ''' Writes the declaration loaded in DC (Parameters: the ID of the exercise's earlier declaration,
    ''' or "", and the transaction): the Modelo347 header, one DetalleOperadores347 line per operator
    ''' over the threshold with its invoices in DetalleFacturas347, and one DetalleInmuebles347 line
    ''' per rented property with its invoices in DetalleFacturasInmuebles347. A failed write throws,
    ''' so the caller's transaction is not committed.
    ''' </summary>
    Private Sub GuardaDC(ByVal Parameters As Object, ByVal PA As Pribeza.Threading.ProgressArguments)
        Dim IDModelo As String = CStr(Parameters(0))
        Dim Trans As SqlClient.SqlTransaction = CType(Parameters(1), SqlClient.SqlTransaction)
        Dim Conn As Pribeza.Data.CnnSQLServer = FENLEREN.Data.GlobalCompoments.Preferences.CurrentConection
        Dim Empresa = FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa
        Dim Esquema As String = FENLEREN.Data.GlobalCompoments.Preferences.CurrentSchema
        PA.UpdateInfo("Guardando Modelo 347....")
        ' The lines are written through tables of their own, not the ones the grids show, as this
        ' runs off the window's thread; the header goes to TModelo347, whose ID the caller loads.
        Dim Operador As New FENLEREN.Data.Movimientos.Contabilidad.DetalleOperadores347()
        Dim DetInmueble As New FENLEREN.Data.Movimientos.Contabilidad.DetalleInmuebles347()
        Dim Inmueble347 As New FENLEREN.Data.Maestros.Contabilidad.Inmuebles()

        ' The header is rebuilt from scratch from the current exercise and the company's
        ' preference data before it is saved.
        TModelo347.Clear()
        TModelo347.Ejercicio = FENLEREN.Data.GlobalCompoments.Preferences.CurrentEjercicio
        TModelo347.ID = "."
        TModelo347.TipoDeclaracion = CType(Me.RPTipo, FENLEREN.Data.Movimientos.Contabilidad.TiposDeclaracionMod347)
        TModelo347.NIF = Empresa.NIF
        TModelo347.Apellidos = Empresa.NombreFiscal
        TModelo347.NombreContacto = Empresa.NombreContacto
        TModelo347.TelefonoContacto = Empresa.TelfContacto
        ' The earlier declaration is linked only for RPTipo 1 or 2, and only when
        ' ComputeOperaciones found one.
        If (Me.RPTipo = 1 OrElse Me.RPTipo = 2) AndAlso IDModelo <> "" Then
            TModelo347.EjercicioAnt = TModelo347.Ejercicio
            TModelo347.IDAnt = IDModelo
        End If
        If Not TModelo347.Update(Trans) Then Throw New ApplicationException("No se ha podido guardar el Modelo 347.", Conn.LastErrorMsg)

        ' The link tables take a ten-digit ID, the next after the highest numeric one.
        Dim SqlLink As String = "INSERT INTO {0}.{1} (ID, {2}, Ejercicio{3}, ID{3})
                SELECT RIGHT(N'0000000000' + CAST(ISNULL(MAX(CAST(ID AS bigint)), 0) + 1 AS nvarchar(20)), 10), @Det, @EjFact, @IdFact
                FROM {0}.{1} WHERE ID NOT LIKE N'%[^0-9]%'"
        ' Collects the property invoices of all written operators, merged by property code, for
        ' the property lines written after the loop.
        Dim Inmuebles As New Dictionary(Of String, List(Of CdFactura))
        ' Orden grows only for operators that are written, so SortIndex runs 1, 2, 3 with no gaps,
        ' and the progress bar does not move for skipped operators.
        Dim Orden As Integer = 0
        For Each Key As KeyDC In DC.Keys
            PA.UpdateProgress(CUInt(Orden), CUInt(DC.Count))
            Dim Ope As Operacion = DC(Key)
            Dim Metalico As Decimal = Ope.TotalMetalico()
            ' Both limits allow equality, so an operator exactly at either is skipped. Invoiced
            ' -3.500 gives Abs 3.500 and is written; 3.005,06 with 6.000 in cash is skipped;
            ' 6.000,01 in cash is written even with no invoiced amount.
            If Math.Abs(Ope.ImporteOperaciones) <= Umbral347 AndAlso Metalico <= UmbralMetalico347 Then Continue For
            Orden += 1
            Operador.Clear()
            Operador.Ejercicio = TModelo347.Ejercicio
            Operador.ID = "."
            Operador("Mod347") = TModelo347.ID
            Operador("SortIndex") = Orden
            Operador.TipoTercero = Key.TipoTercero
            Operador("Tercero") = Ope.Tercero
            ' Customers store their code in Cliente; suppliers and creditors store it in
            ' Proveedor, with EsAcreedor telling the two apart.
            If Key.TipoTercero = FENLEREN.Data.Movimientos.Contabilidad.TipoTerceroMod347.cliente Then
                Operador("Cliente") = Ope.Tercero
            Else
                Operador("Proveedor") = Ope.Tercero
                Operador("EsAcreedor") = Key.TipoTercero = FENLEREN.Data.Movimientos.Contabilidad.TipoTerceroMod347.Acreedor
            End If
            Operador.Clave = Key.Clave
            Operador.Numero = Key.NifOperador
            Operador.NIFComunitario = Key.NifOperadorComunitario
            Operador.CodigoPais = Key.CodPais
            ' The province is the first two characters of the postcode: "28001" gives "28", "7" is
            ' padded to "7 " and trimmed to "7", and a null or empty postcode gives "".
            Operador.CodigoProvincia = If(Ope.CP, "").PadRight(2).Substring(0, 2).Trim
            Operador.Apellidos = Ope.Apellido
            Operador.Nombre = If(Ope.Nombre, "")
            Operador.ImporteOperaciones = Ope.ImporteOperaciones
            Operador.ImporteOperaciones1T = Ope.ImporteOperaciones1T
            Operador.ImporteOperaciones2T = Ope.ImporteOperaciones2T
            Operador.ImporteOperaciones3T = Ope.ImporteOperaciones3T
            Operador.ImporteOperaciones4T = Ope.ImporteOperaciones4T
            Operador.ImporteInmueble = Ope.ImporteInmueble
            Operador.ImporteInmueble1T = Ope.ImporteInmueble1T
            Operador.ImporteInmueble2T = Ope.ImporteInmueble2T
            Operador.ImporteInmueble3T = Ope.ImporteInmueble3T
            Operador.ImporteInmueble4T = Ope.ImporteInmueble4T
            Operador.ImporteMetalico = Metalico
            Operador.EjercicioMetalico = TModelo347.Ejercicio
            ' The key's numeric flags become Booleans: any nonzero value is True.
            Operador.OperacionSeguro = Key.OperacionSeguro <> 0
            Operador.ArrendamientoLocalNegocio = Key.ArrendamientoLocalNegocio <> 0
            Operador.OpCriterioCaja = Key.OpCriterioCaja <> 0
            Operador.ImporteCriterioCaja = Ope.ImporteCriterioCaja
            Operador.OpInvSujPas = Key.OpInvSujPas <> 0
            Operador.OpRegDepositoAduanero = Key.OpRegDepositoAduanero <> 0
            If Not Operador.Update(Trans) Then Throw New ApplicationException("No se ha podido guardar el operador " & Key.NifOperador & " del Modelo 347.", Conn.LastErrorMsg)

            ' The suffix picks the columns in the link table: EjercicioFE and IDFE for customers,
            ' EjercicioFR and IDFR for everyone else.
            Dim Sufijo As String = If(Key.TipoTercero = FENLEREN.Data.Movimientos.Contabilidad.TipoTerceroMod347.cliente, "FE", "FR")
            For Each Doc As CdFactura In Ope.Documentos
                Dim Params As SqlClient.SqlParameter() = {New SqlClient.SqlParameter("@Det", Operador.ID),
                                                         New SqlClient.SqlParameter("@EjFact", Doc.Ejercicio),
                                                         New SqlClient.SqlParameter("@IdFact", Doc.Numero)}
                ' Each invoice gets a link row, with the schema, table, detail column and suffix
                ' put into SqlLink. Rows whose ID has a non-digit are ignored when taking the
                ' maximum: with 0000000041 as the highest numeric ID the new row gets 0000000042,
                ' and an empty table gives 0000000001.
                If Not Conn.ExecuteNonQuery(String.Format(SqlLink, Esquema, "DetalleFacturas347", "DetMod347", Sufijo), Trans, Params) Then Throw New ApplicationException("No se han podido guardar las facturas del Modelo 347.", Conn.LastErrorMsg)
            Next
            ' Properties rented from several operators merge into one entry, keeping every
            ' operator's invoices.
            For Each Inm As String In Ope.DCFrasInmuebles.Keys
                If Not Inmuebles.ContainsKey(Inm) Then Inmuebles(Inm) = New List(Of CdFactura)
                Inmuebles(Inm).AddRange(Ope.DCFrasInmuebles(Inm))
            Next
        Next

        ' One line per rented property, its amount the sum of its rent invoices. The lessee is
        ' the company itself, as the grid fills it.
        Orden = 0
        For Each Inm As String In Inmuebles.Keys
            Orden += 1
            ' The property is read by its code. When it is not found, the address fields stay as
            ' Clear left them and only code, lessee and amount are saved.
            Inmueble347.Read(Inm, Trans)
            DetInmueble.Clear()
            DetInmueble.Ejercicio = TModelo347.Ejercicio
            DetInmueble.ID = "."
            DetInmueble("Mod347") = TModelo347.ID
            DetInmueble("SortIndex") = Orden
            DetInmueble("Inmueble") = Inm
            DetInmueble.NIFArrendatario = Empresa.NIF
            DetInmueble.Apellidos = Empresa.NombreFiscal
            ' The amount is the sum over the merged invoices: rents of 400 and 600 on one property
            ' give 1.000.
            DetInmueble.Importe = Inmuebles(Inm).Sum(Function(F) F.Importe)
            If Inmueble347.Found Then
                ' An empty cadastral reference marks the property as having none; any reference
                ' marks it as in Spanish territory.
                DetInmueble.Situacion = If(String.IsNullOrEmpty(Inmueble347.Referencia), FENLEREN.Data.Movimientos.Contabilidad.SituacionInmuebleMod347.SinReferenciaCatastral, FENLEREN.Data.Movimientos.Contabilidad.SituacionInmuebleMod347.TerritorioEspañol)
                DetInmueble.RefCatastral = Inmueble347.Referencia
                DetInmueble.TipoVia = Inmueble347.TipoVia
                DetInmueble.NombreVia = Inmueble347.NombreVia
                DetInmueble.TipoNum = Inmueble347.TipoNum
                DetInmueble.Numero = Inmueble347.Numero
                DetInmueble.Complemento = Inmueble347.Complemento
                DetInmueble.Bloque = Inmueble347.Bloque
                DetInmueble.Portal = Inmueble347.Portal
                DetInmueble.Escalera = Inmueble347.Escalera
                DetInmueble.Planta = Inmueble347.Planta
                DetInmueble.Puerta = Inmueble347.Puerta
                DetInmueble.Poblacion = Inmueble347.Poblacion
                DetInmueble.CodPostal = Inmueble347.CP
                ' Same two-character province rule as for the operators.
                DetInmueble.CodProvincia = If(Inmueble347.CP, "").PadRight(2).Substring(0, 2).Trim
            End If
            If Not DetInmueble.Update(Trans) Then Throw New ApplicationException("No se ha podido guardar el inmueble " & Inm & " del Modelo 347.", Conn.LastErrorMsg)
            For Each Doc As CdFactura In Inmuebles(Inm)
                Dim Params As SqlClient.SqlParameter() = {New SqlClient.SqlParameter("@Det", DetInmueble.ID),
                                                         New SqlClient.SqlParameter("@EjFact", Doc.Ejercicio),
                                                         New SqlClient.SqlParameter("@IdFact", Doc.Numero)}
                ' Property links always use the FR columns, whatever type the operator that
                ' brought the invoice had.
                If Not Conn.ExecuteNonQuery(String.Format(SqlLink, Esquema, "DetalleFacturasInmuebles347", "DetInmMod347", "FR"), Trans, Params) Then Throw New ApplicationException("No se han podido guardar las facturas de los inmuebles del Modelo 347.", Conn.LastErrorMsg)
            Next
        Next
    End Sub

End Class
End Namespace
