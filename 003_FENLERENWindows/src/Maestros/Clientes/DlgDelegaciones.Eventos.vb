' Code-behind for the dialog that edits a client's delegations (branches) and their contacts,
' discounts, prices and holidays. The constructor ties the data tables to the given client, sets
' length limits from the current company's preferences and fills the lookup combos. The validation
' handlers show or clear ErrorProvider icons for text boxes and cell error texts for the grids.
' The copy-conditions region keeps its state in the context menu's Tag from the moment the menu
' opens until a client or delegation search ends.
Imports FENLEREN.Data
Imports FENLEREN.Data.GlobalCompoments
Imports Pribeza.Data


Namespace Maestros.Clientes
Partial Public Class DlgDelegaciones
    Inherits FENLEREN.Windows.Components.BaseWindow

#Region "Constructor"

    ''' <summary>
    ''' The parameterless form delegates with an empty client code, so the dialog is not tied to any
    ''' particular client.
    ''' </summary>
    Sub New()
        Me.New(String.Empty)
    End Sub

    ''' <summary>
    ''' InitializeComponent must run first because every control and table used below is created
    ''' there.
    ''' </summary>
    Sub New(ByVal Cliente As String)
        InitializeComponent()

        ' Client and delegation are marked as foreign keys on the contacts table because they come
        ' from the parent delegation record rather than from typed values.
        TContactos.FieldCollection("Cliente").IsForeignKey = True
        TContactos.FieldCollection("Delegacion").IsForeignKey = True

        ' The client code is kept twice: in the text box's Tag and on the delegations table, which
        ' uses it to scope its rows to that client.
        TxtCliente.Tag = Cliente
        TDelegaciones.Cliente = Cliente

        ' Item codes in the price grid column and in the item table follow the company settings
        ' for fixed-length codes and maximum length.
        ClArtículosArticulo.AutoFill = Preferences.CurrentEmpresa.CdArFixed
        ClArtículosArticulo.MaxLenght = Preferences.CurrentEmpresa.CdArChars

        TArticulos.FixedLenght = Preferences.CurrentEmpresa.CdArFixed
        TArticulos.MaxIdLenght = Preferences.CurrentEmpresa.CdArChars

        ' Every ledger-account input is capped at the company's account length (PgcChars), so a
        ' longer account cannot be typed.
        TPGC.MaxIdLenght = Preferences.CurrentEmpresa.PgcChars
        TxtCuentaCliente.MaxLength = Preferences.CurrentEmpresa.PgcChars
        TxtCuentaEfectos.MaxLength = Preferences.CurrentEmpresa.PgcChars
        TxtCuentaIRPF.MaxLength = Preferences.CurrentEmpresa.PgcChars
        TxtContrapartida.MaxLength = Preferences.CurrentEmpresa.PgcChars

        ' Both country combos and the bank combo list rows from the Main schema by Nombre, while
        ' templates below come from the current schema.
        CmbPais.LoadTable("Main", "Paises", "Nombre")
        CmbPaisFact.LoadTable("Main", "Paises", "Nombre")
        CmbBanco.LoadTable("Main", "Bancos", "Nombre")

        ' A single search object is reused for all four template combos. Its Result is changed
        ' before each LoadTable call, so each combo is filtered by a different template type.
        ' Reordering these lines would mix up the filters.
        Dim TipoSearch As New SearchNumericField("Tipo", SearchCondition.Equals, "Tipo")
        TipoSearch.Result = Data.Maestros.Otros.TipoPlantillas.PresupuestoDeVenta
        CmbPlantillaPresupuesto.LoadTable(Preferences.CurrentSchema, "Plantillas", "Nombre", TipoSearch)
        TipoSearch.Result = Data.Maestros.Otros.TipoPlantillas.PedidoDeCliente
        CmbPlantillaPedido.LoadTable(Preferences.CurrentSchema, "Plantillas", "Nombre", TipoSearch)
        TipoSearch.Result = Data.Maestros.Otros.TipoPlantillas.AlbaranDeVenta
        CmbPlantillaAlbaran.LoadTable(Preferences.CurrentSchema, "Plantillas", "Nombre", TipoSearch)
        TipoSearch.Result = Data.Maestros.Otros.TipoPlantillas.FacturaDeVenta
        CmbPlantillaFactura.LoadTable(Preferences.CurrentSchema, "Plantillas", "Nombre", TipoSearch)
    End Sub
