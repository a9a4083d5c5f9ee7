' A document picker dialog lists the documents of one template type, lets the user assign a
' template and a printer to each selected row, and then previews, prints, exports or emails them.
' The constructor fills the printer and template combos, lets PrintHelper set up the report
' definition RD, and can lock the list to a given set of IDs. TsBuscar_Click reloads the list from
' RD as Documento rows. Selecting rows pushes their shared template and printer into the combos,
' with SelectingItem stopping the combo handlers from writing back. Each output handler groups the
' selected rows, by template and also by printer or email address, and makes one PrintHelper call
' per group.
Imports CrystalDecisions
Imports CrystalDecisions.Shared
Imports System.Drawing.Printing
Imports FENLEREN.Data.Maestros
Imports FENLEREN.Data.Maestros.Otros
Imports Pribeza
Imports Pribeza.SQL
Imports FENLEREN.Data.Common
Imports FENLEREN.Windows.Components
Imports FENLEREN.Windows.Cache.Plantillas


Namespace Movimientos.CommonDialogs
Public Class DlgPrintDocuments

#Region " Miembros "

    ''' <summary>
    ''' A list row built from one reader record. Text holds the ID, and the subitems are added in a
    ''' fixed order: 1 Fecha, 2 Tercero, 3 NombreFiscal, 4 NombreComercial, 5 Referencia, 6 Liquido,
    ''' 7 Plantilla, 8 Impresora, 9 email. The Plantilla, Impresora and email properties read
    ''' indices 7, 8 and 9, so the Add calls must keep this order.
    ''' </summary>
    Private Class Documento
        Inherits ListViewItem

        ''' <summary>
        ''' The reader must sit on a row with all these columns. Only Liquido, Plantilla, Impresora
        ''' and IDPlantilla are checked for DBNull, and they become empty strings.
        ''' </summary>
        Public Sub New(ByVal DR As SqlClient.SqlDataReader)
            MyBase.New(DR("ID").ToString)
            ' The date is shown as day/month/year, so a value of 5 March reads as 05/03 followed
            ' by the year.
            SubItems.Add(Format(DR("Fecha"), "dd/MM/yyyy"))
            SubItems.Add(DR("Tercero"))
            SubItems.Add(DR("NombreFiscal"))
            SubItems.Add(DR("NombreComercial"))
            SubItems.Add(DR("Referencia"))
            If IsDBNull(DR("Liquido")) Then
                SubItems.Add(String.Empty)
            Else
                ' The amount gets two decimals, a leading zero, no parentheses for negatives, and
                ' digit grouping. For example, 1234.5 shows as 1,234.50 with the current culture's
                ' separators.
                SubItems.Add(FormatNumber(DR("Liquido"), 2, TriState.True, TriState.False, TriState.True))
            End If
            SubItems.Add(If(IsDBNull(DR("Plantilla")), String.Empty, DR("Plantilla")))
            SubItems.Add(If(IsDBNull(DR("Impresora")), String.Empty, DR("Impresora")))
            SubItems.Add(DR("email"))
            ' The template ID is not shown as a column. It is the key used to group rows and to
            ' fetch templates from CachePlantillas.
            _IdPlantilla = If(IsDBNull(DR("IDPlantilla")), String.Empty, DR("IDPlantilla"))
        End Sub

        ''' <summary>
        ''' ID is just the item Text, so Doc.ID and Doc.Text are the same value.
        ''' </summary>
        Public Property ID As String
            Get
                Return MyBase.Text
            End Get
            Set(value As String)
                Text = value
            End Set
        End Property

        Private _IdPlantilla As String = String.Empty

        Public Property IdPlantilla As String
            Get
                Return _IdPlantilla
            End Get
            Set(value As String)
                _IdPlantilla = value
            End Set
        End Property

        Public Property Plantilla As String
            Get
                Return SubItems.Item(7).Text
            End Get
            Set(value As String)
                SubItems.Item(7).Text = value
            End Set
        End Property

        Public Property Impresora As String
            Get
                Return SubItems.Item(8).Text
            End Get
            Set(value As String)
                SubItems.Item(8).Text = value
            End Set
        End Property

        Public Property email As String
            Get
                Return SubItems.Item(9).Text
            End Get
            Set(value As String)
                SubItems.Item(9).Text = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' True while the selection handler fills the combos, so the combo change handlers skip writing
    ''' back into the selected rows.
    ''' </summary>
    Private SelectingItem As Boolean = False
    ''' <summary>
    ''' Nothing until the constructor's callback to PrintHelper. The ID filter and every search
    ''' dereference it afterwards.
    ''' </summary>
    Private RD As Pribeza.Data.ReportDefinition
    Private PrintHelper As PrintHelper

#End Region

#Region " Constructor "

    ''' <summary>
    ''' IdList is optional. With no IDs the user searches freely; with IDs the list is locked to
    ''' those documents.
    ''' </summary>
    Public Sub New(ByVal PrintHelper As PrintHelper, ByVal ParamArray IdList() As String)
        InitializeComponent()
        Me.PrintHelper = PrintHelper
        For Each Printer As String In Printing.PrinterSettings.InstalledPrinters
            CmbImpresora.Items.Add(Printer)
        Next
        ' Only templates whose Tipo equals the numeric value of PrintHelper.Type are offered.
        Me.CmbPlantilla.LoadTable(FENLEREN.Data.GlobalCompoments.Preferences.CurrentSchema, _
                                  "Plantillas", "Nombre", _
                                  New Pribeza.Data.SearchNumericField("", Pribeza.Data.SearchCondition.Equal, "Tipo", CDec(Me.PrintHelper.Type)))
        ' RD is passed to the callback before anything uses it, because the ID filter and
        ' CreateReader below depend on its value.
        Me.PrintHelper.OnConfigureSearchCallback(Me, RD)
        If IdList IsNot Nothing AndAlso IdList.Length > 0 Then
            ' The IDs are joined with "?" into one text, so {"12","15"} becomes "12?15". It is
            ' passed as a single equal-text filter on A.ID.
            Dim Search As String = String.Join("?", IdList)
            ' The search button and its separator are hidden, rows cannot be removed, and the
            ' search runs at once. Because TsBuscar is now hidden, CreateReader receives False.
            TsBuscar.Visible = False
            ToolStripSeparator1.Visible = False
            RD.AddTextFilter("Filtro IDs", Search, Pribeza.Data.SearchCondition.Equal, "A.ID")
            LstDocumentos.AllowRemove = False
            TsBuscar_Click(Nothing, System.EventArgs.Empty)
        End If
        ' The send-format combo is only shown for sales invoices, because only that type reads
        ' ExportFraFormatType in the email handlers.
        If Me.PrintHelper.Type <> TipoPlantillas.FacturaDeVenta Then
            CmbTipoEnvio.Visible = False
            TsEnvioSeparator.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' The search button is clicked as the dialog is first shown.
    ''' </summary>
    Protected Overrides Sub OnShown(ByVal e As System.EventArgs)
        TsBuscar.PerformClick()
        MyBase.OnShown(e)
    End Sub

