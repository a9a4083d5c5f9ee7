' Event handlers and setup for the creditor/supplier editing form. The constructor builds the
' controls, merges the toolbars, loads the lookup combos and sets account-field lengths from the
' company preferences. The handlers then react to user input through two shared providers:
' ErrorProvider blocks or flags invalid values, and WarningProvider gives non-blocking advice.
' Other handlers keep the fiscal name and title in step with the name fields, look up towns from
' the postal code, validate contact emails and open the web page or IBAN dialog. The IsLoading
' flag stops the postal-code lookup from running while a record is being filled in.
Imports FENLEREN.Windows.BaseControls
Imports FENLEREN.Data.SearchFieldTypes
Imports FENLEREN.Data.Maestros.Clientes
Imports FENLEREN.Data.GlobalCompoments
Imports FENLEREN.Data

Namespace Maestros.Clientes
''' <summary>
''' Formulario que permite crear y editar proveedores en el sistema.
''' </summary>
Partial Public Class FrmAcreedores
    Inherits FENLEREN.Windows.Components.BaseWindow

    ''' <summary>
    ''' List views and column headers for the paid and pending receipt lists, with their titles,
    ''' declared WithEvents so Handles clauses can bind to them.
    ''' </summary>
    Protected Friend WithEvents tlpRecibos As System.Windows.Forms.TableLayoutPanel
    Protected Friend WithEvents LvRecibosPag As FENLEREN.Windows.BaseControls.ListView
    Protected Friend WithEvents ClRPGGId As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClRPGFactura As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClRPGFecha As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClRPGFechaVto As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClRPGImporte As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClRPGPagado As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents CLRPGPendiente As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClRPGConcepto As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents LvRecibosPend As FENLEREN.Windows.BaseControls.ListView
    Protected Friend WithEvents ClIDRP As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents CLRPFactura As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClRPFechaE As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClRPFVto As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents CIRPImporte As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClRPPagado As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents CLRPPendiente As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClRPConcepto1 As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents LblRecibosPendientes As FENLEREN.Windows.BaseControls.DgvTitle
    Protected Friend WithEvents LblRecibosPagados As FENLEREN.Windows.BaseControls.DgvTitle

  ''' <summary>
  ''' Every statement after InitializeComponent touches controls it creates, so it must run first.
  ''' </summary>
  Public Sub New()
    MyBase.New()

    'La llamada a InitializeComponent() es necesaria para el Diseñador de Windows Forms.
    InitializeComponent()

    ' Moves the SecondaryStrip items into MainStrip so the form shows a single toolbar.
    System.Windows.Forms.ToolStripManager.Merge(SecondaryStrip, MainStrip)
    'Agregar cualquier inicialización después de la llamada a InitializeComponent().

    'Establecer Claves Foráneas
    TContactos.FieldCollection("EsAcreedor").IsForeignKey = True
    TContactos.FieldCollection("Proveedor").IsForeignKey = True

    ' The arguments give a schema, a table and a display column. Countries come from "Main" on an
    ' explicit connection, and SWIFT banks come from "Main". The bank and tax combos use the
    ' company's current schema instead.
    CmbPais.LoadTable(Pribeza.Data.IConn.DefaultConnection, "Main", "Paises", "Nombre")
    CmbBancoSwift.LoadTable("Main", "Bancos", "Nombre")

    CmbBancoPropio.LoadTable(Preferences.CurrentSchema, "Bancos", "Nombre")


    'Cargar la tabla de Impuestos.
    cboImpuestos.LoadTable(Preferences.CurrentSchema, "Impuestos", "Nombre")

    'Establecer preferencias editables
    DgvContactos.RowsEditingCellStyle.BorderStyle = Preferences.CurrentUser.EditRowBorderStyle
    ' Account fields are limited to the company's account-code length. For example, with PgcChars
    ' = 9 the user can type at most nine characters in each.
    TPGC.MaxIdLenght = Preferences.CurrentEmpresa.PgcChars
    TxtCuentaProveedor.MaxLength = Preferences.CurrentEmpresa.PgcChars
    TxtContrapartida.MaxLength = Preferences.CurrentEmpresa.PgcChars
    TxtCuentaEfectos.MaxLength = Preferences.CurrentEmpresa.PgcChars
    TxtCuentaIRPF.MaxLength = Preferences.CurrentEmpresa.PgcChars
    TxtCuentaSuplidos.MaxLength = Preferences.CurrentEmpresa.PgcChars

    TxtCuentaProveedor.AutoFill = True
    TxtCuentaEfectos.AutoFill = True
    TxtCuentaIRPF.AutoFill = True
    TxtContrapartida.AutoFill = True
    TxtCuentaSuplidos.AutoFill = True

  End Sub