#End Region

#Region "Eventos sobre controles"

    ''' <summary>
    ''' Shared handler for every validated text box. A control that passes validation loses its
    ''' error icon, whatever message the specific failure handler set earlier.
    ''' </summary>
    Private Sub Field_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtVendedor.Validated, _
        TxtEmail.Validated, _
        TxtTarifa.Validated, _
        TxtNombre.Validated, _
        TxtWeb.Validated, _
        TxtZona.Validated, _
        TxtFpago.Validated, _
        TxtOficinaContable.Validated, _
        TxtUnidadTramitadora.Validated, _
        TxtOrganoGestor.Validated, _
        TxtOrganoProponente.Validated, _
        TxtCuentaCliente.Validated, _
        TxtContrapartida.Validated, _
        TxtCuentaEfectos.Validated, _
        TxtCuentaIRPF.Validated, _
        TxtTransporte.Validated

        ErrorProvider.SetError(sender, Nothing)
    End Sub

    ' En el evento de validación incorrecta establecemos el texto de error en función del control validado.
    Private Sub TxtNombre_ValidationFails(ByVal sender As Object, ByVal e As Pribeza.WinForms.ValidationFailsEventArgs) Handles TxtNombre.ValidationFails
        ' La línea siguiente deja libertad para que el mensaje que se 
        ' muestre pueda ser más largo en otros idiomas distintos del español. Si se quisiera mostrar
        ' a un lado del control hay que comentar o eliminar esta línea
        ErrorProvider.SetIconPadding(sender, -20)
        ErrorProvider.SetError(TxtNombre, "Debe indicar una Descripción para la Delegación.")
    End Sub

    ''' <summary>
    ''' Failure handlers for lookup codes (tariff, carrier, seller, zone) only differ in their
    ''' message. The padding keeps the icon inside the control, as explained above.
    ''' </summary>
    Private Sub TxtTarifa_ValidationFails(ByVal sender As Object, ByVal e As Pribeza.WinForms.ValidationFailsEventArgs) Handles TxtTarifa.ValidationFails
        ErrorProvider.SetIconPadding(sender, -20)
        ErrorProvider.SetError(TxtTarifa, "El Código de Tarifa que ha indicado no existe en la base de datos.")
    End Sub

    Private Sub TxtTransporte_ValidationFails(ByVal sender As Object, ByVal e As Pribeza.WinForms.ValidationFailsEventArgs) Handles TxtTransporte.ValidationFails
        ErrorProvider.SetIconPadding(sender, -20)
        ErrorProvider.SetError(sender, "El Código de Transportista que ha indicado no existe en la base de datos.")
    End Sub

    Private Sub TxtVendedor_ValidationFails(ByVal sender As Object, ByVal e As Pribeza.WinForms.ValidationFailsEventArgs) Handles TxtVendedor.ValidationFails
        ErrorProvider.SetIconPadding(sender, -20)
        ErrorProvider.SetError(TxtVendedor, "El Código de Vendedor que ha indicado no existe en la base de datos.")
    End Sub

    Private Sub TxtZona_ValidationFails(ByVal sender As Object, ByVal e As Pribeza.WinForms.ValidationFailsEventArgs) Handles TxtZona.ValidationFails
        ErrorProvider.SetIconPadding(sender, -20)
        ErrorProvider.SetError(TxtZona, "El Código de Zona que ha indicado no existe en la base de datos.")
    End Sub

    ''' <summary>
    ''' Attached to Validating rather than ValidationFails, so this message is set whenever the
    ''' payment-method box starts validating.
    ''' </summary>
    Private Sub TxtFormaPago_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TxtFpago.Validating
        ErrorProvider.SetIconPadding(sender, -20)
        ErrorProvider.SetError(sender, "El Código de la forma de pago que ha indicado no existe en la base de datos.")
    End Sub

    ''' <summary>
    ''' The four administrative-centre codes share a single generic message, since the failure does
    ''' not say which code was wrong.
    ''' </summary>
    Private Sub CentroAdmin_ValidationFails(ByVal sender As Object, ByVal e As Pribeza.WinForms.ValidationFailsEventArgs) Handles TxtOficinaContable.ValidationFails, _
        TxtUnidadTramitadora.ValidationFails, _
        TxtOrganoGestor.ValidationFails, _
        TxtOrganoProponente.ValidationFails

        ErrorProvider.SetIconPadding(sender, -20)
        ErrorProvider.SetError(sender, "El código del centro administrativo que ha proporcionado no es válido")
    End Sub

    ''' <summary>
    ''' Cancelling the Validating event keeps focus in the box and suppresses Validated. The icon
    ''' therefore stays until a valid address is entered and Field_Validated clears it.
    ''' </summary>
    Private Sub TxtEmail_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TxtEmail.Validating
        ' Usamos ValidateEmail para comprobar el correo
        e.Cancel = Not Data.Validations.Validations.ValidateEmail(TxtEmail.Text)
        If e.Cancel Then
            ErrorProvider.SetIconPadding(sender, -20)
            ErrorProvider.SetError(TxtEmail, "El Formato del Correo Electrónico no parece correcto. Revíselo antes de continuar.")
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as the email box, but checked with ValidateUrl. A valid value clears the icon
    ''' through Field_Validated.
    ''' </summary>
    Private Sub TxtWeb_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TxtWeb.Validating
        ' Usamos ValidateUrl para comprobar que el formato de página web es correcto
        e.Cancel = Not Data.Validations.Validations.ValidateUrl(TxtWeb.Text)
        If e.Cancel Then
            ErrorProvider.SetIconPadding(sender, -20)
            ErrorProvider.SetError(sender, "El Formato de página web no parece correcto. Revíselo antes de continuar.")
        End If
    End Sub

    ''' <summary>
    ''' Client, bill, IRPF and counterpart account boxes share one message for an account that does
    ''' not exist.
    ''' </summary>
    Private Sub TxtContrapartida_ValidationFails(ByVal sender As System.Object, ByVal e As Pribeza.WinForms.ValidationFailsEventArgs) Handles TxtContrapartida.ValidationFails, _
        TxtCuentaCliente.ValidationFails, _
        TxtCuentaEfectos.ValidationFails, _
        TxtCuentaIRPF.ValidationFails

        ErrorProvider.SetIconPadding(sender, -20)
        ErrorProvider.SetError(sender, "La cuenta contable proporcionada no existe en la base de datos.")
    End Sub

    ''' <summary>
    ''' Shared by all four grids: a cell that validates loses any error text left by the failure
    ''' handlers below.
    ''' </summary>
    Private Sub CellValidated(ByVal sender As Object, ByVal e As Pribeza.WinForms.DGVCellEventArgs) Handles DgvDtosCliente.CellValidated, DgvPreciosCliente.CellValidated, DgvVacaciones.CellValidated, DGVContactos.CellValidated
        sender.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = String.Empty
    End Sub

    ''' <summary>
    ''' Only the lookup columns listed here get a message. A failure in any other column leaves the
    ''' cell's error text unchanged.
    ''' </summary>
    Private Sub DgvDtosCliente_CellValidationFails(ByVal sender As Object, ByVal e As Pribeza.WinForms.CellValidationFailsEventArgs) Handles DgvDtosCliente.CellValidationFails
        ' Asigna a cada celda el texto de error
        Select Case e.ColumnIndex
            Case ClDtosFamilia.ColumnIndex
                DgvDtosCliente.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "El código de familia seleccionado no existe en la base de datos"
            Case ClDtosMarca.ColumnIndex
                DgvDtosCliente.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "El código de marca seleccionado no existe en la base de datos"
            Case ClDtosModelo.ColumnIndex
                DgvDtosCliente.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "El código de modelo seleccionado no existe en la base de datos"
            Case ClDtosSubFamilia.ColumnIndex
                DgvDtosCliente.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "El código de subfamilia seleccionado no existe en la base de datos"
            Case ClDtosTipo.ColumnIndex
                DgvDtosCliente.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "El código de tipo de artículo seleccionado no existe en la base de datos"
            Case CdDtosProveedor.ColumnIndex
                DgvDtosCliente.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "El código de proveedor seleccionado no existe en la base de datos"
        End Select
    End Sub

    ''' <summary>
    ''' Distinguishes a blank mandatory item code from one that fails the foreign-key check. Other
    ''' failure reasons set no text.
    ''' </summary>
    Private Sub DgvPreciosCliente_CellValidationFails(ByVal sender As Object, ByVal e As Pribeza.WinForms.CellValidationFailsEventArgs) Handles DgvPreciosCliente.CellValidationFails
        If e.FailReason = Pribeza.WinForms.ValidationFailsReason.BlankMandatory Then
            DgvPreciosCliente.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "Debe indicar el código del artículo o borrar la fila"
        ElseIf e.FailReason = Pribeza.WinForms.ValidationFailsReason.ForeignKey Then
            DgvPreciosCliente.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "El código de artículo que ha proporcionado no es correcto"
        End If
    End Sub

    ''' <summary>
    ''' Every failure in the holidays grid gets the missing-date message, whatever the column or
    ''' reason.
    ''' </summary>
    Private Sub DgvVacaciones_CellValidationFails(ByVal sender As Object, ByVal e As Pribeza.WinForms.CellValidationFailsEventArgs) Handles DgvVacaciones.CellValidationFails
        DgvVacaciones.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "Debe indicar una fecha o borrar la fila"
    End Sub

    ''' <summary>
    ''' Only the email column is checked here. Cancelling keeps the user in the cell with the typed
    ''' value until it is valid or removed.
    ''' </summary>
    Private Sub DGContactos_CellValidating(ByVal sender As Object, ByVal e As Pribeza.WinForms.DGVCellValidatingEventArgs) Handles DGVContactos.CellValidating
        If e.ColumnIndex = ClContactoMail.ColumnIndex AndAlso Not Data.Validations.Validations.ValidateEmail(e.NewValue) Then
            DGVContactos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "El Formato del Correo electrónico no parece correcto. Revíselo antes de continuar."
            e.Cancel = True
        End If
    End Sub

    Private Sub DGContactos_CellValidationFails(ByVal sender As Object, ByVal e As Pribeza.WinForms.CellValidationFailsEventArgs) Handles DGVContactos.CellValidationFails
        If e.FailReason = Pribeza.WinForms.ValidationFailsReason.BlankMandatory Then
            DGVContactos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "Debe indicar el nombre del contacto."
        End If
    End Sub

    ''' <summary>
    ''' Re-checks the stored email when leaving a row. The row is not cancelled; only the cell's
    ''' error text is set or cleared.
    ''' </summary>
    Private Sub DGContactos_RowValidating(ByVal sender As Object, ByVal e As Pribeza.WinForms.DGVRowValidatingEventArgs) Handles DGVContactos.RowValidating
        Dim iColumnaEmail As Integer = ClContactoMail.ColumnIndex

        ' The new-row placeholder is skipped so an empty trailing row shows no email error.
        If Not DGVContactos.Rows(e.RowIndex).IsNewRow AndAlso Not Data.Validations.Validations.ValidateEmail(DGVContactos.Rows(e.RowIndex).Cells(iColumnaEmail).Value) Then
            DGVContactos.Rows(e.RowIndex).Cells(iColumnaEmail).ErrorText = "El Formato del correo electrónico no parece correcto. Revíselo antes de continuar."
        Else
            DGVContactos.Rows(e.RowIndex).Cells(iColumnaEmail).ErrorText = Nothing
        End If

    End Sub

    ''' <summary>
    ''' The email column's button opens the default mail client with a mailto link for the current
    ''' cell's address.
    ''' </summary>
    Private Sub DGContactos_CellButtonClick(ByVal sender As Object, ByVal e As Pribeza.WinForms.CellButtonClickEventArgs) Handles DGVContactos.CellButtonClick
        If e.ColumnIndex = ClContactoMail.ColumnIndex Then
            Dim sEmail As String = DGVContactos.Rows(DGVContactos.Row).Cells(DGVContactos.Column).Value
            ' Empty or badly formed addresses do nothing, so Process.Start only receives addresses
            ' that passed ValidateEmail.
            If sEmail <> String.Empty AndAlso Data.Validations.Validations.ValidateEmail(sEmail) Then
                Process.Start("mailto:" & sEmail)
            End If
        End If
    End Sub