#End Region

#Region " Procedimientos auxiliares "

    ''' <summary>
    ''' Returns Nothing when the user cancels. Otherwise the chosen path is stored in
    ''' PrintHelper.InitialDirectory, so the next dialog opens there.
    ''' </summary>
    Private Function GetFolder() As String
        Using folderDialog As New FolderBrowserDialog
            folderDialog.SelectedPath = PrintHelper.InitialDirectory
            folderDialog.ShowNewFolderButton = True
            If folderDialog.ShowDialog = DialogResult.Cancel Then Return Nothing
            Me.PrintHelper.InitialDirectory = folderDialog.SelectedPath
            Return folderDialog.SelectedPath
        End Using
    End Function

    ''' <summary>
    ''' The name is cleaned with ClearPath and given a .pdf extension. If that file exists, a
    ''' six-digit counter is appended until a free name is found: Factura.pdf, then
    ''' Factura000001.pdf, then Factura000002.pdf. The check only sees files that exist at the
    ''' moment of the call.
    ''' </summary>
    Private Function GetFileName(ByVal Folder As String, ByVal Name As String) As String
        Name = Pribeza.IO.Path.Path.ClearPath(Name)
        Dim NewName As String = System.IO.Path.Combine(Folder, Name & ".pdf")
        Dim Index As Integer = 0
        While System.IO.File.Exists(NewName)
            Index += 1
            NewName = System.IO.Path.Combine(Folder, Name & Index.ToString.PadLeft(6, "0"c) & ".pdf")
        End While
        Return NewName
    End Function

    ''' <summary>
    ''' All four output buttons need both a chosen template and at least one selected row.
    ''' </summary>
    Private Sub EnableButtons()
        Me.TsPrintPreview.Enabled = CmbPlantilla.SelectedIndex >= 0 AndAlso LstDocumentos.SelectedItems.Count > 0
        Me.TsPrint.Enabled = CmbPlantilla.SelectedIndex >= 0 AndAlso LstDocumentos.SelectedItems.Count > 0
        Me.TsPdf.Enabled = CmbPlantilla.SelectedIndex >= 0 AndAlso LstDocumentos.SelectedItems.Count > 0
        Me.TsEmail.Enabled = CmbPlantilla.SelectedIndex >= 0 AndAlso LstDocumentos.SelectedItems.Count > 0
    End Sub

#End Region

#Region " Procedimientos de Búsqueda de Documentos "

    ''' <summary>
    ''' Reloads the list from RD, and the visibility of the search button is passed to CreateReader.
    ''' If the reader is Nothing, a database error is shown and the current list is left untouched.
    ''' </summary>
    Private Sub TsBuscar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TsBuscar.Click

        Using DR As SqlClient.SqlDataReader = RD.CreateReader(TsBuscar.Visible, Me)
            If DR Is Nothing Then
                Tools.Tools.ShowDbErrorMessage()
                Exit Sub
            End If
            ' The selection is cleared first, so that removing the items does not act on selected
            ' rows.
            LstDocumentos.SelectedIndices.Clear()
            LstDocumentos.BeginUpdate()
            LstDocumentos.Items.Clear()
            ' The list is capped at 500 rows. The read happens before the count test, so the 501st
            ' record is read but not added, and any further records are ignored.
            While DR.Read() AndAlso LstDocumentos.Items.Count < 500
                Dim Docu As New Documento(DR)
                ' A stored printer that is not installed here is blanked. Such rows then fall back
                ' to the printer prompt in TsPrint_Click.
                If Not CmbImpresora.Items.Contains(Docu.Impresora) Then
                    Docu.Impresora = String.Empty
                End If
                LstDocumentos.Items.Add(Docu)
            End While
            LstDocumentos.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
            LstDocumentos.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
            LstDocumentos.EndUpdate()
        End Using
        ' Runs after the reader is disposed, and only when it was not Nothing.
        LblTotalRegistros.Text = LstDocumentos.Items.Count.ToString & " Documentos en la lista"
    End Sub

#End Region

#Region " Procedimientos de la lista "

    ''' <summary>
    ''' Muestra el documento que contenga la lista.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub LstDocumentos_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles LstDocumentos.DoubleClick
        ' Opens the editing form that matches PrintHelper.Type and loads the first selected
        ' document into it. A type not listed leaves Form as Nothing, and nothing happens.
        Dim Form As Components.BaseWindow = Nothing

        Select Case PrintHelper.Type
            Case TipoPlantillas.PresupuestoDeVenta
                Form = Tools.Tools.ShowForm(GetType(Movimientos.Ventas.FrmPresupuestos))
            Case TipoPlantillas.PedidoDeCliente
                Form = Tools.Tools.ShowForm(GetType(Movimientos.Ventas.FrmPedidosClientes))
            Case TipoPlantillas.AlbaranDeVenta
                Form = Tools.Tools.ShowForm(GetType(Movimientos.Ventas.FrmAlbaranesVenta))
            Case TipoPlantillas.FacturaDeVenta
                Form = Tools.Tools.ShowForm(GetType(Movimientos.Ventas.FrmFacturasVenta))
            Case TipoPlantillas.AlbaranDeCompra
                Form = Tools.Tools.ShowForm(GetType(Movimientos.Compras.FrmAlbaranesCompra))
            Case TipoPlantillas.PedidoAProveedor
                Form = Tools.Tools.ShowForm(GetType(Movimientos.Compras.FrmPedidosAProveedores))
            Case TipoPlantillas.DevolucionDeCompra
                Form = Tools.Tools.ShowForm(GetType(Movimientos.Compras.FrmDevolucionesCompra))
            Case TipoPlantillas.Ticket
                Form = Tools.Tools.ShowForm(GetType(Movimientos.TPV.FrmTickets))
            Case TipoPlantillas.Reserva
                Form = Tools.Tools.ShowForm(GetType(Movimientos.TPV.FrmReservas))
            Case TipoPlantillas.ReciboCobro
                Form = Tools.Tools.ShowForm(GetType(Movimientos.Tesoreria.FrmRCobros))
            Case TipoPlantillas.MovimientoDeAlmacen
                Form = Tools.Tools.ShowForm(GetType(Movimientos.Almacen.FrmMovimientosAlmacen))
            Case TipoPlantillas.TraspasoDeAlmacen
                Form = Tools.Tools.ShowForm(GetType(Movimientos.Almacen.FrmTraspasosAlmacen))
            Case TipoPlantillas.RegularizacionAlmacen
                Form = Tools.Tools.ShowForm(GetType(Movimientos.Almacen.FrmRegularizacionesAlmacen))
        End Select

        If Form IsNot Nothing Then
            ' The document ID is typed into the form's ID box, and Validar makes the form act on
            ' it.
            Form.IDTextBox.Text = LstDocumentos.SelectedItems.Item(0).Text
            Form.IDTextBox.Validar()
        End If
    End Sub

    ''' <summary>
    ''' Tan solo debe aparecer activo si hay documentos en la lista.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub LstDocumentos_ItemRemoved(ByVal sender As Object, ByVal e As EventArgs) Handles LstDocumentos.ItemRemoved
        ' These three buttons follow only the item count here. Preview is not touched, and the
        ' template combo is not checked.
        TsPrint.Enabled = LstDocumentos.Items.Count > 0
        TsPdf.Enabled = LstDocumentos.Items.Count > 0
        TsEmail.Enabled = LstDocumentos.Items.Count > 0
        LblTotalRegistros.Text = LstDocumentos.Items.Count.ToString & " Documentos en la lista"
    End Sub

    ''' <summary>
    ''' Works out the template and printer shared by the selection. The first row sets each value,
    ''' and any row that differs turns it into an empty string that stays empty. For example,
    ''' printers A, A give A, and A, B give "". With no selection both stay Nothing and the combos
    ''' are disabled.
    ''' </summary>
    Private Sub LstDocumentos_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LstDocumentos.SelectedIndexChanged
        Dim Impresora As String = Nothing
        Dim IdPlantilla As String = Nothing
        ' Assigning the combos below raises their change events. The flag stops those events from
        ' overwriting every selected row.
        SelectingItem = True
        CmbPlantilla.Enabled = (LstDocumentos.SelectedIndices.Count > 0)
        CmbImpresora.Enabled = (LstDocumentos.SelectedIndices.Count > 0)
        For Each li As Documento In LstDocumentos.SelectedItems
            If IdPlantilla Is Nothing Then IdPlantilla = li.IdPlantilla
            If IdPlantilla <> li.IdPlantilla Then IdPlantilla = String.Empty
            If Impresora Is Nothing Then Impresora = li.Impresora
            If Impresora <> li.Impresora Then Impresora = String.Empty
        Next
        ' An empty or unknown printer is not in the installed list, so the printer combo is
        ' cleared.
        If Impresora IsNot Nothing AndAlso CmbImpresora.Items.Contains(Impresora) Then
            CmbImpresora.SelectedItem = Impresora
        Else
            CmbImpresora.SelectedItem = Nothing
        End If
        ' An empty or Nothing ID clears the template combo, which in turn disables the output
        ' buttons through EnableButtons.
        CmbPlantilla.IdValue = (IdPlantilla)
        EnableButtons()
        LblTotalSeleccionados.Text = LstDocumentos.SelectedItems.Count.ToString & " Documentos seleccionados"
        SelectingItem = False
    End Sub

    ''' <summary>
    ''' A template picked by the user is written to every selected row, both the visible name and
    ''' the hidden ID.
    ''' </summary>
    Private Sub CmbPlantilla_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CmbPlantilla.SelectedIndexChanged
        If SelectingItem Then Exit Sub
        For Each li As Documento In LstDocumentos.SelectedItems
            li.Plantilla = CmbPlantilla.Text
            li.IdPlantilla = CmbPlantilla.IdValue
        Next
        EnableButtons()
    End Sub

    ''' <summary>
    ''' The printer typed or picked is copied to every selected row, even when it is empty.
    ''' </summary>
    Private Sub CmbImpresora_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CmbImpresora.SelectedIndexChanged
        If SelectingItem Then Exit Sub
        For Each li As Documento In LstDocumentos.SelectedItems
            li.Impresora = CmbImpresora.Text
        Next
    End Sub

