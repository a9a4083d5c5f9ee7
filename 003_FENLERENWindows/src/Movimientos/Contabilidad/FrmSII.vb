' Lists issued and received invoices from two database views, lets the user check rows, and
' submits them to the SII service signed with the company certificate, then records each answer.
' DoSearch fills whichever tab is selected, using RD_Emitidas or RD_Recibidas. Sending runs from
' the button handler through the certificate checks into EnviarFrasEmitidas or
' EnviarFrasRecibidas. These group the checked rows by communication type, confirm that no row
' version has changed, and pass one shared SqlTransaction to a progress-dialog worker. The worker
' builds one SII batch per group, drops invoices whose freshly computed hash matches the stored
' one, sends the rest and calls SaveResponse for each returned invoice, which updates TSii and
' adds a TDetalleSII entry. The transaction is committed only after the progress dialog returns,
' and a silent search then refreshes the list.
Imports FENLEREN.Windows.Tools
Imports FENLEREN.Data.Movimientos.Contabilidad
Imports FENLEREN.Data.Maestros.Clientes
Imports FENLEREN.Data.SqlDataTypes
Imports Pribeza.Data
Imports FENLEREN.Data.Common
Imports FENLEREN.Data.GlobalCompoments
Imports Pribeza.Threading
Imports FENLEREN.SII
Imports FENLEREN.SII.Common
Imports System.Security.Cryptography.X509Certificates
Imports AuditTrailDb = FENLEREN.Data.Common.AuditTrail.AuditTrail
Imports System.Data.SqlClient

Namespace Movimientos.Contabilidad
''' <summary>
''' Dialog with two tabs, issued and received invoices, each backed by a virtual list whose rows
''' come from a ReportDefinition query. The shared TSii and TDetalleSII records serve as
''' read/modify/update buffers for every handler and send routine, so they must not be used by two
''' operations at once.
''' </summary>
<Components.BlockableForm("Contabilidad", "Módulo SII (Suministro Inmediato Información)")> _
Public Class FrmSII
    Inherits FENLEREN.Windows.Components.BaseDialog

#Region " CONSTANTES "

    ''' <summary>
    ''' Savepoint name reused for every communication group inside one transaction. It is also
    ''' passed to the Read, Update and ExecuteReadToTable calls made inside a group. SQL Server
    ''' rolls back to the most recent savepoint with a repeated name, so a cancel undoes only the
    ''' current group.
    ''' </summary>
    Private Const TransactionSaveName As String = "InicioBucle"

#End Region