#End Region

#Region "Copiar condiciones"
    ''' <summary>
    ''' Before the menu shows, the parent of the clicked control is stored in the Tag. The copy
    ''' handlers below wrap this value in their state array.
    ''' </summary>
    Private Sub CtxCopiarCondiciones_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles CtxCopiarCondiciones.Opening
        CtxCopiarCondiciones.Tag = CtxCopiarCondiciones.SourceControl.Parent
    End Sub

    ''' <summary>
    ''' Export casts the same parent to the grid type and calls its ExportClick directly, as if its
    ''' own export action had been used.
    ''' </summary>
    Private Sub MnuCopiaCondicionesExportar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuCopiaCondicionesExportar.Click
        Dim Dgv = CType(CtxCopiarCondiciones.SourceControl.Parent, BaseControls.DataGridView)
        Dgv.ExportClick(Dgv, EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' Both client menu items share this handler. The search is keyed "CopiaCondiciones" and its
    ''' result is handled by MnuCopiaCondicionesDeCliente_SearchEnded.
    ''' </summary>
    Private Sub MnuCopiaCondicionesDeCliente_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuCopiaCondicionesDeCliente_Agrega.Click, MnuCopiaCondicionesDeCliente_Reemplaza.Click
        Dim DtClientes As New Data.Maestros.Clientes.Clientes With {.SearchKey = "CopiaCondiciones"}
        ' The sender tells the two items apart: the Replace item sets true, the Add item sets
        ' false.
        Dim Reemplaza As Boolean = sender Is MnuCopiaCondicionesDeCliente_Reemplaza

        AddHandler DtClientes.SearchEnded, AddressOf MnuCopiaCondicionesDeCliente_SearchEnded
        ' The Tag is replaced by an array: the search object, the replace flag, the grid stored at
        ' Opening, and False for a client source.
        CtxCopiarCondiciones.Tag = New Object() {DtClientes, Reemplaza, CtxCopiarCondiciones.Tag, False}
        DtClientes.Search()
    End Sub

    ''' <summary>
    ''' Mirrors the client version but searches delegations. It attaches the same SearchEnded
    ''' handler, so the last array element marks the source type.
    ''' </summary>
    Private Sub MnuCopiaCondicionesDeDelegacion_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuCopiaCondicionesDeDelegacion_Agrega.Click, MnuCopiaCondicionesDeDelegacion_Reemplaza.Click
        Dim DtDelegación As New Data.Maestros.Clientes.Delegaciones With {.SearchKey = "CopiaCondiciones"}
        Dim Reemplaza As Boolean = sender Is MnuCopiaCondicionesDeDelegacion_Reemplaza

        AddHandler DtDelegación.SearchEnded, AddressOf MnuCopiaCondicionesDeCliente_SearchEnded
        ' True in the fourth slot marks a delegation source. The other slots keep the client
        ' layout, so the search object, the replace flag and the grid sit at the same positions.
        CtxCopiarCondiciones.Tag = New Object() {DtDelegación, Reemplaza, CtxCopiarCondiciones.Tag, True}
        DtDelegación.Search()
    End Sub

#End Region

End Class
End Namespace