#End Region

#Region " Procedimientos de Impresión "
    ''' <summary>
    ''' Previsualización de documentos.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub TsPrintPreview_Click(sender As Object, e As EventArgs) Handles TsPrintPreview.Click
        ' The preview uses the template in the combo for all selected rows, not each row's own
        ' template.
        If LstDocumentos.SelectedItems.Count = 0 OrElse CmbPlantilla.IdValue = String.Empty Then Exit Sub
        Dim Lista As New List(Of String)
        For Each docu As Documento In LstDocumentos.SelectedItems
            Lista.Add(docu.Text)
        Next
        PrintHelper.PrintPreview(Lista.ToArray, CachePlantillas.GetPlantilla(CmbPlantilla.IdValue))
        Exit Sub
    End Sub

    ''' <summary>
    ''' Prints the selected rows grouped by (template ID, printer name) key pairs, with one Print
    ''' call per group.
    ''' </summary>
    Private Sub TsPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TsPrint.Click
        Dim Lista As New Dictionary(Of FENLEREN.Data.Common.Tuple(Of String, String), List(Of String))
        Dim DefaultImpresora As PrinterSettings = Nothing
        For Each Documento As Documento In LstDocumentos.SelectedItems
            If Documento.Impresora = String.Empty Then
                ' This reads as "Is Nothing", so the printer prompt appears at most once per
                ' click. If the prompt returns Nothing, the whole print is abandoned before
                ' anything has printed.
                If Not DefaultImpresora IsNot Nothing Then
                    DefaultImpresora = CachePlantillas.SelectPrinter
                End If
                If DefaultImpresora Is Nothing Then Exit Sub
            End If
            Dim PT As New FENLEREN.Data.Common.Tuple(Of String, String)(Documento.IdPlantilla, Documento.Impresora)
            If Not Lista.ContainsKey(PT) Then
                Lista(PT) = New List(Of String)
            End If
            Lista(PT).Add(Documento.Text)
        Next
        For Each Plant As FENLEREN.Data.Common.Tuple(Of String, String) In Lista.Keys
            Dim PrintSettings As New PrinterSettings
            ' A group with no printer name uses the settings from the prompt. Otherwise fresh
            ' settings are created and only the printer name is set.
            If Plant.Value2 <> String.Empty Then
                PrintSettings.PrinterName = Plant.Value2
            Else
                PrintSettings = DefaultImpresora
            End If
            Me.PrintHelper.Print(Lista(Plant).ToArray, CachePlantillas.GetPlantilla(Plant.Value1), PrintSettings)
        Next
    End Sub

    ''' <summary>
    ''' Exports one PDF per template, holding all selected documents that use it. Plantillas keeps
    ''' the template name for the file name, and the last row seen sets it.
    ''' </summary>
    Private Sub TsPdfPlantilla_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TsPdfPlantilla.Click
        Dim Documentos As New Dictionary(Of String, List(Of String))
        Dim Plantillas As New Dictionary(Of String, String)
        For Each doc As Documento In LstDocumentos.SelectedItems
            If Not Documentos.ContainsKey(doc.IdPlantilla) Then
                Documentos(doc.IdPlantilla) = New List(Of String)
            End If
            Documentos(doc.IdPlantilla).Add(doc.Text)
            Plantillas(doc.IdPlantilla) = doc.Plantilla
        Next
        ' With a single template the first selected row's ID is the only key. The export then gets
        ' True and no file name, leaving the destination to PrintHelper.
        If Documentos.Keys.Count = 1 Then
            Dim Pt As String = CType(LstDocumentos.SelectedItems.Item(0), Documento).IdPlantilla
            PrintHelper.ExportToDisk(Documentos(Pt).ToArray, ExportFormatType.PortableDocFormat, CachePlantillas.GetPlantilla(Pt), True)
            Exit Sub
        End If
        ' With several templates the user picks a folder once, and cancelling does nothing.
        Dim Folder As String = GetFolder()
        If Folder Is Nothing Then Exit Sub
        For Each Key As String In Documentos.Keys
            ' Files are named after the template name. For example, templates "Venta" and "Abono"
            ' give Venta.pdf and Abono.pdf, with a counter added on a name clash. The folder is
            ' opened in the shell at the end.
            Dim Nombre As String = GetFileName(Folder, Plantillas(Key))
            PrintHelper.ExportToDisk(Documentos(Key).ToArray, ExportFormatType.PortableDocFormat, CachePlantillas.GetPlantilla(Key), False, Nombre)
        Next
        Process.Start(Folder)
    End Sub

    ''' <summary>
    ''' Exports one PDF per selected document into a chosen folder. Each file is named from the
    ''' document's title and uses the row's own template.
    ''' </summary>
    Private Sub TsPdfDocumento_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TsPdfDocumento.Click
        Dim Folder As String = GetFolder()
        If Folder Is Nothing Then Exit Sub
        For Each doc As Documento In LstDocumentos.SelectedItems
            Dim Nombre As String = GetFileName(Folder, PrintHelper.DocumentTitle(doc.Text))
            PrintHelper.ExportToDisk(doc.Text, ExportFormatType.PortableDocFormat, CachePlantillas.GetPlantilla(doc.IdPlantilla), Nombre)
        Next
        Process.Start(Folder)
    End Sub

