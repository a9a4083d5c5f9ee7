' Lists the documents tied to one accounting entry, identified by year and entry number, and opens
' the chosen one in its own form. The constructor fills the list through LoadData while the list
' is between BeginUpdate and EndUpdate. LoadData sends a single batch of nine SELECTs and reads
' the result sets in the same order, adding one ListViewItem per document found. Each item's Tag
' holds the form Type to open. Accept, double-click and Enter all end in CmdAccept, which passes
' the first selected item to ShowForm.
Imports System.Data.SqlClient
Imports FENLEREN.Data.Extensions
Imports FENLEREN.Data.GlobalCompoments
Imports FENLEREN.Windows.Components
Imports Pribeza.Data
Imports FENLEREN.Windows.Movimientos.Tesoreria
Imports FENLEREN.Windows.Movimientos.Ventas
Imports FENLEREN.Windows.Movimientos.TPV
Imports FENLEREN.Windows.Movimientos.Compras
Imports FENLEREN.Windows.Maestros.Contabilidad.Inmovilizado

Namespace Movimientos.Contabilidad
Public Class DlgRelacionesAsiento
    Public Sub New(Ejercicio As Short, IdAsiento As String)
        InitializeComponent()

        With LstDocumentos
            .BeginUpdate()

            ' The two parameters are created once and shared by all nine statements of the batch.
            LoadData(New SqlParameter("@Ejercicio", Ejercicio), New SqlParameter("@Asiento", IdAsiento))

            .AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
            .AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)

            .Sort(0, SortOrder.Ascending)
            .EndUpdate()
        End With
    End Sub

    ''' <summary>
    ''' Overridable, so a derived dialog can replace the query and its reading; the reading order
    ''' must stay in step with the SELECT order, since each NextResult moves exactly one result set
    ''' forward. Every placeholder receives the same current schema.
    ''' </summary>
    Protected Overridable Sub LoadData(Ejercicio As SqlParameter, Asiento As SqlParameter)
        Dim strSql As String = String.Format("SELECT Remesa, Albaran, Factura, Recibo, Ticket FROM {0}.DetalleEntregas WHERE Ejercicio = @Ejercicio AND Asiento = @Asiento
                                 SELECT Recibo FROM {1}.DetallePagos WHERE Ejercicio = @Ejercicio AND Asiento = @Asiento
                                 SELECT Ejercicio, ID FROM {2}.FacturasEmitidas WHERE EjercicioAsiento = @Ejercicio AND NumeroAsiento = @Asiento
                                 SELECT Ejercicio, ID FROM {3}.FacturasRecibidas WHERE EjercicioAsiento = @Ejercicio AND NumeroAsiento = @Asiento
                                 SELECT A.Albaran, A.Devolucion
	                                FROM {4}.Conformacion A
	                                LEFT JOIN {5}.DetalleFacturasRecibidas B ON B.ID = A.DetalleFactura
	                                LEFT JOIN {6}.FacturasRecibidas C ON C.Ejercicio = B.Ejercicio AND C.ID = B.FacturaRecibida
	                                WHERE C.EjercicioAsiento = @Ejercicio AND C.NumeroAsiento = @Asiento
                                 SELECT ID FROM {7}.FacturasVenta WHERE EjercicioAsiento = @Ejercicio AND NumeroAsiento = @Asiento
                                 SELECT ID FROM {8}.Inmovilizado WHERE Ejercicio = @Ejercicio AND Asiento = @Asiento
                                 SELECT ID FROM {9}.Remesas WHERE Ejercicio = @Ejercicio AND Asiento = @Asiento
                                 SELECT ID FROM {10}.Transferencias WHERE Ejercicio = @Ejercicio AND Asiento = @Asiento",
                                      Preferences.CurrentSchema,
                                      Preferences.CurrentSchema,
                                      Preferences.CurrentSchema,
                                      Preferences.CurrentSchema,
                                      Preferences.CurrentSchema,
                                      Preferences.CurrentSchema,
                                      Preferences.CurrentSchema,
                                      Preferences.CurrentSchema,
                                      Preferences.CurrentSchema,
                                      Preferences.CurrentSchema,
                                      Preferences.CurrentSchema)

        Using dr As SqlDataReader = Preferences.CurrentConection.ExecuteRead(strSql, Ejercicio, Asiento)
            ' A Nothing reader means the query failed: an error message is shown and the list
            ' stays empty.
            If dr Is Nothing Then
                Tools.Tools.ShowDbErrorMessage()
                Return
            End If

            ' One DetalleEntregas row can add up to five items, one per non-null column. For
            ' example, a row with Remesa and Recibo set and the rest null adds a "Remesa de cobro"
            ' item and a "Recibo de cobro" item.
            While dr.Read()
                If Not IsDBNull(dr("Remesa")) Then LstDocumentos.Items.Add(New ListViewItem({"Remesa de cobro", dr("Remesa")}) With {.Tag = GetType(FrmRemesas)})
                If Not IsDBNull(dr("Recibo")) Then LstDocumentos.Items.Add(New ListViewItem({"Recibo de cobro", dr("Recibo")}) With {.Tag = GetType(FrmRCobros)})
                If Not IsDBNull(dr("Albaran")) Then LstDocumentos.Items.Add(New ListViewItem({"Albarán de venta", dr("Albaran")}) With {.Tag = GetType(FrmAlbaranesVenta)})
                If Not IsDBNull(dr("Factura")) Then LstDocumentos.Items.Add(New ListViewItem({"Factura de venta", dr("Factura")}) With {.Tag = GetType(FrmFacturasVenta)})
                If Not IsDBNull(dr("Ticket")) Then LstDocumentos.Items.Add(New ListViewItem({"Ticket de venta", dr("Ticket")}) With {.Tag = GetType(FrmTickets)})
            End While

            dr.NextResult()

            While dr.Read()
                If Not IsDBNull(dr("Recibo")) Then LstDocumentos.Items.Add(New ListViewItem({"Recibo de pago", dr("Recibo")}) With {.Tag = GetType(FrmRPagos)})
            End While

            dr.NextResult()

            While dr.Read()
                ' Year and ID are joined with a single space; ShowForm relies on that space to
                ' tell these items apart. For example, year 24 and ID F12 become "24 F12".
                LstDocumentos.Items.Add(New ListViewItem({"Factura emitida", dr("Ejercicio").ToString() + " " + dr("ID")}) With {.Tag = GetType(FrmFacturasEmitidas)})
            End While

            dr.NextResult()

            While dr.Read()
                LstDocumentos.Items.Add(New ListViewItem({"Factura recibida", dr("Ejercicio").ToString() + " " + dr("ID")}) With {.Tag = GetType(FrmFacturasRecibidas)})
            End While

            dr.NextResult()

            ' When both columns are set, the Albaran wins and the Devolucion is not listed. A row
            ' with neither column set adds nothing.
            While dr.Read()
                If Not IsDBNull(dr("Albaran")) Then
                    LstDocumentos.Items.Add(New ListViewItem({"Albarán Compra", dr("Albaran")}) With {.Tag = GetType(FrmAlbaranesCompra)})
                ElseIf Not IsDBNull(dr("Devolucion")) Then
                    LstDocumentos.Items.Add(New ListViewItem({"Devolución a Proveedor", dr("Devolucion")}) With {.Tag = GetType(FrmDevolucionesCompra)})
                End If

            End While

            dr.NextResult()

            While dr.Read()
                LstDocumentos.Items.Add(New ListViewItem({"Factura de venta", dr("ID")}) With {.Tag = GetType(FrmFacturasVenta)})
            End While

            dr.NextResult()

            While dr.Read()
                LstDocumentos.Items.Add(New ListViewItem({"Inmovilizado", dr("ID")}) With {.Tag = GetType(FENLEREN.Windows.Maestros.Contabilidad.Inmovilizado.FrmFichaInmovilizado)})
            End While

            dr.NextResult()

            While dr.Read()
                LstDocumentos.Items.Add(New ListViewItem({"Remesa de cobro", dr("ID")}) With {.Tag = GetType(FrmRemesas)})
            End While


            dr.NextResult()

            While dr.Read()
                LstDocumentos.Items.Add(New ListViewItem({"Transferencia de pago", dr("ID")}) With {.Tag = GetType(DlgTransferencias)})
            End While

        End Using
    End Sub

    Protected Overridable Sub ShowForm(Item As ListViewItem)
        ' The ID text is split on spaces. One part means a plain ID. Otherwise the first part is
        ' taken as the year and the second as the ID, so "24 F12" yields year 24 and ID "F12".
        Dim Args As String() = Item.SubItems(1).Text.Split(" ")

        If Args.Length = 1 Then
            ' Here the Tag is passed as it stands, while the two-part branch casts it to Type and
            ' adds the year.
            Dim f As BaseWindow = Tools.Tools.ShowForm(Item.Tag)

            If f IsNot Nothing Then
                ' The full subitem text is used as the ID, and Validar is run on it so the opened
                ' form acts on that ID.
                f.IDTextBox.Text = Item.SubItems(1).Text
                f.IDTextBox.Validar()
            End If
        Else
            ' CShort throws if the text before the space is not numeric.
            Dim f As BaseWindow = Tools.Tools.ShowForm(CType(Item.Tag, Type), CShort(Args(0)))

            If f IsNot Nothing Then
                f.IDTextBox.Text = Args(1)
                f.IDTextBox.Validar()
            End If
        End If
    End Sub

    Private Sub CmdAccept_Click(sender As Object, e As EventArgs) Handles CmdAccept.Click
        ' With nothing selected the click does nothing and the dialog stays open.
        If LstDocumentos.SelectedItems.Count > 0 Then
            ShowForm(LstDocumentos.SelectedItems(0))

            ' The dialog closes with OK only after the document form has been requested.
            Me.DialogResult = DialogResult.OK
            Me.Close()
        End If
    End Sub

    Private Sub CmdCancel_Click(sender As Object, e As EventArgs) Handles CmdCancel.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub LstDocumentos_SelectedIndexChanged(sender As Object, e As EventArgs) Handles LstDocumentos.SelectedIndexChanged
        ' Keeps Accept disabled while nothing is selected, so the PerformClick calls from
        ' double-click and Enter have no effect until a row is chosen.
        CmdAccept.Enabled = LstDocumentos.SelectedItems.Count > 0
    End Sub

    Private Sub LstDocumentos_DoubleClick(sender As Object, e As EventArgs) Handles LstDocumentos.DoubleClick
        Me.CmdAccept.PerformClick()
    End Sub

    Private Sub LstDocumentos_KeyDown(sender As Object, e As KeyEventArgs) Handles LstDocumentos.KeyDown
        If e.KeyCode = Keys.Return Then
            ' Marking the key handled and suppressing it stops Enter from reaching other handlers,
            ' so the only action taken is the Accept click.
            e.Handled = True
            e.SuppressKeyPress = True
            Me.CmdAccept.PerformClick()
        End If
    End Sub
End Class
End Namespace
