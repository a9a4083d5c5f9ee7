' Lets the user pick uninvoiced albaranes and turn them into sales invoices in one batch.
' ConfigureReportDefinition builds a query over AlbaranesVenta. SetChecksumField rewrites its
' trailing result columns whenever the client box, the grouping option or the checkboxes change.
' Busca runs the query and shows the rows grouped by a SQL CHECKSUM value. CmdFacturar_Click
' gathers the checked rows into one FactItem per checksum and runs Facturar under a progress
' dialog, which creates every invoice inside a single SQL transaction; IsLoading keeps the change
' handlers from searching until the constructor has finished.
Imports FENLEREN.Data
Imports FENLEREN.Data.Maestros
Imports FENLEREN.Data.Movimientos.Almacen
Imports FENLEREN.Data.GlobalCompoments
Imports FENLEREN.Windows.Components
Imports FENLEREN.Windows.Tools
Imports FENLEREN.Windows.Movimientos
Imports FENLEREN.Windows.Movimientos.CommonDialogs
Imports FENLEREN.Data.Maestros.Clientes
Imports Pribeza.Data
Imports Pribeza.Injection
Imports Pribeza.Threading
Imports Pribeza.WinForms
Imports Pribeza.Forms
Imports Pribeza.Reporting
Imports System.ComponentModel

