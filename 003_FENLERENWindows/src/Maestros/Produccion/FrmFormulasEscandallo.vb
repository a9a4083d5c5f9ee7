' Designer-generated partial part of a form: it releases the designer's component container on
' disposal and declares the controls and data objects the form uses. These include grid columns
' prefixed ClSP, separate Articulos and Variantes instances, an observations tab with a rich text
' box, and a secondary tool strip with one button.
Imports System.ComponentModel
Imports FENLEREN.Data.Maestros.Produccion
Imports FENLEREN.Data.Maestros.Articulos
Imports FENLEREN.Windows.Components
Imports FENLEREN.Data.Maestros.Otros

Namespace Maestros.Produccion
    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
    <BlockableForm("Producción", "Fórmulas de escandallo")>
    Partial Public Class FrmFormulasEscandallo
        Inherits BaseWindow

        'Form reemplaza a Dispose para limpiar la lista de componentes.
        <System.Diagnostics.DebuggerNonUserCode()>
        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            ' Try/Finally makes the base Dispose run even if disposing the container throws.
            Try
                ' Components are released only on an explicit Dispose, not from finalization, and
                ' only if the container was ever created.
                If disposing AndAlso components IsNot Nothing Then
                    components.Dispose()
                End If
            Finally
                MyBase.Dispose(disposing)
            End Try
        End Sub

        'Requerido por el Diseñador de Windows Forms
        Private components As System.ComponentModel.IContainer

        ''' <summary>
        ''' WithEvents lets Handles clauses in this class attach to these columns and objects.
        ''' </summary>
        Friend WithEvents ClSPDescripcionArticulo As Pribeza.WinForms.DGVTextBoxColumn
        Friend WithEvents ClSPVariante As Pribeza.WinForms.DGVTextBoxColumn
        Friend WithEvents ClSPDescripcionVariante As Pribeza.WinForms.DGVTextBoxColumn
        Friend WithEvents ClSPUndMedida As Pribeza.WinForms.DGVComboBoxColumn
        Friend WithEvents ClSPUnidades As Pribeza.WinForms.DGVNumericColumn
        Friend WithEvents ClSPVarianteVariable As Pribeza.WinForms.DGVCheckBoxColumn
        Friend WithEvents ClSPReciclaje As Pribeza.WinForms.DGVCheckBoxColumn
        ''' <summary>
        ''' MatPrima and SubProducto get distinct instances, so each keeps its own data and events.
        ''' </summary>
        Friend WithEvents TArticulosMatPrima As Data.Maestros.Articulos.Articulos
        Friend WithEvents TArticulosSubProducto As Data.Maestros.Articulos.Articulos
        Friend WithEvents TVariantesMatPrima As Variantes
        Friend WithEvents TVariantesSubProducto As Variantes
        Friend WithEvents TbObservaciones As TabPage
        Friend WithEvents RichTextBox1 As Pribeza.WinForms.RichTextBox
        Friend WithEvents SecondaryStrip As ToolStrip
        Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
        Friend WithEvents TsClonaFormula As ToolStripButton
    End Class
End Namespace
