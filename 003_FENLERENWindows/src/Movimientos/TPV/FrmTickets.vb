' Declares, as part of a partial form class, the designer-managed controls and data components of
' a ticket sales window that the BlockableForm attribute tags with "TPV" and "Ventas de Tickets".
' Every field but Vales is Friend WithEvents, so other parts of the class can attach handlers with
' Handles clauses, and each field stays Nothing until it is instantiated.
Namespace Movimientos.TPV
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
<FENLEREN.Windows.Components.BlockableForm("TPV", "Ventas de Tickets")> _
Partial Public Class FrmTickets
    Inherits FENLEREN.Windows.Components.BaseWindow

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The tab page and the table layout beneath it are container controls for the label and text
    ''' box pairs declared after them.
    ''' </summary>
    Friend WithEvents TbpMasDatos As System.Windows.Forms.TabPage
    Friend WithEvents TlpMasDatos As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LblAlmacen As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtAlmacen As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TxtNombreAlmacen As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents LblNombreAlmacen As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblDtoTarjeta As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblCaja As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtCaja As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TxtNombreCaja As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents LblNombreCaja As FENLEREN.Windows.BaseControls.Label
    ''' <summary>
    ''' TCajas is a data component rather than a visual control; being WithEvents, its events can be
    ''' handled in the form like any control's.
    ''' </summary>
    Friend WithEvents TCajas As FENLEREN.Data.Maestros.Tesoreria.Cajas
    Friend WithEvents TxtCierreCaja As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents LblCierreCaja As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblReserva As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtReserva As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents LblEjercicio As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblFactEmi As FENLEREN.Windows.BaseControls.Label
    ''' <summary>
    ''' The fiscal year box is a NumericTextBox, unlike the plain text boxes around it.
    ''' </summary>
    Friend WithEvents TxtEjercicio As FENLEREN.Windows.BaseControls.NumericTextBox
    Friend WithEvents TxtFactEmi As FENLEREN.Windows.BaseControls.TextBox
    ''' <summary>
    ''' A separate table layout holds the points and euros fields, all of which are NumericTextBox
    ''' controls.
    ''' </summary>
    Friend WithEvents TlpPuntos As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LblPuntosObtenidos As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblPuntosGastados As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblDtoPuntos As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtPuntosObtenidos As FENLEREN.Windows.BaseControls.NumericTextBox
    Friend WithEvents TxtPuntosGastados As FENLEREN.Windows.BaseControls.NumericTextBox
    Friend WithEvents TxtDtoPuntos As FENLEREN.Windows.BaseControls.NumericTextBox
    Friend WithEvents LblEurosObtenidos As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtEurosObtenidos As FENLEREN.Windows.BaseControls.NumericTextBox
    Friend WithEvents LblPuntosDisponibles As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtPuntosDisponibles As FENLEREN.Windows.BaseControls.NumericTextBox
    Friend WithEvents TxtEurosDisponibles As FENLEREN.Windows.BaseControls.NumericTextBox
    Friend WithEvents LblEurosDisponibles As FENLEREN.Windows.BaseControls.Label
    ''' <summary>
    ''' Both margin fields are grid columns, not standalone controls.
    ''' </summary>
    Friend WithEvents ClMrgNeto As Pribeza.WinForms.DGVNumericColumn
    Friend WithEvents ClMrgPmp As Pribeza.WinForms.DGVNumericColumn
    Friend WithEvents TxtPuntosManuales As FENLEREN.Windows.BaseControls.NumericTextBox
    Friend WithEvents LblPuntosManuales As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents CmbTipoNif As FENLEREN.Windows.BaseControls.ComboBox
    Friend WithEvents LblTipoNif As FENLEREN.Windows.BaseControls.Label
    ''' <summary>
    ''' Like TCajas, TPoblaciones is a WithEvents data component.
    ''' </summary>
    Friend WithEvents TPoblaciones As FENLEREN.Data.Maestros.Clientes.Poblaciones

    ''' <summary>
    ''' Vales has no initializer here, so it is Nothing until assigned; String keys compare
    ''' case-sensitively by default, and Add on an existing key throws.
    ''' </summary>
    Private Vales As Dictionary(Of String, Decimal)
End Class
End Namespace
