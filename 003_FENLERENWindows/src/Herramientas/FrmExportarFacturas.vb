Imports System.Data.SqlClient
Imports FENLEREN.Windows.Components
Imports FENLEREN.Data.GlobalCompoments

Namespace Herramientas
''' <summary>
''' Export of the sales invoices of a date range to a folder: each invoice, as the Facturae export
''' of the sales invoice window writes it, goes to its own file "Factura Nº {ID}.xml". The list
''' shows each invoice with the result of its export.
''' </summary>
<BlockableForm("Herramientas", "Exportación de Facturas de Venta")>
Public Class FrmExportarFacturas
    Inherits BaseDialog

    ''' <summary>
    ''' The two pickers form an inclusive date range, which the constructor starts on the previous
    ''' month.
    ''' </summary>
    Friend WithEvents TxtDesde As New DateTimePicker With {.Format = DateTimePickerFormat.Short, .Width = 100}
    Friend WithEvents TxtHasta As New DateTimePicker With {.Format = DateTimePickerFormat.Short, .Width = 100}
    ''' <summary>
    ''' The folder is prefilled with the last folder used for an export, as saved in the
    ''' configuration.
    ''' </summary>
    Friend WithEvents TxtCarpeta As New TextBox With {.Width = 300}
    Friend WithEvents CmdCarpeta As New Button With {.Text = "...", .Width = 30}
    Friend WithEvents CmdBuscar As New Button With {.Text = "&Buscar", .AutoSize = True}
    Friend WithEvents CmdExportar As New Button With {.Text = "&Exportar", .AutoSize = True, .Enabled = False}
    Friend WithEvents LstFacturas As New ListView With {.Dock = DockStyle.Fill, .View = View.Details, .FullRowSelect = True, .GridLines = True}
    Friend WithEvents LblTotal As New Label With {.Dock = DockStyle.Bottom, .Height = 20, .TextAlign = ContentAlignment.MiddleLeft}

    Public Sub New()
        MyBase.New()

        Me.Text = "Exportación de Facturas de Venta"
        Me.FormBorderStyle = FormBorderStyle.Sizable
        Me.MaximizeBox = True
        Me.MinimizeBox = True
        Me.ClientSize = New Size(760, 480)

        ' The range starts as the previous month.
        Dim Inicio As Date = New Date(Today.Year, Today.Month, 1).AddMonths(-1)
        TxtDesde.Value = Inicio
        ' One month later minus one day is the last day of that month. For example, on 15 January,
        ' Desde is 1 December of the previous year and Hasta is 31 December.
        TxtHasta.Value = Inicio.AddMonths(1).AddDays(-1)

        Dim Filtros As New FlowLayoutPanel With {.Dock = DockStyle.Top, .AutoSize = True, .Padding = New Padding(4), .WrapContents = True}
        Filtros.Controls.Add(New Label With {.Text = "Desde", .AutoSize = True, .Margin = New Padding(3, 7, 3, 3)})
        Filtros.Controls.Add(TxtDesde)
        Filtros.Controls.Add(New Label With {.Text = "Hasta", .AutoSize = True, .Margin = New Padding(12, 7, 3, 3)})
        Filtros.Controls.Add(TxtHasta)
        Filtros.Controls.Add(New Label With {.Text = "Carpeta", .AutoSize = True, .Margin = New Padding(12, 7, 3, 3)})
        Filtros.Controls.Add(TxtCarpeta)
        Filtros.Controls.Add(CmdCarpeta)
        Filtros.Controls.Add(CmdBuscar)
        Filtros.Controls.Add(CmdExportar)

        LstFacturas.Columns.Add("Factura", 100)
        LstFacturas.Columns.Add("Fecha", 80)
        LstFacturas.Columns.Add("Cliente", 70)
        LstFacturas.Columns.Add("Nombre", 220)
        LstFacturas.Columns.Add("Resultado", 260)

        Me.Controls.Add(LstFacturas)
        Me.Controls.Add(LblTotal)
        Me.Controls.Add(Filtros)

        ' The configuration is read only at runtime, not when the designer builds the form.
        If System.ComponentModel.LicenseManager.UsageMode = System.ComponentModel.LicenseUsageMode.Runtime Then
            TxtCarpeta.Text = Config.Config.LastXmlFacturasVenta
        End If
    End Sub

    ''' <summary>
    ''' The browser opens on the typed folder only if that folder exists. Cancelling leaves the text
    ''' unchanged.
    ''' </summary>
    Private Sub CmdCarpeta_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CmdCarpeta.Click
        Using Dlg As New FolderBrowserDialog With {.Description = "Carpeta en la que se escribirán las facturas", .ShowNewFolderButton = True}
            If IO.Directory.Exists(TxtCarpeta.Text) Then Dlg.SelectedPath = TxtCarpeta.Text
            If Dlg.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then TxtCarpeta.Text = Dlg.SelectedPath
        End Using
    End Sub

    Private Sub CmdBuscar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CmdBuscar.Click
        ' Only the date parts are compared, so the same day with different times passes.
        If TxtHasta.Value.Date < TxtDesde.Value.Date Then
            MessageBox.Show("La fecha final no puede ser anterior a la inicial.", "Fechas erróneas", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        Dim SQL As String = String.Format("SELECT F.ID, F.Fecha, F.Cliente, ISNULL(C.Nombre, '') AS Nombre FROM {0}.FacturasVenta F " &
                                          "LEFT JOIN {0}.Clientes C ON C.ID = F.Cliente " &
                                          "WHERE F.Fecha >= @Desde AND F.Fecha <= @Hasta ORDER BY F.Fecha, F.ID", Preferences.CurrentSchema)
        ' Both bounds are inclusive and passed as dates without a time. Clientes is left-joined,
        ' so an invoice with no matching customer still appears, with an empty name.
        Dim DT As System.Data.DataTable = Preferences.CurrentConection.ExecuteReadToTable(SQL, New SqlParameter("@Desde", TxtDesde.Value.Date), New SqlParameter("@Hasta", TxtHasta.Value.Date))
        If DT Is Nothing Then
            Tools.Tools.ShowDbErrorMessage()
            Exit Sub
        End If

        LstFacturas.BeginUpdate()
        LstFacturas.Items.Clear()
        For Each Row As DataRow In DT.Rows
            ' The trimmed ID is the key the export uses and is also part of the file name.
            Dim Item As New ListViewItem(Row("ID").ToString.Trim)
            Item.SubItems.Add(CDate(Row("Fecha")).ToShortDateString)
            Item.SubItems.Add(Row("Cliente").ToString)
            Item.SubItems.Add(Row("Nombre").ToString)
            ' An empty fifth column is added so that SubItems(4) already exists when the export
            ' writes its result there.
            Item.SubItems.Add(String.Empty)
            LstFacturas.Items.Add(Item)
        Next
        LstFacturas.EndUpdate()
        LblTotal.Text = String.Format("{0} facturas", DT.Rows.Count)
        ' Exportar works on the listed items, not a fresh query, so what gets exported is whatever
        ' the last search returned.
        CmdExportar.Enabled = DT.Rows.Count > 0
    End Sub

    Private Sub CmdExportar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CmdExportar.Click
        Dim Carpeta As String = TxtCarpeta.Text.Trim
        ' The folder is not created here; it must already exist.
        If Carpeta = String.Empty OrElse Not IO.Directory.Exists(Carpeta) Then
            MessageBox.Show("Debe indicar una carpeta existente en la que escribir las facturas.", "Carpeta no válida", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        ' The folder is remembered once it passes the check, even if every export then fails.
        Config.Config.LastXmlFacturasVenta = Carpeta
        Config.Config.Save()

        Dim Exportadas As Integer = 0
        Me.Cursor = Cursors.WaitCursor
        Try
            For Each Item As ListViewItem In LstFacturas.Items
                ' For example, invoice ID 125 is written as "Factura Nº 125.xml" inside the chosen
                ' folder.
                Dim Fichero As String = IO.Path.Combine(Carpeta, "Factura Nº " & Item.Text & ".xml")
                ' Only a database error leaves a reason here; the other refusals (no NIF…) leave none.
                Preferences.CurrentConection.LastErrorMsg = Nothing
                ' A True result counts the invoice and shows its file path. A False result marks
                ' the row red and shows the reason, if there is one.
                If FENLEREN.Data.Common.Facturae.Facturae.ExportFactura(Item.Text, False, Fichero) Then
                    Item.SubItems(4).Text = Fichero
                    Exportadas += 1
                Else
                    Dim Motivo As Exception = Preferences.CurrentConection.LastErrorMsg
                    ' When the failed export left no database error, the row reads only "No
                    ' exportada".
                    Item.SubItems(4).Text = "No exportada" & If(Motivo Is Nothing, String.Empty, ": " & Motivo.Message)
                    Item.ForeColor = Color.Red
                End If
                ' This lets the list repaint with each result while the loop runs on the UI
                ' thread.
                Application.DoEvents()
            Next
        Finally
            ' The cursor is restored even if an export throws.
            Me.Cursor = Cursors.Default
        End Try

        ' The warning icon shows as soon as one invoice fails. For example, 8 exported out of 10
        ' shows "Se han exportado 8 de 10 facturas." with a warning.
        MessageBox.Show(String.Format("Se han exportado {0} de {1} facturas.", Exportadas, LstFacturas.Items.Count), "Exportación de facturas", MessageBoxButtons.OK,
                        If(Exportadas = LstFacturas.Items.Count, MessageBoxIcon.Information, MessageBoxIcon.Warning))
    End Sub

End Class
End Namespace
