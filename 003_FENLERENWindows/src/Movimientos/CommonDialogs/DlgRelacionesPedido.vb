' Shows the albaranes linked to one order ID, on the sales or the purchase side. The constructor
' queries the matching albarán lines by order number and fills LstAlbaranes. Selecting a row
' enables CmdShowAlbaran. Clicking it or activating a row closes the dialog with OK and opens the
' matching albarán form for the chosen ID. Escape acts as CmdExit.
Option Explicit On

Namespace Movimientos.CommonDialogs
Public Class DlgRelacionesPedido

	Public Enum TipoRelacion As Byte
		Compras
		Ventas
	End Enum

	Public Sub New(ByVal IDPedido As String, ByVal Tipo As TipoRelacion)

		InitializeComponent()

		Dim SQL As String

		' Only the sales side relabels the column to "Cliente", and CmdShowAlbaran_Click later
		' reads that label to pick which form to open.
		If Tipo = TipoRelacion.Ventas Then
			ClProveedor.Text = "Cliente"
			' DISTINCT folds several lines of the same albarán into one row; the schema is
			' formatted into the text while the order ID goes in as a parameter.
			SQL = String.Format( _
				"SELECT DISTINCT B.ID, B.Fecha, B.Cliente AS Nx, B.ClNombreFiscal AS NombreFiscal, B.Neto, B.Liquido, B.Referencia" & ControlChars.NewLine & ControlChars.Tab & _
	            "                    FROM {0}.LineasAlbaranesVenta A LEFT JOIN {1}.AlbaranesVenta B ON B.ID = A.Albaran WHERE A.NumPedido = @ID", _
	            Data.GlobalCompoments.Preferences.CurrentSchema, Data.GlobalCompoments.Preferences.CurrentSchema)
		Else
			SQL = String.Format( _
				"SELECT DISTINCT B.ID, B.Fecha, B.Proveedor AS Nx, B.PrNombreFiscal AS NombreFiscal, B.Neto, B.Liquido, B.Referencia" & ControlChars.NewLine & ControlChars.Tab & _
	            "                    FROM {0}.LineasAlbaranesCompra A LEFT JOIN {1}.AlbaranesCompra B ON B.ID = A.Albaran WHERE A.NumPedido = @ID", _
	            Data.GlobalCompoments.Preferences.CurrentSchema, Data.GlobalCompoments.Preferences.CurrentSchema)
		End If

		Using dtr As SqlClient.SqlDataReader = _
CType(Data.GlobalCompoments.Preferences.CurrentConection.ExecuteRead(SQL, New SqlClient.SqlParameter("@ID", IDPedido)), SqlClient.SqlDataReader)

			' A Nothing reader means the query failed, so the error is shown and the list stays
			' empty.
			If dtr Is Nothing Then
				Tools.Tools.ShowDbErrorMessage()
				Return
			Else
				With LstAlbaranes
					Dim lvw As ListViewItem
					.BeginUpdate()
					Do While dtr.Read
						lvw = New ListViewItem(dtr("ID").ToString)
						lvw.SubItems.Add(Format(dtr("Fecha"), "dd/MM/yyyy"))
						lvw.SubItems.Add(dtr("Nx").ToString)
						lvw.SubItems.Add(dtr("NombreFiscal").ToString)
						' Two decimals, a leading zero, no parentheses for negatives and digit
						' grouping, so 1234.5 becomes 1,234.50 with comma grouping.
						lvw.SubItems.Add(FormatNumber(dtr("Neto"), 2, TriState.True, TriState.False, TriState.True))
						lvw.SubItems.Add(FormatNumber(dtr("Liquido"), 2, TriState.True, TriState.False, TriState.True))
						lvw.SubItems.Add(dtr("Referencia").ToString)
						.Items.Add(lvw)
					Loop
					.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
					.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
					.EndUpdate()
					.Select()
					' Preselecting the first row fires SelectedIndexChanged, which enables the
					' show button; an empty list leaves nothing selected.
					If .Items.Count > 0 Then
						.Items(0).Selected = True
						.Items(0).Focused = True
					End If
				End With
			End If
		End Using
	End Sub

	Private Sub CmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
	Handles CmdExit.Click
		DialogResult = System.Windows.Forms.DialogResult.Cancel
		Close()
	End Sub

	Private Sub CmdShowAlbaran_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
	Handles CmdShowAlbaran.Click
		If LstAlbaranes.SelectedItems.Count = 0 Then Return
		DialogResult = System.Windows.Forms.DialogResult.OK
		Close()
		If ClProveedor.Text = "Cliente" Then
			Dim Frm As Ventas.FrmAlbaranesVenta = CType(Tools.Tools.ShowForm(GetType(Ventas.FrmAlbaranesVenta)), Ventas.FrmAlbaranesVenta)
			If Frm IsNot Nothing Then
				' The ID is taken from the first column of the selected row.
				Frm.IDTextBox.Text = LstAlbaranes.SelectedItems(0).Text
				Frm.IDTextBox.Validar()
			End If
		Else
			Dim Frm As Compras.FrmAlbaranesCompra = CType(Tools.Tools.ShowForm(GetType(Compras.FrmAlbaranesCompra)), Compras.FrmAlbaranesCompra)
			If Frm IsNot Nothing Then
				Frm.IDTextBox.Text = LstAlbaranes.SelectedItems(0).Text
				Frm.IDTextBox.Validar()
			End If
		End If
	End Sub

	Private Sub LstAlbaranes_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
	Handles LstAlbaranes.SelectedIndexChanged
		CmdShowAlbaran.Enabled = LstAlbaranes.SelectedItems.Count > 0
	End Sub

	Private Sub LstAlbaranes_ItemActivate(ByVal sender As System.Object, ByVal e As System.EventArgs) _
	Handles LstAlbaranes.ItemActivate
		CmdShowAlbaran.PerformClick()
	End Sub

	Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
		Dim kEvent As New KeyEventArgs(keyData)
		' Escape is caught here, before the focused control sees it, and routed through CmdExit so
		' the dialog ends with Cancel.
		If kEvent.KeyCode = Keys.Escape Then
			CmdExit.PerformClick()
			Return True
		End If
		Return MyBase.ProcessCmdKey(msg, keyData)
	End Function

End Class
End Namespace