Namespace Movimientos.Ventas
<BlockableForm("Movimientos de Venta", "Emisión de facturas")> _
Public Class FrmFacturacionMultiple
    Inherits Pribeza.Language.LanguageForm

    ''' <summary>
    ''' Query definition shared by SetChecksumField and Busca; it is created in
    ''' ConfigureReportDefinition and disposed in OnFormClosed.
    ''' </summary>
    Protected RD As ReportDefinition

    ''' <summary>
    ''' True while the constructor runs, so the grouping and checkbox handlers, which may fire while
    ''' controls are initialized, skip SetChecksumField and Busca; it is cleared only after RD
    ''' exists.
    ''' </summary>
    Protected IsLoading As Boolean = True

#Region " Windows Form Designer generated code "
    Public Sub New()

        MyBase.New()

        'El Diseñador de Windows Forms requiere esta llamada.
        InitializeComponent()
        VerifyDenied(Me.GetType())
        ' Establecemos la fecha inicial
        TxtFecha.DateValue = Today
        ' Must follow InitializeComponent because SetChecksumField, called at the end of
        ' ConfigureReportDefinition, reads the list's column count and the option controls.
        ConfigureReportDefinition()
        IsLoading = False
    End Sub

#End Region

    ''' <summary>
    ''' Swallows '.' and ',' so neither character is typed into the series box.
    ''' </summary>
    Private Sub TxtSerie_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtSerie.KeyPress
        If e.KeyChar = "." Or e.KeyChar = "," Then
            e.Handled = True
            TxtSerie.Text = TxtSerie.Text
        End If
    End Sub
    ''' <summary>
    ''' F2 opens the selected albaran, F3 opens the search dialog and F5 invoices, by clicking the
    ''' matching buttons; returning True consumes the key, and any other key takes the normal path.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        Dim e As New System.Windows.Forms.PreviewKeyDownEventArgs(keyData)
        If e.KeyCode = Keys.F2 Then
            Me.CmdShowAlbaran.PerformClick()
            Return True
        ElseIf e.KeyCode = Keys.F3 Then
            Me.CmdSearchAlbaranes.PerformClick()
            Return True
        ElseIf e.KeyCode = Keys.F5 Then
            Me.CmdFacturar.PerformClick()
            Return True
        Else
            Return MyBase.ProcessCmdKey(msg, keyData)
        End If
    End Function
    ''' <summary>
    ''' Releases the query definition when the form closes; RD is set to Nothing so a later call
    ''' does not dispose it twice.
    ''' </summary>
    Protected Overrides Sub OnFormClosed(ByVal e As System.Windows.Forms.FormClosedEventArgs)
        If RD IsNot Nothing Then
            RD.Dispose()
            RD = Nothing
        End If
        MyBase.OnFormClosed(e)
    End Sub

    Private Sub CmdFacturar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdFacturar.Click
        ' Nothing is built unless every child control validates; this also runs
        ' TxtNumero_Validating, so the number is normalized before it is read below.
        If Me.ValidateChildren() Then
            ' Partimos de que la lista ya contiene datos
            Dim dic As New Dictionary(Of Integer, FactItem)
            Dim idx As Integer
            ' Checked rows that share a CheckSum value become one invoice: the first checked row
            ' of each checksum fills the FactItem header, and every checked row adds its ID and
            ' Version to that item's Albaranes.
            For Each idx In LstAlbaranes.VirtualCheckedIndices
                Dim Checksum As Integer = CInt(LstAlbaranes.GetVirtualValue(idx, "CheckSum"))
                If Not dic.ContainsKey(Checksum) Then
                    dic(Checksum) = New FactItem
                    dic(Checksum).CopiarObservaciones = ChkObservaciones.Checked
                    dic(Checksum).Cliente = LstAlbaranes.GetVirtualValue(idx, "ClienteEspecial").ToString.Trim
                    dic(Checksum).Delegacion = LstAlbaranes.GetVirtualValue(idx, "Delegacion").ToString.Trim
                    ' Keeps the row's Delegacion only when there is no group client and the
                    ' grouping option is not index 1. For example, index 0 with an empty
                    ' ClienteEspecial keeps it, while index 1 clears it in every case.
                    If Not (String.IsNullOrEmpty(dic(Checksum).Cliente) AndAlso RbgTipoGrupo.SelectedIndex <> 1) Then
                        dic(Checksum).Delegacion = Nothing
                    End If
                    ' Ignoring the albaranes' own data, or billing a group client, makes the
                    ' invoice take its fiscal data from the client record.
                    If ChkIgnorarAlbaranes.Checked OrElse Not String.IsNullOrEmpty(dic(Checksum).Cliente) Then
                        dic(Checksum).UsarDatosFiscalesCliente = True
                    End If
                    If Not String.IsNullOrEmpty(dic(Checksum).Cliente) Then
                        dic(Checksum).UsarCondicionesCliente = True
                    End If
                    ' Without a group client the invoice goes to the albaran's own client; this
                    ' runs after the checks above so they still see the empty value.
                    If String.IsNullOrEmpty(dic(Checksum).Cliente) Then
                        dic(Checksum).Cliente = LstAlbaranes.GetVirtualValue(idx, "Cliente").ToString.Trim
                    End If
                    ' A client typed in the box supplies the series; otherwise the row's SerieFact
                    ' is used, which prefers the group client's series over the albaran client's.
                    dic(Checksum).Serie = If(TxtCliente.Text <> String.Empty, _
                                             TClientes.SerieFact, _
                                             LstAlbaranes.GetVirtualValue(idx, "SerieFact"))
                End If
                dic(Checksum).Albaranes.AddRow( _
                                                CStr(LstAlbaranes.GetVirtualValue(idx, "ID")), _
                                                CType(LstAlbaranes.GetVirtualValue(idx, "Version"), Byte()))
            Next idx
            ' Los números de factura quedará serie+número
            Dim Serie As String = TxtNumero.Text
            ' A filled TxtNumero holds a full number built by TxtNumero_Validating; otherwise only
            ' the series, possibly empty, is passed, and Facturar tells the two apart by length.
            If Serie = String.Empty Then
                Serie = TxtSerie.Text
            End If
            ' Creamos el threading
            Dim resultado As Object = New ProgressDialog(AddressOf Facturar, Me).Start("Realizando Facturación", True, New Object() {Serie, TxtFecha.DateValue, dic})
            ' An Integer means no invoices were kept: 1 is a user cancel and shows nothing, while
            ' any other value, such as Facturar's 2, shows the database error.
            If TypeOf resultado Is Integer Then
                If Not resultado = 1 Then
                    ShowDbErrorMessage()
                End If
            Else
                ' Recuperamos la lista de identificadores para imprimir las facturas
                Dim Ids As List(Of String) = DirectCast(resultado, List(Of String))
                ' A single invoice opens in the invoice form; several go to the print dialog using
                ' the sales invoice template.
                If Ids.Count = 1 Then
                    Dim frm As FrmFacturasVenta = Injection.Resolve(Of FrmFacturasVenta)()
                    frm.IDTextBox.Text = Ids(0)
                    frm.IDTextBox.Validar()
                    ShowForm(frm)
                Else
                    Dim PH As New PrintHelper(FENLEREN.Data.Maestros.Otros.TipoPlantillas.FacturaDeVenta)
                    ShowForm(New DlgPrintDocuments(PH, Ids.ToArray))
                End If
                ' Re-busca
                Busca(False)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Shows the filter dialog before searching, unlike the re-searches triggered by option
    ''' changes.
    ''' </summary>
    Private Sub CmdSearchPedidos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSearchAlbaranes.Click
        Busca(True)
    End Sub
    Private Sub CmdCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdCancelar.Click
        DialogResult = DialogResult.Cancel
        Close()
    End Sub

    ''' <summary>
    ''' Runs on every check change: invoicing is enabled only with at least one row checked, and the
    ''' select-all button switches caption and image when every item is checked.
    ''' </summary>
    Private Sub LstAlbaranes_ItemChecked(ByVal sender As Object, ByVal e As System.EventArgs) Handles LstAlbaranes.VirtualCheckChanged
        CmdFacturar.Enabled = (LstAlbaranes.VirtualCheckedIndices.Count > 0)
        If LstAlbaranes.VirtualCheckedIndices.Count = LstAlbaranes.Items.Count Then
            CmdSelectAll.Text = "Cancelar selección"
            CmdSelectAll.Image = My.Resources.Resources.uncheck
        Else
            CmdSelectAll.Text = "Seleccionar Todo"
            CmdSelectAll.Image = My.Resources.Resources.CheckBoxes
        End If
        ' Pre-fills TxtNumero when every checked row has the same FacturaAnterior, with a null
        ' counting as empty. Two rows with equal values fill it in; a mixed pair, or one value and
        ' one null, clears it. With nothing checked, FacturaComun stays Nothing and the If below
        ' turns it into an empty string.
        Dim FacturaComun As String = Nothing
        For Each idx As Integer In LstAlbaranes.VirtualCheckedIndices
            Dim ultfac As String = String.Empty
            If Not IsDBNull(LstAlbaranes.GetVirtualValue(idx, "FacturaAnterior")) Then
                ultfac = CStr(LstAlbaranes.GetVirtualValue(idx, "FacturaAnterior"))
            End If
            If FacturaComun Is Nothing Then
                FacturaComun = ultfac
            ElseIf FacturaComun <> ultfac Then
                FacturaComun = String.Empty
                Exit For
            End If
        Next idx
        TxtNumero.Text = If(FacturaComun, String.Empty)
    End Sub

    ''' <summary>
    ''' Changing the grouping option rebuilds the checksum and searches again without the dialog, so
    ''' the list groups follow the new rule.
    ''' </summary>
    Private Sub RbgTipoGrupo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RbgTipoGrupo.SelectedIndexChanged
        If Not IsLoading Then
            SetChecksumField()
            Busca(False)
        End If
    End Sub

    ''' <summary>
    ''' Both checkboxes change the checksum expression, so either one triggers the same rebuild and
    ''' search.
    ''' </summary>
    Private Sub ChkReferencia_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkReferencia.CheckedChanged, ChkIgnorarAlbaranes.CheckedChanged
        If Not IsLoading Then
            SetChecksumField()
            Busca(False)
        End If
    End Sub
    Private Sub TxtCliente_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtCliente.Validated
        ErrorProvider.SetError(DirectCast(sender, Control), Nothing)
    End Sub

    Private Sub TxtCliente_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TxtCliente.Validating
        ' A complete lock cancels validation, which keeps focus in the box and skips the
        ' re-search; a warning lock only shows the warning icon. The negative padding moves each
        ' icon left by the icon width plus 2 pixels so the two providers do not overlap.
        Select Case TClientes.TipoBloqueo
            Case LockTypes.Warning
                WarningProvider.SetIconPadding(TxtCliente, ErrorProvider.Icon.Width * -1 - 2)
                WarningProvider.SetError(DirectCast(sender, Control), "Advertencia de cliente:" & vbCrLf & TClientes.TextoBloqueo)
                ErrorProvider.SetError(DirectCast(sender, Control), Nothing)
            Case LockTypes.CompleteLock
                ErrorProvider.SetIconPadding(TxtCliente, ErrorProvider.Icon.Width * -1 - 2)
                ErrorProvider.SetError(DirectCast(sender, Control), "Bloqueo de cliente:" & vbCrLf & TClientes.TextoBloqueo)
                WarningProvider.SetError(DirectCast(sender, Control), Nothing)
                TxtCliente.SelectAll()
                e.Cancel = True
                Exit Sub
            Case Else
                WarningProvider.SetError(DirectCast(sender, Control), Nothing)
        End Select
        ' Only a changed client rebuilds the checksum and searches again, because a typed client
        ' changes the billing columns of every row.
        If TxtCliente.LastValue <> TxtCliente.Text Then
            SetChecksumField()
            Busca(False)
        End If
    End Sub
    Private Sub TxtCliente_ValidationFails(ByVal sender As Object, ByVal e As Pribeza.WinForms.ValidationFailsEventArgs) Handles TxtCliente.ValidationFails
        ErrorProvider.SetIconPadding(DirectCast(sender, Control), -18)
        ErrorProvider.SetError(DirectCast(sender, Control), "El código de cliente proporcionado no existe en la base de datos.")
    End Sub

    ''' <summary>
    ''' Unchecks every row when all are checked and otherwise checks all of them; an empty list does
    ''' nothing.
    ''' </summary>
    Private Sub CmdSelectAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdSelectAll.Click
        If LstAlbaranes.VirtualListSize <> 0 Then
            If LstAlbaranes.VirtualCheckedIndices.Count = LstAlbaranes.VirtualListSize Then
                LstAlbaranes.UncheckAllItems()
            Else
                LstAlbaranes.CheckAllItems()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs on both boxes so the number is rebuilt when either one changes. Spaces are removed, the
    ''' number is padded to 10 characters, and its leading characters are replaced by the series:
    ''' with series "A2" and number "15", "0000000015" loses two characters and becomes
    ''' "A200000015". Running it again on that result gives the same value, and an empty number
    ''' stays empty.
    ''' </summary>
    Private Sub TxtNumero_Validating(ByVal sender As Object, ByVal e As CancelEventArgs) Handles TxtSerie.Validating, TxtNumero.Validating
        Dim numero As String = TxtNumero.Text.Trim.Replace(" ", "")
        If numero <> String.Empty Then
            ' Los 10 caracteres del número incluyen la serie
            numero = TxtSerie.Text & numero.PadLeft(10, "0"c).Substring(TxtSerie.Text.Length)
        End If
        TxtNumero.Text = numero
    End Sub
    Private Sub TxtFecha_DateValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtFecha.DateValueChanged
        ErrorProvider.SetError(DirectCast(sender, Control), Nothing)
    End Sub

    Private Sub TxtFecha_ValidationFails(ByVal sender As Object, ByVal e As Pribeza.WinForms.ValidationFailsEventArgs) Handles TxtFecha.ValidationFails
        ErrorProvider.SetIconPadding(DirectCast(sender, Control), -34)
        ErrorProvider.SetError(DirectCast(sender, Control), "Debe indicar una fecha")
    End Sub
    ''' <summary>
    ''' Opens the first selected albaran and re-syncs the list when that form closes; ShowForm may
    ''' return Nothing, in which case no handler is attached.
    ''' </summary>
    Private Sub CmdShowAlbaran_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdShowAlbaran.Click
        If LstAlbaranes.SelectedIndices.Count = 0 Then Return
        Dim ID As String = LstAlbaranes.GetVirtualItem(LstAlbaranes.SelectedIndices(0)).Text
        Dim frm As FrmAlbaranesVenta = DirectCast(ShowForm(GetType(FrmAlbaranesVenta)), FrmAlbaranesVenta)
        If frm IsNot Nothing Then
            frm.IDTextBox.Text = ID
            frm.IDTextBox.Validar()
            AddHandler frm.FormClosed, AddressOf OnCloseAlbaran
        End If
    End Sub

    Private Sub CmdMostrarCliente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdMostrarCliente.Click
        If LstAlbaranes.SelectedIndices.Count = 0 Then Return
        Dim ID As String = CStr(LstAlbaranes.GetVirtualValue(LstAlbaranes.SelectedIndices(0), "Cliente"))
        Dim frm As FENLEREN.Windows.Maestros.Clientes.FrmClientes = DirectCast(ShowForm(GetType(FENLEREN.Windows.Maestros.Clientes.FrmClientes)), FENLEREN.Windows.Maestros.Clientes.FrmClientes)
        If frm IsNot Nothing Then
            frm.IDTextBox.Text = ID
            frm.IDTextBox.Validar()
            AddHandler frm.FormClosed, AddressOf OnCloseCliente
        End If
    End Sub
    ''' <summary>
    ''' Does nothing if this form is already disposed or no row is selected. When the closed form
    ''' held the selected albaran, it searches again and reselects that albaran by ID, because its
    ''' data or grouping may have changed.
    ''' </summary>
    Private Sub OnCloseAlbaran(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.IsDisposed Then Return
        If LstAlbaranes.SelectedIndices.Count = 0 Then Return
        Dim IdAlbaran As String = LstAlbaranes.GetVirtualItem(LstAlbaranes.SelectedIndices(0)).Text
        If CType(sender, FrmAlbaranesVenta).TAlbaranesVenta.ID = IdAlbaran Then
            Busca(False)
            For j As Integer = 0 To LstAlbaranes.VirtualListSize - 1
                If LstAlbaranes.GetVirtualItem(j).Text = IdAlbaran Then
                    LstAlbaranes.SelectedIndices.Add(j)
                    LstAlbaranes.EnsureVisible(j)
                    Exit For
                End If
            Next j
        End If
    End Sub
    ''' <summary>
    ''' Works like OnCloseAlbaran but matches on the selected row's client, then reselects the first
    ''' row of that client after the search.
    ''' </summary>
    Private Sub OnCloseCliente(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.IsDisposed Then Return
        If LstAlbaranes.SelectedIndices.Count = 0 Then Return
        Dim IdCliente As String = CStr(LstAlbaranes.GetVirtualValue(LstAlbaranes.SelectedIndices(0), "Cliente"))
        If CType(sender, FENLEREN.Windows.Maestros.Clientes.FrmClientes).TClientes.ID = IdCliente Then
            Busca(False)
            For j As Integer = 0 To LstAlbaranes.VirtualListSize - 1
                If Convert.ToString(LstAlbaranes.GetVirtualValue(j, "Cliente")) = IdCliente Then
                    LstAlbaranes.SelectedIndices.Add(j)
                    LstAlbaranes.EnsureVisible(j)
                    Exit For
                End If
            Next j
        End If
    End Sub

    ''' <summary>
    ''' Builds the query once: joins, filters, result columns and sort. The order of the AddColumn
    ''' calls matters, because SetChecksumField addresses the last six columns by position.
    ''' </summary>
    Protected Overridable Sub ConfigureReportDefinition()
        RD = New ReportDefinition(IConn.DefaultConnection, "AlbaranesVenta", Preferences.CurrentSchema, "A")

        ' Definimos campos para filtros
        Dim TCli As New FENLEREN.Data.Maestros.Clientes.Clientes
        Dim TAlm As New FENLEREN.Data.Maestros.Articulos.Almacenes
        Dim TVend As New FENLEREN.Data.Maestros.Otros.Vendedores

        ' The nesting chains the albaran's client C to its billing group G through Grupo, and G to
        ' the group's own client Cx. All are outer joins, so an albaran without a group keeps its
        ' row, with nulls in G and Cx.
        Dim GrupoRelation As New Pribeza.Data.SearchRelation(Preferences.CurrentSchema, _
                                                          "Clientes", "Cliente", "ID", _
                                                          RelationType.OuterJoin, "Cx")
        GrupoRelation = New Pribeza.Data.SearchRelation(Preferences.CurrentSchema, _
                                                     "GruposFact", "Grupo", "ID", _
                                                     RelationType.OuterJoin, "G", _
                                                     GrupoRelation)
        RD.AddRelation(Preferences.CurrentSchema, "Clientes", "Cliente", "ID", RelationType.OuterJoin, "C", _
                       GrupoRelation)

        ' Delegaciones is matched on both the client and the delegation code.
        RD.AddRelation(Preferences.CurrentSchema, "Delegaciones", _
                       New String() {"Cliente", "Delegacion"}, _
                       New String() {"Cliente", "ID"}, _
                       RelationType.OuterJoin, "D")
        RD.AddRelation(Preferences.CurrentSchema, "Almacenes", "Almacen", "ID", RelationType.OuterJoin, "Am")
        RD.AddRelation(Preferences.CurrentSchema, "Vendedores", "Vendedor", "ID", RelationType.OuterJoin, "Vd")
        RD.AddRelation(Preferences.CurrentSchema, "FPagos", "FPago", "ID", RelationType.OuterJoin, "Fp")

        ' Añadimos la relación con los pedidos
        RD.AddOuterApply(String.Format("SELECT MAX(Estado_ToText) AS EstadoPedido FROM {0}.LineasAlbaranesVenta X" + vbCrLf + vbTab + _
                                "                                LEFT JOIN {1}.PedidosCliente Y ON Y.ID = X.NumPedido" + vbCrLf + vbTab + _
                                "                                WHERE X.Albaran = A.ID", Preferences.CurrentSchema, Preferences.CurrentSchema), "Z")

        ' Filtro Solo albaranes no facturados
        RD.Fields.Add(New SearchDateField("Desde Fecha", SearchCondition.GreaterOrEqualThan, "A.Fecha"))
        RD.Fields.Add(New SearchDateField("Hasta Fecha", SearchCondition.LessOrEqualThan, "A.Fecha"))

        RD.AddTextFilter("Nombre Cliente", SearchCondition.Contains, New String() {"A.ClNombreFiscal", "A.ClNombreComercial"})
        RD.AddTextFilter("Nombre Delegación", SearchCondition.Contains, New String() {"D.Nombre"})

        RD.AddTextFilter("Desde Cliente", SearchCondition.GreaterOrEqualThan, True, 6, New String() {"A.Cliente"}).RelatedTable = TCli
        RD.AddTextFilter("Hasta Cliente", SearchCondition.LessOrEqualThan, True, 6, New String() {"A.Cliente"}).RelatedTable = TCli
        RD.AddTextFilter("Exluir Clientes (Separar con &)", SearchCondition.NotLike, New String() {"A.Cliente"}).RelatedTable = TCli
        RD.AddTextFilter("Desde Vendedor", SearchCondition.GreaterOrEqualThan, True, 3, New String() {"A.Vendedor"}).RelatedTable = TVend
        RD.AddTextFilter("Hasta Vendedor", SearchCondition.LessOrEqualThan, True, 3, New String() {"A.Vendedor"}).RelatedTable = TVend
        RD.AddTextFilter("Desde Almacen", SearchCondition.GreaterOrEqualThan, True, 2, New String() {"A.Almacen"}).RelatedTable = TAlm
        RD.AddTextFilter("Hasta Almacen", SearchCondition.LessOrEqualThan, True, 2, New String() {"A.Almacen"}).RelatedTable = TAlm
        RD.AddTextFilter("Referencia", SearchCondition.Contains, New String() {"A.Referencia"})
        RD.AddTextFilter("Desde Número Albarán", SearchCondition.GreaterOrEqualThan, True, 10, New String() {"A.ID"})
        RD.AddTextFilter("Hasta Número Albarán", SearchCondition.LessOrEqualThan, True, 10, New String() {"A.ID"})
        RD.AddComboBoxFilter("Período de facturación", SearchCondition.Equal, _
                              Preferences.CurrentSchema & ".Periodos", "Nombre", _
                              New String() {"A.Periodo"}).CanDelete = True
        Dim sf As SearchComboBoxField = RD.AddComboBoxFilter("Filtro por pago", SearchCondition.Equal, _
                                                 New String() {"NO", "SI"}, _
                                                 New String() {"StatusPagado"})
        sf.ResultType = Pribeza.WinForms.DbContentType.IsFalse
        sf.CanDelete = True
        ' These hidden filters limit the search to albaranes with no Factura and with NoFacturable
        ' equal to 0.
        DirectCast(RD.AddTextFilter("No Facturadas", "NULL", SearchCondition.IsNull, New String() {"Factura"}), SearchField).Hidden = True
        Dim nf As SearchNumericField = RD.AddNumericFilter("Facturables", SearchCondition.Equal, New String() {"NoFacturable"})
        nf.Hidden = True
        nf.Result = 0

        ' Definimos campos para resultados de consulta
        RD.AddColumn("A.ID")
        RD.AddColumn("A.Fecha")
        RD.AddColumn("A.Cliente")
        RD.AddColumn("A.ClNombreFiscal", "NombreFiscal")
        RD.AddColumn("ISNULL(A.Delegacion, '')", "Delegacion")
        RD.AddColumn("ISNULL(D.Nombre, '')", "NombreDelegacion")
        RD.AddColumn("A.DtoGen")
        RD.AddColumn("A.DtoPp")
        RD.AddColumn("A.Rappel")
        RD.AddColumn("A.Neto")
        RD.AddColumn("A.Liquido")
        RD.AddColumn("A.Pendiente")
        RD.AddColumn("A.FacturaAnterior")
        RD.AddColumn("A.FechaFraAnterior")
        RD.AddColumn("Am.Nombre", "NombreAlmacen")
        RD.AddColumn("Vd.Nombre", "NombreVendedor")
        RD.AddColumn("Fp.Nombre", "NombreFPago")
        RD.AddColumn("Main.GetNameFromRegimenIVA(A.RegimenIVA)", "RegimenIVA")
        RD.AddColumn("A.Referencia")
        RD.AddColumn("Z.EstadoPedido") ' Esto va exactamente debajo de ClEstadoPedido
        ' Estos campos no aparecerán en el listado, pero se usarán para crear las facturas
        RD.AddColumn("ISNULL(G.Cliente, A.Cliente)", "ClienteFactura")
        RD.AddColumn("ISNULL(Cx.NombreFiscal, A.ClNombreFiscal)", "NombreFiscalFactura")
        ' Empty unless the row belongs to a billing group; CmdFacturar uses this to choose between
        ' the group client and the albaran's own client.
        RD.AddColumn("ISNULL(G.Cliente, '')", "ClienteEspecial")
        ' Sent with each albaran ID into FactItem.Albaranes.
        RD.AddColumn("A.Version")
        ' Prefers the group client's invoice series over that of the albaran's client.
        RD.AddColumn("ISNULL(Cx.SerieFact, C.SerieFact)", "SerieFact")
        ' Este campo se dejará en blanco para actualizar el resto de campos
        RD.AddColumn("Aquí va la columna de checksum", "CheckSum")

        ' Definimos campos de ordenación
        RD.SortBy.Add(New SortField("Default Sort", False, SortField.SortType.Manual, _
                            New ExtendedComboItem("Default", "ISNULL(G.Cliente, A.Cliente)")))
        ' Default order is by billing client, so rows of one invoice sit together;
        ' SetChecksumField switches the expression when a client is typed.
        RD.SortBy(0).DefaultIndex = 0

        ' Fills the CheckSum and client columns for the controls' initial state.
        SetChecksumField()
    End Sub
    ''' <summary>
    ''' Rewrites result columns by offset from the list's column count: intPos is ClienteFactura, +1
    ''' NombreFiscalFactura, +2 ClienteEspecial and +5 CheckSum. This matches
    ''' ConfigureReportDefinition only while the list has as many columns as results added before
    ''' ClienteFactura.
    ''' </summary>
    Protected Overridable Sub SetChecksumField()
        Dim intPos As Integer = LstAlbaranes.Columns.Count
        ' With a typed client, every row is billed to it: the three client columns become that
        ' literal code and name, so ClienteEspecial is not empty. The checksum leaves out client,
        ' payment and bank fields and splits only on tax, freight, discounts and charges, plus
        ' Delegacion for option 0 and Referencia when ChkReferencia is checked.
        If TxtCliente.Text <> String.Empty Then
            RD.Results(intPos + 5).FieldName = String.Format("CHECKSUM({0}A.RegimenIVA, A.TipoPortes, A.IvaPortes, A.IRPF, " + vbCrLf + _
                                                             "                                                            A.DtoGen, A.DtoPp, A.Rappel, A.GasFinan{1})", _
                                                             If(RbgTipoGrupo.SelectedIndex = 0, "A.Delegacion, ", ""), _
                                                             If(ChkReferencia.Checked, ", A.Referencia", ""))
            RD.SortBy(0).Items(0).Codigo = "A.Cliente"
            RD.Results(intPos).FieldName = DbFieldText.ToSqlString(TxtCliente.Text)
            RD.Results(intPos + 1).FieldName = DbFieldText.ToSqlString(TClientes.NombreFiscal)
            RD.Results(intPos + 2).FieldName = DbFieldText.ToSqlString(TxtCliente.Text)
        Else
            ' Without a typed client, rows of a billing group are keyed on the group client with
            ' the short field list. Other rows are keyed on their own client, payment terms, due
            ' days, IBAN and bank and, unless ChkIgnorarAlbaranes is checked, on the fiscal and
            ' address data stored in the albaran. Albaranes whose stored data differ therefore
            ' become separate invoices.
            RD.SortBy(0).Items(0).Codigo = "ISNULL(G.Cliente, A.Cliente)"
            RD.Results(intPos).FieldName = "ISNULL(G.Cliente, A.Cliente)"
            RD.Results(intPos + 1).FieldName = "ISNULL(Cx.NombreFiscal, A.ClNombreFiscal)"
            RD.Results(intPos + 2).FieldName = "ISNULL(G.Cliente, '')"
            RD.Results(intPos + 5).FieldName = String.Format("CASE WHEN G.Cliente IS NULL THEN CHECKSUM(A.Cliente, {0}" + vbCrLf + _
                               "                    {1}" + vbCrLf + _
                               "                    A.RegimenIVA, A.FPago, A.DiaVcto1, A.DiaVcto2, A.DiaVcto3, A.TipoPortes, A.IvaPortes, A.IRPF, A.IBAN, A.Banco, A.DtoGen, A.DtoPp, A.Rappel, A.GasFinan {2})" + vbCrLf + _
                               "                    ELSE CHECKSUM(G.Cliente, {3} A.RegimenIVA, A.TipoPortes, A.IvaPortes, A.IRPF, " + vbCrLf + _
                               "                    A.DtoGen, A.DtoPp, A.Rappel, A.GasFinan {4}) END", _
                                                             If(RbgTipoGrupo.SelectedIndex = 0, "A.Delegacion,", ""), _
                                                             If(ChkIgnorarAlbaranes.Checked, "", "ClNif, ClTipoNif, ClNombre, ClApellido1, ClApellido2, ClNombreFiscal, ClNombreComercial, CLDomicilio, ClPoblacion, CLProvincia, ClCP, ClTelfs, A.Pais,"), _
                                                             If(ChkReferencia.Checked, ", A.Referencia", ""), _
                                                             If(RbgTipoGrupo.SelectedIndex = 0, "A.Delegacion,", ""), _
                                                             If(ChkReferencia.Checked, ", A.Referencia", ""))
        End If
        ' Applied last, so it overrides both branches above and gives each albaran its own key.
        If RbgTipoGrupo.SelectedIndex = 2 Then
            RD.Results(intPos + 5).FieldName = "CHECKSUM(A.ID)" ' Esto se asegura que no se agrupe ninguno
        End If
    End Sub
    ''' <summary>
    ''' Runs RD and shows its filter dialog only when ShowDialog is True. A Nothing result is an
    ''' error or a user cancel; only errors are reported, and the list keeps its previous contents.
    ''' </summary>
    Protected Overridable Sub Busca(ByVal ShowDialog As Boolean)
        Dim ds As System.Data.DataSet = RD.CreateDataSet(ShowDialog, Me, True)
        If ds Is Nothing Then
            If Not (TypeOf CType(Preferences.CurrentConection, IConn).LastErrorMsg Is Pribeza.Data.Exceptions.CancelledByUser) Then
                MessageBox.Show("Se ha producido un error realizando la consulta:" + vbCrLf + _
                                CType(Preferences.CurrentConection, IConn).LastErrorMsg.Message, _
                                "Error en la BBDD", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
            Exit Sub
        End If
        LstAlbaranes.BeginUpdate()
        ' Grouping is switched off before the new table is loaded and switched on again afterwards
        ' with CheckSum as the key.
        LstAlbaranes.DisableVirtualGroups()
        ' Cargamos los datos de la consulta qque se encuentran en la primera tabla de las 1 ó 2 que pueden generar
        LstAlbaranes.SetVirtualData(ds.Tables(0))
        Dim ip As Integer = LstAlbaranes.Columns.Count
        ' Group headers are a format over column positions ip and ip+1, which are ClienteFactura
        ' and NombreFiscalFactura; with 20 list columns the format is "{20}: {21}".
        LstAlbaranes.EnableVirtualGroups("CheckSum", "{" + ip.ToString + "}: {" + (ip + 1).ToString + "}", "ClienteFactura")
        ' Nos posicionamos al principio de la lista
        If LstAlbaranes.VirtualListSize > 0 Then
            LstAlbaranes.EnsureVisible(0)
            LstAlbaranes.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
        End If
        ' Mono refuses to size the columns of an empty virtual list (it enumerates its items).
        If LstAlbaranes.VirtualListSize > 0 Then LstAlbaranes.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
        LstAlbaranes.EndUpdate()
    End Sub
    ''' <summary>
    ''' Runs under ProgressDialog; Parameters must hold the series or number, the date and the
    ''' FactItem dictionary, in that order. PA.Result ends as 2 when the current warehouse can't be
    ''' read or an invoice fails, 1 when cancelled, or the list that CmdFacturar uses as invoice
    ''' IDs.
    ''' </summary>
    Protected Overridable Sub Facturar(ByVal Parameters As Object, ByVal PA As ProgressArguments)
        Dim Serie As String = CStr(Parameters(0))
        Dim Fecha As Date = CDate(Parameters(1))
        Dim dic As Dictionary(Of Integer, FactItem) = DirectCast(Parameters(2), Dictionary(Of Integer, FactItem))
        Dim okList As New List(Of String)
        Dim i As Integer = 0
        PA.UpdateInfo("Realizando las facturas....")
        ' Progress runs from 0 to the number of groups and is refreshed on every fifth group.
        PA.UpdateProgress(CUInt(i), CUInt(dic.Keys.Count))
        Using TA As New AlbaranesVenta
            Using TAlm As New FENLEREN.Data.Maestros.Articulos.Almacenes
                If TAlm.Read(Preferences.CurrentAlmacen) = False Then
                    PA.Result = 2
                    Exit Sub
                End If
                ' Every invoice shares this transaction, which is committed only after all groups
                ' succeed. Leaving the Using block without Commit, as on a failed invoice,
                ' disposes the SqlTransaction, and that rolls back the invoices already written.
                Using tr As SqlClient.SqlTransaction = CType(Preferences.CurrentConection.NewTransaction, SqlClient.SqlTransaction)
                    FENLEREN.Data.Common.AuditTrail.AuditTrail.EnsureAuditID(tr, "Proceso de Facturación múltiple")
                    For Each Key As Integer In dic.Keys
                        i += 1
                        If i Mod 5 = 0 Then
                            PA.UpdateProgress(CUInt(i))
                        End If
                        If PA.CancelPending Then
                            ' RollBack
                            tr.Rollback()
                            PA.Result = 1
                            Exit Sub
                        End If
                        ' Series precedence for each group: the number or series typed on the
                        ' form, then the group's series, the warehouse's, the user's and the
                        ' company's. A 10-character Serie is a full number and skips ResolveSerie;
                        ' shorter values, including an empty one, are resolved with the date and
                        ' warehouse.
                        Dim lSerie As String = Serie
                        If lSerie = String.Empty Then lSerie = dic(Key).Serie
                        If lSerie = String.Empty Then lSerie = TAlm.SerieFacturaVenta
                        If lSerie = String.Empty Then lSerie = Preferences.UserPreferences.SerieFacturaVenta
                        If lSerie = String.Empty Then lSerie = Preferences.CurrentEmpresa.SerieFacturaVenta
                        ' Llamamos a la validación de la serie...
                        If Serie.Length < 10 Then lSerie = Validations.ResolveSerie(lSerie, Fecha, TAlm.ID, True)
                        ' Realizamos las facturas
                        If Not TA.Facturar(lSerie, Fecha, dic(Key), tr) Then
                            PA.Result = 2
                            Exit Sub
                        End If
                        ' CmdFacturar opens or prints these values as invoice IDs.
                        okList.Add(lSerie)
                        ' lSerie is copied from Serie at the top of each iteration, so any change
                        ' BuscaProx makes to Serie reaches the next group.
                        If Serie.Length = 10 Then
                            ' Incrementamos los números de factura
                            Pribeza.Data.DataTable.BuscaProx(Serie)
                        End If
                    Next Key
                    ' Reached only if no group failed and no cancel was requested.
                    tr.Commit()
                    ' Si llega hasta aqui es que todo ha ido fenomenal
                    PA.Result = okList
                End Using
            End Using
        End Using
    End Sub
End Class
End Namespace
