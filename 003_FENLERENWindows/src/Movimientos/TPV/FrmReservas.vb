' Declares the disposal logic and control fields of a blockable BaseWindow form that holds
' Reservas and LReservas data components, a ticket-generation toolbar button and a print helper
' bound to the Reserva template type.
Imports FENLEREN.Data.Movimientos.Almacen
Imports FENLEREN.Windows.Components
Imports FENLEREN.Windows.Extensions
Imports Pribeza.MainLibrary

Namespace Movimientos.TPV
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
<BlockableForm("TPV", "Reservas de Venta TPV")> _
Partial Public Class FrmReservas
    Inherits BaseWindow

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Components are released only when disposing is True, not from a finalizer, and the
            ' field is then cleared so a repeated call finds Nothing and skips it.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
                components = Nothing
            End If
        Finally
            ' Sits in Finally so the base window is disposed even if releasing the component
            ' container throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents TxtAlmacen As BaseControls.TextBox
    Friend WithEvents TxtNombreAlmacen As BaseControls.TextBox
    Friend WithEvents LblNombreAlmacen As BaseControls.Label
    Friend WithEvents TxtCierreCaja As BaseControls.TextBox
    Friend WithEvents LblCierreCaja As BaseControls.Label
    ''' <summary>
    ''' WithEvents lets other parts of this partial class handle these data objects' events through
    ''' Handles clauses.
    ''' </summary>
    Friend WithEvents TReservas As FENLEREN.Data.Movimientos.Almacen.Reservas
    Friend WithEvents TLReservas As FENLEREN.Data.Movimientos.Almacen.LReservas
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CmdGeneraTicket As System.Windows.Forms.ToolStripButton
    Friend WithEvents CmbTipoNif As BaseControls.ComboBox
    Friend WithEvents LblTipoNif As BaseControls.Label

#Region "Variables Privadas"

    ''' <summary>
    ''' The field initializer gives every form instance its own helper as part of construction.
    ''' </summary>
    Dim PrintHelper As New FENLEREN.Windows.Components.PrintHelper(FENLEREN.Data.Maestros.Otros.TipoPlantillas.Reserva)

#End Region

End Class
End Namespace
