' A Windows form edits a payment receipt owed to a supplier or creditor, lists the payments
' already applied to it, and sends it to accounting. Loading a record rebuilds the payments list
' from payment details joined to journal entries and bank transfers. Saving goes through a guard
' on the receipt amount against the paid amount. The Proveedor/Acreedor choice decides which
' lookup table, label and related form the third-party code uses. Validating a new code copies
' that party's bank account into the receipt.
Imports FENLEREN.Windows.Movimientos.Contabilidad
Imports FENLEREN.Windows.Movimientos.Tesoreria
Imports FENLEREN.Data.Movimientos.Tesoreria
Imports FENLEREN.SII
Imports FENLEREN.Data.GlobalCompoments

Namespace Movimientos.Tesoreria
''' <summary>
''' Save and load behaviour comes from overriding the OnDBBeforeSave and OnDBLoadFields hooks of
''' BaseWindow, each of which passes on to the base class at its end.
''' </summary>
<Components.BlockableForm("Tesorería de Pagos", "Recibos de pago")> Public Class FrmRPagos

	Inherits Windows.Components.BaseWindow

	Public Sub New()

		' Llamada necesaria para el diseñador.
		InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        ToolStripManager.Merge(Me.SecondaryStrip, Me.MainStrip)

		' The bank combo is filled here, before any record loads, so that later IdValue
		' assignments have a list to select from.
		Me.CmbSwift.LoadTable("Main", "Bancos", "Nombre")

    End Sub

	''' <summary>
	''' Both amount boxes must hold a value, because the nullable .Value is read directly.
	''' </summary>
	Protected Overrides Sub OnDBBeforeSave(e As Pribeza.Data.DBSaveEventArgs)
		' Grabación de registro.

		If Not FENLEREN.Data.Math.Math.SameSign(Me.TxtImporte.Value.Value, Me.TxtCobrado.Value.Value) OrElse _
			FENLEREN.Data.Math.Math.RelativeBigger(Me.TxtImporte.Value.Value, Me.TxtCobrado.Value.Value) Then

			MessageBox.Show("No puede guardar un Recibo cuyos pagos realizados sean superiores al valor del Recibo", "Imposible guardar", MessageBoxButtons.OK, MessageBoxIcon.Information)
			' Setting Cancel and skipping MyBase.OnDBBeforeSave stops the rest of the save chain
			' from running.
			e.Cancel = True
		Else
			' Call Next in raise event chain
			MyBase.OnDBBeforeSave(e)
		End If

    End Sub

	Protected Overrides Sub OnDBLoadFields(e As System.EventArgs)
		' Cargar los campos del objeto en el formulario
		' Get details about used payments for this receipt

		Dim strSql = String.Format("SELECT A.Ejercicio, A.Asiento, T.ID AS Transferencia, COALESCE(B.Fecha, T.Fecha) AS Fecha, A.Importe
	                                FROM {0}.DetallePagos A
	                                LEFT JOIN {1}.Asientos B ON B.Ejercicio = A.Ejercicio AND B.ID = A.Asiento 
	                                LEFT JOIN {2}.DetalleTransferencias C ON C.ID = A.DetalleTransferencia
	                                LEFT JOIN {3}.Transferencias T ON T.ID = C.Transferencia
	                                WHERE A.Recibo = @Recibo",
			Preferences.CurrentSchema, Preferences.CurrentSchema, Preferences.CurrentSchema, Preferences.CurrentSchema)


		Using reader = DirectCast(Preferences.CurrentConection.ExecuteRead(strSql,
			New SqlClient.SqlParameter("@Recibo", Me.IDTextBox.Text)), SqlClient.SqlDataReader)

			' A Nothing reader is treated as a database failure, and the early exit also skips the
			' base OnDBLoadFields call.
			If reader Is Nothing Then
				Tools.Tools.ShowDbErrorMessage()
				Exit Sub
			Else
				' Painting is suspended while the list is cleared and refilled, so rows from the
				' previously shown receipt never stay on screen.
				Me.LstPagos.BeginUpdate()
				Me.LstPagos.Items.Clear()

				Do While reader.Read
					Dim item As ListViewItem
					' A row with no journal entry is shown as a bank transfer. The Tag (1
					' transfer, 0 entry) is what LstPagos_ItemActivate later branches on.
					If IsDBNull(reader("Asiento")) Then
						item = New ListViewItem("Transferencia Bancaria")
						item.SubItems.Add(reader("Transferencia"))
						item.Tag = 1
					Else
						item = New ListViewItem("Asiento Contable")
						item.Tag = 0
						' The code is the year glued to the entry number. For example, Ejercicio
						' 2023 and Asiento 157 give "2023157", which ItemActivate splits back at
						' the fourth character.
						item.SubItems.Add(reader("Ejercicio").ToString & reader("Asiento").ToString)
					End If

					item.SubItems.Add(Format(reader("Fecha"), "dd/MM/yyyy"))
					' The amount is shown with two decimals, a leading zero, a minus sign rather
					' than parentheses, and digit grouping.
					item.SubItems.Add(FormatNumber(reader("Importe"), 2, TriState.True, TriState.False, TriState.True))
					Me.LstPagos.Items.Add(item)
				Loop

				Me.LstPagos.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
				Me.LstPagos.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
	            Me.LstPagos.EndUpdate()

	        End If
		End Using

        ' Call Next in raise event chain
        MyBase.OnDBLoadFields(e)


	End Sub

	''' <summary>
	''' PreviewKeyDownEventArgs splits keyData into the key code and modifier flags. Returning True
	''' marks the key as handled, so it never reaches the focused control.
	''' </summary>
	Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        ' Intercepción de atajos
        Dim preview As New PreviewKeyDownEventArgs(keyData)
        If Me.ActiveControl Is Me.TxtIBAN AndAlso
            preview.KeyCode = Keys.F2 Then
            ' F2 acts only while the IBAN box has focus, and it opens the same dialog as the
            ' button.
            Me.CmdCalcIBAN_Click(Me.CmdCalcIBAN, EventArgs.Empty)
            Return True
        ElseIf preview.Shift AndAlso preview.KeyCode = Keys.F5 Then
			' Shift+F5 goes through PerformClick, so it does the same as clicking the accounting
			' button.
			Me.CmdContabilizar.PerformClick()
			Return True
        Else
            ' Call Next in raise event chain
            Return MyBase.ProcessCmdKey(msg, keyData)
    	End If
	End Function

    ''' <summary>
    ''' The lookup flag follows each loaded row, so that the TxtProveedor_Validating lookup reads
    ''' the correct table.
    ''' </summary>
    Private Sub TRPagos_LoadRow(sender As Object, e As Pribeza.Data.DbCancelEventArgs) Handles TRPagos.LoadRow
        ' Fijar el valor del parámetro de cuentas del código de Proveedor/Acreedor
        ' para que carguen solo los códigos de la tabla correspondiente
        Me.TProveedores.EsAcreedor = Me.TRPagos.EsAcreedor

    End Sub

    ''' <summary>
    ''' The pending amount is recomputed whenever either amount changes. For example, 500 minus 200
    ''' already paid leaves 300.
    ''' </summary>
    Private Sub UpdatePendiente(sender As Object, e As EventArgs) Handles TxtImporte.ValueChanged,
																		  TxtCobrado.ValueChanged
		' En el cambio de cantidad, actualiza el pendiente
		Me.TxtPendiente.Value = Me.TxtImporte.Value - Me.TxtCobrado.Value

    End Sub

    ''' <summary>
    ''' A field's error icon is cleared once that field passes validation.
    ''' </summary>
    Private Sub Field_Validated(sender As Object, e As System.EventArgs) Handles TxtFecha.Validated,
	                                                                            TxtFechaVcto.Validated,
	                                                                            TxtSuFactura.Validated,
																				TxtFPago.Validated,
																				TxtProveedor.Validated
		' Quitar errores cuando un campo es validado
		Me.ErrorProvider.SetError(CType(sender, Control), Nothing)
    End Sub
    Private Sub TxtProveedor_ValidationFails(sender As Object, e As Pribeza.WinForms.ValidationFailsEventArgs) Handles TxtProveedor.ValidationFails
        ' A negative padding draws the icon over the control's right edge. A 16-pixel icon gives a
        ' padding of -18.
        Me.ErrorProvider.SetIconPadding(CType(sender, Control), (Me.ErrorProvider.Icon.Width * -1) - 2)

        If e.FailReason = Pribeza.WinForms.ValidationFailsReason.EmptyField Then
            Me.ErrorProvider.SetError(CType(sender, Control), "Debe indicar un código de proveedor o acreedor.")
        ElseIf e.FailReason = Pribeza.WinForms.ValidationFailsReason.NotExistingRecord Then
			' Index 0 of CmbTercero means Proveedor, and any other index means Acreedor, matching
			' CmbTercero_SelectedIndexChanged.
			Me.ErrorProvider.SetError(CType(sender, Control), String.Format("El código de {0} que ha indicado no existe en la base de datos.",
				If(Me.CmbTercero.SelectedIndex = 0, "Proveedor", "Acreedor")))
		End If
    End Sub

	Private Sub TxtFPago_ValidationFails(sender As Object, e As Pribeza.WinForms.ValidationFailsEventArgs) Handles TxtFPago.ValidationFails
		Me.ErrorProvider.SetIconPadding(CType(sender, Control), -20)

		If e.FailReason = Pribeza.WinForms.ValidationFailsReason.EmptyField Then
			Me.ErrorProvider.SetError(CType(sender, Control), "La forma de pago es un campo obligatorio.")
		ElseIf e.FailReason = Pribeza.WinForms.ValidationFailsReason.NotExistingRecord Then
			Me.ErrorProvider.SetError(CType(sender, Control), "La forma de pago que ha indicado no existe en la base de datos.")
		End If

	End Sub
	Private Sub TxtFecha_ValidationFails(sender As Object, e As Pribeza.WinForms.ValidationFailsEventArgs) Handles TxtFecha.ValidationFails
		Me.ErrorProvider.SetIconPadding(CType(sender, Control), -35)

		If e.FailReason = Pribeza.WinForms.ValidationFailsReason.EmptyField Then
			Me.ErrorProvider.SetError(CType(sender, Control), "La fecha de emisión es un campo obligatorio.")
		End If

	End Sub
	Private Sub TxtFechaVcto_ValidationFails(sender As Object, e As Pribeza.WinForms.ValidationFailsEventArgs) Handles TxtFechaVcto.ValidationFails
		Me.ErrorProvider.SetIconPadding(CType(sender, Control), -35)

		If e.FailReason = Pribeza.WinForms.ValidationFailsReason.EmptyField Then
			Me.ErrorProvider.SetError(Me.TxtFechaVcto, "La fecha de vencimiento es un campo obligatorio.")
		End If

	End Sub
	Private Sub TxtSuFactura_ValidationFails(sender As Object, e As Pribeza.WinForms.ValidationFailsEventArgs) Handles TxtSuFactura.ValidationFails
		Me.ErrorProvider.SetIconPadding(CType(sender, Control), -20)

		' The same message is shown whatever the failure reason is.
		Me.ErrorProvider.SetError(CType(sender, Control), "Debe proporcionar un número de factura para identificar el documento.")

	End Sub

	''' <summary>
	''' An index of -1, meaning no selection, changes nothing.
	''' </summary>
	Private Sub CmbTercero_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbTercero.SelectedIndexChanged
        ' Cambia la opción entre Proveedor y Acreedor
        If Me.CmbTercero.SelectedIndex >= 0 Then
			' The lookup flag, label and related form are switched together, so browsing and
			' validation use the same table.
			Me.TProveedores.EsAcreedor = (Me.CmbTercero.SelectedIndex <> 0)
			Me.LblProveedor.Text = If(Me.CmbTercero.SelectedIndex = 0, "Proveedor", "Acreedor")

			If Me.CmbTercero.SelectedIndex = 0 Then
				Me.TxtProveedor.RelatedForm = GetType(Maestros.Clientes.FrmProveedores)
			Else
				Me.TxtProveedor.RelatedForm = GetType(Maestros.Clientes.FrmAcreedores)
			End If

			' While a record loads, the code read from the row is kept. A change made by the user
			' clears it, because the old code belongs to the other table.
			If Not Me.IsLoading Then
				Me.TxtProveedor.Text = String.Empty
			End If

        End If
    End Sub

    Private Sub TxtProveedor_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles TxtProveedor.Validating
        ' The bank details are only refreshed when the text differs from its last value and the
        ' lookup finds the code, so re-validating an unchanged code keeps manual edits.
        If Me.TxtProveedor.LastValue <> Me.TxtProveedor.Text AndAlso
            Me.TProveedores.Read(Me.TxtProveedor.Text) AndAlso
            Me.TProveedores.Found Then

            ' Si el proveedor no tiene banco propio, entonces si hay una cuenta para el pago en el propio proveedor
            ' copiarla al recibo
            Me.TxtIBAN.Text = String.Empty
            ' The bank details are cleared first, so a party with no account on file leaves both
            ' fields empty.
            Me.CmbSwift.IdValue = String.Empty

            ' Obtener la información del banco desde el proveedor propio
            If Not String.IsNullOrEmpty(Me.TProveedores.BancoPropio) Then

                ' Recuperar la información del banco
                Using BP = New FENLEREN.Data.Maestros.Tesoreria.NuestrosBancos
                    ' An own bank assigned to the party takes precedence over the account stored
                    ' on its record. For example, with both set, the IBAN comes from
                    ' NuestrosBancos.
                    If BP.Read(Me.TProveedores.BancoPropio) AndAlso
                        BP.Found Then

                        Me.TxtIBAN.Text = BP.IBAN
                        Me.CmbSwift.IdValue = BP.Banco
                    End If
                End Using
            Else
                ' Usar la cuenta introducida en la ficha del proveedor si la hubiera
                If Not String.IsNullOrEmpty(Me.TProveedores.IBAN) Then
                    Me.TxtIBAN.Text = Me.TProveedores.IBAN
                    Me.CmbSwift.IdValue = Me.TProveedores.BancoSwift
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' The dialog starts from the current IBAN, and only an OK result replaces it.
    ''' </summary>
    Private Sub CmdCalcIBAN_Click(sender As Object, e As EventArgs) Handles CmdCalcIBAN.Click
        ' Muestra el diálogo para definir una cuenta bancaria nacional
        Using newForm As New FENLEREN.Windows.CommonDialogs.DlgCuentaBanco(Me.TxtIBAN.Text)
            If newForm.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then
                Me.TxtIBAN.Text = newForm.IbanResultado
            End If
        End Using

    End Sub
    Private Sub LstPagos_ItemActivate(sender As Object, e As EventArgs) Handles LstPagos.ItemActivate
        ' Abre en información sobre el pago seleccionado.
        If Me.LstPagos.SelectedItems.Count = 0 Then Exit Sub
        With Me.LstPagos.SelectedItems(0)
            ' A Tag of 0 means the item came from a journal entry row in OnDBLoadFields.
            If .Tag = 0 Then
                ' Pago a través de un asiento contable
                ' Carga el asiento contable apropiado
                Dim Ejercicio = CType(.SubItems(Me.ClCodigoPago.Index).Text.Substring(0, 4), Short)
                Dim form = CType(Tools.Tools.ShowForm(GetType(FrmAsientos), Ejercicio), FrmAsientos)
                ' ShowForm may hand back Nothing, in which case nothing more is done.
                If form IsNot Nothing Then
                    form.IDTextBox.Text = .SubItems(Me.ClCodigoPago.Index).Text.Substring(4)
                    form.IDTextBox.Validar()
                End If

            Else
                ' Cargar la forma de transferencias
                Dim Form = CType(Tools.Tools.ShowForm(GetType(FrmGestionTransferencias)), FrmGestionTransferencias)
                If Form IsNot Nothing Then
                    Form.IDTextBox.Text = .SubItems(Me.ClCodigoPago.Index).Text
                    Form.IDTextBox.Validar()

                End If
            End If
        End With

    End Sub

	Private Sub CmdContabilizar_Click(sender As Object, e As EventArgs) Handles CmdContabilizar.Click
		' Añade el movimiento seleccionado o que se está editando en ese momento al asiento
		If Me.TRPagos.Found() Then
			' A receipt with nothing pending is refused before any save prompt appears.
			If Me.TRPagos.Pendiente = 0 Then
				MessageBox.Show("No queda nada por pagar en este recibo", "Nada que pagar", MessageBoxButtons.OK, MessageBoxIcon.Information)
			Else
				' Unsaved changes must be resolved through AskForSave first, so the accounting
				' dialog works on the stored receipt.
				If Me.AskForSave(SaveReasons.SubDialog) Then

                    Using Form = Pribeza.Injection.Injection.Resolve(Of FrmContaRecibosPago)()
						Form.AddRecibo(Me.TRPagos.ID)
						If Form.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then
							' After a confirmed posting, the record is cleared and re-read by
							' code, and the form reloaded, so the pending amount and payments list
							' show the new payments.
							Me.TRPagos.Clear()
							Me.TRPagos.Read(Me.TxtCodigo.Text)
							Me.LoadDBRow()
						End If
					End Using
				End If
			End If
		End If
    End Sub

End Class
End Namespace
