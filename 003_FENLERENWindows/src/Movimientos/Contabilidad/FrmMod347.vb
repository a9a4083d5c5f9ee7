Imports FENLEREN.Windows.Components

Namespace Movimientos.Contabilidad
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
<BlockableForm("Contabilidad", "Modelo 347 (Declaración anual operaciones con terceras personas.)")>
Partial Public Class FrmMod347
    Inherits BaseWindow

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' A ColumnHeader only shows once it is added to a ListView's Columns collection, and its
    ''' number suffix says nothing about its position there.
    ''' </summary>
    Friend WithEvents ColumnHeader13 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader14 As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' Because it is declared WithEvents, any Handles clause on this grid binds to whichever
    ''' instance the field holds, and assigning a new grid moves those handlers to it.
    ''' </summary>
    Friend WithEvents DgvInmuebles As FENLEREN.Windows.BaseControls.DataGridView
    ''' <summary>
    ''' A ClInm column takes part in a grid only once it is added to that grid's Columns collection,
    ''' so the order of these fields does not set the column order.
    ''' </summary>
    Friend WithEvents ClInmCodInmueble As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents ClInmApellidos As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents ClInmNifArrendatario As Pribeza.WinForms.DGVTextBoxColumn
    ''' <summary>
    ''' This numeric column type is used here and for ClInmSituacion, and every other ClInm column
    ''' is a text column.
    ''' </summary>
    Friend WithEvents ClInmImporte As Pribeza.WinForms.DGVNumericColumn
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label1 As Pribeza.WinForms.Label
    ''' <summary>
    ''' This field holds a data object rather than a control, and is declared WithEvents so its
    ''' events can be handled in this class like those of the controls.
    ''' </summary>
    Friend WithEvents TInmuebles As FENLEREN.Data.Maestros.Contabilidad.Inmuebles
    Friend WithEvents ClInmNombre As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents ClInmSituacion As Pribeza.WinForms.DGVNumericColumn
    Friend WithEvents ClInmRefCatastral As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents ClInmTipoVia As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents ClInmNombreVia As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents ClInmTipoNum As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents ClInmNum As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents ClInmBloque As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents ClInmPortal As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents ClInmEscalera As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents ClInmPlanta As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents ClInmPuerta As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents ClInmComplemento As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents ClInmPoblacion As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents ClInmMunicipio As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents ClInmCodMunicipio As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents ClInmCodProvincia As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents ClInmCodPostal As Pribeza.WinForms.DGVTextBoxColumn
    ''' <summary>
    ''' Items appear on a ToolStrip only through its Items collection, not through the order of
    ''' these field declarations.
    ''' </summary>
    Friend WithEvents SecondaryStrip As System.Windows.Forms.ToolStrip
    ''' <summary>
    ''' The button part of a ToolStripSplitButton raises ButtonClick. Each drop-down item declared
    ''' below raises its own Click.
    ''' </summary>
    Friend WithEvents BtnCartasPrevisualizar As System.Windows.Forms.ToolStripSplitButton
    ''' <summary>
    ''' A plain ToolStripButton raises Click for the whole button, unlike the split buttons, whose
    ''' arrow part only opens the drop-down.
    ''' </summary>
    Friend WithEvents BtnNuevoModelo As System.Windows.Forms.ToolStripButton
    Friend WithEvents BtnExport As System.Windows.Forms.ToolStripButton
    ''' <summary>
    ''' Separators raise no clicks of their own and only divide the items of whichever strip holds
    ''' them.
    ''' </summary>
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' Besides ButtonClick, each split button raises DropDownItemClicked for any item in its
    ''' drop-down, so an item's click can be caught either on the item or on its owning button.
    ''' </summary>
    Friend WithEvents BtnCartasImprimir As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents BtnCartasPDF As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents BtnCartasMail As System.Windows.Forms.ToolStripSplitButton
    ''' <summary>
    ''' Which split button owns each of these items is set through that button's DropDownItems, not
    ''' by the order of these declarations.
    ''' </summary>
    Friend WithEvents BtnCartasPrevisualizarAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BtnCartasPrevisualizarOnlyOne As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BtnCartasImprimirAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BtnCartasImprimirOnlyOne As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BtnCartasPdfAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BtnCartasPdfOnlyOne As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' The Previsualizar, Imprimir and Pdf groups each declare two items, while the EMail group
    ''' declares four.
    ''' </summary>
    Friend WithEvents BtnCartasEMailAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BtnCartasEMailAllToOne As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BtnCartasEMailOnlyOne As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BtnCartasEMailOnlyOneToOne As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' A plain Integer with no initializer, so it reads 0 until set. Any check on it cannot tell an
    ''' explicit 0 from the unset state.
    ''' </summary>
    Private RPTipo As Integer

End Class
End Namespace
