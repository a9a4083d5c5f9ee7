' Operator master-data form built on the shared base window, which validates each field as focus
' leaves it and reports problems through two providers. ErrorProvider marks blocking or missing
' data, and WarningProvider only flags a duplicate NIF. Article-code boxes take their length rules
' from the current company's preferences at construction. The postal-code box, the town combo and
' the TPoblaciones search component work together, either by typing a code, pressing F3 or using
' the search button.
Imports FENLEREN.Data
Imports FENLEREN.Data.Validations
Imports Pribeza.WinForms
Namespace Maestros.Otros

<Windows.Components.BlockableForm("Otros Maestros", "Operarios")> Public Class FrmOperarios
	Inherits Windows.Components.BaseWindow

	Public Sub New()
		MyBase.New()

		'El Diseñador de Windows Forms requiere esta llamada.
		InitializeComponent()

		'Inicializar los datos del control Articulos
		TArticulos.FixedLenght = FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.CdArFixed
		TArticulos.MaxIdLenght = FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.CdArChars

		'Establece las longitudes permitidas para los controles de articulos
		TxtArticuloDesplazamientos.AutoFill = FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.CdArFixed
		TxtArticuloDesplazamientos.MaxLength = FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.CdArChars

		TxtArticuloDietas.AutoFill = FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.CdArFixed
		TxtArticuloDietas.MaxLength = FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.CdArChars

		TxtArticuloHoraExtra.AutoFill = FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.CdArFixed
		TxtArticuloHoraExtra.MaxLength = FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.CdArChars

		TxtArticuloHoraFestivo.AutoFill = FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.CdArFixed
		TxtArticuloHoraFestivo.MaxLength = FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.CdArChars

		TxtArticuloHoraNormal.AutoFill = FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.CdArFixed
		TxtArticuloHoraNormal.MaxLength = FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.CdArChars

	End Sub

	Private Sub ClearErrorText(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtNombre.Validated, _
	TxtDNI.Validated, TxtEmail.Validated, TxtArticuloDesplazamientos.Validated, _
	TxtArticuloDietas.Validated, TxtArticuloHoraExtra.Validated, TxtArticuloHoraFestivo.Validated, _
	TxtArticuloHoraNormal.Validated, TxtNombreArticuloExtra.Validated, _
	TxtNombreArticuloFestivo.Validated
		' Validated fires only when Validating was not cancelled, so a field's error icon stays
		' until its value passes.
		ErrorProvider.SetError(sender, Nothing)
	End Sub

	Private Sub TxtNombre_ValidationFails(ByVal sender As Object, ByVal e As Pribeza.WinForms.ValidationFailsEventArgs) Handles TxtNombre.ValidationFails
		' A negative padding draws the icon 20 pixels inside the control's right edge instead of
		' beside it.
		ErrorProvider.SetIconPadding(sender, -20)
		ErrorProvider.SetError(Me.TxtNombre, "Debe indicar un Nombre de Operario.")
	End Sub

	Private Sub TxtEmail_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TxtEmail.Validating
		' Cancelling keeps focus in the email box until the address passes or is changed.
		e.Cancel = Not FENLEREN.Data.Validations.Validations.ValidateEmail(TxtEmail.Text)
		ErrorProvider.SetIconPadding(sender, -20)
		If e.Cancel Then ErrorProvider.SetError(TxtEmail, "El Formato del correo electronico no parece correcto. Revíselo antes de continuar.")
	End Sub

	Private Sub TxtDNI_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TxtDNI.Validating
		' The text is replaced by the CalculaNIF result before the duplicate check, so the stored
		' and checked values match.
		TxtDNI.Text = FENLEREN.Data.Validations.Validations.CalculaNIF(TxtDNI.Text)
		' A duplicate only raises a warning and never cancels, so the record can still be saved
		' with it.
		If TOperarios.NifDuplicado(TxtDNI.Text, Me.IDTextBox.Text) Then
			WarningProvider.SetIconPadding(sender, -20)
			WarningProvider.SetError(sender, "El NIF/DNI que ha proporcionado se encuentra duplicado.")
		Else
			WarningProvider.SetError(sender, Nothing)
		End If
	End Sub

	''' <summary>
	''' Shared by all five article boxes; sender picks which box gets the icon.
	''' </summary>
	Private Sub ErrorArticulo(ByVal sender As Object, ByVal e As Pribeza.WinForms.ValidationFailsEventArgs) _
	   Handles TxtArticuloHoraNormal.ValidationFails, TxtArticuloHoraExtra.ValidationFails _
	   , TxtArticuloHoraFestivo.ValidationFails, TxtArticuloDesplazamientos.ValidationFails _
	   , TxtArticuloDietas.ValidationFails
		ErrorProvider.SetIconPadding(sender, -20)
		ErrorProvider.SetError(sender, "El artículo seleccionado no existe en la base de datos.")
	End Sub

#Region " TxtCodPostal "

	Private Sub TxtCodPostal_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtCodPostal.KeyDown
		' Handled and SuppressKeyPress stop F3 from reaching the text box, so it acts only as a
		' search shortcut.
		If e.KeyCode = Keys.F3 Then
			e.Handled = True
			e.SuppressKeyPress = True
			CmdSearchPobla_Click(CmdSearchPobla, EventArgs.Empty)
		End If
	End Sub

	Private Sub TxtCodPostal_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtCodPostal.TextChanged
		' Skipped while a record is being loaded so the lookup does not overwrite the stored town
		' and province.
		If IsLoading = False Then
			TPoblaciones.GetPoblacion(TxtCodPostal.Text, CmbPoblacion.Text, CmbProvincia.Text, Nothing)
		End If
	End Sub

	Private Sub CmbPoblacion_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbPoblacion.Enter
		' The town list is refreshed from the current postal code each time the combo gains focus.
		TPoblaciones.LoadPoblaciones(TxtCodPostal.Text, CmbPoblacion)
	End Sub

#End Region

#Region " TxtEmail "
	Private Sub TxtEmail_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtEmail.KeyDown
		If e.KeyCode = Keys.F3 Then
			e.Handled = True
			e.SuppressKeyPress = True
			Dim Temp As String
			Temp = TxtEmail.Text
			' Same guard as the Searching handler; keep both in step. The mail client is launched
			' only for a non-empty, valid address.
			If Temp <> String.Empty AndAlso FENLEREN.Data.Validations.Validations.ValidateEmail(Temp) = True Then
				Process.Start("mailto:" & Temp)
			End If
		End If
	End Sub

	Private Sub TxtEmail_Searching(ByVal sender As Object, ByVal e As System.ComponentModel.HandledEventArgs) Handles TxtEmail.Searching
		e.Handled = True
		Dim Temp As String
		Temp = TxtEmail.Text
		If Temp <> String.Empty AndAlso FENLEREN.Data.Validations.Validations.ValidateEmail(Temp) = True Then
			Process.Start("mailto:" & Temp)
		End If
	End Sub
#End Region

#Region " CmdSearchPobla "
	Private Sub CmdSearchPobla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSearchPobla.Click
		' Validate checks the focused control first, so an invalid field (for example a bad email)
		' blocks the search.
		If MyBase.Validate() = True Then
			TxtCodPostal.Select()
			TPoblaciones.Search()
		End If
	End Sub

	Private Sub SearchPoblacion(ByVal sender As Object, ByVal e As Pribeza.Data.SearchEndedEventArgs) Handles TPoblaciones.SearchEnded
		e.Handled = True
		If e.Item IsNot Nothing Then
			' Setting the postal code first fires TextChanged and its lookup, and the town and
			' province from the chosen row are written after it. Sub-item 0 is not used.
			TxtCodPostal.Text = e.Item.SubItems(1).Text
			CmbPoblacion.Text = e.Item.SubItems(2).Text
			CmbProvincia.Text = e.Item.SubItems(3).Text
		End If
	End Sub
#End Region

End Class
End Namespace
