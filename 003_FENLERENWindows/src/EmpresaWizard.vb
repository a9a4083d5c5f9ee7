' Collects company data from two wizard pages and saves it to the database when the wizard
' finishes. The constructor sets up the wizard's look and adds the two pages in a fixed order. It
' also resolves an Empresas record from the injection container and clears it. On finalize, a new
' business group is inserted first if the user typed a group name that is not in the list. The
' company fields are then copied from both pages and saved in the same transaction, which is
' committed only after the company save succeeds. A failed save shows the database error and
' cancels finishing, so the user stays in the wizard.
Imports System.ComponentModel
Imports System.Data.Common
Imports System.Windows.Forms
Imports Pribeza.Data
Imports Pribeza.WinForms
Imports FENLEREN.Data.MainTables

Namespace Wizards
Friend Class EmpresaWizard
    Inherits Wizard

    Public Sub New()
        MyBase.New()

        LeftBannerVisible = False
        TopBannerVisible = True
        WizardTitle = "Editar datos de empresa"

        WizardSize = New System.Drawing.Size(600, 400)

        ' Page order matters: OnQueryFinalize casts Page(0) to EW_Page1 and Page(1) to EW_Page2,
        ' so reordering these calls breaks those casts.
        AddPage(New EW_Page1)
        AddPage(New EW_Page2)

        TEmpresas = Pribeza.Injection.Injection.Resolve(Of Empresas)()
        ' Cleared so the record starts empty before OnQueryFinalize fills every field from the
        ' pages.
        TEmpresas.Clear()

    End Sub

    Private TEmpresas As Empresas
    Private TGrupos As New GruposEmpresas

    Protected Overrides Sub OnQueryFinalize(e As CancelEventArgs)
        Dim pg1 As EW_Page1 = CType(Page(0), EW_Page1)
        Dim pg2 As EW_Page2 = CType(Page(1), EW_Page2)
        ' One transaction covers both the optional group insert and the company save; it is
        ' committed only after the company save succeeds.
        Dim Tr As DbTransaction = IConn.DefaultConnection.NewTransaction

        Dim Grupo As String = pg1.CmbGroups.IdValue

        ' An empty IdValue with non-empty text means the user typed a name that is not in the
        ' list, e.g. "Grupo Norte" with no id creates that group. If both are empty, Grupo stays
        ' the empty string and is stored as the company's group.
        If Grupo = String.Empty AndAlso pg1.CmbGroups.Text <> String.Empty Then
            TGrupos.Clear()
            TGrupos.Nombre = pg1.CmbGroups.Text

            If Not TGrupos.Update(Tr) Then
                MessageBox.Show("Error creando el grupo empresarial:" & ControlChars.NewLine & TGrupos.ICONN.LastErrorMsg.Message, "Error en la base de datos", MessageBoxButtons.OK, MessageBoxIcon.Error)
                e.Cancel = True
                Exit Sub
            End If

            ' The id produced by the group insert becomes the company's group reference.
            Grupo = TGrupos.ID
        End If

        'Datos empresariales
        TEmpresas.NIF = pg1.TxtNif.Text
        TEmpresas.Grupo = Grupo
        TEmpresas.NombreFiscal = pg1.TxtNombreFiscal.Text
        TEmpresas.NombreComercial = pg1.TxtNombreComercial.Text
        TEmpresas.Domicilio = pg1.TxtDomicilio.Text
        TEmpresas.CP = pg1.TxtCodPostal.Text
        TEmpresas.Poblacion = pg1.TxtPoblacion.Text
        TEmpresas.Provincia = pg1.TxtProvincia.Text
        TEmpresas.Email = pg1.TxtEmail.Text
        TEmpresas.Tlf = pg1.TxtTelefono.Text
        TEmpresas.Fax = pg1.TxtFax.Text

        'Parametros generales
        TEmpresas.CdArFixed = pg2.ChkLongitudFijaArticulo.Checked
        ' CByte rounds fractional values and throws OverflowException outside 0–255, so these
        ' numeric controls must stay within that range.
        TEmpresas.CdArChars = CByte(pg2.TxtCdarChars.Value)
        TEmpresas.DecimalesUnidades = CByte(pg2.TxtUds.Value)
        TEmpresas.DecimalesCompra = CByte(pg2.TxtDecimalesCompra.Value)
        TEmpresas.DecimalesVenta = CByte(pg2.TxtDecimalesVenta.Value)
        TEmpresas.DescuentosCompra = CByte(pg2.TxtDtoCompra.Value)
        TEmpresas.DescuentosVenta = CByte(pg2.TxtDtoVenta.Value)
        TEmpresas.IvaPortes = pg2.CmbIvaPortes.IdValue
        TEmpresas.GestionaLotes = pg2.ChkLotes.Checked
        TEmpresas.GestionaCaducidad = pg2.ChkFechaCad.Checked
        ' The selected radio index is cast straight to TipoLoteAutomatico, so the option order on
        ' the page must match the enum values.
        TEmpresas.LoteAutomatico = CType(pg2.RbLoteAutomatico.SelectedIndex, TipoLoteAutomatico)
        TEmpresas.GestionaUdMedida = pg2.ChkUdMedida.Checked

        TEmpresas.PgcChars = CByte(pg2.TxtPgcChars.Value)

        If Not TEmpresas.Update(Tr) Then
            MessageBox.Show("Se ha producido un error al crear la empresa:" & ControlChars.NewLine & IConn.DefaultConnection.LastErrorMsg.Message, "Error en la base de datos", MessageBoxButtons.OK, MessageBoxIcon.Error)
            e.Cancel = True
            Exit Sub
        Else
            Tr.Commit()
        End If

        MyBase.OnQueryFinalize(e)
    End Sub

    ''' <summary>
    ''' Disposes both table objects the wizard owns; setting them to Nothing stops a repeated
    ''' Dispose call from disposing them twice.
    ''' </summary>
    Protected Overrides Sub Dispose(disposing As Boolean)
        If disposing Then
            If TGrupos IsNot Nothing Then
                TGrupos.Dispose()
                TGrupos = Nothing
            End If

            If TEmpresas IsNot Nothing Then
                TEmpresas.Dispose()
                TEmpresas = Nothing
            End If
        End If

        MyBase.Dispose(disposing)
    End Sub
End Class
End Namespace
