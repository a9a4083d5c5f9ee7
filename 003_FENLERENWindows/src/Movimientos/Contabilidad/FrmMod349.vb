Namespace Movimientos.Contabilidad
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
<FENLEREN.Windows.Components.BlockableForm("Contabilidad", "Modelo 349 (Declaración Recapitulativa de Operaciones Intracomunitarias.)")>
Partial Public Class FrmMod349
    Inherits Components.BaseWindow

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally makes the base form release its own handle and child controls even if
        ' disposing the component container throws.
        Try
            ' Components are released only on an explicit Dispose, not from the finalizer, because
            ' they may already have been finalized. components stays Nothing when the form holds
            ' no container-owned components.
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
    ''' This column field and the others here are declared WithEvents, so any method of the class
    ''' with a Handles clause naming one of them is attached to whatever object the field holds.
    ''' Assigning a new instance to the field moves those handlers to that instance and detaches
    ''' them from the old one.
    ''' </summary>
    Friend WithEvents ClNombreEF As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents ClApellidosEF As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents ClNumeroEF As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents ClCdPaisEF As Pribeza.WinForms.DGVTextBoxColumn
    ''' <summary>
    ''' Unlike the text-box columns around it, this is a combo-box column type, as are the other
    ''' DGVComboBoxColumn fields here.
    ''' </summary>
    Friend WithEvents ClClave As Pribeza.WinForms.DGVComboBoxColumn
    Friend WithEvents ClCliente As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents ClProveedor As Pribeza.WinForms.DGVTextBoxColumn
    ''' <summary>
    ''' TClientes is a data component held by the form rather than a visible control. Being
    ''' WithEvents, its events can be handled in this class the same way as control events.
    ''' </summary>
    Friend WithEvents TClientes As FENLEREN.Data.Maestros.Clientes.Clientes
    Friend WithEvents ClEsAcreedor As Pribeza.WinForms.DGVComboBoxColumn
    ''' <summary>
    ''' TProveedores is declared the same way as TClientes but with the Proveedores type, so
    ''' handlers for either can live in this class.
    ''' </summary>
    Friend WithEvents TProveedores As FENLEREN.Data.Maestros.Clientes.Proveedores
    Friend WithEvents ClRecEsAcreedor As Pribeza.WinForms.DGVComboBoxColumn
    Friend WithEvents ClRecCliente As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents ClRecProveedor As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents ClRecNumero As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents ClRecNombre As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents ClRecCdPais As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents ClRecNombrePais As Pribeza.WinForms.DGVTextBoxColumn
    ''' <summary>
    ''' DGVNumericColumn fields such as this one, ClRecBaseImponibleAnt, ClRecBaseImponibleRec,
    ''' ClEjercicioRec and ClImporteRec use a column type distinct from the text-box and combo-box
    ''' columns.
    ''' </summary>
    Friend WithEvents ClRecEjercicioRec As Pribeza.WinForms.DGVNumericColumn
    Friend WithEvents ClRecPeriodoRec As Pribeza.WinForms.DGVComboBoxColumn
    Friend WithEvents ClRecBaseImponibleAnt As Pribeza.WinForms.DGVNumericColumn
    Friend WithEvents ClRecBaseImponibleRec As Pribeza.WinForms.DGVNumericColumn
    Friend WithEvents ClRecClave As Pribeza.WinForms.DGVComboBoxColumn
    Friend WithEvents ClTercero As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents ClTipoRec As Pribeza.WinForms.DGVComboBoxColumn
    Friend WithEvents ClEjercicioRec As Pribeza.WinForms.DGVNumericColumn
    Friend WithEvents ClPeriodoRec As Pribeza.WinForms.DGVComboBoxColumn
    Friend WithEvents ClImporteRec As Pribeza.WinForms.DGVNumericColumn
    Friend WithEvents LblRectificaciones As Pribeza.WinForms.Label
    ''' <summary>
    ''' TxtTTTE is a numeric text box from the same WinForms library as the grid columns, not the
    ''' project's own BaseControls.TextBox used for TxtIdAnt.
    ''' </summary>
    Friend WithEvents TxtTTTE As Pribeza.WinForms.NumericTextBox
    ''' <summary>
    ''' The ColumnHeader fields from here down are ListView columns, a different type from the grid
    ''' column fields above, so they cannot be used in a DataGridView.
    ''' </summary>
    Friend WithEvents ClTotalEmitida As System.Windows.Forms.ColumnHeader
    Friend WithEvents ClTotalRecibida As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' LstFacturasOperacion uses the project's own BaseControls.ListView type rather than the
    ''' standard one, and the ClN ColumnHeader fields that follow are declared with it.
    ''' </summary>
    Friend WithEvents LstFacturasOperacion As FENLEREN.Windows.BaseControls.ListView
    Friend WithEvents ClFN As System.Windows.Forms.ColumnHeader
    Friend WithEvents ClNFac As System.Windows.Forms.ColumnHeader
    Friend WithEvents ClNFecFac As System.Windows.Forms.ColumnHeader
    Friend WithEvents ClNFecValor As System.Windows.Forms.ColumnHeader
    Friend WithEvents ClNFecCont As System.Windows.Forms.ColumnHeader
    Friend WithEvents ClNTipoTercero As System.Windows.Forms.ColumnHeader
    Friend WithEvents ClNCodigoTercero As System.Windows.Forms.ColumnHeader
    Friend WithEvents ClNNombre As System.Windows.Forms.ColumnHeader
    Friend WithEvents ClNRegimenIva As System.Windows.Forms.ColumnHeader
    Friend WithEvents ClNTipoFactura As System.Windows.Forms.ColumnHeader
    Friend WithEvents ClNBase As System.Windows.Forms.ColumnHeader
    Friend WithEvents ClNRec As System.Windows.Forms.ColumnHeader
    Friend WithEvents ClNIva As System.Windows.Forms.ColumnHeader
    Friend WithEvents ClNTotal As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' TxtIdAnt and LblIdAnt both use the project's BaseControls types, unlike LblRectificaciones,
    ''' which uses the library Label.
    ''' </summary>
    Friend WithEvents TxtIdAnt As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents LblIdAnt As FENLEREN.Windows.BaseControls.Label

    ''' <summary>
    ''' These Integer fields start at 0, so code that reads RPPeriodo or RPTipo before assigning
    ''' them gets 0.
    ''' </summary>
    Private RPPeriodo As Integer
    Private RPTipo As Integer

End Class
End Namespace
