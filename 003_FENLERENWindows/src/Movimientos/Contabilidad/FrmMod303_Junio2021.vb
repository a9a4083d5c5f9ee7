Imports FENLEREN.Data.Maestros.Datos.Sii
Imports Pribeza.Data
Imports Pribeza.Collections
Imports FENLEREN.Windows.BaseControls
Imports FENLEREN.Data.Maestros.Tesoreria
Imports Pribeza.WinForms
Imports FENLEREN.Data.Movimientos.Contabilidad


Namespace Movimientos.Contabilidad
Partial Public Class FrmMod303_Junio2021
    Inherits FENLEREN.Windows.Components.BaseWindow

    Public WithEvents LblTitulo69 As System.Windows.Forms.Label
    Public WithEvents LblModelo303 As System.Windows.Forms.Label
    Public WithEvents TModelo303 As Modelo303
    Public WithEvents DatePicker1 As FENLEREN.Windows.BaseControls.DatePicker
    Public WithEvents Label1 As FENLEREN.Windows.BaseControls.Label
    Public WithEvents TBancos As NuestrosBancos
    Public WithEvents TSwifts As Bancos
    Public WithEvents MainTabControl As System.Windows.Forms.TabControl
    Public WithEvents TbpLiquidacion As System.Windows.Forms.TabPage
    Public WithEvents TbpFacturas As System.Windows.Forms.TabPage
    Public WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Public WithEvents LblFacturasEmitidas As FENLEREN.Windows.BaseControls.DgvTitle
    Public WithEvents LblFacturasRecibidas As FENLEREN.Windows.BaseControls.DgvTitle
    Public WithEvents LstEmitidas As FENLEREN.Windows.BaseControls.ListView
    Public WithEvents ClEmision As System.Windows.Forms.ColumnHeader
    Public WithEvents ClFraEmitida As System.Windows.Forms.ColumnHeader
    Public WithEvents ClFechaEmitida As System.Windows.Forms.ColumnHeader
    Public WithEvents ClFechaOperacion As System.Windows.Forms.ColumnHeader
    Public WithEvents ClCliente As System.Windows.Forms.ColumnHeader
    Public WithEvents ClNombreCliente As System.Windows.Forms.ColumnHeader
    Public WithEvents ClRegimenEmitida As System.Windows.Forms.ColumnHeader
    Public WithEvents ClTipoEmitida As System.Windows.Forms.ColumnHeader
    Public WithEvents ClBaseEmitida As System.Windows.Forms.ColumnHeader
    Public WithEvents ClIvaEmitida As System.Windows.Forms.ColumnHeader
    Public WithEvents ClCuotaEmitida As System.Windows.Forms.ColumnHeader
    Public WithEvents LstRecibidas As FENLEREN.Windows.BaseControls.ListView
    Public WithEvents ClRecibida As System.Windows.Forms.ColumnHeader
    Public WithEvents ClFraRecibida As System.Windows.Forms.ColumnHeader
    Public WithEvents ClFechaRecibida As System.Windows.Forms.ColumnHeader
    Public WithEvents ClFechaValor As System.Windows.Forms.ColumnHeader
    Public WithEvents ClFechaContable As System.Windows.Forms.ColumnHeader
    Public WithEvents ClTipoTercero As System.Windows.Forms.ColumnHeader
    Public WithEvents ClProveedor As System.Windows.Forms.ColumnHeader
    Public WithEvents ClNombreProveedor As System.Windows.Forms.ColumnHeader
    Public WithEvents ClRegimenRecibida As System.Windows.Forms.ColumnHeader
    Public WithEvents ClTipoRecibida As System.Windows.Forms.ColumnHeader
    Public WithEvents ClBaseRecibida As System.Windows.Forms.ColumnHeader
    Public WithEvents ClIVARecibida As System.Windows.Forms.ColumnHeader
    Public WithEvents ClCuotaRecibida As System.Windows.Forms.ColumnHeader
    Public WithEvents ClNoDeducible As System.Windows.Forms.ColumnHeader
    Public WithEvents CmbTipoDeclaracion As FENLEREN.Windows.BaseControls.ComboBox
    Public WithEvents LblTipoDeclaracion As FENLEREN.Windows.BaseControls.Label
    Public WithEvents TxtCasilla110 As Pribeza.WinForms.NumericTextBox
    Public WithEvents LblCasilla110 As System.Windows.Forms.Label
    Public WithEvents LblCasilla87 As System.Windows.Forms.Label
    Public WithEvents LblTitulo110 As System.Windows.Forms.Label
    Public WithEvents LblTitulo87 As System.Windows.Forms.Label
    Public WithEvents TxtCasilla87 As Pribeza.WinForms.NumericTextBox

    ''' <summary>
    ''' Opens only for years up to 2021. The year check comes first, so a refused form throws before
    ''' it takes the date lock or builds anything else.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()

        ' With CurrentEjercicio 2022 the warning shows and DeniedAccessException stops
        ' construction. With 2021 or earlier, setup continues.
        If FENLEREN.Data.GlobalCompoments.Preferences.CurrentEjercicio > 2021 Then
            MessageBox.Show("Esta versión del modelo 303 solo es aplicable a los ejercicios 2021 y anteriores.", "Acceso Denegado", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Throw New FENLEREN.Windows.Components.DeniedAccessException
        End If

        ' Locks date changes in the start form for as long as this form is open. OnFormClosed
        ' releases the lock, so each successful construction is paired with exactly one unlock.
        FrmInicio.LockDateChange()

        Me.MainStrip.Padding = New Padding(10, 0, 10, 0)

        ' The record's year and the displayed year field are both set from the same preference, so
        ' they always start in agreement.
        TModelo303.Ejercicio = FENLEREN.Data.GlobalCompoments.Preferences.CurrentEjercicio
        TxtEjercicio.Value = FENLEREN.Data.GlobalCompoments.Preferences.CurrentEjercicio
        ' Clears the modified flag after the values above are assigned in code, so a freshly
        ' opened form does not count as having user edits.
        Modified = False
        MainStrip.Items.Add(New ToolStripSeparator)
        ' Adds a toolbar button, after a separator, whose click runs ExportAEAT.
        MainStrip.Items.Add(New ToolStripButton("Exportar fichero para AEAT", My.Resources.Resources.aeat, AddressOf ExportAEAT))
    End Sub

    Protected Overrides Sub OnFormClosed(e As System.Windows.Forms.FormClosedEventArgs)
        ' Releases the lock taken in the constructor before the base closing logic runs.
        FrmInicio.UnlockDateChange()
        MyBase.OnFormClosed(e)
    End Sub

    Protected Overrides Sub OnDBLoadFields(e As System.EventArgs)
        ' Loads the invoices before the base handler fills the bound fields, so both happen on
        ' every database load.
        LoadFras()
        MyBase.OnDBLoadFields(e)
    End Sub


    ''' <summary>
    ''' Keeps box 27 equal to the sum of the ten listed boxes. It recalculates whenever any of them
    ''' changes. For example, box 03 at 100, box 06 at 50 and the rest at 0 give 150. Box 27 is not
    ''' in the Handles list, so setting it does not trigger this handler again.
    ''' </summary>
    Private Sub UpdateCasilla27(sender As Object, e As System.EventArgs) Handles TxtCasilla03.ValueChanged, TxtCasilla06.ValueChanged, TxtCasilla09.ValueChanged, TxtCasilla11.ValueChanged, TxtCasilla13.ValueChanged, TxtCasilla15.ValueChanged, TxtCasilla18.ValueChanged, TxtCasilla21.ValueChanged, TxtCasilla24.ValueChanged, TxtCasilla26.ValueChanged
        TxtCasilla27.Value = TxtCasilla03.Value + TxtCasilla06.Value + TxtCasilla09.Value + TxtCasilla11.Value + TxtCasilla13.Value + TxtCasilla15.Value + TxtCasilla18.Value + TxtCasilla21.Value + TxtCasilla24.Value + TxtCasilla26.Value
    End Sub

    Protected Overrides Sub OnDBBeforeSave(e As Pribeza.Data.DBSaveEventArgs)
        ' Blocks saving when box 78 is greater than box 110. Equal values are allowed. For
        ' example, 500 against 400 shows the warning, sets Cancel and returns without calling the
        ' base save logic. 400 against 400 goes through to the base handler.
        If TxtCasilla78.Value > TxtCasilla110.Value Then
            MessageBox.Show("El valor de la casilla 78 no puede ser superior al de la casilla 110.", "Datos no válidos", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
            e.Cancel = True
            Return
        End If

        MyBase.OnDBBeforeSave(e)
    End Sub

End Class
End Namespace