#Region " VARIABLES PRIVADAS "

    ''' <summary>
    ''' Query definition for the issued-invoice tab. It is built once in the constructor and rerun
    ''' by DoSearch, keeping the user's filter values between searches.
    ''' </summary>
    Private RD_Emitidas As ReportDefinition
    ''' <summary>
    ''' Query definition for the received-invoice tab, used in the same way as RD_Emitidas.
    ''' </summary>
    Private RD_Recibidas As ReportDefinition

#End Region

#Region " CONSTRUCTOR "

    ''' <summary>
    ''' Both report definitions must exist before OnLoad, because OnLoad runs DoSearch straight
    ''' away.
    ''' </summary>
    Public Sub New()
        Call MyBase.New()

        InitializeComponent()
        CreateReportDefinition_Emitidas()
        CreateReportDefinition_Recibidas()
        ' Coral list backgrounds show that the company is set to the SII test mode. The send
        ' routines then target the TEST endpoint.
        If Preferences.CurrentEmpresa.ModoPruebasSII = True Then
            LstFacturasEmitidas.BackColor = Color.Coral
            LstFacturasRecibidas.BackColor = Color.Coral
        End If
    End Sub

#End Region

#Region " EVENTOS  "

    ''' <summary>
    ''' Fills the initially selected tab without showing the filter dialog, so the default filter
    ''' values apply (pending, not blocked). This runs before the base OnLoad.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        DoSearch(False)
        MyBase.OnLoad(e)
    End Sub

    ''' <summary>
    ''' Maps function keys to toolbar buttons. Returning True marks the key as handled, so the
    ''' focused control never receives it. Any other key falls through to the base implementation.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        ' PreviewKeyDownEventArgs separates the combined keyData into KeyCode and modifier flags.
        ' For example, Shift+F2 gives KeyCode F2 with Shift True.
        Dim e As New PreviewKeyDownEventArgs(keyData)
        Select Case e.KeyCode
            Case Keys.F3
                TsBuscar.PerformClick()
                Return True
            Case Keys.F2
                ' Only Shift is tested, so F2 with any other modifier, or with none, opens the
                ' invoice form.
                If e.Shift Then
                    TsRegistroEnvio.PerformClick()
                    Return True
                Else
                    TsVerFactura.PerformClick()
                    Return True
                End If
            Case Keys.F5
                TsEnviarDatos.PerformClick()
                Return True
            Case Keys.F12
                TsBloquearFacturas.PerformClick()
                Return True
            Case Else
                Return MyBase.ProcessCmdKey(msg, keyData)
        End Select
    End Function

    Private Sub TsBuscar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TsBuscar.Click
        DoSearch(True)
    End Sub

    ''' <summary>
    ''' Toggles the checks on the current tab's list. If nothing is checked, every row is checked;
    ''' otherwise every check is cleared. For example, with 3 of 10 rows checked, a click clears all
    ''' 3. An empty list is left alone.
    ''' </summary>
    Private Sub TsCheckBoxes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TsCheckBoxes.Click
        If MainTabControl.SelectedTab Is TbpEmitidas Then
            If LstFacturasEmitidas.VirtualListSize > 0 Then
                If LstFacturasEmitidas.VirtualCheckedIndices.Count = 0 Then
                    LstFacturasEmitidas.CheckAllItems()
                Else
                    LstFacturasEmitidas.UncheckAllItems()
                End If
            End If
        Else
            If LstFacturasRecibidas.VirtualListSize > 0 Then
                If LstFacturasRecibidas.VirtualCheckedIndices.Count = 0 Then
                    LstFacturasRecibidas.CheckAllItems()
                Else
                    LstFacturasRecibidas.UncheckAllItems()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Shared by both lists. It vetoes any state change on rows already accepted (Envio "OK") or
    ''' marked Bloqueada, so such rows cannot be checked and sent again.
    ''' </summary>
    Private Sub ItemStateChanging(ByVal sender As Object, ByVal e As Pribeza.WinForms.ItemStateChangingEventArgs) Handles LstFacturasEmitidas.ItemStateChanging, LstFacturasRecibidas.ItemStateChanging
        With CType(sender, BaseControls.ListView)
            ' Envio and Bloqueada are columns of the view rows held by the list. CBool turns the
            ' stored flag into a Boolean.
            If .GetVirtualValue(e.Index, "Envio") = "OK" OrElse CBool(.GetVirtualValue(e.Index, "Bloqueada")) Then
                e.Cancel = True
            End If
        End With
    End Sub

    Private Sub VirtualCheckChanged(ByVal Sender As Object, ByVal e As System.EventArgs) Handles LstFacturasEmitidas.VirtualCheckChanged, LstFacturasRecibidas.VirtualCheckChanged
        ' Sender is used late-bound, so the one handler serves either list and shows that list's
        ' checked count.
        LblSelecionados.Text = Sender.VirtualCheckedIndices.Count.ToString() & " Seleccionados"
    End Sub

    ''' <summary>
    ''' Validates the company certificate before any send. It must be present, must load with the
    ''' stored password and must not be expired. The loaded certificate is then passed to the send
    ''' routine for the selected tab.
    ''' </summary>
    Private Sub TsEnviarDatos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TsEnviarDatos.Click
        ' A missing certificate and a zero-length byte array are both rejected before any load is
        ' attempted.
        If Preferences.CurrentEmpresa.Certificado Is Nothing OrElse Preferences.CurrentEmpresa.Certificado.Length = 0 Then
            MessageBox.Show("No se ha definido un certificado de empresa viable para el envío de facturas al SII. Revise su configuración.", "No hay certificado", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return
        End If

        Dim X509 As X509Certificate2
        Try
            ' The X509Certificate2 constructor throws on a wrong password or unreadable data. The
            ' exception text is shown and nothing is sent.
            X509 = New X509Certificate2(Preferences.CurrentEmpresa.Certificado, Preferences.CurrentEmpresa.CertPassword)
        Catch Ex As Exception
            MessageBox.Show("No ha sido posible cargar los datos de su certificado de empresa:" & vbNewLine & Ex.Message, "Error de certificado", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End Try

        ' NotAfter is compared with the local time now. A certificate that expired even one second
        ' ago is refused and disposed.
        If X509.NotAfter < Now Then
            MessageBox.Show("Su certificado de empresa está caducado y, por tanto, no es válido para enviar al SII. Revise su configuración.", "Certificado caducado", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            X509.Dispose()
            Return
        End If

        Try
            If MainTabControl.SelectedTab Is TbpEmitidas Then
                EnviarFrasEmitidas(X509)
            Else
                EnviarFrasRecibidas(X509)
            End If
        Catch Ex As Exception
            ' Any exception that escapes the send routine is shown with its stack trace. The
            ' Finally block still disposes the certificate.
            MessageBox.Show(Ex.Message & vbNewLine & Ex.StackTrace, "Error en el envío de datos", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            X509.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Opens the SII register detail form for the first selected row. The register key is invoice
    ''' date, NIF, invoice number and register type. Issued invoices use the company NIF, and
    ''' received invoices use the supplier NIF from the row.
    ''' </summary>
    Private Sub TsRegistroEnvio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TsRegistroEnvio.Click
        If MainTabControl.SelectedTab Is TbpEmitidas Then
            If LstFacturasEmitidas.SelectedIndices.Count <> 0 Then
                Dim Index As Integer = LstFacturasEmitidas.SelectedIndices()(0)
                Dim Fecha As Date = LstFacturasEmitidas.GetVirtualValue(Index, "FechaFactura")
                Dim NFra As String = LstFacturasEmitidas.GetVirtualValue(Index, "NFra")
                ' If no register record exists yet, Update is called on the record that was not
                ' found before its ID is passed to the detail form.
                TSii.Read(Fecha, Preferences.CurrentEmpresa.NIF, NFra, TiposRegistroSII.SII_Emitidas)
                If TSii.Found = False Then TSii.Update()
                ' ShowForm may return Nothing, in which case nothing is filled in. Otherwise
                ' setting the ID and calling Validar loads the record in the detail form.
                Dim Frm As FrmDetalleSII = ShowForm(GetType(FrmDetalleSII))
                If Frm Is Nothing = False Then
                    Frm.IDTextBox.Text = TSii.ID
                    Frm.IDTextBox.Validar()
                End If
            End If
        ElseIf MainTabControl.SelectedTab Is TbpRecibidas AndAlso LstFacturasRecibidas.SelectedIndices.Count <> 0 Then
            ' Received-invoice branch. It follows the same steps, but the register key takes the
            ' supplier NIF from the row.
            Dim Index As Integer = LstFacturasRecibidas.SelectedIndices()(0)
            Dim Fecha As Date = LstFacturasRecibidas.GetVirtualValue(Index, "FechaFactura")
            Dim NFra As String = LstFacturasRecibidas.GetVirtualValue(Index, "NFra")
            TSii.Read(Fecha, LstFacturasRecibidas.GetVirtualValue(Index, "NIF"), NFra, TiposRegistroSII.SII_Recibidas)
            If TSii.Found = False Then TSii.Update()
            Dim Frm As FrmDetalleSII = ShowForm(GetType(FrmDetalleSII))
            If Frm Is Nothing = False Then
                Frm.IDTextBox.Text = TSii.ID
                Frm.IDTextBox.Validar()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Opens the source invoice form for the first selected row. The form is opened for the row's
    ''' Ejercicio, and its ID box is filled and validated so that the invoice loads.
    ''' </summary>
    Private Sub TsVerFactura_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TsVerFactura.Click
        If MainTabControl.SelectedTab Is TbpEmitidas Then
            If LstFacturasEmitidas.SelectedIndices.Count <> 0 Then
                Dim Index As Integer = LstFacturasEmitidas.SelectedIndices()(0)
                Dim Ejercicio As Short = LstFacturasEmitidas.GetVirtualValue(Index, "Ejercicio")
                Dim ID As String = LstFacturasEmitidas.GetVirtualValue(Index, "ID")
                Dim Frm As FrmFacturasEmitidas = ShowForm(GetType(FrmFacturasEmitidas), Ejercicio)
                If Frm Is Nothing = False Then
                    Frm.IDTextBox.Text = ID
                    Frm.IDTextBox.Validar()
                End If
            End If
        Else
            If LstFacturasRecibidas.SelectedIndices.Count <> 0 Then
                Dim Index As Integer = LstFacturasRecibidas.SelectedIndices()(0)
                Dim Ejercicio As Short = LstFacturasRecibidas.GetVirtualValue(Index, "Ejercicio")
                Dim ID As String = LstFacturasRecibidas.GetVirtualValue(Index, "ID")
                Dim Frm As FrmFacturasRecibidas = ShowForm(GetType(FrmFacturasRecibidas), Ejercicio)
                If Frm Is Nothing = False Then
                    Frm.IDTextBox.Text = ID
                    Frm.IDTextBox.Validar()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Marks every checked row of the current tab as blocked in its SII register record, all in one
    ''' transaction, and then refreshes the list. Blocked rows are later excluded by the default
    ''' filter and cannot be checked.
    ''' </summary>
    Private Sub TsBloquearFacturas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TsBloquearFacturas.Click
        Dim Lista As BaseControls.ListView = If(MainTabControl.SelectedTab Is TbpEmitidas, LstFacturasEmitidas, LstFacturasRecibidas)
        If Lista.VirtualCheckedIndices.Count = 0 Then
            MessageBox.Show("No ha seleccionado ninguna factura", "Seleccione las facturas", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If

        ' The confirmation defaults to No (Button2), so pressing Enter cancels.
        If MessageBox.Show(String.Format("Se dispone a marcar {0} facturas como bloquedadas", Lista.VirtualCheckedIndices.Count.ToString()) & vbNewLine & _
                "Las facturas bloqueadas deberán desbloquearse una a una si luego cambia de opinión." & vbNewLine & _
                "¿Desea continuar de todos modos?", "Bloquear envío de facturas", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.No Then Return

        ' Disposing an uncommitted SqlTransaction rolls it back. If a Read fails, the early Return
        ' leaves the Using and discards every block already written in this loop.
        Using TRS As SqlTransaction = Preferences.CurrentConection.NewTransaction()
            For Each Index As Integer In Lista.VirtualCheckedIndices
                Dim Fecha As Date = Lista.GetVirtualValue(Index, "FechaFactura")
                Dim NFra As String = Lista.GetVirtualValue(Index, "NFra")

                If MainTabControl.SelectedTab Is TbpEmitidas Then
                    ' Issued invoices are keyed by the company NIF and received ones by the row's
                    ' NIF, as in TsRegistroEnvio.
                    If TSii.Read(Fecha, Preferences.CurrentEmpresa.NIF, NFra, TiposRegistroSII.SII_Emitidas, TRS) = False Then Return
                Else
                    If TSii.Read(Fecha, Lista.GetVirtualValue(Index, "NIF"), NFra, TiposRegistroSII.SII_Recibidas, TRS) = False Then Return
                End If

                TSii.Bloquear = True

                ' A failed Update only shows the database error. The loop continues and the commit
                ' still happens for the rows that succeeded.
                If TSii.Update(TRS) = False Then
                    Tools.ShowDbErrorMessage()
                End If
            Next

            TRS.Commit()
        End Using

        ' The refresh runs after the commit so that the list reflects the new blocked state.
        DoSearch(False)
    End Sub

    ''' <summary>
    ''' Switching tabs reruns the silent search for the newly shown tab. LblRecuento and
    ''' LblSelecionados are shared by both tabs and must show the current list.
    ''' </summary>
    Private Sub MainTabControl_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MainTabControl.SelectedIndexChanged
        DoSearch(False)
    End Sub

    ''' <summary>
    ''' Opens the SII web page in the default browser. Test mode opens the test portal and
    ''' production mode opens the live page.
    ''' </summary>
    Private Sub TsVerSII_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TsVerSII.Click
        If Preferences.CurrentEmpresa.ModoPruebasSII = True Then
            System.Diagnostics.Process.Start("https://preportal.aeat.es/PRE-Exteriores/Inicio/_menu_/SII___Suministro_Inmediato_de_Informacion/SII___Suministro_Inmediato_de_Informacion.html")
        Else
            System.Diagnostics.Process.Start("https://sede.agenciatributaria.gob.es/Sede/tramitacion/G417.shtml")
        End If
    End Sub

#End Region

#Region " MÉTODOS VIRTUALES PROTEGIDOS "

    ''' <summary>
    ''' Builds the issued-invoice query over Vw_EnvioSII_Emitidas, with the alias A used by every
    ''' filter expression. It offers date ranges, send state, blocked flag, send type, tax agency
    ''' state, customer range and invoice-number range. AddColumn("*") returns every view column,
    ''' and the code later reads those columns by name (Envio, Bloqueada, SiiHash, Version and
    ''' others).
    ''' </summary>
    Protected Overridable Sub CreateReportDefinition_Emitidas()
        RD_Emitidas = New ReportDefinition(Preferences.CurrentConection, "Vw_EnvioSII_Emitidas", Preferences.CurrentSchema, "A")
        RD_Emitidas.Title = "Búsqueda de facturas para enviar al SII"

        Call RD_Emitidas.AddDatePickerFilter("Desde Fecha Factura", SearchCondition.BiggerThan, "A.FechaFactura")
        Call RD_Emitidas.AddDatePickerFilter("Hasta Fecha Factura", SearchCondition.SmallerThan, "A.FechaFactura")
        Call RD_Emitidas.AddDatePickerFilter("Desde Fecha Valor", SearchCondition.BiggerThan, "A.FechaValor")
        Call RD_Emitidas.AddDatePickerFilter("Hasta Fecha Valor", SearchCondition.SmallerThan, "A.FechaValor")

        ' The CASE expression turns Envio into 0 (not yet OK) or 1 (OK). With the result type set
        ' to Id, item 0 "Pendientes de envío" matches 0 and item 1 matches 1. Preselecting item 0
        ' makes the first search list only pending invoices.
        With RD_Emitidas.AddComboBoxFilter("Filtro por envío", SearchCondition.Equals, New String() {"Pendientes de envío", "Ya enviadas"}, New String() {"CASE A.Envio WHEN 'OK' THEN 1 ELSE 0 END"})
            .SelectedIndex = 0
            .IsRequired = False
            .ResultType = Pribeza.WinForms.DbContentType.Id
            .CanDelete = True
        End With

        ' Item 0 "NO" matches Bloqueada = 0, so blocked invoices are hidden unless the user picks
        ' "SI" or removes the filter.
        With RD_Emitidas.AddComboBoxFilter("Ver fras. bloqueadas", SearchCondition.Equals, New String() {"NO", "SI"}, New String() {"A.Bloqueada"})
            .SelectedIndex = 0
            .IsRequired = False
            .ResultType = Pribeza.WinForms.DbContentType.Id
            .CanDelete = True
        End With

        ' AutoWildCard compares the item text itself with A.Envio, for example "MOD". These are
        ' the same codes that the send routines map to a communication type.
        With RD_Emitidas.AddComboBoxFilter("Tipo de envío", SearchCondition.Equals, New String() {"ALTA", "BAJA", "MOD", "REV", "OK"}, New String() {"A.Envio"})
            .IsRequired = False
            .ResultType = Pribeza.WinForms.DbContentType.AutoWildCard
            .CanDelete = True
        End With

        ' The state list is matched by item index through the Id result type, so the order of
        ' these strings has to follow the stored EstadoAEAT codes.
        With RD_Emitidas.AddComboBoxFilter("Estado AEAT", SearchCondition.Equals, New String() {"Pendiente", "Aceptada", "Errores", "Rechazada", "ERROR"}, New String() {"A.EstadoAEAT"})
            .IsRequired = False
            .ResultType = Pribeza.WinForms.DbContentType.Id
            .CanDelete = True
        End With

        ' The customer range filters are linked to TClientes as their related table.
        RD_Emitidas.AddTextFilter("Desde Cliente", SearchCondition.BiggerThan, True, 6, New String() {"A.IDTercero"}).RelatedTable = TClientes
        RD_Emitidas.AddTextFilter("Hasta Cliente", SearchCondition.SmallerThan, True, 6, New String() {"A.IDTercero"}).RelatedTable = TClientes

        Call RD_Emitidas.AddTextFilter("Desde Nº Factura", SearchCondition.BiggerThan, New String() {"A.Nfra"})
        Call RD_Emitidas.AddTextFilter("Hasta Nº Factura", SearchCondition.SmallerThan, New String() {"A.Nfra"})

        ' Every view column is required, because the send routines read many columns by name from
        ' each row.
        Call RD_Emitidas.AddColumn("*")
    End Sub

    ''' <summary>
    ''' Builds the received-invoice query over Vw_EnvioSII_Recibidas. It mirrors the issued
    ''' definition and adds an accounting-date range and a third-party type filter. Its third-party
    ''' range is linked to TProveedores.
    ''' </summary>
    Protected Overridable Sub CreateReportDefinition_Recibidas()
        RD_Recibidas = New ReportDefinition(Preferences.CurrentConection, "Vw_EnvioSII_Recibidas", Preferences.CurrentSchema, "A")
        RD_Recibidas.Title = "Búsqueda de facturas para enviar al SII"

        ' Lower bounds here use BiggerOrEqual and upper bounds use SmallerThan.
        Call RD_Recibidas.AddDatePickerFilter("Desde Fecha Factura", SearchCondition.BiggerOrEqual, "A.FechaFactura")
        Call RD_Recibidas.AddDatePickerFilter("Hasta Fecha Factura", SearchCondition.SmallerThan, "A.FechaFactura")
        Call RD_Recibidas.AddDatePickerFilter("Desde Fecha Valor", SearchCondition.BiggerOrEqual, "A.FechaValor")
        Call RD_Recibidas.AddDatePickerFilter("Hasta Fecha Valor", SearchCondition.SmallerThan, "A.FechaValor")
        Call RD_Recibidas.AddDatePickerFilter("Desde Fecha Contable", SearchCondition.BiggerOrEqual, "A.FechaContable")
        Call RD_Recibidas.AddDatePickerFilter("Hasta Fecha Contable", SearchCondition.SmallerThan, "A.FechaContable")

        With RD_Recibidas.AddComboBoxFilter("Filtro por envío", SearchCondition.Equals, New String() {"Pendientes de envío", "Ya enviadas"}, New String() {"CASE A.Envio WHEN 'OK' THEN 1 ELSE 0 END"})
            .SelectedIndex = 0
            .IsRequired = False
            .ResultType = Pribeza.WinForms.DbContentType.Id
            .CanDelete = True
        End With

        With RD_Recibidas.AddComboBoxFilter("Ver fras. bloqueadas", SearchCondition.Equals, New String() {"NO", "SI"}, New String() {"A.Bloqueada"})
            .SelectedIndex = 0
            .IsRequired = False
            .ResultType = Pribeza.WinForms.DbContentType.Id
            .CanDelete = True
        End With

        With RD_Recibidas.AddComboBoxFilter("Tipo de envío", SearchCondition.Equals, New String() {"ALTA", "BAJA", "MOD", "REV", "OK"}, New String() {"A.Envio"})
            .IsRequired = False
            .ResultType = Pribeza.WinForms.DbContentType.AutoWildCard
            .CanDelete = True
        End With

        With RD_Recibidas.AddComboBoxFilter("Estado AEAT", SearchCondition.Equals, New String() {"Pendiente", "Aceptada", "Errores", "Rechazada", "ERROR"}, New String() {"A.EstadoAEAT"})
            .IsRequired = False
            .ResultType = Pribeza.WinForms.DbContentType.Id
            .CanDelete = True
        End With

        ' Third-party type is matched as text against A.TipoTercero through AutoWildCard.
        With RD_Recibidas.AddComboBoxFilter("Tipo de Tercero", SearchCondition.Equals, {"Proveedor", "Acreedor"}, {"A.TipoTercero"})
            .IsRequired = False
            .ResultType = Pribeza.WinForms.DbContentType.AutoWildCard
            .CanDelete = True
        End With

        RD_Recibidas.AddTextFilter("Desde Tercero", SearchCondition.BiggerOrEqual, True, 6, New String() {"A.IDTercero"}).RelatedTable = TProveedores
        RD_Recibidas.AddTextFilter("Hasta Tercero", SearchCondition.SmallerThan, True, 6, New String() {"A.IDTercero"}).RelatedTable = TProveedores

        Call RD_Recibidas.AddTextFilter("Desde Nº Factura", SearchCondition.BiggerOrEqual, New String() {"A.Nfra"})
        Call RD_Recibidas.AddTextFilter("Hasta Nº Factura", SearchCondition.SmallerThan, New String() {"A.Nfra"})

        Call RD_Recibidas.AddColumn("*")
    End Sub

    ''' <summary>
    ''' Runs the selected tab's query and loads the result into that tab's virtual list. ShowDialog
    ''' True lets the user edit the filters first, as the F3 search button does. False reuses the
    ''' current filters silently.
    ''' </summary>
    Protected Overridable Sub DoSearch(ByVal ShowDialog As Boolean)
        If MainTabControl.SelectedTab Is TbpEmitidas Then
            ' CreateDataSet returns Nothing both when the user cancels the dialog and when the
            ' query fails. The connection's LastErrorMsg type tells the two cases apart, and only
            ' a real error is reported.
            Dim Ds As DataSet = RD_Emitidas.CreateDataSet(ShowDialog, Me, False)
            If Ds Is Nothing Then
                If TypeOf Preferences.CurrentConection.LastErrorMsg Is Pribeza.Data.Exceptions.CancelledByUser Then
                    Return
                Else
                    Call Tools.ShowDbErrorMessage()
                    Return
                End If
            End If

            ' BeginUpdate and EndUpdate hold back repainting while the data is replaced and the
            ' columns are resized.
            Call LstFacturasEmitidas.BeginUpdate()
            Call LstFacturasEmitidas.SetVirtualData(Ds.Tables(0))
            ' EnsureVisible(0) scrolls back to the top. It is skipped on an empty result, where
            ' index 0 does not exist.
            If LstFacturasEmitidas.VirtualListSize > 0 Then Call LstFacturasEmitidas.EnsureVisible(0)
            ' Columns are first fitted to their content and then to their header.
            Call LstFacturasEmitidas.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
            Call LstFacturasEmitidas.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
            Call LstFacturasEmitidas.EndUpdate()

            LblRecuento.Text = LstFacturasEmitidas.VirtualListSize.ToString() & " Registros en la lista"
            ' New data starts with no checked rows, so the selection label is reset instead of
            ' waiting for a check event.
            LblSelecionados.Text = "0 Seleccionados"
        Else
            Dim Ds As DataSet = RD_Recibidas.CreateDataSet(ShowDialog, Me, False)
            If Ds Is Nothing Then
                If TypeOf Preferences.CurrentConection.LastErrorMsg Is Pribeza.Data.Exceptions.CancelledByUser Then
                    Return
                Else
                    Call Tools.ShowDbErrorMessage()
                    Return
                End If
            End If

            Call LstFacturasRecibidas.BeginUpdate()
            Call LstFacturasRecibidas.SetVirtualData(Ds.Tables(0))
            If LstFacturasRecibidas.VirtualListSize > 0 Then Call LstFacturasRecibidas.EnsureVisible(0)
            Call LstFacturasRecibidas.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
            Call LstFacturasRecibidas.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
            Call LstFacturasRecibidas.EndUpdate()

            LblRecuento.Text = LstFacturasRecibidas.VirtualListSize.ToString() & " Registros en la lista"
            LblSelecionados.Text = "0 Seleccionados"
        End If
    End Sub

    ''' <summary>
    ''' UI-thread half of sending received invoices. It groups the checked rows by communication
    ''' type, rejects the send if any row changed since the search, runs the worker in a progress
    ''' dialog, commits, refreshes the list and shows any error the dialog returns.
    ''' </summary>
    Private Sub EnviarFrasRecibidas(ByVal Certificado As X509Certificate2)
        If LstFacturasRecibidas.VirtualCheckedIndices.Count = 0 Then
            MessageBox.Show("No ha seleccionado ningúna factura que envíar al SII", "Nada que enviar", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If

        ' Maps each communication type to the list indices of its rows. Each key becomes one
        ' separate SII request in the worker.
        Dim Facturas As New Dictionary(Of TipoComunicacion, List(Of Integer))
        ' Collects (Ejercicio+ID, Version) pairs that the optimistic-concurrency query below
        ' compares against the current invoice rows.
        Dim Lista As New ListaDocumentos()

        Using TRS As SqlTransaction = Preferences.CurrentConection.NewTransaction()
            ' An audit entry is bound to the transaction before any change is written.
            Call AuditTrailDb.EnsureAuditID(TRS, "Envío de facturas al SII")
            For Each Index As Integer In LstFacturasRecibidas.VirtualCheckedIndices
                Dim Envío As TipoComunicacion = TipoComunicacion.Altas
                ' The key concatenates the fiscal year and the invoice ID. For example, 2023 and
                ' "000123" give "2023000123", which the SQL later splits with LEFT(A.ID, 4) and
                ' RIGHT(A.ID, 6).
                Dim ID As String = LstFacturasRecibidas.GetVirtualValue(Index, "Ejercicio").ToString() + LstFacturasRecibidas.GetVirtualValue(Index, "ID")
                Dim EstadoEnvio As String = LstFacturasRecibidas.GetVirtualValue(Index, "Envio")
                ' Rows already accepted are skipped and never enter Lista or a group.
                If EstadoEnvio = "OK" Then Continue For
                ' "BAJA" selects the cancellation group and "MOD" or "REV" selects the
                ' modification group. Any other state, such as "ALTA", stays in the Altas group
                ' set above.
                If EstadoEnvio = "BAJA" Then Envío = TipoComunicacion.Baja Else If (EstadoEnvio = "MOD" OrElse EstadoEnvio = "REV") = True Then Envío = TipoComunicacion.Modificación

                ' Only rows with an invoice ID take part in the version check. Rows with a null ID
                ' are still grouped for sending.
                If Not IsDBNull(LstFacturasRecibidas.GetVirtualValue(Index, "ID")) Then
                    Lista.AddRow(ID, LstFacturasRecibidas.GetVirtualValue(Index, "Version"))
                End If

                ' The first row of a type creates its list, so the dictionary holds only types
                ' that have rows.
                If Facturas.ContainsKey(Envío) = False Then Facturas(Envío) = New List(Of Integer)
                Facturas(Envío).Add(Index)
            Next

            ' Counts selected rows whose invoice no longer exists (LEFT JOIN gives a null B.ID) or
            ' whose row version differs. Any count above zero means another user changed the data
            ' after the search.
            Dim Sql As String = String.Format("SELECT COUNT(*) FROM @Tabla A" & vbNewLine &
                                              "	                                    LEFT JOIN {0}.FacturasRecibidas B ON B.Ejercicio = CAST(LEFT(A.ID, 4) AS SmallInt) AND B.ID = RIGHT(A.ID, 6)" & vbNewLine &
                                              "	                                    WHERE B.ID IS NULL OR A.Version <> B.Version", Preferences.CurrentSchema)

            ' Returning here leaves the Using without a commit, so the audit entry is rolled back.
            If Preferences.CurrentConection.ExecuteScalar(Sql, TRS, {Lista.ToSqlParameter("@Tabla")}) > 0 Then
                MessageBox.Show(String.Format("Alguna de las facturas seleccionadas ha sido modificada por otro usuario mientras preparaba el envío.{0}Por favor, actualice la búsqueda e inténtelo de nuevo.", vbNewLine), "Datos modificados", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return
            End If

            ' Runs the worker overload through the progress dialog. The transaction, the groups
            ' and the certificate travel in an object array, in that order, and the worker unpacks
            ' them by position. The exception the dialog returns is shown only after the commit
            ' and refresh.
            Dim Ex As Exception = (New ProgressDialog(AddressOf EnviarFrasRecibidas)).Start("Enviando datos al SII", True, New Object() {TRS, Facturas, Certificado})

            ' The commit happens even when the dialog returned an error, so the work stored for
            ' groups that completed is kept.
            TRS.Commit()

            Call DoSearch(False)

            If Ex Is Nothing Then Return
            MessageBox.Show(Ex.Message, "Error al enviar los datos", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Using
    End Sub

    ''' <summary>
    ''' Worker run by the progress dialog. It processes one group at a time, setting a fresh
    ''' savepoint before each group. A cancel seen between groups stops further groups, and an
    ''' exception in a group is stored in PA.Result before the loop goes on to the next group.
    ''' </summary>
    Private Sub EnviarFrasRecibidas(ByVal Parameters As Object, ByVal PA As ProgressArguments)
        Dim TRS As SqlTransaction = Parameters(0)
        Dim Facturas As Dictionary(Of TipoComunicacion, List(Of Integer)) = Parameters(1)
        Dim Certificado As X509Certificate2 = Parameters(2)

        For Each Grupo As TipoComunicacion In Facturas.Keys
            If PA.CancelPending = True Then Return
            ' The savepoint is taken before the group starts, so a cancel inside the group can
            ' roll back only this group's writes.
            Call TRS.Save(TransactionSaveName)

            Try
                If Grupo = TipoComunicacion.Baja Then
                    BajaFrasRecibidas(TRS, Facturas(Grupo), Certificado, PA)
                Else
                    Call EnviarFrasRecibidas(TRS, Grupo, Facturas(Grupo), Certificado, PA)
                End If
            Catch Ex As Exception
                ' Only the most recent group's exception is kept, because a later failure
                ' overwrites PA.Result.
                PA.Result = Ex
            End Try
        Next
    End Sub

    ''' <summary>
    ''' Builds one SII batch of received invoices for one communication type from the list rows,
    ''' drops invoices whose hash is unchanged, sends the rest and stores the result of each. Throws
    ''' on a rectificative invoice, a failed query or an incorrect response. A cancel during
    ''' preparation rolls back to the group savepoint.
    ''' </summary>
    Private Sub EnviarFrasRecibidas(ByVal TRS As SqlTransaction, ByVal TipoEnvio As TipoComunicacion,
                                    ByVal Indices As List(Of Integer), ByVal Certificado As X509Certificate2, ByVal PA As ProgressArguments)

        ' Links each built invoice object to its list row, so that the row's Version can be found
        ' again when the response is saved.
        Dim Hts As New Dictionary(Of SII.Recibidas.FactRecb, Integer)
        Dim ListFacts As New SII.Recibidas.SiiRecibidas()
        ListFacts.NifTitular = Preferences.CurrentEmpresa.NIF
        ListFacts.NombreTitular = Preferences.CurrentEmpresa.NombreFiscal
        ListFacts.ServiceEndPoint = If(Preferences.CurrentEmpresa.ModoPruebasSII = True, EndPointList.TEST, EndPointList.Production)
        ListFacts.TipoComunicacion = TipoEnvio

        Dim Count As Integer = 0
        ' The progress total is the number of rows in the group, and each row advances it by one.
        PA.UpdateInfo(String.Format("Preparando envío de {0} de facturas recibidas", TipoEnvio.ToString))
        PA.UpdateProgress(0, Indices.Count)

        For Each Index As Integer In Indices
            ' Cancelling rolls back to this group's savepoint and returns without sending
            ' anything.
            If PA.CancelPending = True Then
                TRS.Rollback(TransactionSaveName)
                Return
            End If

            Count += 1
            PA.UpdateProgress(Count)

            ' Column values are converted by implicit late-bound casts. The TipoIva and
            ' TipoFactura codes become enum values.
            Dim Ejercicio As Short = LstFacturasRecibidas.GetVirtualValue(Index, "Ejercicio")
            Dim Fecha As Date = LstFacturasRecibidas.GetVirtualValue(Index, "FechaFactura")
            Dim FechaOperacion As Date = LstFacturasRecibidas.GetVirtualValue(Index, "FechaValor")
            Dim RegimenIva As FENLEREN.Data.Maestros.Clientes.RegimenesDeIva = LstFacturasRecibidas.GetVirtualValue(Index, "TipoIva")
            Dim TipoFactura As FENLEREN.Data.Movimientos.Contabilidad.TiposFacturasRecibidas = LstFacturasRecibidas.GetVirtualValue(Index, "TipoFactura")

            'Cabecera
            Dim Factura = ListFacts.CreateFactura(Ejercicio, FechaOperacion.Month)
            ' CreateFactura adds the invoice to ListFacts.Facturas, so later code sends it or
            ' removes it from that collection. It is keyed by the fiscal year and the month of the
            ' operation date.
            Hts(Factura) = Index
            Factura.Fecha = Fecha
            Factura.Numero = LstFacturasRecibidas.GetVirtualValue(Index, "NFra")
            Factura.FechaOperacion = LstFacturasRecibidas.GetVirtualValue(Index, "FechaValor")
            Factura.FechaContable = LstFacturasRecibidas.GetVirtualValue(Index, "FechaContable")
            ' ImporteTotal starts at the header total and has each detail row's IRPF added below.
            ' For example, 1210 plus a line with IRPF 150 gives 1360.
            Factura.ImporteTotal = LstFacturasRecibidas.GetVirtualValue(Index, "ImporteTotal")
            Factura.Descripcion = LstFacturasRecibidas.GetVirtualValue(Index, "Comentario")
            ' An empty or null country falls back to "ES", which also decides the default document
            ' type.
            Dim Pais As Object = LstFacturasRecibidas.GetVirtualValue(Index, "Pais")
            If IsDBNull(Pais) = True OrElse String.IsNullOrEmpty(Pais) Then Pais = "ES"
            ' Document type priority: the NoCensado flag gives NoCensado; otherwise a stored
            ' TipoNIF is used as it is; otherwise "ES" gives NIF and any other country gives
            ' Otro_NoCensado.
            If LstFacturasRecibidas.GetVirtualValue(Index, "NoCensado") = 1 Then
                Factura.TipoDocumentoIVA = SII.Common.TiposDeDocumentoIVA.NoCensado
            Else
                If Not IsDBNull(LstFacturasRecibidas.GetVirtualValue(Index, "TipoNIF")) Then
                    Factura.TipoDocumentoIVA = LstFacturasRecibidas.GetVirtualValue(Index, "TipoNIF")
                Else
                    If Pais = "ES" Then
                        Factura.TipoDocumentoIVA = SII.Common.TiposDeDocumentoIVA.NIF
                    Else
                        Factura.TipoDocumentoIVA = SII.Common.TiposDeDocumentoIVA.Otro_NoCensado
                    End If
                End If
            End If
            Factura.CodigoPais = Pais
            Factura.NifProveedor = LstFacturasRecibidas.GetVirtualValue(Index, "NIF")
            Factura.NombreProveedor = LstFacturasRecibidas.GetVirtualValue(Index, "NombreFiscal")

            ' The row's VAT regime sets the special-regime key. Exento also switches the invoice
            ' type to Asiento. The other regimes leave the key at its default.
            Select Case RegimenIva
                Case FENLEREN.Data.Maestros.Clientes.RegimenesDeIva.Intracomunitario
                    Factura.Clave = SII.Recibidas.ClaveRegimenEspecial.RegimenAutonomos
                Case FENLEREN.Data.Maestros.Clientes.RegimenesDeIva.Exportador
                    If TipoFactura <> TiposFacturasRecibidas.ISP Then Factura.Clave = SII.Recibidas.ClaveRegimenEspecial.RegimenIntracomunitario
                Case FENLEREN.Data.Maestros.Clientes.RegimenesDeIva.Exento
                    Factura.Clave = SII.Recibidas.ClaveRegimenEspecial.IVAcaja
                    Factura.TipoFactura = SII.Recibidas.TiposFacturas.Asiento
            End Select

            'Variantes
            Select Case TipoFactura
                ' The invoice-type switch runs after the regime switch, so for customs invoices
                ' without VAT its key overrides the key the regime set.
                Case TiposFacturasRecibidas.AduanaSinIva : Factura.Clave = SII.Recibidas.ClaveRegimenEspecial.RegimenImportaciones
                Case TiposFacturasRecibidas.ISP : Factura.ISV = True
                Case TiposFacturasRecibidas.Rectificativa : Throw New InvalidOperationException("Las facturas rectificativas no están soportadas actualmente en el módulo del SII")
            End Select

            ' OUTER APPLY picks, for each detail line, the latest DetalleImpuestos row dated on or
            ' before the invoice date. That gives the IVA and Req rates in force then; for rates
            ' dated 1 Jan and 1 Jul, a 15 Sep invoice uses the 1 Jul row. Ejercicio is written
            ' into the SQL as a number, while ID and Fecha go as parameters.
            Dim Sql As String = String.Format("SELECT IDIVA, BaseImponible, IVA, ImpIVA, Req, ImpReq, Deducible, IRPF
                                        FROM {0}.DetalleFacturasRecibidas DF
	                                    OUTER APPLY (SELECT TOP(1) IVA, Req FROM {1}.DetalleImpuestos 
                                                        WHERE Impuesto = DF.IDIVA AND Fecha <= @Fecha ORDER BY Fecha DESC) X
                                        WHERE DF.Ejercicio = {2} AND DF.FacturaRecibida = @ID", Preferences.CurrentSchema, Preferences.CurrentSchema, Ejercicio.ToString)

            ' The read joins the transaction and receives the savepoint name. A Nothing result
            ' means failure, and the connection's last error is thrown.
            Using Dt As System.Data.DataTable = Preferences.CurrentConection.ExecuteReadToTable(Sql, TRS, TransactionSaveName, {New SqlClient.SqlParameter("@ID", LstFacturasRecibidas.GetVirtualValue(Index, "ID")),
                                                                                                        New SqlClient.SqlParameter("@Fecha", Fecha)})
                If Dt Is Nothing Then Throw Preferences.CurrentConection.LastErrorMsg

                For Each Row As DataRow In Dt.Rows
                    Factura.ImporteTotal += Row("IRPF")
                    ' Lines whose base, VAT amount and surcharge amount are all zero add no VAT
                    ' entry. Their IRPF has already been added to the total above.
                    If CBool(Row("BaseImponible") = 0 AndAlso Row("ImpIVA") = 0 AndAlso Row("ImpReq") = 0) = False Then
                        Dim Iva As SII.DetalleIva
                        ' Only the equivalence-surcharge regime reports the surcharge rate and
                        ' amount. Every other regime passes zeros.
                        If RegimenIva = FENLEREN.Data.Maestros.Clientes.RegimenesDeIva.RecargoEquivalencia Then
                            Iva = Factura.AddIva(Row("BaseImponible"), Row("IVA"), Row("ImpIVA"), Row("Req"), Row("ImpReq"))
                        Else
                            Iva = Factura.AddIva(Row("BaseImponible"), Row("IVA"), Row("ImpIVA"), 0D, 0D)
                        End If
                        ' For capital-goods invoices every added VAT entry is flagged as an
                        ' investment good. Deductible amounts add up across the lines.
                        If TipoFactura = FENLEREN.Data.Movimientos.Contabilidad.TiposFacturasRecibidas.BienesInversion Then Iva.BienDeInversion = True
                        Factura.CuotaDeducible += Row("Deducible")
                    End If
                Next
            End Using

            'Para que devuelva un HASH con HashBytes se deben informar aquellos campos que no pueden repetir dentro del ejercicio
            If FENLEREN.Data.Validations.Validations.BinaryEqual(LstFacturasRecibidas.GetVirtualValue(Index, "SiiHash"), Factura.Hash) Then
                ' If the hash built now equals the one stored from the last accepted send, nothing
                ' reportable has changed. The register record only takes the current row version
                ' and is saved, and the invoice is removed from the batch.
                If TSii.Read(Factura.Fecha, Factura.NifProveedor, Factura.Numero, TiposRegistroSII.SII_Recibidas, TRS, TransactionSaveName) = False Then Throw Preferences.CurrentConection.LastErrorMsg
                TSii.LastRowVersion = LstFacturasRecibidas.GetVirtualValue(Index, "Version")
                If TSii.Update(TRS, TransactionSaveName) = False Then Throw TDetalleSII.ICONN.LastErrorMsg
                ListFacts.Facturas.Remove(Factura)
            End If
        Next

        ' If every invoice was unchanged, no request is sent at all.
        If ListFacts.Facturas.Count <> 0 Then
            PA.UpdateInfo(String.Format("Enviando {0} de facturas al SII...", TipoEnvio.ToString))

            ' Send signs the request with the certificate and posts it to the endpoint chosen from
            ' the test-mode setting.
            Dim Response As SII.Respuesta = ListFacts.Send(Certificado)

            ' A SinRespuesta state stores nothing. An Incorrecto state throws, and the worker
            ' records the exception in PA.Result.
            If Response.EstadoEnvio <> Respuesta.Estados.SinRespuesta Then
                If Response.EstadoEnvio = Respuesta.Estados.Incorrecto Then
                    Throw New Exception(Response.MensajeError)
                Else
                    PA.UpdateInfo("Almacenando respuesta en la base de datos...")
                    PA.UpdateProgress(0, ListFacts.Facturas.Count)

                    Dim Count2 As Integer = 0
                    ' The progress is reset to the number of invoices actually sent, which can be
                    ' fewer than the group after unchanged invoices were removed.
                    For Each FR In ListFacts.Facturas
                        Count2 += 1
                        PA.UpdateProgress(Count2)

                        ' The row version saved is the one read at search time, found through Hts.
                        ' The register key uses the supplier NIF.
                        SaveResponse(FR, FR.NifProveedor, FR.NombreProveedor, TiposRegistroSII.SII_Recibidas, LstFacturasRecibidas.GetVirtualValue(Hts(FR), "Version"), TRS, Response, False)
                    Next
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Builds and sends one cancellation batch of received invoices. Only identifying fields are
    ''' set: date, number, country, document type and supplier. Responses are saved with no version
    ''' and the cancellation flag set.
    ''' </summary>
    Private Sub BajaFrasRecibidas(ByVal TRS As SqlTransaction, ByVal Indices As List(Of Integer), ByVal Certificado As X509Certificate2, ByVal PA As ProgressArguments)

        ' Maps each cancellation object to its list row, in the same way as in the send routine.
        Dim Hts As New Dictionary(Of SII.Recibidas.BajaFactRecb, Integer)
        Dim ListFacts As New SII.Recibidas.SiiBajaRecibidas()
        ListFacts.NifTitular = Preferences.CurrentEmpresa.NIF
        ListFacts.NombreTitular = Preferences.CurrentEmpresa.NombreFiscal
        ListFacts.ServiceEndPoint = If(Preferences.CurrentEmpresa.ModoPruebasSII = True, EndPointList.TEST, EndPointList.Production)

        Dim Count As Integer = 0
        PA.UpdateInfo("Preparando envío de Bajas de facturas recibidas")
        PA.UpdateProgress(0, Indices.Count)

        For Each Index As Integer In Indices
            If PA.CancelPending = True Then
                TRS.Rollback(TransactionSaveName)
                Return
            End If

            Count += 1
            PA.UpdateProgress(Count)

            Dim Ejercicio As Short = LstFacturasRecibidas.GetVirtualValue(Index, "Ejercicio")
            Dim Fecha As Date = LstFacturasRecibidas.GetVirtualValue(Index, "FechaFactura")
            Dim FechaOperacion As Date = LstFacturasRecibidas.GetVirtualValue(Index, "FechaValor")

            'Cabecera
            Dim Factura = ListFacts.CreateFactura(Ejercicio, FechaOperacion.Month)
            Hts(Factura) = Index
            Factura.Fecha = Fecha
            Factura.Numero = LstFacturasRecibidas.GetVirtualValue(Index, "NFra")
            ' Unlike the send routine, Pais and TipoNIF are copied from the row as they are, with
            ' no "ES" default or derived document type.
            Factura.CodigoPais = LstFacturasRecibidas.GetVirtualValue(Index, "Pais")
            Factura.TipoDocumentoIVA = LstFacturasRecibidas.GetVirtualValue(Index, "TipoNIF")
            Factura.NifProveedor = LstFacturasRecibidas.GetVirtualValue(Index, "NIF")
            Factura.NombreProveedor = LstFacturasRecibidas.GetVirtualValue(Index, "NombreFiscal")
        Next

        If ListFacts.Facturas.Count <> 0 Then
            PA.UpdateInfo("Enviando Bajas de facturas recibidas al SII...")

            Dim Response As SII.Respuesta = ListFacts.Send(Certificado)

            If Response.EstadoEnvio <> Respuesta.Estados.SinRespuesta Then
                If Response.EstadoEnvio = Respuesta.Estados.Incorrecto Then
                    Throw New Exception(Response.MensajeError)
                Else
                    PA.UpdateInfo("Almacenando respuesta en la base de datos...")
                    PA.UpdateProgress(0, ListFacts.Facturas.Count)

                    Dim Count2 As Integer = 0
                    For Each FR In ListFacts.Facturas
                        Count2 += 1
                        PA.UpdateProgress(Count2)

                        ' Saving with Baja True clears the stored version and hash of each
                        ' accepted cancellation.
                        SaveResponse(FR, FR.NifProveedor, FR.NombreProveedor, TiposRegistroSII.SII_Recibidas, Nothing, TRS, Response, True)
                    Next
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' UI-thread half of sending issued invoices. It follows the same steps as EnviarFrasRecibidas:
    ''' grouping, version check against FacturasEmitidas, progress dialog, commit, refresh and error
    ''' message.
    ''' </summary>
    Private Sub EnviarFrasEmitidas(ByVal Certificado As X509Certificate2)
        If LstFacturasEmitidas.VirtualCheckedIndices.Count = 0 Then
            MessageBox.Show("No ha seleccionado ningúna factura que envíar al SII", "Nada que enviar", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If

        Dim Facturas As New Dictionary(Of TipoComunicacion, List(Of Integer))
        Dim Lista As New ListaDocumentos()

        Using TRS As SqlTransaction = Preferences.CurrentConection.NewTransaction()
            Call AuditTrailDb.EnsureAuditID(TRS, "Envío de facturas al SII")
            For Each Index As Integer In LstFacturasEmitidas.VirtualCheckedIndices
                Dim Envío As TipoComunicacion = TipoComunicacion.Altas
                ' The key is built in the same way, for example 2023 and "000045" give
                ' "2023000045", to match the LEFT(A.ID, 4) and RIGHT(A.ID, 6) split below.
                Dim ID As String = LstFacturasEmitidas.GetVirtualValue(Index, "Ejercicio").ToString() + LstFacturasEmitidas.GetVirtualValue(Index, "ID")
                Dim EstadoEnvio As String = LstFacturasEmitidas.GetVirtualValue(Index, "Envio")
                ' Rows already accepted are skipped. "BAJA", "MOD" or "REV" choose the
                ' cancellation or modification group, and any other state stays in Altas.
                If EstadoEnvio = "OK" Then Continue For
                If EstadoEnvio = "BAJA" Then Envío = TipoComunicacion.Baja Else If (EstadoEnvio = "MOD" OrElse EstadoEnvio = "REV") = True Then Envío = TipoComunicacion.Modificación

                If Not IsDBNull(LstFacturasEmitidas.GetVirtualValue(Index, "ID")) Then
                    Lista.AddRow(ID, LstFacturasEmitidas.GetVirtualValue(Index, "Version"))
                End If

                If Facturas.ContainsKey(Envío) = False Then Facturas(Envío) = New List(Of Integer)
                Facturas(Envío).Add(Index)
            Next

            ' Counts selected issued invoices that were deleted or whose row version changed since
            ' the search. Any such row stops the send before anything goes out.
            Dim Sql As String = String.Format("SELECT COUNT(*) FROM @Tabla A" & vbNewLine &
                                              "	                                    LEFT JOIN {0}.FacturasEmitidas B ON B.Ejercicio = CAST(LEFT(A.ID, 4) AS SmallInt) AND B.ID = RIGHT(A.ID, 6)" & vbNewLine &
                                              "	                                    WHERE B.ID IS NULL OR A.Version <> B.Version", Preferences.CurrentSchema)

            If Preferences.CurrentConection.ExecuteScalar(Sql, TRS, {Lista.ToSqlParameter("@Tabla")}) > 0 Then
                MessageBox.Show(String.Format("Alguna de las facturas seleccionadas ha sido modificada por otro usuario mientras preparaba el envío.{0}Por favor, actualice la búsqueda e inténtelo de nuevo.", vbNewLine), "Datos modificados", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return
            End If

            ' The worker receives the transaction, the groups and the certificate by position in
            ' this array.
            Dim Ex As Exception = (New ProgressDialog(AddressOf EnviarFrasEmitidas)).Start("Enviando datos al SII", True, New Object() {TRS, Facturas, Certificado})

            TRS.Commit()

            Call DoSearch(False)

            If Ex Is Nothing Then Return
            MessageBox.Show(Ex.Message, "Error al enviar los datos", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Using
    End Sub

    ''' <summary>
    ''' Issued-invoice worker. Each group gets a fresh savepoint, cancellations go to
    ''' BajaFrasEmitidas and other groups to the send overload. A failure is stored in PA.Result and
    ''' the next group is still attempted.
    ''' </summary>
    Private Sub EnviarFrasEmitidas(ByVal Parameters As Object, ByVal PA As ProgressArguments)
        Dim TRS As SqlTransaction = Parameters(0)
        Dim Facturas As Dictionary(Of TipoComunicacion, List(Of Integer)) = Parameters(1)
        Dim Certificado As X509Certificate2 = Parameters(2)

        For Each Grupo As TipoComunicacion In Facturas.Keys
            If PA.CancelPending Then Return
            TRS.Save(TransactionSaveName)

            Try
                If Grupo = TipoComunicacion.Baja Then
                    BajaFrasEmitidas(TRS, Facturas(Grupo), Certificado, PA)
                Else
                    EnviarFrasEmitidas(TRS, Grupo, Facturas(Grupo), Certificado, PA)
                End If
            Catch Ex As Exception
                PA.Result = Ex
            End Try
        Next
    End Sub

    ''' <summary>
    ''' Builds, filters by hash, sends and records one batch of issued invoices for one
    ''' communication type. Rectificative invoices and bad grouped-invoice ranges throw, and a
    ''' cancel during preparation rolls back to the group savepoint.
    ''' </summary>
    Private Sub EnviarFrasEmitidas(ByVal TRS As SqlTransaction, ByVal TipoEnvio As TipoComunicacion, ByVal Indices As List(Of Integer), ByVal Certificado As X509Certificate2, ByVal PA As ProgressArguments)
        ' Lets SaveResponse find the list row, and so its Version, of each returned invoice.
        Dim Hts As New Dictionary(Of SII.Emitidas.FactEmi, Integer)
        Dim ListFacts As New SII.Emitidas.SiiEmitidas()
        ListFacts.NifTitular = Preferences.CurrentEmpresa.NIF
        ListFacts.NombreTitular = Preferences.CurrentEmpresa.NombreFiscal
        ListFacts.ServiceEndPoint = If(Preferences.CurrentEmpresa.ModoPruebasSII = True, EndPointList.TEST, EndPointList.Production)
        ListFacts.TipoComunicacion = TipoEnvio

        Dim Count As Integer = 0
        PA.UpdateInfo(String.Format("Preparando envío de {0} de facturas emitidas", TipoEnvio.ToString))
        PA.UpdateProgress(0, Indices.Count)

        ' Each row is checked for a cancel before it is built. A cancel undoes this group's
        ' hash-only updates back to the savepoint.
        For Each Index As Integer In Indices
            If PA.CancelPending = True Then
                TRS.Rollback(TransactionSaveName)
                Return
            End If

            Count += 1
            PA.UpdateProgress(Count)

            Dim Ejercicio As Short = LstFacturasEmitidas.GetVirtualValue(Index, "Ejercicio")
            Dim Fecha As Date = LstFacturasEmitidas.GetVirtualValue(Index, "FechaFactura")
            Dim FechaOperacion As Date = LstFacturasEmitidas.GetVirtualValue(Index, "FechaValor")
            Dim RegimenIva As FENLEREN.Data.Maestros.Clientes.RegimenesDeIva = LstFacturasEmitidas.GetVirtualValue(Index, "TipoIva")
            Dim TipoFactura As FENLEREN.Data.Movimientos.Contabilidad.TiposFacturasEmitidas = LstFacturasEmitidas.GetVirtualValue(Index, "TipoFactura")

            'Cabecera
            Dim Factura = ListFacts.CreateFactura(Ejercicio, FechaOperacion.Month)
            ' The invoice is now in ListFacts.Facturas and stays there unless the hash check below
            ' removes it.
            Hts(Factura) = Index
            Factura.Fecha = Fecha
            Factura.Numero = LstFacturasEmitidas.GetVirtualValue(Index, "NFra")
            Factura.FechaOperacion = LstFacturasEmitidas.GetVirtualValue(Index, "FechaValor")
            Factura.ImporteTotal = LstFacturasEmitidas.GetVirtualValue(Index, "ImporteTotal")
            Factura.Descripcion = LstFacturasEmitidas.GetVirtualValue(Index, "Comentario")
            ' Customer identity is filled only when the row has a NIF. Without one, country,
            ' document type and customer fields stay unset, and the invoice is typed as
            ' unidentified below.
            If String.IsNullOrEmpty(LstFacturasEmitidas.GetVirtualValue(Index, "NIF")) = False Then
                Dim Pais As Object = LstFacturasEmitidas.GetVirtualValue(Index, "Pais")
                If IsDBNull(Pais) = True OrElse String.IsNullOrEmpty(Pais) Then Pais = "ES"
                If LstFacturasEmitidas.GetVirtualValue(Index, "NoCensado") = 1 Then
                    Factura.TipoDocumentoIVA = SII.Common.TiposDeDocumentoIVA.NoCensado
                Else
                    If Not IsDBNull(LstFacturasEmitidas.GetVirtualValue(Index, "TipoNIF")) Then
                        Factura.TipoDocumentoIVA = LstFacturasEmitidas.GetVirtualValue(Index, "TipoNIF")
                    Else
                        If Pais = "ES" Then
                            Factura.TipoDocumentoIVA = SII.Common.TiposDeDocumentoIVA.NIF
                        Else
                            Factura.TipoDocumentoIVA = SII.Common.TiposDeDocumentoIVA.Otro_NoCensado
                        End If
                    End If
                End If
                Factura.CodigoPais = Pais
                Factura.NifCliente = LstFacturasEmitidas.GetVirtualValue(Index, "NIF")
                Factura.NombreCliente = LstFacturasEmitidas.GetVirtualValue(Index, "NombreFiscal")
            End If

            'Cabecera/detalle
            If TipoFactura = TiposFacturasEmitidas.Agrupadas OrElse TipoFactura = TiposFacturasEmitidas.AgrupadasRectificativa Then
                'Agrupada, el detalle se toma del Ejercicio a partir de la primera y última factura
                Factura.TipoFactura = SII.Emitidas.TiposFacturas.AsientoResumenFacturas
                ' DesdeFra and HastaFra give the range of invoices summarised by this grouped
                ' invoice.
                Dim DefFra As String = LstFacturasEmitidas.GetVirtualValue(Index, "DesdeFra")
                Dim AstFra As String = LstFacturasEmitidas.GetVirtualValue(Index, "HastaFra")
                ' The range must be present, ordered and of equal length, because the loop
                ' compares strings. With equal lengths "A0009" < "A0010" holds. With unequal
                ' lengths "9" would sort after "10" and the loop would misbehave.
                If (String.IsNullOrEmpty(DefFra) OrElse String.IsNullOrEmpty(AstFra) OrElse DefFra > AstFra OrElse DefFra.Length <> AstFra.Length) Then Throw New Exception("Revise el rango de facturas en la factura resúmen número " & Factura.Numero)

                ' Each number in the range is added with the summary invoice's date. The loop ends
                ' only when BuscaProx moves DefFra past AstFra, and a False return throws the
                ' connection's last error.
                Do While DefFra <= AstFra
                    Factura.AddAgrupada(DefFra, Fecha)
                    If Pribeza.Data.DataTable.BuscaProx(DefFra) = False Then Throw Preferences.CurrentConection.LastErrorMsg
                Loop
            Else
                'Resto
                If TipoFactura = TiposFacturasEmitidas.Rectificativa Then Throw New InvalidOperationException("Las facturas rectificativas no están soportadas actualmente en el módulo del SII")
                ' A missing NIF or any Tickets count above zero makes the invoice an
                ' unidentified-customer invoice. Otherwise it is a complete invoice.
                If String.IsNullOrEmpty(LstFacturasEmitidas.GetVirtualValue(Index, "NIF")) = True OrElse LstFacturasEmitidas.GetVirtualValue(Index, "Tickets") > 0 Then
                    Factura.TipoFactura = SII.Emitidas.TiposFacturas.FacturaSinIdent
                Else
                    Factura.TipoFactura = SII.Emitidas.TiposFacturas.FacturaCompleta
                End If
            End If

            ' The default is SiExenta, and only non-taxable invoices switch to S1.
            Factura.TipoNoExento = TiposNoExento.SiExenta
            If TipoFactura = TiposFacturasEmitidas.NoImponible Then
                Factura.TipoNoExento = TiposNoExento.S1
            End If

            ' The key set here may be replaced per line in the Exportador branch below.
            If RegimenIva = FENLEREN.Data.Maestros.Clientes.RegimenesDeIva.EquivalenciaAutonomos Then
                Factura.Clave = SII.Emitidas.ClaveRegimenEspecial.RegimenAutonomos
            Else
                Factura.Clave = SII.Emitidas.ClaveRegimenEspecial.RegimenGeneral
            End If

            ' Same rate lookup as for received invoices: for each line the latest DetalleImpuestos
            ' rates dated on or before the invoice date. TipoDesglose is also read to classify the
            ' line.
            Dim Sql As String = String.Format("SELECT IDIVA, BaseImponible, IVA, ImpIVA, Req, ImpReq, TipoDesglose
                                        FROM {0}.DetalleFacturasEmitidas DF
	                                    OUTER APPLY (SELECT TOP(1) IVA, Req FROM {1}.DetalleImpuestos 
                                                        WHERE Impuesto = DF.IDIVA AND Fecha <= @Fecha ORDER BY Fecha DESC) X
                                        WHERE DF.Ejercicio = {2} AND DF.FacturaEmitida = @ID", Preferences.CurrentSchema, Preferences.CurrentSchema, Ejercicio.ToString())

            ' A Nothing table means the read failed, and the connection's last error is thrown.
            Using Dt As System.Data.DataTable = Preferences.CurrentConection.ExecuteReadToTable(Sql, TRS, TransactionSaveName, {New SqlClient.SqlParameter("@ID", LstFacturasEmitidas.GetVirtualValue(Index, "ID")),
                                                                                                        New SqlClient.SqlParameter("@Fecha", Fecha)})
                If Dt Is Nothing Then Throw Preferences.CurrentConection.LastErrorMsg

                For Each Row As DataRow In Dt.Rows
                    ' Each line overwrites TipoDesglose, so the invoice keeps the last line's
                    ' value, while the Exportador branch tests the value just set for the current
                    ' line.
                    Factura.TipoDesglose = Row("TipoDesglose")
                    ' Non-taxable invoices add every line with zero rates, but keep the VAT and
                    ' surcharge amounts as stored.
                    If TipoFactura = TiposFacturasEmitidas.NoImponible Then
                        Factura.AddIva(Row("BaseImponible"), 0D, Row("ImpIVA"), 0D, Row("ImpReq"))
                    Else
                        ' For taxable invoices the regime decides how each line is reported. Lines
                        ' may go in as an exempt base, which adds up across lines, or as a VAT
                        ' entry.
                        Select Case RegimenIva
                            Case FENLEREN.Data.Maestros.Clientes.RegimenesDeIva.General
                                ' A line with zero VAT and a nonzero base counts as exempt. For
                                ' example, lines with base 100 and base 50, both with zero VAT,
                                ' give an exempt base of 150. Any other line is added as a VAT
                                ' entry.
                                If Row("ImpIVA") = 0 AndAlso Row("BaseImponible") <> 0 Then
                                    Factura.CausaBaseExenta = CausasExención.PorArticulo
                                    Factura.BaseImponibleExenta += Row("BaseImponible")
                                Else
                                    Factura.AddIva(Row("BaseImponible"), Row("IVA"), Row("ImpIVA"))
                                End If
                            Case FENLEREN.Data.Maestros.Clientes.RegimenesDeIva.RecargoEquivalencia
                                If Row("ImpIVA") = 0 AndAlso Row("BaseImponible") <> 0 Then
                                    Factura.CausaBaseExenta = CausasExención.PorArticulo
                                    Factura.BaseImponibleExenta += Row("BaseImponible")
                                Else
                                    Factura.AddIva(Row("BaseImponible"), Row("IVA"), Row("ImpIVA"), Row("Req"), Row("ImpReq"))
                                End If
                            ' Intracomunitario and EquivalenciaAutonomos lines always count as
                            ' exempt base, each with its own exemption cause and without looking
                            ' at the VAT amount.
                            Case FENLEREN.Data.Maestros.Clientes.RegimenesDeIva.Intracomunitario
                                Factura.CausaBaseExenta = CausasExención.ArticulosReg12_13
                                Factura.BaseImponibleExenta += Row("BaseImponible")
                            Case FENLEREN.Data.Maestros.Clientes.RegimenesDeIva.EquivalenciaAutonomos
                                Factura.CausaBaseExenta = CausasExención.Exportaciones
                                Factura.BaseImponibleExenta += Row("BaseImponible")
                            Case FENLEREN.Data.Maestros.Clientes.RegimenesDeIva.Exportador
                                ' Goods lines (TipoDesglose 1, Bienes) go as exempt base under the autonomous key. Other
                                ' lines go as a not-subject amount under the MOSS key, replacing
                                ' the key set before the query.
                                If Factura.TipoDesglose = SII.Common.TiposDesglose.Exportacion_Bienes Then
                                    Factura.Clave = SII.Emitidas.ClaveRegimenEspecial.RegimenAutonomos
                                    Factura.CausaBaseExenta = CausasExención.ArticulosDeterminadosTiposExentos
                                    Factura.BaseImponibleExenta += Row("BaseImponible")
                                Else
                                    Factura.Clave = SII.Emitidas.ClaveRegimenEspecial.RegimenMOSS
                                    Factura.ImporteNoSujetoTAI += Row("BaseImponible")
                                End If
                            Case FENLEREN.Data.Maestros.Clientes.RegimenesDeIva.NoSujeto
                                Factura.CausaBaseExenta = CausasExención.PorArticulo
                                Factura.BaseImponibleExenta += Row("BaseImponible")
                        End Select
                    End If
                Next
            End Using

            'Para que devuelva un HASH con HashBytes se deben informar aquellos campos que no pueden repetir dentro del ejercicio
            If FENLEREN.Data.Validations.Validations.BinaryEqual(LstFacturasEmitidas.GetVirtualValue(Index, "SiiHash"), Factura.Hash) = True Then
                ' Unchanged hash: the register record only takes the current row version, keyed by
                ' the company NIF, and the invoice is removed so that it is not sent again.
                If TSii.Read(Factura.Fecha, Preferences.CurrentEmpresa.NIF, Factura.Numero, TiposRegistroSII.SII_Emitidas, TRS, TransactionSaveName) = False Then Throw Preferences.CurrentConection.LastErrorMsg
                TSii.LastRowVersion = LstFacturasEmitidas.GetVirtualValue(Index, "Version")
                If TSii.Update(TRS, TransactionSaveName) = False Then Throw TDetalleSII.ICONN.LastErrorMsg
                ListFacts.Facturas.Remove(Factura)
            End If
        Next

        ' Nothing is sent when every invoice in the group was unchanged.
        If ListFacts.Facturas.Count <> 0 Then
            PA.UpdateInfo(String.Format("Enviando {0} de facturas al SII...", TipoEnvio.ToString))

            ' The same response rules as for received invoices apply: SinRespuesta stores nothing
            ' and Incorrecto throws.
            Dim Response As SII.Respuesta = ListFacts.Send(Certificado)

            If Response.EstadoEnvio <> Respuesta.Estados.SinRespuesta Then
                If Response.EstadoEnvio = Respuesta.Estados.Incorrecto Then
                    Throw New Exception(Response.MensajeError)
                Else
                    PA.UpdateInfo("Almacenando respuesta en la base de datos...")
                    PA.UpdateProgress(0, ListFacts.Facturas.Count)

                    Dim Count2 As Integer = 0
                    For Each FR In ListFacts.Facturas
                        Count2 += 1
                        PA.UpdateProgress(Count2)

                        ' Issued invoices are registered under the company NIF. The customer's
                        ' fiscal name is stored on the record.
                        SaveResponse(FR, Preferences.CurrentEmpresa.NIF, FR.NombreCliente, TiposRegistroSII.SII_Emitidas, LstFacturasEmitidas.GetVirtualValue(Hts(FR), "Version"), TRS, Response, False)
                    Next
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Builds and sends one cancellation batch of issued invoices. It identifies each invoice by
    ''' fiscal year, month, date and number only, and saves each response with no version and the
    ''' cancellation flag set.
    ''' </summary>
    Private Sub BajaFrasEmitidas(ByVal TRS As SqlTransaction, ByVal Indices As List(Of Integer), ByVal Certificado As X509Certificate2, ByVal PA As ProgressArguments)
        Dim Hts As New Dictionary(Of SII.Emitidas.BajaFactEmi, Integer)
        Dim ListFacts As New SII.Emitidas.SiiBajaEmitidas()
        ListFacts.NifTitular = Preferences.CurrentEmpresa.NIF
        ListFacts.NombreTitular = Preferences.CurrentEmpresa.NombreFiscal
        ListFacts.ServiceEndPoint = If(Preferences.CurrentEmpresa.ModoPruebasSII = True, EndPointList.TEST, EndPointList.Production)

        Dim Count As Integer = 0
        PA.UpdateInfo("Preparando envío de Bajas de facturas emitidas")
        PA.UpdateProgress(0, Indices.Count)

        For Each Index As Integer In Indices
            If PA.CancelPending = True Then
                TRS.Rollback(TransactionSaveName)
                Return
            End If

            Count += 1
            PA.UpdateProgress(Count)

            Dim Ejercicio As Short = LstFacturasEmitidas.GetVirtualValue(Index, "Ejercicio")
            Dim Fecha As Date = LstFacturasEmitidas.GetVirtualValue(Index, "FechaFactura")
            Dim FechaOperacion As Date = LstFacturasEmitidas.GetVirtualValue(Index, "FechaValor")

            'Cabecera
            Dim Factura = ListFacts.CreateFactura(Ejercicio, FechaOperacion.Month)
            ' Maps each cancellation object to its list row, as in the other send routines.
            Hts(Factura) = Index
            Factura.Fecha = Fecha
            Factura.Numero = LstFacturasEmitidas.GetVirtualValue(Index, "NFra")
        Next

        If ListFacts.Facturas.Count <> 0 Then
            PA.UpdateInfo("Enviando Bajas de facturas emitidas al SII...")

            Dim Response As SII.Respuesta = ListFacts.Send(Certificado)

            If Response.EstadoEnvio <> Respuesta.Estados.SinRespuesta Then
                If Response.EstadoEnvio = Respuesta.Estados.Incorrecto Then
                    Throw New Exception(Response.MensajeError)
                Else
                    PA.UpdateInfo("Almacenando respuesta en la base de datos...")
                    PA.UpdateProgress(0, ListFacts.Facturas.Count)

                    Dim Count2 As Integer = 0
                    For Each FR In ListFacts.Facturas
                        Count2 += 1
                        PA.UpdateProgress(Count2)

                        ' The name passed is an empty string because cancellations carry no
                        ' customer data.
                        SaveResponse(FR, Preferences.CurrentEmpresa.NIF, String.Empty, TiposRegistroSII.SII_Emitidas, Nothing, TRS, Response, True)
                    Next
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Records the SII answer for one invoice. It reads the TSii register record by date, NIF,
    ''' number and type, sets its state (and, for accepted sends, its hash, version and identity
    ''' fields), saves it and then writes a TDetalleSII history line linked to it. Factura is
    ''' late-bound so that any of the four SII invoice classes can be passed.
    ''' </summary>
    Private Sub SaveResponse(ByVal Factura As Object, ByVal NIF As String, ByVal NombreFiscal As String, ByVal TipoFra As TiposRegistroSII, ByVal Version As Byte(), ByVal TRS As SqlTransaction, ByVal Response As SII.Respuesta, ByVal Baja As Boolean)
        ' The detail buffer is cleared so that no field from the previous invoice leaks into this
        ' history line.
        Call TDetalleSII.Clear()

        ' A failed read throws, and the surrounding worker stores the error for that group.
        If TSii.Read(Factura.Fecha, NIF, Factura.Numero, TipoFra, TRS, TransactionSaveName) = False Then Throw Preferences.CurrentConection.LastErrorMsg

        ' The outcome decides the fields written. An incorrect request gives Err on the detail
        ' only. A rejected invoice in a partially correct batch gives Err. Acceptance with errors
        ' gives Warning, and anything else gives OK with the CSV.
        If Response.EstadoEnvio = Respuesta.Estados.Incorrecto Then
            TDetalleSII.Resultado = EstadosSII.Err
            TDetalleSII.Mensaje = Response.MensajeError
        ElseIf Response.EstadoEnvio = Respuesta.Estados.CorrectoParcial AndAlso Factura.Estado = SumFactEmi.EstadoRegistroType.Incorrecto Then
            ' The register record is marked Err only if it had no state yet and this is not a
            ' cancellation. An existing state is left as it was.
            If Baja = False AndAlso TSii.Estado = EstadosSII.Nothing Then TSii.Estado = EstadosSII.Err 'No actualizo la fila porque necesita un envio de Alta o Modificación
            TDetalleSII.Resultado = EstadosSII.Err
            TDetalleSII.Mensaje = Factura.ErrMessage
        ElseIf Factura.Estado = SumFactEmi.EstadoRegistroType.AceptadoConErrores Then
            ' A cancellation clears the stored version and hash. A send stores them with the
            ' identity that was sent, so the next build can be compared against them.
            If Baja Then
                TSii.LastRowVersion = Nothing
                TSii.SiiHash = Nothing
            Else
                TSii.LastRowVersion = Version
                TSii.SiiHash = Factura.Hash
                TSii.NombreFiscal = NombreFiscal
                ' Mono refuses to unbox the SII record's document type as the table's enum: it goes across as its byte.
                TSii.TipoNIF = CByte(Factura.TipoDocumentoIVA)
                ' The warning state still stores the sent data, the same as full acceptance, but
                ' without the CSV.
                TSii.Pais = Factura.CodigoPais
            End If
            TSii.Estado = EstadosSII.Warning
            TDetalleSII.Resultado = EstadosSII.Warning
            TDetalleSII.Mensaje = Factura.ErrMessage
        Else
            ' Same storage rules as for the warning branch. In addition, the response CSV is kept
            ' on the record.
            If Baja Then
                TSii.LastRowVersion = Nothing
                TSii.SiiHash = Nothing
            Else
                TSii.LastRowVersion = Version
                TSii.SiiHash = Factura.Hash
                TSii.NombreFiscal = NombreFiscal
                ' Mono refuses to unbox the SII record's document type as the table's enum: it goes across as its byte.
                TSii.TipoNIF = CByte(Factura.TipoDocumentoIVA)
                TSii.Pais = Factura.CodigoPais
            End If
            TSii.CSV = Response.CSV
            TSii.Estado = EstadosSII.OK
            TDetalleSII.Resultado = EstadosSII.OK
            TDetalleSII.Mensaje = If(Baja, "Baja de la factura", "Aceptada")
        End If

        ' The register record is saved before the detail line, whose SII field then takes the
        ' record's ID.
        If TSii.Update(TRS, TransactionSaveName) = False Then Throw TDetalleSII.ICONN.LastErrorMsg

        ' The detail line takes the response timestamp and CSV, and is written in the same
        ' transaction under the group savepoint.
        TDetalleSII.Fecha = Response.TimeStamp
        TDetalleSII.CSV = Response.CSV
        TDetalleSII.SII = TSii.ID
        If TDetalleSII.Update(TRS, TransactionSaveName) = False Then Throw TDetalleSII.ICONN.LastErrorMsg
    End Sub

#End Region

End Class
End Namespace
