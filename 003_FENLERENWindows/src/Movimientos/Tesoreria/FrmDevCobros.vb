' Holds the designer-declared half of a partial form class: fields for its input boxes, labels,
' search buttons and data components, plus the disposal override that releases them. Declaring the
' fields WithEvents lets handler methods elsewhere in the class attach through Handles clauses.
' Dispose frees the components container before the base window runs its own cleanup.
Imports FENLEREN.Windows.BaseControls

Namespace Movimientos.Tesoreria

    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
    <FENLEREN.Windows.Components.BlockableForm("Tesorería de Cobros",
                                        "Recibos de cobro")>
    Partial Public Class FrmDevCobros
        Inherits FENLEREN.Windows.Components.BaseWindow

        ''' <summary>
        ''' Friend WithEvents fields can be reached from code in the same assembly, and their events
        ''' can be bound with Handles clauses.
        ''' </summary>
        Friend WithEvents TxtGastos As BaseControls.NumericTextBox
        Friend WithEvents LblDetalleEntregaDevuelta As System.Windows.Forms.Label
        Friend WithEvents TxtDetalleEntregaDevuelta As BaseControls.TextBox
        ''' <summary>
        ''' The data-access objects are held as WithEvents fields, so the form can handle any events
        ''' they raise just as it does for its controls.
        ''' </summary>
        Friend WithEvents TDetalleEntregas As FENLEREN.Data.Movimientos.Tesoreria.DetalleEntregas
        Friend WithEvents TDevolucionesRecibosCobro As FENLEREN.Data.Movimientos.Tesoreria.DevolucionesRecibosCobro
        Friend WithEvents TxtIban As BaseControls.TextBox
        Friend WithEvents TxtBanco As BaseControls.TextBox
        Friend WithEvents TxtReciboGenerado As FENLEREN.Windows.BaseControls.TextBox
        Friend WithEvents LblReciboGenerado As System.Windows.Forms.Label
        Friend WithEvents LblTotal As System.Windows.Forms.Label
        Friend WithEvents TxtTotal As FENLEREN.Windows.BaseControls.NumericTextBox
        Friend WithEvents CmdReciboGenerado As Pribeza.WinForms.SearchButton
        Friend WithEvents LblInstrucciones As System.Windows.Forms.Label
        Friend WithEvents TxtFactura As FENLEREN.Windows.BaseControls.TextBox
        Friend WithEvents LblFactura As System.Windows.Forms.Label
        Friend WithEvents ChkCobrarGastosCliente As System.Windows.Forms.CheckBox
        Friend WithEvents DgvTitleInstrucciones As FENLEREN.Windows.BaseControls.DgvTitle
        Friend WithEvents LblAsiento As System.Windows.Forms.Label
        Friend WithEvents TxtAsiento As FENLEREN.Windows.BaseControls.TextBox
        Friend WithEvents LblEjerAsi As System.Windows.Forms.Label
        Friend WithEvents CmdOpenAsiento As Pribeza.WinForms.SearchButton
        Friend WithEvents TAsientos As FENLEREN.Data.Movimientos.Contabilidad.Asientos
        Friend WithEvents TxtEjercicio As BaseControls.NumericTextBox
        Friend WithEvents TBancos As FENLEREN.Data.Maestros.Tesoreria.Bancos
        Friend WithEvents TxtSwift As BaseControls.TextBox
        Friend WithEvents LblBanco As System.Windows.Forms.Label
        ''' <summary>
        ''' This is a plain Dim field rather than WithEvents, so no Handles clause can bind to its
        ''' events, and inside a class Dim makes it Private.
        ''' </summary>
        Dim PrintHelper As FENLEREN.Windows.Components.PrintHelper

        <System.Diagnostics.DebuggerNonUserCode()>
        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            ' Managed components are released only when disposing is True; on a finalizer path
            ' disposing is False and they are left alone.
            If disposing Then
                ' The components field may still be Nothing, so this check avoids a
                ' NullReferenceException.
                If Not (components Is Nothing) Then
                    components.Dispose()
                End If
            End If
            ' The base class's disposal runs last and runs whether disposing is True or False.
            MyBase.Dispose(disposing)
        End Sub

        ''' <summary>
        ''' Dispose releases whatever this container holds.
        ''' </summary>
        Private components As System.ComponentModel.IContainer
    End Class

End Namespace
