Imports System.Data.SqlClient
Imports FENLEREN.Windows.Components
Imports FENLEREN.Data.GlobalCompoments

Namespace Herramientas
''' <summary>
''' Mass edit of a tariff's prices: the prices of the chosen tariff (TarifasArt), of every article
''' or of one family's, are listed with the price they take when raised (or lowered) by the given
''' percentage, rounded to the chosen decimals; Aplicar writes them all in one transaction and
''' stamps FechaUltimoCambio.
''' </summary>
<BlockableForm("Herramientas", "Modificar Tarifas de artículos")>
Public Class FrmEdicionMasivaTarifas
    Inherits BaseDialog

    ''' <summary>
    ''' The tariff combo has no "(Todas)" entry, so a tariff must always be chosen. The family combo
    ''' puts "(Todas)" first, and that entry means no family filter.
    ''' </summary>
    Friend WithEvents CmbTarifa As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .Width = 220}
    Friend WithEvents CmbFamilia As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .Width = 220}
    ''' <summary>
    ''' The floor of -100 keeps the factor 1 + % / 100 at zero or above, so a lowered price never
    ''' goes negative. At -100 every new price is 0.
    ''' </summary>
    Friend WithEvents TxtPorcentaje As New NumericUpDown With {.DecimalPlaces = 2, .Minimum = -100D, .Maximum = 1000D, .Width = 80}
    ''' <summary>
    ''' This sets the number of decimals the new price is rounded to. The constructor lowers the
    ''' maximum to the company's sale decimals.
    ''' </summary>
    Friend WithEvents TxtRedondeo As New NumericUpDown With {.DecimalPlaces = 0, .Minimum = 0D, .Maximum = 6D, .Width = 50}
    Friend WithEvents CmdCargar As New Button With {.Text = "&Cargar", .AutoSize = True}
    ''' <summary>
    ''' It stays disabled until a load returns at least one price.
    ''' </summary>
    Friend WithEvents CmdAplicar As New Button With {.Text = "&Aplicar", .AutoSize = True, .Enabled = False}
    Friend WithEvents LstPrecios As New ListView With {.Dock = DockStyle.Fill, .View = View.Details, .FullRowSelect = True, .GridLines = True}
    Friend WithEvents LblTotal As New Label With {.Dock = DockStyle.Bottom, .Height = 20, .TextAlign = ContentAlignment.MiddleLeft}

    ''' <summary>
    ''' The prices listed: TarifasArt ID, its current PVP and the new one.
    ''' </summary>
    Private Precios As System.Data.DataTable

    Public Sub New()
        MyBase.New()

        Me.Text = "Modificar Tarifas de artículos"
        Me.FormBorderStyle = FormBorderStyle.Sizable
        Me.MaximizeBox = True
        Me.MinimizeBox = True
        Me.ClientSize = New Size(760, 480)

        Dim Filtros As New FlowLayoutPanel With {.Dock = DockStyle.Top, .AutoSize = True, .Padding = New Padding(4), .WrapContents = True}
        Filtros.Controls.Add(New Label With {.Text = "Tarifa", .AutoSize = True, .Anchor = AnchorStyles.Left, .Margin = New Padding(3, 7, 3, 3)})
        Filtros.Controls.Add(CmbTarifa)
        Filtros.Controls.Add(New Label With {.Text = "Familia", .AutoSize = True, .Margin = New Padding(12, 7, 3, 3)})
        Filtros.Controls.Add(CmbFamilia)
        Filtros.Controls.Add(New Label With {.Text = "Incremento %", .AutoSize = True, .Margin = New Padding(12, 7, 3, 3)})
        Filtros.Controls.Add(TxtPorcentaje)
        Filtros.Controls.Add(New Label With {.Text = "Redondeo", .AutoSize = True, .Margin = New Padding(12, 7, 3, 3)})
        Filtros.Controls.Add(TxtRedondeo)
        Filtros.Controls.Add(CmdCargar)
        Filtros.Controls.Add(CmdAplicar)

        LstPrecios.Columns.Add("Artículo", 120)
        LstPrecios.Columns.Add("Nombre", 220)
        LstPrecios.Columns.Add("Variante", 60)
        LstPrecios.Columns.Add("Uds. mín.", 60, HorizontalAlignment.Right)
        LstPrecios.Columns.Add("PVP actual", 100, HorizontalAlignment.Right)
        LstPrecios.Columns.Add("PVP nuevo", 100, HorizontalAlignment.Right)

        Me.Controls.Add(LstPrecios)
        Me.Controls.Add(LblTotal)
        Me.Controls.Add(Filtros)

        ' The designer also runs this constructor, and the company preferences and connection are
        ' not available there, so the database reads happen only at runtime.
        If System.ComponentModel.LicenseManager.UsageMode = System.ComponentModel.LicenseUsageMode.Runtime Then
            Dim Decimales As Integer = Preferences.CurrentEmpresa.DecimalesVenta
            ' Maximum is set before Value so the value is never out of range. Rounding starts at
            ' the company's sale decimals and cannot go above them.
            TxtRedondeo.Maximum = Decimales
            TxtRedondeo.Value = Decimales
            ' Tariffs load without "(Todas)", so their first real entry is preselected. Families
            ' start on "(Todas)".
            LoadCombo(CmbTarifa, "Tarifas", False)
            LoadCombo(CmbFamilia, "Familias", True)
        End If
    End Sub

    ''' <summary>
    ''' Each item shows "ID - Nombre" and carries the trimmed ID as its code, ordered by ID. With
    ''' Todas, a "(Todas)" item with no code goes first. If the read fails, the error is shown and
    ''' the combo keeps only that item, or none.
    ''' </summary>
    Private Shared Sub LoadCombo(ByVal Combo As ComboBox, ByVal Tabla As String, ByVal Todas As Boolean)
        Combo.Items.Clear()
        If Todas Then Combo.Items.Add(New Pribeza.WinForms.ExtendedComboItem("(Todas)", Nothing))
        Dim DT As System.Data.DataTable = Preferences.CurrentConection.ExecuteReadToTable(String.Format("SELECT ID, Nombre FROM {0}.{1} ORDER BY ID", Preferences.CurrentSchema, Tabla))
        If DT Is Nothing Then
            Tools.Tools.ShowDbErrorMessage()
            Exit Sub
        End If
        For Each Row As DataRow In DT.Rows
            Combo.Items.Add(New Pribeza.WinForms.ExtendedComboItem(Row("ID").ToString.Trim & " - " & Row("Nombre").ToString, Row("ID").ToString.Trim))
        Next
        ' The first item is preselected: "(Todas)" for families, the lowest ID for tariffs.
        If Combo.Items.Count > 0 Then Combo.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' This returns Nothing when nothing is selected, when the item is not an ExtendedComboItem, or
    ''' when its code is empty, as for "(Todas)". Callers read Nothing as either no filter or a
    ''' missing choice.
    ''' </summary>
    Private Shared Function SelectedID(ByVal Combo As ComboBox) As String
        Dim Item As Pribeza.WinForms.ExtendedComboItem = TryCast(Combo.SelectedItem, Pribeza.WinForms.ExtendedComboItem)
        If Item Is Nothing OrElse String.IsNullOrEmpty(Item.Codigo) Then Return Nothing
        Return Item.Codigo
    End Function

    ''' <summary>
    ''' The price after the change: PVP × (1 + % / 100), rounded half away from zero.
    ''' </summary>
    Private Function NuevoPrecio(ByVal PVP As Decimal) As Decimal
        ' For example, PVP 3.30 at +5 % with 2 decimals gives 3.465, which rounds to 3.47 (to-even
        ' rounding would give 3.46). PVP 10 at -100 % gives 0. The percentage and decimals are
        ' read on every call, so the listed price and the saved price use the same values.
        Return System.Math.Round(PVP * (1D + TxtPorcentaje.Value / 100D), CInt(TxtRedondeo.Value), MidpointRounding.AwayFromZero)
    End Function

    ''' <summary>
    ''' This reads the tariff's prices, optionally limited to one family, into Precios and lists
    ''' them. Nothing is read until a tariff is chosen.
    ''' </summary>
    Private Sub CmdCargar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CmdCargar.Click
        Dim Tarifa As String = SelectedID(CmbTarifa)
        If Tarifa Is Nothing Then
            MessageBox.Show("Debe seleccionar una tarifa.", "Falta la tarifa", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        Dim Familia As String = SelectedID(CmbFamilia)

        ' The family condition and its parameter are added only when a family is chosen, so they
        ' always match. A NULL Variante comes back as an empty string and shows blank.
        Dim SQL As String = String.Format("SELECT T.ID, T.Articulo, A.Nombre, ISNULL(T.Variante, '') AS Variante, T.UdsMin, T.PVP " &
                                          "FROM {0}.TarifasArt T INNER JOIN {0}.Articulos A ON A.ID = T.Articulo " &
                                          "WHERE T.Tarifa = @Tarifa{1} ORDER BY T.Articulo, T.Variante, T.SortIndex",
                                          Preferences.CurrentSchema, If(Familia Is Nothing, String.Empty, " AND A.Familia = @Familia"))
        Dim Parametros As New List(Of SqlParameter) From {New SqlParameter("@Tarifa", Tarifa)}
        If Familia IsNot Nothing Then Parametros.Add(New SqlParameter("@Familia", Familia))

        ' A Nothing result means a database error. Precios then stays Nothing, so later percentage
        ' changes redraw nothing and Aplicar exits at once.
        Precios = Preferences.CurrentConection.ExecuteReadToTable(SQL, Parametros.ToArray)
        If Precios Is Nothing Then
            Tools.Tools.ShowDbErrorMessage()
            Exit Sub
        End If
        ShowPrecios()
    End Sub

    ''' <summary>
    ''' Changing the percentage recomputes only the new-price column from the rows already read. The
    ''' database is not queried again.
    ''' </summary>
    Private Sub TxtPorcentaje_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles TxtPorcentaje.ValueChanged
        If Precios IsNot Nothing Then ShowPrecios()
    End Sub

    ''' <summary>
    ''' Both price columns use as many decimals as the rounding, for example "N2" for 2. This means
    ''' the current PVP is also shown at that precision.
    ''' </summary>
    Private Sub ShowPrecios()
        Dim Formato As String = "N" & CInt(TxtRedondeo.Value).ToString
        LstPrecios.BeginUpdate()
        LstPrecios.Items.Clear()
        For Each Row As DataRow In Precios.Rows
            Dim PVP As Decimal = CDec(Row("PVP"))
            Dim Item As New ListViewItem(Row("Articulo").ToString)
            Item.SubItems.Add(Row("Nombre").ToString)
            Item.SubItems.Add(Row("Variante").ToString)
            Item.SubItems.Add(Row("UdsMin").ToString)
            Item.SubItems.Add(PVP.ToString(Formato))
            Item.SubItems.Add(NuevoPrecio(PVP).ToString(Formato))
            LstPrecios.Items.Add(Item)
        Next
        LstPrecios.EndUpdate()
        LblTotal.Text = String.Format("{0} precios", Precios.Rows.Count)
        ' With zero rows Aplicar stays disabled, because there is nothing to write.
        CmdAplicar.Enabled = Precios.Rows.Count > 0
    End Sub

    ''' <summary>
    ''' Every listed row gets its new PVP and today's date inside one transaction. If any update
    ''' fails, the earlier ones are rolled back and nothing is saved.
    ''' </summary>
    Private Sub CmdAplicar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CmdAplicar.Click
        If Precios Is Nothing OrElse Precios.Rows.Count = 0 Then Exit Sub
        ' No is the default button, so pressing Enter cancels the change.
        If MessageBox.Show(String.Format("Se modificarán {0} precios de la tarifa {1} un {2}%. ¿Desea continuar?", Precios.Rows.Count, SelectedID(CmbTarifa), TxtPorcentaje.Value),
                           "¿Modificar la tarifa?", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> System.Windows.Forms.DialogResult.Yes Then Exit Sub

        ' Each row is matched only by the TarifasArt ID read at load time.
        Dim SQL As String = String.Format("UPDATE {0}.TarifasArt SET PVP = @PVP, FechaUltimoCambio = @Fecha WHERE ID = @ID", Preferences.CurrentSchema)
        Using TRS As SqlTransaction = DirectCast(Preferences.CurrentConection.NewTransaction, SqlTransaction)
            For Each Row As DataRow In Precios.Rows
                ' The new price is computed from the PVP read at load time, using the percentage
                ' and rounding now set, so it equals the listed column.
                If Not Preferences.CurrentConection.ExecuteNonQuery(SQL, TRS,
                                                                    New SqlParameter("@PVP", NuevoPrecio(CDec(Row("PVP")))),
                                                                    New SqlParameter("@Fecha", Today),
                                                                    New SqlParameter("@ID", Row("ID"))) Then
                    TRS.Rollback()
                    Tools.Tools.ShowDbErrorMessage()
                    Exit Sub
                End If
            Next
            ' The commit happens only after every row has updated successfully.
            TRS.Commit()
        End Using

        MessageBox.Show(String.Format("Se han modificado {0} precios.", Precios.Rows.Count), "Tarifa modificada", MessageBoxButtons.OK, MessageBoxIcon.Information)
        ' The list is read again, so it shows the prices now stored.
        TxtPorcentaje.Value = 0D
        ' This reloads with the same tariff and family, and at 0 % the new column equals the
        ' stored price. The reset above first redraws the old rows once, before this reload
        ' replaces them.
        CmdCargar.PerformClick()
    End Sub

End Class
End Namespace
