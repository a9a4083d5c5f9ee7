' Event handlers of the potential-customer form, chiefly the conversion of a potential customer
' into a full customer. That conversion runs in a single SQL transaction: it copies the record,
' picks a VAT regime from the country, moves linked documents, contacts and opportunities to the
' new customer, then deletes the potential one. Other handlers keep the fiscal name in step with
' the name boxes and fill postal code, town and province through TPoblaciones. One handler opens a
' new budget for this potential customer.
Imports FENLEREN.Data
Imports FENLEREN.Data.Common
Imports Pribeza.Data
Imports System.Data
Imports System.Data.SqlClient
Imports Pribeza.XML
Imports FENLEREN.Data.GlobalCompoments
Imports FENLEREN.Data.Maestros.Clientes
Imports FENLEREN.Data.Validations
Imports FENLEREN.Data.Services.Misc
Imports FENLEREN.Data.Maestros.CRM
Imports FENLEREN.Data.AuditTrail
Imports System.Windows.Forms
Imports FENLEREN.Data.Maestros.Sistema
Namespace Maestros.CRM
Partial Public Class FrmClientesPot
    Inherits FENLEREN.Windows.Components.BaseWindow

    Private Sub TsConvertirCliente_Click(sender As System.Object, e As System.EventArgs) Handles TsConvertirCliente.Click
        ' Any pending changes must be dealt with first, because the copy reads the saved
        ' TClientesPotenciales record, not the screen.
        If Not AskForSave(SaveReasons.SubDialog) Then Exit Sub
        If MessageBox.Show("Se va a convertir al actual cliente potencial en cliente definitivo." & _
                           vbCrLf & "El código de cliente se determinará de forma automática, pero podrá cambiarlo más tarde desde la ficha de cliente." & _
                           vbCrLf & "Los datos compatibles se trasladarán a la ficha de cliente, pero el resto será eliminado." & _
                           vbCrLf & "¿Desea continuar?", _
                           "¿Convertir a cliente final?", MessageBoxButtons.YesNo, _
                           MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.No Then Exit Sub
        ' Each step below returns early on failure before Commit, so disposing the uncommitted
        ' transaction rolls back everything done so far.
        Using TRS As SqlTransaction = FENLEREN.Data.GlobalCompoments.Preferences.CurrentConection.NewTransaction
            Using TClientes As New FENLEREN.Data.Maestros.Clientes.Clientes
                Using TPaises As New Paises
                    AuditTrail.EnsureAuditID(TRS, "Conversión de Cliente Potencial a Cliente Final")
                    ' The country is read before the regime choice below so that TPaises.Europa
                    ' reflects the potential customer's country.
                    TPaises.Read(Me.TClientesPotenciales.Pais, TRS)
                    ' Clear resets the new record before the compatible fields are copied one by
                    ' one; any field not copied here is lost when the potential customer is
                    ' deleted.
                    TClientes.Clear()
                    TClientes.NIF = Me.TClientesPotenciales.NIF
                    TClientes.Nombre = Me.TClientesPotenciales.Nombre
                    TClientes.Apellido1 = Me.TClientesPotenciales.Apellido1
                    TClientes.Apellido2 = Me.TClientesPotenciales.Apellido2
                    TClientes.Domicilio = Me.TClientesPotenciales.Domicilio
                    TClientes.NombreFiscal = Me.TClientesPotenciales.NombreFiscal
                    TClientes.NombreComercial = Me.TClientesPotenciales.NombreComercial
                    TClientes.CP = Me.TClientesPotenciales.CP
                    TClientes.Poblacion = Me.TClientesPotenciales.Poblacion
                    TClientes.Provincia = Me.TClientesPotenciales.Provincia
                    TClientes.Pais = Me.TClientesPotenciales.Pais
                    TClientes.Telfs = Me.TClientesPotenciales.Telfs
                    TClientes.Fax = Me.TClientesPotenciales.Fax
                    TClientes.Movil = Me.TClientesPotenciales.Movil
                    TClientes.Email = Me.TClientesPotenciales.Email
                    TClientes.Web = Me.TClientesPotenciales.Web
                    TClientes.Vendedor = Me.TClientesPotenciales.Vendedor
                    TClientes.Zona = Me.TClientesPotenciales.Zona
                    TClientes.Sector = Me.TClientesPotenciales.Sector
                    TClientes.SubSector = Me.TClientesPotenciales.SubSector
                    TClientes.FechaCrea = Me.TClientesPotenciales.FechaCrea
                    TClientes.Observaciones = Me.TClientesPotenciales.Observaciones
                    ' An empty country or ES gives the general regime, a country flagged Europa
                    ' gives the intra-community one, and any other country the extra-community one.
                    If String.IsNullOrEmpty(Me.TClientesPotenciales.Pais) OrElse _
                    Me.TClientesPotenciales.Pais = "ES" Then
                        TClientes.RegimenIVA = RegimenesDeIva.RegimenGeneral
                    ElseIf TPaises.Europa Then
                        TClientes.RegimenIVA = RegimenesDeIva.Intracomunitario
                    Else
                        TClientes.RegimenIVA = RegimenesDeIva.ExtraComunitario
                    End If
                    ' The customer row is saved before anything references it, so the updates
                    ' below can point at its ID.
                    If Not TClientes.Update(TRS) Then
                        Tools.ShowDbErrorMessage()
                        Exit Sub
                    End If
                    ' Here this hook always returns True. A derived form can override it to do
                    ' extra work inside the same transaction, and a False result leaves without
                    ' committing.
                    If Not ConvertToClienteFinal(TRS, TClientes, Me.TClientesPotenciales) Then Exit Sub
                    ' Both parameters are built after Update, so Destino takes the ID the saved
                    ' customer record holds at that point. The same pair is reused by all three
                    ' UPDATE statements.
                    Dim Origen As New SqlParameter("@Origen", Me.TClientesPotenciales.ID)
                    Dim Destino As New SqlParameter("@Destino", TClientes.ID)
                    Dim Sql As String = String.Format("UPDATE {0}.Documentos SET Cliente = @Destino, ClientePot = NULL WHERE ClientePot = @Origen", FENLEREN.Data.GlobalCompoments.Preferences.CurrentSchema)
                    If Not GlobalCompoments.Preferences.CurrentConection.ExecuteNonQuery(Sql, TRS, Origen, Destino) Then
                        Tools.ShowDbErrorMessage()
                        Exit Sub
                    End If
                    Sql = String.Format("UPDATE {0}.Contactos SET Cliente = @Destino, ClientePotencial = NULL WHERE ClientePotencial = @Origen", FENLEREN.Data.GlobalCompoments.Preferences.CurrentSchema)
                    If Not GlobalCompoments.Preferences.CurrentConection.ExecuteNonQuery(Sql, TRS, Origen, Destino) Then
                        Tools.ShowDbErrorMessage()
                        Exit Sub
                    End If
                    ' TipoCliente is set to 0 together with the switch from ClientePotencial to
                    ' Cliente.
                    Sql = String.Format("UPDATE {0}.CrmOportunidades SET Cliente = @Destino, ClientePotencial = NULL, TipoCliente = 0 WHERE ClientePotencial = @Origen", FENLEREN.Data.GlobalCompoments.Preferences.CurrentSchema)
                    If Not GlobalCompoments.Preferences.CurrentConection.ExecuteNonQuery(Sql, TRS, Origen, Destino) Then
                        Tools.ShowDbErrorMessage()
                        Exit Sub
                    End If
                    ' The delete comes last, after every reference to the potential ID has been
                    ' moved to the new customer.
                    If Not Me.TClientesPotenciales.Delete(TRS) Then
                        Tools.ShowDbErrorMessage()
                        Exit Sub
                    End If
                    TRS.Commit()
                    ' The customer form is opened only after Commit. Setting its ID box and
                    ' validating it loads the new customer. ShowForm may return Nothing, in which
                    ' case nothing is loaded.
                    Dim Nuevo As Clientes.FrmClientes = Tools.ShowForm(GetType(Clientes.FrmClientes))
                    If Not Nuevo Is Nothing Then
                        Nuevo.IDTextBox.Text = TClientes.ID
                        Nuevo.IDTextBox.Validar()
                    End If
                    ' The converted record no longer exists, so the form is cleared.
                    ClearForm()
                End Using
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Any change to the first name or either surname rebuilds the fiscal name, which overwrites a
    ''' fiscal name typed by hand.
    ''' </summary>
    Private Sub ActualizarFiscal(sender As Object, e As System.EventArgs) Handles TxtApellido1.TextChanged, TxtNombre.TextChanged, TxtApellido2.TextChanged
        TxtNombreFiscal.Text = Validations.CreateName(TxtNombre.Text, TxtApellido1.Text, TxtApellido2.Text)
    End Sub

    Private Sub TxtCP_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles TxtCP.KeyDown
        ' F3 runs the town search. Handled and SuppressKeyPress keep the key from reaching the
        ' text box.
        If e.KeyCode = Keys.F3 Then
            e.Handled = True
            e.SuppressKeyPress = True
            CmdSearchPobla_Click(Me.CmdSearchPobla, EventArgs.Empty)
        End If
    End Sub

    Private Sub TxtCP_TextChanged(sender As Object, e As System.EventArgs) Handles TxtCP.TextChanged
        ' The lookup is skipped while a record is loading, so loading a saved postal code does not
        ' trigger it.
        If Not Me.IsLoading Then
            Me.TPoblaciones.GetPoblacion(Me.TxtCP.Text, Me.CmbPoblacion.Text, Me.CmbProvincia.Text, Me.CmbPais.IdValue)
        End If
    End Sub

    Private Sub CmbPoblacion_Enter(sender As Object, e As System.EventArgs) Handles CmbPoblacion.Enter
        ' When the town combo gets focus, its list is filled with the towns for the current postal
        ' code.
        Me.TPoblaciones.LoadPoblaciones(Me.TxtCP.Text, Me.CmbPoblacion)
    End Sub

    Private Sub CmdSearchPobla_Click(sender As Object, e As System.EventArgs) Handles CmdSearchPobla.Click
        ' The search only starts if validation of the focused control succeeds. Focus moves to the
        ' postal code first, and the result comes back through SearchEnded.
        If Me.Validate Then
            Me.TxtCP.Select()
            Me.TPoblaciones.Search()
        End If
    End Sub

    Private Sub SearchPoblacion(ByVal sender As Object, ByVal e As Pribeza.Data.SearchEndedEventArgs) Handles TPoblaciones.SearchEnded
        ' The event is always marked handled. When no item was chosen, the three fields stay as
        ' they were.
        e.Handled = True
        If Not e.Item Is Nothing Then
            ' Sub-items 1, 2 and 3 of the chosen row give the postal code, town and province. The
            ' country is left unchanged.
            Me.TxtCP.Text = e.Item.SubItems(1).Text
            Me.CmbPoblacion.Text = e.Item.SubItems(2).Text
            Me.CmbProvincia.Text = e.Item.SubItems(3).Text
        End If
    End Sub

    Protected Overridable Function ConvertToClienteFinal(TRS As SqlTransaction, TClientes As FENLEREN.Data.Maestros.Clientes.Clientes, TPotenciales As ClientesPotenciales)
        Return True
    End Function


    Private Sub CmdNuevoPresupuesto_Click(sender As System.Object, e As System.EventArgs) Handles CmdNuevoPresupuesto.Click
        If Not AskForSave(SaveReasons.SubDialog) Then Exit Sub
        ' The new budget gets the company's default customer as its client. This potential
        ' customer is then attached through LoadClientePotencial, using this form's ID.
        Dim Presupuesto As Movimientos.Ventas.FrmPresupuestos = Tools.ShowForm(GetType(Movimientos.Ventas.FrmPresupuestos))
        If Not Presupuesto Is Nothing Then
            Presupuesto.IDTextBox.Text = "."
            Presupuesto.IDTextBox.Validar()
            Presupuesto.TxtCliente.Text = FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.DefaultCustomer
            Presupuesto.TxtCliente.Validar()
            Presupuesto.LoadClientePotencial(Me.IDTextBox.Text)
        End If
    End Sub

End Class
End Namespace