#Region " Propiedades privadas miembro "

#End Region

#Region " Métodos privados miembro "

  ''' <summary>
  ''' Handles both controls so the warning stays in sync whichever one changes. It appears on both
  ''' only when a bank is selected (SelectedIndex &gt;= 0) and the IBAN text is not empty. Otherwise
  ''' both warnings are cleared. The negative paddings draw the icons inside the controls.
  ''' </summary>
  Private Sub AdvertenciaIBAN(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtIBAN.TextChanged, CmbBancoPropio.SelectedIndexChanged
    WarningProvider.SetIconPadding(txtIBAN, -20)
    WarningProvider.SetIconPadding(CmbBancoPropio, -40)
    If CmbBancoPropio.SelectedIndex >= 0 AndAlso Not String.IsNullOrEmpty(txtIBAN.Text) Then
      WarningProvider.SetError(txtIBAN, "AVISO: Si usa ambos campos de cuenta, el banco propio prevalecerá y será usado para calcular la cuenta IBAN de los recibos de pago " & "(Fichero de tesorería)")
      WarningProvider.SetError(CmbBancoPropio, "AVISO: Si usa ambos campos de cuenta, el banco propio prevalecerá y será usado para calcular la cuenta IBAN de los recibos de pago " & "(Fichero de tesorería)")
    Else
      WarningProvider.SetError(txtIBAN, Nothing)
      WarningProvider.SetError(CmbBancoPropio, Nothing)
    End If
  End Sub

#End Region

#Region "Eventos Validación"

  ''' <summary>
  ''' Validated fires only when Validating was not cancelled. This clears the error left by the
  ''' ValidationFails or Validating handlers once the value passes.
  ''' </summary>
  Private Sub ClearErrorText(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtNombre.Validated, TxtEmail.Validated, TxtWeb.Validated, TxtSubsector.Validated, TxtGrupoCompras.Validated
    ErrorProvider.SetError(sender, Nothing)
  End Sub

  Private Sub TxtGrupoCompras_ValidationFails(ByVal sender As Object, ByVal e As Pribeza.WinForms.ValidationFailsEventArgs) Handles TxtGrupoCompras.ValidationFails
    ErrorProvider.SetIconPadding(sender, -20)
    ErrorProvider.SetError(sender, "El grupo de compra seleccionado no existe.")
  End Sub

  Private Sub TxtNombre_ValidationFails(ByVal sender As Object, ByVal e As Pribeza.WinForms.ValidationFailsEventArgs) Handles TxtNombre.ValidationFails
    ' Only an empty name shows an error; other failure reasons leave the field unmarked.
    If e.FailReason = Pribeza.WinForms.ValidationFailsReason.IsEmpty Then
      ' The padding is minus the icon width minus 2, so a 16-pixel icon gives -18 and sits just
      ' inside the right edge of the text box.
      ErrorProvider.SetIconPadding(TxtNombre, ErrorProvider.Icon.Width * -1 - 2)
      ErrorProvider.SetError(TxtNombre, "Debe indicar un Nombre de Proveedor.")
    End If
  End Sub

  Private Sub TxtFPago_ValidationFails(ByVal sender As Object, ByVal e As Pribeza.WinForms.ValidationFailsEventArgs)
    ' Only the NotExists reason produces a message here.
    If e.FailReason = Pribeza.WinForms.ValidationFailsReason.NotExists Then
      ErrorProvider.SetIconPadding(TxtFPago, ErrorProvider.Icon.Width * -1 - 2)
      ErrorProvider.SetError(TxtFPago, "El Código de Forma de Pago que ha indicado no existe en la base de datos.")
    End If
  End Sub

  Private Sub TxtSector_ValidationFails(ByVal sender As Object, ByVal e As Pribeza.WinForms.ValidationFailsEventArgs) Handles TxtSubsector.ValidationFails
    If e.FailReason = Pribeza.WinForms.ValidationFailsReason.NotExists Then
      ErrorProvider.SetIconPadding(TxtSubsector, ErrorProvider.Icon.Width * -1 - 2)
      ErrorProvider.SetError(TxtSubsector, "El Código de Sector que ha indicado no existe en la base de datos.")
    End If
  End Sub

  Private Sub TxtWeb_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtWeb.KeyDown
    ' Plain F2, with no Ctrl, Shift or Alt, opens the web page. Handled and SuppressKeyPress stop
    ' the key from reaching the text box.
    If e.KeyCode = Keys.F2 AndAlso Not e.Control AndAlso Not e.Shift AndAlso Not e.Alt Then
      e.Handled = True
      e.SuppressKeyPress = True
      CmdWebPage_Click(sender, System.EventArgs.Empty)
    End If
  End Sub

  Private Sub TxtWeb_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TxtWeb.Validating
    ' Cancelling keeps focus in the field until ValidateUrl accepts the text. The error set here
    ' is removed by ClearErrorText on Validated.
    e.Cancel = Not Validations.Validations.ValidateUrl(TxtWeb.Text)
    If e.Cancel Then
      ErrorProvider.SetIconPadding(TxtWeb, ErrorProvider.Icon.Width * -1 - 2)
      ErrorProvider.SetError(TxtWeb, "El Formato de la dirección Web no parece correcto. Revíselo antes de continuar.")
    End If
  End Sub

  Private Sub TxtEmail_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TxtEmail.Validating
    ' Same pattern as the web field: focus stays until ValidateEmail accepts the text.
    e.Cancel = Not Validations.Validations.ValidateEmail(TxtEmail.Text)
    If e.Cancel Then
      ErrorProvider.SetIconPadding(TxtEmail, ErrorProvider.Icon.Width * -1 - 2)
      ErrorProvider.SetError(TxtEmail, "El Formato del Correo Electrónico no parece correcto. Revíselo antes de continuar.")
    End If
  End Sub

  Private Sub AztualizarFiscal(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtNombre.TextChanged, TxtApellido1.TextChanged, TxtApellido2.TextChanged
    ' Trim removes only the outer spaces left by empty surnames: "Ana", "", "" gives "Ana". An
    ' empty first surname leaves a double space inside: "Ana", "", "Ruiz" gives "Ana  Ruiz".
    TxtNombreFiscal.Text = (TxtNombre.Text & " " & TxtApellido1.Text & " " & TxtApellido2.Text).Trim
    ' The title joins the record ID and the fiscal name, for example ID 42 gives "42: Ana Ruiz".
    LblTitulo.Text = String.Format("{0}: {1}", IDTextBox.Text, TxtNombreFiscal.Text)
  End Sub

  Private Sub TxtNIF_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TxtNIF.Validating
    ' The NIF is normalised before the duplicate check so the check sees the stored form; the
    ' current record's ID is passed along with it. e.Cancel is never set, so both outcomes are
    ' warnings and focus can still leave.
    TxtNIF.Text = Validations.Validations.CalculaNIF(TxtNIF.Text)
    If TProveedores.NifDuplicado(TxtNIF.Text, IDTextBox.Text) Then
      WarningProvider.SetIconPadding(sender, -20)
      WarningProvider.SetError(sender, "El NIF/DNI que ha proporcionado se encuentra duplicado.")
    ElseIf String.IsNullOrEmpty(TxtNIF.Text.Trim) Then
      WarningProvider.SetIconPadding(sender, -20)
      WarningProvider.SetError(sender, "No ha proporcionado un NIF/DNI." + vbNewLine + _
                                     "Esta campo es de obligado cumplimiento para la recepción de facturas y la presentación de los correspondientes modelos fiscales.")
    Else
      WarningProvider.SetError(sender, Nothing)
    End If
  End Sub

#End Region

#Region "Eventos Entrada y salida de datos"

  Private Sub CmbPoblacion_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbPoblacion.Enter
    ' On entering the combo, its town list is rebuilt for whatever postal code is currently typed.
    TPoblaciones.LoadPoblaciones(TxtCP.Text, CmbPoblacion)
  End Sub

  Private Sub TxtCP_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtCP.TextChanged
    ' Skips the lookup while the form is loading, so TxtCP changes made in code do not trigger it.
    If IsLoading Then Exit Sub
    TPoblaciones.GetPoblacion(TxtCP.Text, CmbPoblacion.Text, CmbProvincia.Text, CmbPais.IdValue)
  End Sub

  Private Sub DgvContactos_CellValidated(ByVal sender As Object, ByVal e As Pribeza.WinForms.DGVCellEventArgs)
    ' Clears the message set in CellValidating once the cell passes.
    Me.DgvContactos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = Nothing
  End Sub

  Private Sub DgvContactos_CellValidating(ByVal sender As Object, ByVal e As Pribeza.WinForms.DGVCellValidatingEventArgs)
    ' Only the email column is checked. Cancelling keeps the cell in edit mode until the address
    ' is accepted.
    If e.ColumnIndex = ClEmailContacto.ColumnIndex AndAlso Not Validations.Validations.ValidateEmail(e.NewValue) Then
      Me.DgvContactos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "El formato del correo electronico no parece correcto. Revíselo antes de continuar."
      e.Cancel = True
    End If

  End Sub

#End Region

#Region "Eventos NO REUTILIZABLES"

  Private Sub CmdWebPage_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdWebPage.Click
    If TxtWeb.Text <> String.Empty Then
      ' Validate runs the focused control's validation first. If it fails, for example on a badly
      ' formed URL, nothing is opened.
      If Not Validate() Then Exit Sub
      Dim webPage As String = If(TxtWeb.Text.ToLower.StartsWith("http://") OrElse TxtWeb.Text.ToLower.StartsWith("https://"), String.Empty, "http://") & TxtWeb.Text
      Try

        ' The address is passed to the operating system's shell. Any exception becomes an
        ' informational message instead of an error.
        Process.Start(webPage)

      Catch ex As Exception
        MessageBox.Show("Dirección de página web no reconocida por el sistema operativo.", _
                        "No reconocido", MessageBoxButtons.OK, MessageBoxIcon.Information)
      End Try
    End If
  End Sub

  Private Sub CmdEditaIBAN_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdEditaIBAN.Click
    ' The dialog starts with the current IBAN. Only an OK result writes IbanResultado back, and
    ' Using disposes the dialog on both paths.
    Using dlgBanco As New CommonDialogs.DlgCuentaBanco(txtIBAN.Text)
      If dlgBanco.ShowDialog(Me) <> System.Windows.Forms.DialogResult.OK Then Exit Sub
      txtIBAN.Text = dlgBanco.IbanResultado
    End Using
  End Sub


  ''' <summary>
  ''' Documents are reloaded on every tab change, whichever tab is selected.
  ''' </summary>
  Private Sub MainTab_Selected5IndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MainTab.SelectedIndexChanged
    LoadDocuments()
  End Sub


#End Region

End Class
End Namespace
