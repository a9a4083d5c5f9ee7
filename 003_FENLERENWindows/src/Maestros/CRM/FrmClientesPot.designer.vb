Namespace Maestros.CRM
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
<FENLEREN.Windows.Components.BlockableForm("CRM", "Clientes potenciales")> _
Partial Class FrmClientesPot
Inherits FENLEREN.Windows.Components.BaseWindow

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Friend WithEvents LayOutGenereal As Global.System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Row05 As Global.System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TxtCdZona As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TxtNombreZona As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents LblCDZona As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents CmdSearchZona As Pribeza.WinForms.SearchButton
    Friend WithEvents Label1 As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents Row03 As Global.System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LblProvincia As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblPoblacion As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblPais As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblCP As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtCP As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents CmdSearchPobla As Pribeza.WinForms.SearchButton
    Friend WithEvents CmbProvincia As FENLEREN.Windows.BaseControls.ComboBox
    Friend WithEvents CmbPoblacion As FENLEREN.Windows.BaseControls.ComboBox
    Friend WithEvents CmbPais As FENLEREN.Windows.BaseControls.ComboBox
    Friend WithEvents Row01 As Global.System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LblCodigo As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents IdTxt As FENLEREN.Windows.BaseControls.IDTextBox
    Friend WithEvents LblNIF As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblNombre As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblApellido1 As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblApellido2 As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents Row02 As Global.System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Lbldomicilio As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblFiscal As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblComercial As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents Row04 As Global.System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TxtWeb As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TxtEmail As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents LblTelefonos As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtTelfs As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents LblWeb As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblFax As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtFax As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents LblMovil As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtMovil As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents LblEmail As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents Row06 As Global.System.Windows.Forms.TableLayoutPanel
    Friend WithEvents txtNombreSector As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents Label3 As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblSectorActiv As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents txtCdSector As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents txtCdSubsector As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents Label4 As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents cmdSearchSubSector As Pribeza.WinForms.SearchButton
    Friend WithEvents Label5 As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents txtNombreSubsector As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents cmdSearchSector As Pribeza.WinForms.SearchButton
    Friend WithEvents DatePicker2 As FENLEREN.Windows.BaseControls.DatePicker
    Friend WithEvents Label7 As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TContactos As FENLEREN.Data.Maestros.CRM.CrmCliPotContacto
    Friend WithEvents DgvTitle1 As FENLEREN.Windows.BaseControls.DgvTitle
    Friend WithEvents DgvContactos As FENLEREN.Windows.BaseControls.DataGridView
    Friend WithEvents ClFecha As Pribeza.WinForms.DGVDatePickerColumn
    Friend WithEvents ClVendedor As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents ClNombreVendedor As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents ClInterlocutor As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents ClCategoria As Pribeza.WinForms.DGVComboBoxColumn
    Friend WithEvents ClContacto As Pribeza.WinForms.DGVComboBoxColumn
    Friend WithEvents ClResultado As Pribeza.WinForms.DGVComboBoxColumn
    Friend WithEvents ClObservaciones As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents TVendedores As FENLEREN.Data.Maestros.Otros.Vendedores
    Friend WithEvents TPoblaciones As FENLEREN.Data.Maestros.Clientes.Poblaciones
    Friend WithEvents TZonas As FENLEREN.Data.Maestros.Clientes.Zonas
    Friend WithEvents TSectores As FENLEREN.Data.Maestros.Clientes.Sectores
    Friend WithEvents TSubSectores As FENLEREN.Data.Maestros.Clientes.SubSectores
    Friend WithEvents LblContactos As FENLEREN.Windows.BaseControls.DgvTitle
    Friend WithEvents DgvPersonas As FENLEREN.Windows.BaseControls.DataGridView
    Friend WithEvents CLContactosNombre As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents CLContactoCargo As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents ClContactoTelefono As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents ClContactoMovil As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents ClContactoMail As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents ClContactosNotas As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents TPersonas As FENLEREN.Data.Maestros.Clientes.Contactos
    Friend WithEvents TxtVendedor As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents LblVendedor As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents lblNombVendedor As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtNombVendedor As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents BtnBuscarVendedor As Pribeza.WinForms.SearchButton
    Friend WithEvents TxtNombre As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TxtApellido1 As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TxtApellido2 As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TxtNombreFiscal As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TxtNombreComercial As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TClientesPotenciales As FENLEREN.Data.Maestros.CRM.ClientesPotenciales
    Friend WithEvents TxtNif As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TxtDomicilio As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TcPrincipal As System.Windows.Forms.TabControl
    Friend WithEvents TpDatos As System.Windows.Forms.TabPage
    Friend WithEvents TpObservaciones As System.Windows.Forms.TabPage
    Friend WithEvents TpDocumentacion As System.Windows.Forms.TabPage
    Friend WithEvents SecondaryStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TsConvertirCliente As System.Windows.Forms.ToolStripButton
    Friend WithEvents CmdNuevoPresupuesto As System.Windows.Forms.ToolStripMenuItem
End Class
End Namespace
