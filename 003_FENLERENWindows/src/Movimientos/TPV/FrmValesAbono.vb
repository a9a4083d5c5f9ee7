Imports FENLEREN.Windows.Components
Imports FENLEREN.Windows.Tools

Namespace Movimientos.TPV
<BlockableForm("TPV", "Vales de abono")> _
Public Class FrmValesAbono
    Inherits FENLEREN.Windows.Components.BaseWindow

    Sub New()
        MyBase.New()

        'Llamada necesaria para el diseñador.
        InitializeComponent()

        'Configura el formulario para no poder guardar los cambios
        CmdSave.Enabled = False
        CmdDelete.Enabled = False

        'Añade los controles del Strip secundario a la barra de herramientas
        ToolStripManager.Merge(SecondaryStrip, MainStrip)
    End Sub

#Region "Variables Privadas"
    Private PrintHelper As New FENLEREN.Windows.Components.PrintHelper(FENLEREN.Data.Maestros.Otros.TipoPlantillas.Vale)
#End Region

#Region "Custom Events"
    ''' <summary>
    ''' Available is never loaded from the database, only derived here: 50,00 issued minus 20,00
    ''' used gives 30,00.
    ''' </summary>
    Private Sub ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles TxtImpEmitido.ValueChanged, TxtImpConsumido.ValueChanged
        'Recalcula la disponibilidad del vale
        TxtImpDisponible.Value = TxtImpEmitido.Value - TxtImpConsumido.Value
    End Sub
#End Region

#Region "Form"
    Private Sub TsOpenCashDrawer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TsOpenCashDrawer.Click
        'Abre el cajón portamonedas
        FENLEREN.Windows.BaseControls.RawPrinter.RawPrinter.OpenCashDrawer()
    End Sub
    Private Sub TsPrintNormal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TsPrintNormal.Click
        'Solo imprimirá el vale si éste ha sido grabado correctamente
        If Not MyBase.Modified OrElse _
            MessageBox.Show("El vale ha sido modificado. Debe guardar los cambios antes de continuar. ¿Desea guardarlos ahora?", "¿Guardar cambios?", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) _
                <> DialogResult.No Then
            ' Save runs even when nothing was modified, and printing happens only if it succeeds,
            ' so the printout always matches the stored voucher.
            If MyBase.Save() Then PrintHelper.Print(TVales.ID)
        End If
    End Sub
    ''' <summary>
    ''' Prints a voucher without opening this form.
    ''' </summary>
    Public Shared Sub PrintVale(ByVal TVales As FENLEREN.Data.Movimientos.Tesoreria.Vales)
        Dim PrintHelper As New FENLEREN.Windows.Components.PrintHelper(FENLEREN.Data.Maestros.Otros.TipoPlantillas.Vale)
        PrintHelper.Print(TVales.ID)
    End Sub
    Private Sub FrmValesAbono_DBLoadFields(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.DBLoadFields
        ' Runs on every record load, so the usage list always belongs to the voucher on screen.
        TUsoVales.LoadListView(LstConsumo, TVales.ID)
    End Sub
    Private Sub LstConsumo_ItemActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles LstConsumo.ItemActivate
        'Abre el ticket en el que se consumió el vale
        If LstConsumo.SelectedIndices.Count > 0 Then
            Dim FrmTicket As FrmTickets = CType(FENLEREN.Windows.Tools.Tools.ShowForm(GetType(FrmTickets), New Object() {}), FrmTickets)
            ' The first column holds the ticket number, and validating it loads that ticket.
            FrmTicket.IDTextBox.Text = LstConsumo.SelectedItems(0).Text
            FrmTicket.IDTextBox.Validar()
        End If
    End Sub
#End Region
    
End Class
End Namespace
