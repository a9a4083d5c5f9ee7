' Designer half of the warehouse transfer form: it declares the form's controls, data components
' and helper fields, and on disposal releases the designer's component container. Every control
' and data component is declared WithEvents, so handlers elsewhere in the class can attach to them
' with Handles clauses.
Imports FENLEREN.Data
Imports FENLEREN.Windows.Components
Imports Pribeza.Data
Imports Pribeza.WinForms
Imports FENLEREN.Data.Movimientos.Almacen

Namespace Movimientos.Almacen
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
<BlockableForm("Movimientos de almacén", "Traspasos entre almacenes")> _
Partial Public Class FrmTraspasosAlmacen
    Inherits BaseWindow

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Friend WithEvents LblCliente As BaseControls.Label
    Friend WithEvents CmdBuscaCliente As Pribeza.WinForms.SearchButton
    Friend WithEvents LblClienteNombre As BaseControls.Label
    Friend WithEvents TxtNombreFiscal As BaseControls.TextBox
    Friend WithEvents LblTelfCliente As BaseControls.Label
    Friend WithEvents TxtTelfCliente As BaseControls.TextBox
    Friend WithEvents LblTarifa As BaseControls.Label
    Friend WithEvents CmdSearchTarifa As Pribeza.WinForms.SearchButton
    Friend WithEvents TxtNombreTarifa As BaseControls.TextBox
    Friend WithEvents LblNombreTarifa As BaseControls.Label
    ''' <summary>
    ''' Data-layer components held by the form, declared WithEvents so the form can react to their
    ''' events.
    ''' </summary>
    Friend WithEvents TClientes As FENLEREN.Data.Maestros.Clientes.Clientes
    Friend WithEvents TDelegaciones As FENLEREN.Data.Maestros.Clientes.Delegaciones
    Friend WithEvents TTarifas As FENLEREN.Data.Maestros.Articulos.Tarifas
    Friend WithEvents TTransportistas As FENLEREN.Data.Maestros.Otros.Transportistas
    Friend WithEvents CmdSendMail As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents TsPrintLabels As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TsWizard As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents TsRellenaAlbCompra As FENLEREN.Windows.Components.AutomatedMenuItem
    Friend WithEvents TAlbaranesCompra As FENLEREN.Data.Movimientos.Almacen.AlbaranesCompra

    Private PrintHelper As PrintHelper
    ''' <summary>
    ''' A Boolean field, so it starts as False until code sets it.
    ''' </summary>
    Private AvoidCallStack As Boolean
    Private DialogHelper As BasesGenerator

    ''' <summary>
    ''' WithEvents lets this report definition's events be handled by the form.
    ''' </summary>
    Private WithEvents RD_VaciaAlmacen As ReportDefinition

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only when disposing is True; components stays Nothing if
        ' the designer added none.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs on both paths, so BaseWindow's own cleanup is never skipped.
        MyBase.Dispose(disposing)
    End Sub

End Class
End Namespace
