' Declares the fields of part of the FrmClientes form, which inherits BaseWindow: table layout
' panels, BaseControls labels and text boxes, a tab control with a TbpGeneral page, and instances
' of the Clientes and Tarifas data types. Every field is WithEvents, so a method in the class with
' a Handles clause naming a field is attached to whatever instance that field holds. Reassigning a
' field moves those handlers to the new instance. Option Strict On turns implicit narrowing
' conversions and late binding into compile errors in this part of the class.
Option Strict On

Imports Pribeza.WinForms
Imports FENLEREN.Windows.Components

Namespace Maestros.Clientes

    Partial Public Class FrmClientes
        Inherits BaseWindow

        ''' <summary>
        ''' Each panel field is Nothing until an instance is assigned, so reading a member through
        ''' it before then throws NullReferenceException.
        ''' </summary>
        Protected Friend WithEvents LayOutGenereal As System.Windows.Forms.TableLayoutPanel
        Protected Friend WithEvents Row01 As System.Windows.Forms.TableLayoutPanel
        Protected Friend WithEvents Row12 As System.Windows.Forms.TableLayoutPanel
        Protected Friend WithEvents Row05 As System.Windows.Forms.TableLayoutPanel
        Protected Friend WithEvents Row03 As System.Windows.Forms.TableLayoutPanel
        Protected Friend WithEvents Row02 As System.Windows.Forms.TableLayoutPanel
        ''' <summary>
        ''' Protected Friend lets derived forms and any code in the same assembly read or replace
        ''' these labels; replacing one detaches Handles-bound handlers from the old instance.
        ''' </summary>
        Protected Friend WithEvents LblPeriodoFact As BaseControls.Label
        Protected Friend WithEvents LblEmailFact As BaseControls.Label
        Protected Friend WithEvents lblNuCopFact As BaseControls.Label
        Protected Friend WithEvents LblTarifa As BaseControls.Label
        Protected Friend WithEvents LblZona As BaseControls.Label
        Protected Friend WithEvents LblVendedor As BaseControls.Label
        Protected Friend WithEvents LblMovil As BaseControls.Label
        Protected Friend WithEvents LblNIF As BaseControls.Label
        Protected Friend WithEvents LblEmail As BaseControls.Label
        Protected Friend WithEvents LblWeb As BaseControls.Label
        Protected Friend WithEvents LblPais As BaseControls.Label
        Protected Friend WithEvents LblCodigo As BaseControls.Label
        Protected Friend WithEvents LblNombre As BaseControls.Label
        Protected Friend WithEvents LblApellido1 As BaseControls.Label
        Protected Friend WithEvents LblApellido2 As BaseControls.Label
        Protected Friend WithEvents LblFiscal As BaseControls.Label
        Protected Friend WithEvents LblComercial As BaseControls.Label
        Protected Friend WithEvents LblTelefonos As BaseControls.Label
        Protected Friend WithEvents LblFax As BaseControls.Label
        Protected Friend WithEvents LblCP As BaseControls.Label
        Protected Friend WithEvents LblProvincia As BaseControls.Label
        Protected Friend WithEvents LblPoblacion As BaseControls.Label
        Protected Friend WithEvents Lbldomicilio As BaseControls.Label
        Protected Friend WithEvents TxtTarifa As BaseControls.TextBox
        Protected Friend WithEvents TxtVendedor As BaseControls.TextBox
        Protected Friend WithEvents TxtNombre As BaseControls.TextBox
        Protected Friend WithEvents TxtApellido1 As BaseControls.TextBox
        Protected Friend WithEvents TxtApellido2 As BaseControls.TextBox
        Protected Friend WithEvents TxtFiscal As BaseControls.TextBox
        Protected Friend WithEvents TxtComercial As BaseControls.TextBox
        Protected Friend WithEvents TxtTelfs As BaseControls.TextBox
        Protected Friend WithEvents TxtFax As BaseControls.TextBox
        Protected Friend WithEvents TxtCP As BaseControls.TextBox
        Protected Friend WithEvents TxtDomicilio As BaseControls.TextBox
        ''' <summary>
        ''' IdTxt is the one field typed BaseControls.IDTextBox, so code using it can reach members
        ''' that the plain TextBox fields do not expose.
        ''' </summary>
        Protected Friend WithEvents IdTxt As BaseControls.IDTextBox
        Protected Friend WithEvents TxtZona As BaseControls.TextBox
        ''' <summary>
        ''' TxtNuCopiaFact, TxtDtoPPago and TxtDtoGral are typed NumericTextBox, unlike the other
        ''' text fields; changing one to a plain TextBox changes the type that any code reading this
        ''' field sees.
        ''' </summary>
        Protected Friend WithEvents TxtNuCopiaFact As BaseControls.NumericTextBox
        Protected Friend WithEvents LblDtoGral As BaseControls.Label
        Protected Friend WithEvents LblDtoPPago As BaseControls.Label
        Protected Friend WithEvents LblSector As BaseControls.Label
        Protected Friend WithEvents TxtSector As BaseControls.TextBox
        Protected Friend WithEvents TxtDtoPPago As BaseControls.NumericTextBox
        Protected Friend WithEvents TxtDtoGral As BaseControls.NumericTextBox
        Protected Friend WithEvents LblSerieFact As BaseControls.Label
        Protected Friend WithEvents LblMesNOPag As BaseControls.Label
        Protected Friend WithEvents TxtSerieFact As BaseControls.TextBox
        Protected Friend WithEvents Row11 As System.Windows.Forms.TableLayoutPanel
        ''' <summary>
        ''' Because TClientes is WithEvents, events raised by this data object can be handled
        ''' through Handles clauses just like control events. The Global prefix resolves FENLEREN
        ''' from the root namespace, so the name is not read relative to the enclosing
        ''' Maestros.Clientes namespace.
        ''' </summary>
        Protected Friend WithEvents TClientes As Global.FENLEREN.Data.Maestros.Clientes.Clientes
        Protected Friend WithEvents TxtNombreZona As BaseControls.TextBox
        Protected Friend WithEvents TxtNombreVendedor As BaseControls.TextBox
        Protected Friend WithEvents TxtNombreTarifa As BaseControls.TextBox
        Protected Friend WithEvents TxtNombreSector As BaseControls.TextBox
        ''' <summary>
        ''' TTarifas uses the same Global-rooted path for the same reason.
        ''' </summary>
        Protected Friend WithEvents TTarifas As Global.FENLEREN.Data.Maestros.Articulos.Tarifas
        Protected Friend WithEvents MainTab As System.Windows.Forms.TabControl
        Protected Friend WithEvents TbpGeneral As System.Windows.Forms.TabPage
    End Class

End Namespace
