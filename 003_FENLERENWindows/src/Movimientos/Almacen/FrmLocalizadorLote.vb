Imports FENLEREN.Windows.Components

Namespace Movimientos.Almacen
''' <summary>
''' Lot and serial locator (Almacén > Localizador de lote / serie): lists where the lots whose code
''' contains the text asked are, with their article, variant, warehouse, location, expiry, stock and
''' reserved units, through the lot query of DbQueriesAlmacen (BuscadorDeLote). Activating a row
''' opens the article.
''' </summary>
<BlockableForm("Movimientos de almacén", "Localizador de lotes y series")>
Public Class FrmLocalizadorLote
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The layout grid has three columns (label, text box, button) and three rows (search bar,
    ''' result list, count).
    ''' </summary>
    Private ReadOnly Tabla As New TableLayoutPanel
    Private ReadOnly LblLote As New System.Windows.Forms.Label With {.Text = "Lote / Serie", .AutoSize = True, .Anchor = AnchorStyles.Left}
    Private WithEvents TxtLote As New System.Windows.Forms.TextBox With {.Width = 200}
    Private WithEvents CmdBuscar As New Button With {.Text = "Buscar", .AutoSize = True}
    ''' <summary>
    ''' Only one row can be selected, which is what ItemActivate reads, and FullRowSelect makes a
    ''' click on any column select the row.
    ''' </summary>
    Private WithEvents LstLotes As New System.Windows.Forms.ListView With {.View = View.Details, .FullRowSelect = True, .GridLines = True, .MultiSelect = False, .Dock = DockStyle.Fill}
    Private ReadOnly LblRecuento As New System.Windows.Forms.Label With {.AutoSize = True}

    Public Sub New()
        Text = "Localizador de lotes y series"
        Size = New Drawing.Size(900, 500)

        Tabla.ColumnCount = 3
        Tabla.RowCount = 3
        Tabla.Dock = DockStyle.Fill
        Tabla.ColumnStyles.Add(New ColumnStyle(SizeType.AutoSize))
        Tabla.ColumnStyles.Add(New ColumnStyle(SizeType.AutoSize))
        ' The third column takes all spare width, so the button row stretches with the window.
        Tabla.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 100))
        Tabla.RowStyles.Add(New RowStyle(SizeType.AutoSize))
        ' The middle row takes all spare height, so the list grows with the form while the search
        ' bar and count keep their size.
        Tabla.RowStyles.Add(New RowStyle(SizeType.Percent, 100))
        Tabla.RowStyles.Add(New RowStyle(SizeType.AutoSize))
        Tabla.Controls.Add(LblLote, 0, 0)
        Tabla.Controls.Add(TxtLote, 1, 0)
        Tabla.Controls.Add(CmdBuscar, 2, 0)
        Tabla.Controls.Add(LstLotes, 0, 1)
        ' The list spans all three columns, so it takes the full width under the search bar.
        Tabla.SetColumnSpan(LstLotes, 3)
        Tabla.Controls.Add(LblRecuento, 0, 2)
        Tabla.SetColumnSpan(LblRecuento, 3)
        Controls.Add(Tabla)

        For Each Titulo As String In {"Lote", "Artículo", "Descripción", "Variante", "Almacén", "Nombre almacén", "Ubicación", "Caducidad", "Stock", "Reservado"}
            LstLotes.Columns.Add(Titulo)
        Next
        ' Pressing Enter anywhere on the form runs the search.
        AcceptButton = CmdBuscar
    End Sub

    Private Sub CmdBuscar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CmdBuscar.Click
        ' Blank or space-only text does nothing. The list and the count keep the previous results.
        If TxtLote.Text.Trim = String.Empty Then Exit Sub

        ' The schema goes into the query text at {0}, while the trimmed lot text is passed as the
        ' @Lote parameter rather than joined into the SQL.
        Dim SQL As String = String.Format(FENLEREN.Data.My.Resources.DbQueriesAlmacen.BuscadorDeLote, FENLEREN.Data.GlobalCompoments.Preferences.CurrentSchema)
        Using DR As System.Data.Common.DbDataReader = FENLEREN.Data.GlobalCompoments.Preferences.CurrentConection.ExecuteRead(SQL, New SqlClient.SqlParameter("@Lote", TxtLote.Text.Trim))
            ' A Nothing reader is handled as a database error. The list is not cleared, because
            ' the clear comes later.
            If DR Is Nothing Then
                Tools.Tools.ShowDbErrorMessage()
                Exit Sub
            End If
            ' BeginUpdate and EndUpdate hold back repainting while every row is added.
            LstLotes.BeginUpdate()
            LstLotes.Items.Clear()
            While DR.Read
                Dim Item As New ListViewItem(CStr(DR("Lote")))
                Item.SubItems.Add(CStr(DR("Articulo")))
                ' Only the article name, location and expiry are checked for DBNull, and each
                ' becomes an empty string. The other columns are converted directly.
                Item.SubItems.Add(If(IsDBNull(DR("NombreArticulo")), String.Empty, CStr(DR("NombreArticulo"))))
                Item.SubItems.Add(CStr(DR("Variante")))
                Item.SubItems.Add(CStr(DR("Almacen")))
                Item.SubItems.Add(CStr(DR("NombreAlmacen")))
                Item.SubItems.Add(If(IsDBNull(DR("Ubicacion")), String.Empty, CStr(DR("Ubicacion"))))
                Item.SubItems.Add(If(IsDBNull(DR("Caducidad")), String.Empty, Format(DR("Caducidad"), "dd/MM/yyyy")))
                ' Stock and reserved units use the company's unit decimals, with a leading zero, a
                ' minus sign instead of parentheses, and grouped digits. For example, 0.5 with 3
                ' decimals shows as 0.500, with separators from the current culture.
                Item.SubItems.Add(FormatNumber(DR("Stock"), FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.DecimalesUnidades, TriState.True, TriState.False, TriState.True))
                Item.SubItems.Add(FormatNumber(DR("Reservado"), FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.DecimalesUnidades, TriState.True, TriState.False, TriState.True))
                ' The Tag keeps the article code that LstLotes_ItemActivate reads.
                Item.Tag = CStr(DR("Articulo"))
                LstLotes.Items.Add(Item)
            End While
            ' Columns are sized to fit their headers, not their contents.
            LstLotes.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
            LstLotes.EndUpdate()
        End Using
        ' Each row is one location, so the count equals the number of rows the query returned. It
        ' is 0 when nothing matched.
        LblRecuento.Text = String.Format("{0} ubicaciones encontradas", LstLotes.Items.Count)
    End Sub

    Private Sub LstLotes_ItemActivate(ByVal sender As Object, ByVal e As EventArgs) Handles LstLotes.ItemActivate
        ' The guard protects SelectedItems(0) below.
        If LstLotes.SelectedItems.Count = 0 Then Exit Sub
        ' If ShowForm returns nothing, or a form that is not a DataForm, nothing more happens.
        Dim F As Pribeza.WinForms.DataForm = TryCast(Tools.Tools.ShowForm(GetType(FENLEREN.Windows.Maestros.Articulos.FrmArticulos)), Pribeza.WinForms.DataForm)
        If F Is Nothing Then Exit Sub
        ' The row's article code is written into the article form's ID box. Validar is then called
        ' on that box so the form acts on the code.
        F.IDTextBox.Text = CStr(LstLotes.SelectedItems(0).Tag)
        F.IDTextBox.Validar()
    End Sub

End Class
End Namespace
