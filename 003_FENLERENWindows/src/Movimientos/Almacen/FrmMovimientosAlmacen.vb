' Declares the controls and helper fields of a form built on BaseWindow and marked with the
' BlockableForm attribute, and releases its component container when the form is disposed.
Imports FENLEREN.Windows.Components
Imports FENLEREN.Models
Imports System.Drawing.Printing
Imports FENLEREN.Data.Movimientos.Almacen
Imports FENLEREN.SII

Namespace Movimientos.Almacen
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
<FENLEREN.Windows.Components.BlockableForm("Movimientos de almacén", "Movimientos de almacén")>
Partial Public Class FrmMovimientosAlmacen
    Inherits FENLEREN.Windows.Components.BaseWindow

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is disposed only on an explicit Dispose call (disposing True), and the
        ' check skips it when components is Nothing.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs after the container is released, and it runs whether or not the
        ' container existed.
        MyBase.Dispose(disposing)
    End Sub

    ''' <summary>
    ''' WithEvents lets handlers elsewhere in this partial class attach to these controls through
    ''' Handles clauses.
    ''' </summary>
    Friend WithEvents DgvArticulos As BaseControls.DataGridView
    Friend WithEvents ClCoste As Pribeza.WinForms.DGVNumericColumn
    Friend WithEvents ClTipoMovimiento As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents LblTipoMov As BaseControls.Label
    Friend WithEvents TxtTipoMov As BaseControls.TextBox
    Friend WithEvents TxtNombreMov As BaseControls.TextBox
    Friend WithEvents CmdTipoMov As Pribeza.WinForms.SearchButton
    Friend WithEvents LblNombreMov As BaseControls.Label
    Friend WithEvents TTipos As Data.Maestros.Otros.TiposMovimientosAlmacen
    Friend WithEvents CmdSendMail As ToolStripSplitButton

    Dim PrintHelper As PrintHelper
    Dim AvoidCallStack As Boolean
    Dim DialogHelper As FENLEREN.Data.Movimientos.Almacen.BasesGenerator

End Class
End Namespace
