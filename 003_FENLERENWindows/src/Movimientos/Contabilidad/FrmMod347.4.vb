Imports FENLEREN.Windows.Components

Namespace Movimientos.Contabilidad
Partial Public Class FrmMod347
    Inherits FENLEREN.Windows.Components.BaseWindow

#Region "Declaraciones"

#End Region

#Region "Impresión"

    Private Sub BtnCartasPrevisualizarOnlyOne_DropDownItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles BtnCartasPrevisualizarOnlyOne.DropDownItemClicked
        ' The submenu and its parent split button are both closed so no menu stays open over the
        ' save prompt or the report.
        Me.BtnCartasPrevisualizarOnlyOne.DropDown.Close()
        Me.BtnCartasPrevisualizar.DropDown.Close()
        ' Reading the current row needs at least one row in the grid.
        If Me.DgvOperadores.Rows.Count = 0 Then Exit Sub
        ' The filter is set before AskForSave and holds the current row's Numero, so the preview
        ' shows only that operator's letter.
        Me.PrintHelper.FiltroEspecial = Me.DgvOperadores.Rows(Me.DgvOperadores.Row).Cells(Me.ClNumero.ColumnIndex).DataValue
        If Me.AskForSave(BaseWindow.SaveReasons.PrintPreview) Then
            Me.PrintHelper.PrintPreview(Me.TModelo347.ID, Cache.Plantillas.CachePlantillas.GetPlantilla(e.ClickedItem.Tag))
        End If
    End Sub

    Private Sub BtnCartasImprimir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnCartasImprimir.ButtonClick
        Me.BtnCartasImprimir.ShowDropDown()
    End Sub

    Private Sub BtnCartasImprimirAll_DropDownItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles BtnCartasImprimirAll.DropDownItemClicked
        Me.BtnCartasImprimirAll.DropDown.Close()
        Me.BtnCartasImprimir.DropDown.Close()
        ' An empty filter means every operator. It must be cleared here because the one-operator
        ' actions leave their number in the shared PrintHelper.
        Me.PrintHelper.FiltroEspecial = String.Empty
        If Me.AskForSave(BaseWindow.SaveReasons.Print) Then
            Me.PrintHelper.Print(Me.TModelo347.ID, Cache.Plantillas.CachePlantillas.GetPlantilla(CStr(e.ClickedItem.Tag)))
        End If
    End Sub

    Private Sub BtnCartasImprimirOnlyOne_DropDownItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles BtnCartasImprimirOnlyOne.DropDownItemClicked
        Me.BtnCartasImprimirOnlyOne.DropDown.Close()
        Me.BtnCartasImprimir.DropDown.Close()
        If Me.DgvOperadores.Rows.Count = 0 Then Exit Sub
        Me.PrintHelper.FiltroEspecial = CStr(Me.DgvOperadores.Rows(Me.DgvOperadores.Row).Cells(Me.ClNumero.ColumnIndex).DataValue)
        If Me.AskForSave(BaseWindow.SaveReasons.Print) Then
            Me.PrintHelper.Print(Me.TModelo347.ID, Cache.Plantillas.CachePlantillas.GetPlantilla(CStr(e.ClickedItem.Tag)))
        End If
    End Sub

    Private Sub BtnCartasPDF_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnCartasPDF.ButtonClick
        Me.BtnCartasPDF.ShowDropDown()
    End Sub

    Private Sub BtnCartasPDFAll_DropDownItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles BtnCartasPdfAll.DropDownItemClicked
        Me.BtnCartasPdfAll.DropDown.Close()
        Me.BtnCartasPDF.DropDown.Close()
        Me.PrintHelper.FiltroEspecial = String.Empty
        If Me.AskForSave(BaseWindow.SaveReasons.ExportPDF) Then
            Me.PrintHelper.ExportToDisk(Me.TModelo347.ID, CrystalDecisions.Shared.ExportFormatType.PortableDocFormat, Cache.Plantillas.CachePlantillas.GetPlantilla(CStr(e.ClickedItem.Tag)))
        End If
    End Sub

    Private Sub BtnCartasPDFOnlyOne_DropDownItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles BtnCartasPdfOnlyOne.DropDownItemClicked
        Me.BtnCartasPdfOnlyOne.DropDown.Close()
        Me.BtnCartasPDF.DropDown.Close()
        If Me.DgvOperadores.Rows.Count = 0 Then Exit Sub
        Me.PrintHelper.FiltroEspecial = CStr(Me.DgvOperadores.Rows(Me.DgvOperadores.Row).Cells(Me.ClNumero.ColumnIndex).DataValue)
        If Me.AskForSave(BaseWindow.SaveReasons.ExportPDF) Then
            Me.PrintHelper.ExportToDisk(Me.TModelo347.ID, CrystalDecisions.Shared.ExportFormatType.PortableDocFormat, Cache.Plantillas.CachePlantillas.GetPlantilla(CStr(e.ClickedItem.Tag)))
        End If
    End Sub

    Private Sub BtnCartasEMAIL_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnCartasMail.ButtonClick
        Me.BtnCartasMail.ShowDropDown()
    End Sub

    Private Sub BtnCartasEMAILAll_DropDownItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles BtnCartasEMailAll.DropDownItemClicked
        Me.BtnCartasEMailAll.DropDown.Close()
        Me.BtnCartasMail.DropDown.Close()
        Me.PrintHelper.FiltroEspecial = String.Empty
        Dim TEmails As DataTable
        Dim SinEmail, Tipo As String
        Dim Plantilla As CrystalDecisions.CrystalReports.Engine.ReportDocument
        ' Nothing is sent and no save is asked for when the grid has no operators.
        If Me.DgvOperadores.Rows.Count <> 0 AndAlso Me.AskForSave(BaseWindow.SaveReasons.SendEmail) Then
            TEmails = Me.TModelo347.GetClientesEmail()
            SinEmail = ""
            Tipo = ""
            For Each Row As DataRow In TEmails.Rows
                ' Operators without an address are only collected for the warning. SendMails skips
                ' the same rows.
                If Row("EMail") = "" Then
                    If SinEmail <> "" Then
                        SinEmail &= vbCrLf
                    End If
                    ' TipoTercero 2 is a customer and 0 a supplier. Every other value is reported
                    ' as a creditor.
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
            If SinEmail <> "" Then
                ' Answering No aborts the whole batch. Yes sends to the rest and skips those
                ' listed.
                If MessageBox.Show("Los siguientes Operadores no tienen E-mail definido" & vbCrLf & "(No se les enviará E-Mail si continua)" & vbCrLf & SinEmail & vbCrLf & "¿Desea Continuar?", "Error de E-mail", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = DialogResult.No Then
                    Exit Sub
                End If
            End If
            ' The mails are sent from the progress dialog. The array order, TEmails then
            ' Plantilla, must match the indices read in SendMails.
            Dim Progreso As New Pribeza.Threading.ProgressDialog(AddressOf SendMails, Me)
            Plantilla = Cache.Plantillas.CachePlantillas.GetPlantilla(CStr(e.ClickedItem.Tag))
            Progreso.Start("Envia E-mails a los Operadores", False, New Object() {TEmails, Plantilla})
        End If
    End Sub

    Private Sub SendMails(ByVal Parameters As Object, ByVal PA As Pribeza.Threading.ProgressArguments)
        Dim TEmails As DataTable = CType(Parameters(0), DataTable)
        Dim Contador As Integer = 0
        Dim Plantilla As CrystalDecisions.CrystalReports.Engine.ReportDocument = CType(Parameters(1), CrystalDecisions.CrystalReports.Engine.ReportDocument)
        PA.UpdateInfo("Enviando E-Mails....")
        For Each Row As DataRow In TEmails.Rows
            ' Contador is incremented after reporting, so progress runs from 0 to Rows.Count - 1.
            ' With no rows the loop body never runs, so the negative maximum is never passed to
            ' CUInt.
            PA.UpdateProgress(CUInt(Contador), CUInt(TEmails.Rows.Count - 1))
            Contador += 1
            If Not Row("EMail") = "" Then
                ' The shared PrintHelper filter is reset for every row, so each mail carries only
                ' that operator's letter. After the loop it still holds the last operator's
                ' number.
                Me.PrintHelper.FiltroEspecial = CStr(Row("Numero"))
                Dim Destinatarios As New List(Of Pribeza.IO.MAPI.Recipient)
                Destinatarios.Add(New Pribeza.IO.MAPI.Recipient(CStr(Row("Email"))))
                Me.PrintHelper.SendByEmail(Me.TModelo347.ID, CrystalDecisions.Shared.ExportFormatType.PortableDocFormat, Plantilla, False, Destinatarios.ToArray())
            End If
        Next
    End Sub

    Private Sub BtnCartasEMAILOnlyOne_DropDownItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles BtnCartasEMailOnlyOne.DropDownItemClicked
        Me.BtnCartasEMailOnlyOne.DropDown.Close()
        Me.BtnCartasMail.DropDown.Close()
        If Me.DgvOperadores.Rows.Count <> 0 AndAlso Me.AskForSave(BaseWindow.SaveReasons.SendEmail) Then
            Me.PrintHelper.FiltroEspecial = CStr(Me.DgvOperadores.Rows(Me.DgvOperadores.Row).Cells(Me.ClNumero.ColumnIndex).DataValue)
            Using Dlg As New FENLEREN.Windows.CommonDialogs.DlgSelectEMail()
                Dim Tercero As String = CStr(Me.DgvOperadores.Rows(Me.DgvOperadores.Row).Cells(Me.ClTercero.ColumnIndex).DataValue)
                Dim DestClientes As Pribeza.IO.MAPI.Recipient()
                ' Customers are read from TClientes and offered both their invoice address and
                ' their general address. Suppliers and creditors go through TProveedores instead.
                If Me.DgvOperadores.Rows(Me.DgvOperadores.Row).Cells(Me.ClEsAcreedor).DataValue = FENLEREN.Data.Movimientos.Contabilidad.TipoTerceroMod347.Cliente Then
                    Me.TClientes.Read(Tercero)
                    DestClientes = Dlg.ShowClientes(Me.TClientes.ID, "", New String() {Me.TClientes.EmailFacturas, Me.TClientes.Email})
                    ' A Nothing result means the dialog was cancelled and no mail is sent. Exit
                    ' Sub inside Using still disposes Dlg.
                    If DestClientes Is Nothing Then Exit Sub
                    Me.PrintHelper.SendByEmail(Me.TModelo347.ID, CrystalDecisions.Shared.ExportFormatType.PortableDocFormat, Cache.Plantillas.CachePlantillas.GetPlantilla(CStr(e.ClickedItem.Tag)), DestClientes)
                    Exit Sub
                End If
                ' EsAcreedor is set from the row's type before Read, so one TProveedores instance
                ' serves both suppliers and creditors.
                Me.TProveedores.EsAcreedor = (Me.DgvOperadores.Rows(Me.DgvOperadores.Row).Cells(Me.ClEsAcreedor).DataValue = FENLEREN.Data.Movimientos.Contabilidad.TipoTerceroMod347.Acreedor)
                Me.TProveedores.Read(Tercero)
                Dim DestProveedores As Pribeza.IO.MAPI.Recipient() = Dlg.ShowProveedores(Me.TProveedores.ID)
                If DestProveedores Is Nothing Then Exit Sub
                Me.PrintHelper.SendByEmail(Me.TModelo347.ID, CrystalDecisions.Shared.ExportFormatType.PortableDocFormat, Cache.Plantillas.CachePlantillas.GetPlantilla(CStr(e.ClickedItem.Tag)), DestProveedores)
            End Using
        End If
    End Sub

    Private Sub BtnCartasEMAILAllToOne_DropDownItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles BtnCartasEMailAllToOne.DropDownItemClicked
        Me.BtnCartasEMailAllToOne.DropDown.Close()
        Me.BtnCartasMail.DropDown.Close()
        Me.PrintHelper.FiltroEspecial = String.Empty
        If Me.AskForSave(BaseWindow.SaveReasons.SendEmail) Then
            ' All letters go in a single mail with no recipients preset.
            Me.PrintHelper.SendByEmail(Me.TModelo347.ID, CrystalDecisions.Shared.ExportFormatType.PortableDocFormat, Cache.Plantillas.CachePlantillas.GetPlantilla(CStr(e.ClickedItem.Tag)), New Pribeza.IO.MAPI.Recipient() {})
        End If
    End Sub

    Private Sub BtnCartasEMAILOnlyOneToOne_DropDownItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles BtnCartasEMailOnlyOneToOne.DropDownItemClicked
        Me.BtnCartasEMailOnlyOne.DropDown.Close()
        Me.BtnCartasMail.DropDown.Close()
        If Me.DgvOperadores.Rows.Count <> 0 AndAlso Me.AskForSave(BaseWindow.SaveReasons.SendEmail) Then
            Me.PrintHelper.FiltroEspecial = CStr(Me.DgvOperadores.Rows(Me.DgvOperadores.Row).Cells(Me.ClNumero.ColumnIndex).DataValue)
            Me.PrintHelper.SendByEmail(Me.TModelo347.ID, CrystalDecisions.Shared.ExportFormatType.PortableDocFormat, Cache.Plantillas.CachePlantillas.GetPlantilla(CStr(e.ClickedItem.Tag)), New Pribeza.IO.MAPI.Recipient() {})
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Recomputing replaces the loaded operations, so unsaved changes are offered for saving first.
    ''' </summary>
    Private Sub IniciaBusqueda(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnNuevoModelo.Click
        If Me.AskForSave(BaseWindow.SaveReasons.YesNoCancel) Then
            Me.ComputeOperaciones()
        End If
    End Sub

    Private Sub RPResultPreview(ByVal sender As Object, ByVal e As Pribeza.Data.ReportDefinition.ResultPreviewEventArgs) Handles RP.ResultPreview
        ' The declaration type is captured when the search is previewed, so ComputeOperaciones
        ' uses whatever the user picked in the first search field.
        Me.RPTipo = (CType(Me.RP.Fields(0), Pribeza.Data.SearchComboBoxField)).SelectedIndex
    End Sub

    Private Sub ComputeOperaciones()
        ' Previous results are discarded before the filter is checked, so an empty filter still
        ' leaves DC empty.
        Me.DC.Clear()
        Dim Sql As String
        Dim Filtro As String = Me.RP.GetSQLSentence(True, Me)
        ' With an empty filter there is nothing to compute, and no transaction is opened.
        If String.IsNullOrEmpty(Filtro) Then Exit Sub
        Dim IDModelo As String
        ' Lookup, load and save all share this one transaction, and Commit is reached only after
        ' both progress dialogs return. Any earlier Exit Sub or exception disposes it uncommitted,
        ' so SqlTransaction rolls everything back.
        Using Trans As SqlClient.SqlTransaction = CType(FENLEREN.Data.GlobalCompoments.Preferences.CurrentConection.NewTransaction(), SqlClient.SqlTransaction)
            Using Modelo As New FENLEREN.Data.Movimientos.Contabilidad.Modelo347()
                Using Detalle As New FENLEREN.Data.Movimientos.Contabilidad.DetalleOperadores349()
                    Dim ParamEjercicio As New SqlClient.SqlParameter("@Ejer", FENLEREN.Data.GlobalCompoments.Preferences.CurrentEjercicio)
                    ' TOP 1 assumes at most one declaration per exercise. The schema is formatted
                    ' into the text, while the exercise goes in as a parameter.
                    Sql = String.Format("SELECT TOP 1 ID FROM {0}.Modelo347 WHERE Ejercicio = @Ejer", FENLEREN.Data.GlobalCompoments.Preferences.CurrentSchema)
                    Modelo.Ejercicio = FENLEREN.Data.GlobalCompoments.Preferences.CurrentEjercicio
                    IDModelo = CStr(CType(FENLEREN.Data.GlobalCompoments.Preferences.CurrentConection, Pribeza.Data.IConn).ExecuteScalar(Sql, Trans, New Common.DbParameter() {ParamEjercicio}))
                    ' ExecuteScalar gives Nothing when no row matches. IDModelo is normalised to
                    ' an empty string before Read.
                    If IDModelo = Nothing Then IDModelo = ""
                    Modelo.Read(IDModelo, Trans)
                    ' RPTipo 0 refuses to go on when the exercise already has a declaration. Types
                    ' 1 and 2 only warn when none exists and still load and save.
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
                    ' Invoice loading runs before saving, and both receive the same transaction
                    ' inside the object array. SendMails reads its parameters the same way, by
                    ' index.
                    Dim Carga As New Pribeza.Threading.ProgressDialog(AddressOf CargaDc, Me)
                    Carga.Start("Carga de Datos de facturas", False, New Object() {Filtro, Trans})
                    Dim Guardado As New Pribeza.Threading.ProgressDialog(AddressOf GuardaDC, Me)
                    Guardado.Start("Guardando Modelo 347", False, New Object() {IDModelo, Trans})
                    Trans.Commit()
                End Using
            End Using
        End Using
        ' After the commit the form counts as unchanged and is reloaded through the ID box from
        ' TModelo347.ID.
        Me.Modified = False
        Me.IDTextBox.Text = Me.TModelo347.ID
        Me.IDTextBox.Validar()
    End Sub

End Class
End Namespace
