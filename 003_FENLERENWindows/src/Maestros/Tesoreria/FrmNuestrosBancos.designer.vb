Namespace Maestros.Tesoreria
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
<FENLEREN.Windows.Components.BlockableForm("Maestros de Tesorería", "Bancos propios")>
Partial Class FrmNuestrosBancos
    Inherits FENLEREN.Windows.Components.BaseWindow

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Friend WithEvents MainLayout As TableLayoutPanel
    Friend WithEvents LblCodigo As BaseControls.Label
    Friend WithEvents lblCodBanco As BaseControls.Label
    Friend WithEvents lblDescripcionBanco As BaseControls.Label
    Friend WithEvents txtID As BaseControls.IDTextBox
    Friend WithEvents txtCodBanco As BaseControls.TextBox
    Friend WithEvents txtDescripcionBanco As BaseControls.TextBox
    Friend WithEvents Row01 As TableLayoutPanel
    Friend WithEvents LblNombre As BaseControls.Label
    Friend WithEvents cmdSearchBanco As Pribeza.WinForms.SearchButton
    Friend WithEvents TBancos As FENLEREN.Data.Maestros.Tesoreria.Bancos
    Friend WithEvents TNuestrosBancos As FENLEREN.Data.Maestros.Tesoreria.NuestrosBancos

    Friend WithEvents txtIBAN As BaseControls.TextBox
    Friend WithEvents lblIBAN As BaseControls.Label
    Friend WithEvents TxtNombre As BaseControls.TextBox
    Friend WithEvents Row03 As TableLayoutPanel
    Friend WithEvents LblProvincia As BaseControls.Label
    Friend WithEvents LblPoblacion As BaseControls.Label
    Friend WithEvents LblCP As BaseControls.Label
    Friend WithEvents txtCP As BaseControls.TextBox
    Friend WithEvents CmdSearchPobla As Pribeza.WinForms.SearchButton
    Friend WithEvents cmbProvincia As BaseControls.ComboBox
    Friend WithEvents cmbPoblacion As BaseControls.ComboBox
    Friend WithEvents Row02 As TableLayoutPanel
    Friend WithEvents txtEmail As BaseControls.TextBox
    Friend WithEvents LblTelefonos As BaseControls.Label
    Friend WithEvents txtTelfs As BaseControls.TextBox
    Friend WithEvents LblFax As BaseControls.Label
    Friend WithEvents txtFAX As BaseControls.TextBox
    Friend WithEvents LblMovil As BaseControls.Label
    Friend WithEvents txtMovil As BaseControls.TextBox
    Friend WithEvents LblEmail As BaseControls.Label
    Friend WithEvents TPoblaciones As FENLEREN.Data.Maestros.Clientes.Poblaciones
    Friend WithEvents LblPais As BaseControls.Label
    Friend WithEvents CmbPais As BaseControls.ComboBox
    Friend WithEvents TPGC As FENLEREN.Data.Maestros.Contabilidad.PGC
    Friend WithEvents clCuentaPrestamo As Pribeza.WinForms.DGVComboBoxColumn
    Friend WithEvents LblCuentasContables As FENLEREN.Windows.BaseControls.DgvTitle
    Friend WithEvents Row04 As TableLayoutPanel
    Friend WithEvents LblCtaDevEfectos As BaseControls.Label
    Friend WithEvents LblCtaSuplidos As BaseControls.Label
    Friend WithEvents LblCtaInteres As BaseControls.Label
    Friend WithEvents LblCtaCorreo As BaseControls.Label
    Friend WithEvents LblCtaComisiones As BaseControls.Label
    Friend WithEvents LblCtaDtoEfectos As BaseControls.Label
    Friend WithEvents LblCtaPrestamo As BaseControls.Label
    Friend WithEvents LblCtaTesoreria As BaseControls.Label
    Friend WithEvents TxtCtaTesoreria As BaseControls.TextBox
    Friend WithEvents TxtCtaDtoEfectos As BaseControls.TextBox
    Friend WithEvents TxtCtaInteres As BaseControls.TextBox
    Friend WithEvents TxtCtaCorreo As BaseControls.TextBox
    Friend WithEvents TxtCtaSuplidos As BaseControls.TextBox
    Friend WithEvents TxtCtaComisiones As BaseControls.TextBox
    Friend WithEvents TxtCtaDevEfectos As BaseControls.TextBox
    Friend WithEvents TxtCtaPrestamo As BaseControls.TextBox
    Friend WithEvents TxtNombreCtaTesoreria As BaseControls.TextBox
    Friend WithEvents TxtNombreCtaDtoEfectos As BaseControls.TextBox
    Friend WithEvents TxtNombreCtaInteres As BaseControls.TextBox
    Friend WithEvents TxtNombreCtaCorreo As BaseControls.TextBox
    Friend WithEvents TxtNombreCtaPrestamo As BaseControls.TextBox
    Friend WithEvents TxtNombreCtaDevEfectos As BaseControls.TextBox
    Friend WithEvents TxtNombreCtaComisiones As BaseControls.TextBox
    Friend WithEvents TxtNombreCtaSuplidos As BaseControls.TextBox
    Friend WithEvents CmdSearchCtaTesoreria As Pribeza.WinForms.SearchButton
    Friend WithEvents CmdSearchCtaPrestamo As Pribeza.WinForms.SearchButton
    Friend WithEvents CmdSearchCtaDevEfectos As Pribeza.WinForms.SearchButton
    Friend WithEvents CmdSearchCtaDtoEfectos As Pribeza.WinForms.SearchButton
    Friend WithEvents CmdSearchCtaInteres As Pribeza.WinForms.SearchButton
    Friend WithEvents CmdSearchCtaCorreo As Pribeza.WinForms.SearchButton
    Friend WithEvents CmdSearchCtaSuplidos As Pribeza.WinForms.SearchButton
    Friend WithEvents CmdSearchCtaComisiones As Pribeza.WinForms.SearchButton
    Friend WithEvents LblNombreCtaTesoreria As BaseControls.Label
    Friend WithEvents LblNombreCtaDtoEfectos As BaseControls.Label
    Friend WithEvents LblNombreCtaInteres As BaseControls.Label
    Friend WithEvents LblNombreCtaCorreo As BaseControls.Label
    Friend WithEvents LblNombreCtaSuplidos As BaseControls.Label
    Friend WithEvents LblNombreCtaComisiones As BaseControls.Label
    Friend WithEvents LblNombreCtaDevEfectos As BaseControls.Label
    Friend WithEvents LblNombreCtaPrestamo As BaseControls.Label
    Friend WithEvents CmdEditBanco As Pribeza.WinForms.SearchButton
    Friend WithEvents LblContactos As BaseControls.DgvTitle
    Friend WithEvents DGVContactos As BaseControls.DataGridView
    Friend WithEvents CLContactosNombre As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents CLContactoCargo As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents ClContactoTelefono As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents ClContactoMovil As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents ClContactoMail As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents ClContactosNotas As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents TContactos As FENLEREN.Data.Maestros.Clientes.Contactos
    Friend WithEvents LblSufijo As BaseControls.Label
    Friend WithEvents TxtSufijo As BaseControls.TextBox
    Friend WithEvents CheckBox1 As Pribeza.WinForms.CheckBox
    Friend WithEvents CmdSearchCtaGastosDevolucion As Pribeza.WinForms.SearchButton
    Friend WithEvents TxtCtaGastosDevolucion As BaseControls.TextBox
    Friend WithEvents LblCtaGastosDevolucion As System.Windows.Forms.Label
    Friend WithEvents LblNombreGastosDevolucion As System.Windows.Forms.Label
    Friend WithEvents TxtNombreCtaGastosDevolucion As BaseControls.TextBox
End Class
End Namespace