#End Region

#Region " Procedimientos de envío de Documentos por e-mail "

    ''' <summary>
    ''' Emails one attachment per template. The format is PDF unless the type is a sales invoice, in
    ''' which case ExportFraFormatType decides. Excel gives .xls, Word gives .doc, and any other
    ''' format keeps .pdf.
    ''' </summary>
    Private Sub TsEmailPlantilla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TsEmailPlantilla.Click
        'Los documentos de facturación dependiendo de la opción de exportación
        Dim FileToExport As ExportFormatType = ExportFormatType.PortableDocFormat
        Dim ExportExt As String = ".pdf"
        If Me.PrintHelper.Type = TipoPlantillas.FacturaDeVenta Then
            FileToExport = Config.Config.ExportFraFormatType
            If FileToExport = ExportFormatType.Excel Then ExportExt = ".xls"
            If FileToExport = ExportFormatType.WordForWindows Then ExportExt = ".doc"
        End If

        'Preparar el envío de e-mail (Puede dar problemas en versiones antiguas de Outlook
        Dim Documentos As New Dictionary(Of String, List(Of String))
        Dim Plantillas As New Dictionary(Of String, String)
        For Each doc As Documento In LstDocumentos.SelectedItems
            If Not Documentos.ContainsKey(doc.IdPlantilla) Then
                Documentos(doc.IdPlantilla) = New List(Of String)
            End If
            Documentos(doc.IdPlantilla).Add(doc.Text)
            Plantillas(doc.IdPlantilla) = doc.Plantilla
        Next

        Dim MAPI As New Pribeza.IO.MAPI
        Dim DocList As New List(Of String)
        For Each Key As String In Documentos.Keys
            ' The temp file name comes from the title of the group's IDs plus the extension, so
            ' each template group becomes one file.
            Dim Name As String = Pribeza.IO.Path.Path.GetTempFileName(PrintHelper.DocumentTitle(Documentos(Key).ToArray) & ExportExt)
            PrintHelper.ExportToDisk(Documentos(Key).ToArray, FileToExport, CachePlantillas.GetPlantilla(Key), False, Name)
            MAPI.AddAttachment(Name)
            DocList.AddRange(Documentos(Key).ToArray)
        Next
        ' The subject and body name every attached document. SendMailPopup hands the message to
        ' the mail client for the user to review.
        Dim Subject As String = PrintHelper.DocumentTitle(DocList.ToArray)
        MAPI.SendMailPopup(Subject, "Le adjuntamos la siguiente información: """ & Subject & ControlChars.Quote)

    End Sub

    ''' <summary>
    ''' Same as the per-template email, but each selected document becomes its own attachment using
    ''' that row's template.
    ''' </summary>
    Private Sub TsEmailDocumento_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TsEmailDocumento.Click
        'Los documentos de facturación dependiendo de la opción de exportación
        Dim FileToExport As ExportFormatType = ExportFormatType.PortableDocFormat
        Dim ExportExt As String = ".pdf"
        If Me.PrintHelper.Type = TipoPlantillas.FacturaDeVenta Then
            FileToExport = Config.Config.ExportFraFormatType
            If FileToExport = ExportFormatType.Excel Then ExportExt = ".xls"
            If FileToExport = ExportFormatType.WordForWindows Then ExportExt = ".doc"
        End If

        'Preparar el envío de e-mail (Puede dar problemas en versiones antiguas de Outlook
        Dim MAPI As New Pribeza.IO.MAPI
        Dim DocList As New List(Of String)
        For Each Documento As Documento In LstDocumentos.SelectedItems
            Dim Name As String = Pribeza.IO.Path.Path.GetTempFileName(PrintHelper.DocumentTitle(Documento.Text) & ExportExt)
            PrintHelper.ExportToDisk(Documento.Text, FileToExport, CachePlantillas.GetPlantilla(Documento.IdPlantilla), Name)
            MAPI.AddAttachment(Name)
            DocList.Add(Documento.Text)
        Next
        Dim Subject As String = PrintHelper.DocumentTitle(DocList.ToArray)
        MAPI.SendMailPopup(Subject, "Le adjuntamos la siguiente información: """ & Subject & ControlChars.Quote)
    End Sub

    ''' <summary>
    ''' Sends mail without showing it. The user must confirm first, and No is the default button.
    ''' Rows are grouped by email address, and each address gets one message with one attachment per
    ''' document.
    ''' </summary>
    Private Sub TsEmailAutomaticoDoc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TsEmailAutomaticoDoc.Click

        'Los documentos de facturación dependiendo de la opción de exportación
        Dim FileToExport As ExportFormatType = ExportFormatType.PortableDocFormat
        Dim LibTitle As String = "PDF"
        Dim ExportExt As String = ".pdf"
        If Me.PrintHelper.Type = TipoPlantillas.FacturaDeVenta Then
            FileToExport = Config.Config.ExportFraFormatType
            If FileToExport = ExportFormatType.Excel Then
                LibTitle = "EXCEL"
                ExportExt = ".xls"
            ElseIf FileToExport = ExportFormatType.WordForWindows Then
                LibTitle = "WORD"
                ExportExt = ".doc"
            End If
        End If

        Dim Txt As String = "Se procederá a enviar cada documento en " & LibTitle & " a su destinatario, usando la cuenta de correo general de su ficha." + _
                            "Si algún destinatario no dispusiese de una dirección de correo válida, este será ignorado." + _
                            "Por favor, tenga en cuenta que este envío es automático y no se mostrará una vista previa antes de proceder." + _
                            "¿Desea continuar de todos modos?"
        If MessageBox.Show(Txt, "¿Enviar correo automáticamente?", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.No Then Exit Sub

        Dim Documentos As New Dictionary(Of String, List(Of Documento))
        For Each Doc As Documento In LstDocumentos.SelectedItems
            ' Rows with an empty email are dropped without notice, as the warning text says.
            If Doc.email <> String.Empty Then
                If Not Documentos.ContainsKey(Doc.email) Then
                    Documentos(Doc.email) = New List(Of Documento)
                End If
                Documentos(Doc.email).Add(Doc)
            End If
        Next
        For Each email As String In Documentos.Keys
            ' A new MAPI object per address keeps each message's attachments and recipient
            ' separate.
            Dim MAPI As New Pribeza.IO.MAPI
            Dim Documentos_ As New List(Of String)
            For Each Doc As Documento In Documentos(email)
                Dim Name As String = Pribeza.IO.Path.Path.GetTempFileName(PrintHelper.DocumentTitle(Doc.Text) & ExportExt)
                PrintHelper.ExportToDisk(Doc.Text, FileToExport, CachePlantillas.GetPlantilla(Doc.IdPlantilla), Name)
                MAPI.AddAttachment(Name)
                Documentos_.Add(Doc.ID)
            Next
            MAPI.AddRecipientTo(email)
            Dim Subject As String = PrintHelper.DocumentTitle(Documentos_.ToArray)
            ' Sent directly to the single recipient, with no preview.
            MAPI.SendMailDirect(Subject, "Le adjuntamos la siguiente información: """ & Subject & ControlChars.Quote)
        Next
    End Sub

    ''' <summary>
    ''' Like the automatic per-document send, but within each address the documents are grouped
    ''' again by template ID. Each address receives one attachment per template.
    ''' </summary>
    Private Sub TsEmailAutomaticoPlan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TsEmailAutomaticoPlan.Click

        'Los documentos de facturación dependiendo de la opción de exportación
        Dim FileToExport As ExportFormatType = ExportFormatType.PortableDocFormat
        Dim LibTitle As String = "PDF"
        Dim ExportExt As String = ".pdf"
        If Me.PrintHelper.Type = TipoPlantillas.FacturaDeVenta Then
            FileToExport = Config.Config.ExportFraFormatType
            If FileToExport = ExportFormatType.Excel Then
                LibTitle = "EXCEL"
                ExportExt = ".xls"
            ElseIf FileToExport = ExportFormatType.WordForWindows Then
                LibTitle = "WORD"
                ExportExt = ".doc"
            End If
        End If

        Dim Txt As String = "Se procederá a enviar cada documento en " & LibTitle & " a su destinatario, usando la cuenta de correo general de su ficha." + _
                            "Si algún destinatario no dispusiese de una dirección de correo válida, este será ignorado." + _
                            "Por favor, tenga en cuenta que este envío es automático y no se mostrará una vista previa antes de proceder." + _
                            "¿Desea continuar de todos modos?"
        If MessageBox.Show(Txt, "¿Enviar correo automáticamente?", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.No Then Exit Sub

        ' Two levels of grouping: email address, then template ID, then the list of document IDs.
        Dim Documentos As New Dictionary(Of String, Dictionary(Of String, List(Of String)))
        For Each Doc As Documento In LstDocumentos.SelectedItems
            If Doc.email <> String.Empty Then
                If Not Documentos.ContainsKey(Doc.email) Then
                    Documentos(Doc.email) = New Dictionary(Of String, List(Of String))
                End If
                If Not Documentos(Doc.email).ContainsKey(Doc.IdPlantilla) Then
                    Documentos(Doc.email)(Doc.IdPlantilla) = New List(Of String)
                End If
                Documentos(Doc.email)(Doc.IdPlantilla).Add(Doc.ID)
            End If
        Next
        For Each email As String In Documentos.Keys
            Dim MAPI As New Pribeza.IO.MAPI
            Dim Documentos_ As New List(Of String)
            For Each Plan As String In Documentos(email).Keys
                Dim Name As String = Pribeza.IO.Path.Path.GetTempFileName(PrintHelper.DocumentTitle(Documentos(email)(Plan).ToArray) & ExportExt)
                PrintHelper.ExportToDisk(Documentos(email)(Plan).ToArray, FileToExport, CachePlantillas.GetPlantilla(Plan), False, Name)
                MAPI.AddAttachment(Name)
                Documentos_.AddRange(Documentos(email)(Plan).ToArray)
            Next
            MAPI.AddRecipientTo(email)
            Dim Subject As String = PrintHelper.DocumentTitle(Documentos_.ToArray)
            MAPI.SendMailDirect(Subject, "Le adjuntamos la siguiente información: """ & Subject & ControlChars.Quote)
        Next
    End Sub

    ''' <summary>
    ''' Stores the chosen format in the config and saves it. Index 0 is PDF, 1 is Excel and 2 is
    ''' Word. Any other index leaves the format unchanged but still saves.
    ''' </summary>
    Private Sub CmbTipoEnvio_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbTipoEnvio.SelectedIndexChanged
        If CmbTipoEnvio.SelectedIndex = 0 Then Config.Config.ExportFraFormatType = ExportFormatType.PortableDocFormat
        If CmbTipoEnvio.SelectedIndex = 1 Then Config.Config.ExportFraFormatType = ExportFormatType.Excel
        If CmbTipoEnvio.SelectedIndex = 2 Then Config.Config.ExportFraFormatType = ExportFormatType.WordForWindows
        Config.Config.Save()
    End Sub

    ''' <summary>
    ''' Syncs the combo to the stored format when the email menu opens. When the index actually
    ''' changes, CmbTipoEnvio_SelectedIndexChanged runs and saves the same value again.
    ''' </summary>
    Private Sub TsEmail_DropDownOpening(sender As Object, e As EventArgs) Handles TsEmail.DropDownOpening
        If Config.Config.ExportFraFormatType = ExportFormatType.PortableDocFormat Then CmbTipoEnvio.SelectedIndex = 0
        If Config.Config.ExportFraFormatType = ExportFormatType.Excel Then CmbTipoEnvio.SelectedIndex = 1
        If Config.Config.ExportFraFormatType = ExportFormatType.WordForWindows Then CmbTipoEnvio.SelectedIndex = 2
    End Sub

#End Region

End Class
End Namespace
