' Edits a Modelo 303 record for the current fiscal year. The constructor refuses years before
' 2021, locks date changes in FrmInicio until the window closes, puts the year into the record and
' the year box, and adds an AEAT export button to the toolbar. Loading fields calls LoadFras
' before the base class loads. Each save is first checked so box 78 does not exceed box 110. After
' a save the record is read back and shown again, and if box 71 changed, the declaration type is
' set and the record is saved again.
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports FENLEREN.Data.Movimientos.Tesoreria
Imports FENLEREN.Data.Movimientos.Contabilidad
Imports FENLEREN.Data.Maestros.Clientes
Imports FENLEREN.Data.Maestros.Proveedores
Imports Pribeza.Data
Imports FENLEREN.Data.Maestros
Imports FENLEREN.Data.Maestros.Tesoreria
Imports FENLEREN.Data.Movimientos.Proveedores
Imports FENLEREN.Data.Movimientos.Clientes

Namespace Movimientos.Contabilidad
Partial Public Class FrmMod303
    Inherits Components.BaseWindow

    Public WithEvents LblTitulo69 As System.Windows.Forms.Label

    Public WithEvents LblModelo303 As System.Windows.Forms.Label
    ''' <summary>
    ''' Record behind the window: its Ejercicio comes from the preferences in the constructor, and
    ''' after each save it is read again by its own ID.
    ''' </summary>
    Public WithEvents TModelo303 As Data.Movimientos.Contabilidad.Modelo303
    Public WithEvents DatePicker1 As BaseControls.DatePicker
    Public WithEvents Label1 As BaseControls.Label
    Public WithEvents TBancos As FENLEREN.Data.Maestros.Tesoreria.NuestrosBancos
    Public WithEvents TSwifts As Data.Maestros.Tesoreria.Bancos
    Public WithEvents MainTabControl As System.Windows.Forms.TabControl
    Public WithEvents TbpLiquidacion As System.Windows.Forms.TabPage
    Public WithEvents TbpFacturas As System.Windows.Forms.TabPage
    Public WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Public WithEvents LblFacturasEmitidas As BaseControls.DgvTitle
    Public WithEvents LblFacturasRecibidas As BaseControls.DgvTitle
    Public WithEvents LstEmitidas As BaseControls.ListView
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
    Public WithEvents LstRecibidas As BaseControls.ListView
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
    Public WithEvents CmbTipoDeclaracion As BaseControls.ComboBox
    Public WithEvents LblTipoDeclaracion As BaseControls.Label
    ''' <summary>
    ''' Numeric inputs for boxes 110, 87, 122, 123 and 124; box 110 is the upper limit that
    ''' OnDBBeforeSave checks box 78 against.
    ''' </summary>
    Public WithEvents TxtCasilla110 As Pribeza.WinForms.NumericTextBox
    Public WithEvents LblCasilla110 As System.Windows.Forms.Label
    Public WithEvents LblCasilla87 As System.Windows.Forms.Label
    Public WithEvents LblTitulo110 As System.Windows.Forms.Label
    Public WithEvents LblTitulo87 As System.Windows.Forms.Label
    Public WithEvents TxtCasilla87 As Pribeza.WinForms.NumericTextBox
    Public WithEvents LblCasilla122 As System.Windows.Forms.Label
    Public WithEvents LblCasilla123 As System.Windows.Forms.Label
    Public WithEvents LblCasilla124 As System.Windows.Forms.Label
    Public WithEvents TxtCasilla122 As Pribeza.WinForms.NumericTextBox
    Public WithEvents TxtCasilla123 As Pribeza.WinForms.NumericTextBox
    Public WithEvents TxtCasilla124 As Pribeza.WinForms.NumericTextBox
    Public WithEvents LblTitulo122 As System.Windows.Forms.Label
    Public WithEvents LblTitulo123 As System.Windows.Forms.Label
    Public WithEvents LblTitulo124 As System.Windows.Forms.Label

    ''' <summary>
    ''' InitializeComponent must run before the steps after the year check, because they use
    ''' MainStrip, TxtEjercicio and TModelo303.
    ''' </summary>
    Public Sub New()

        'Required by the Windows Form Designer
        InitializeComponent()

        ' With a current year of 2020 the message shows and the exception is thrown; with 2021 or
        ' any later year the constructor carries on.
        If Data.GlobalCompoments.Preferences.CurrentEjercicio < 2021 Then

            MessageBox.Show("Esta versión del modelo 303 solo es aplicable a los ejercicios 2021 y siguientes.",
                            "Acceso Denegado", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            ' Because the throw comes from the constructor, the caller never gets an instance of
            ' the window.
            Throw New Components.DeniedAccessException()

        End If

        ' The lock is taken only after the year check passes, so a refused window never holds it;
        ' OnFormClosed releases it.
        FrmInicio.LockDateChange()

        MainStrip.Padding = New Padding(10, 0, 10, 0)

        TModelo303.Ejercicio = Data.GlobalCompoments.Preferences.CurrentEjercicio
        TxtEjercicio.Value = Data.GlobalCompoments.Preferences.CurrentEjercicio
        ' Cleared after both year assignments, so the window starts out unmodified even though
        ' those two lines changed it.
        Modified = False

        MainStrip.Items.Add(New ToolStripSeparator())
        ' The toolbar button calls ExportAEAT through a delegate and sits after the separator
        ' added just above it, at the end of MainStrip.
        MainStrip.Items.Add(New ToolStripButton("Exportar fichero para AEAT", My.Resources.aeat, AddressOf ExportAEAT))


    End Sub

#Region "Database"

    Protected Overrides Sub OnFormClosed(e As FormClosedEventArgs)
        ' Releases the date-change lock from the constructor before the base close handling runs.
        FrmInicio.UnlockDateChange()
        MyBase.OnFormClosed(e)
    End Sub

    Protected Overrides Sub OnDBLoadFields(e As EventArgs)
        ' The invoice lists are loaded before the base class loads the fields.
        LoadFras()
        MyBase.OnDBLoadFields(e)
    End Sub

    Protected Overrides Sub OnDBSaveCompleted(e As EventArgs)
        ' A new return takes its period's invoices and fills its boxes from them in the database
        ' (TR_Modelo303_Facturas), so the return is shown again as stored; a result changed so sets
        ' the declaration's type, as typing the boxes does, and is stored with it.
        Dim Resultado As Decimal? = TxtCasilla71.Value
        ' Resultado must be captured before this reread, because LoadDBRow then writes the stored
        ' values over the controls.
        TModelo303.Read(TModelo303.ID)
        LoadDBRow()
        ' For example, box 71 shows 250 before the save and 180 after the reload; the values
        ' differ, so the type is set and the record saved again. Because Equals on decimals
        ' compares by value, 250.00 and 250 count as equal and do not trigger a second save.
        If Not Equals(TxtCasilla71.Value, Resultado) Then
            SetTipoDeclaracion()
            Save()
        End If
        MyBase.OnDBSaveCompleted(e)
    End Sub


    Protected Overrides Sub OnDBBeforeSave(e As DBSaveEventArgs)
        ' With box 78 at 500 and box 110 at 400, the save stops here. If the two are equal, or box
        ' 78 is lower, the check passes.
        If TxtCasilla78.Value > TxtCasilla110.Value Then
            MessageBox.Show("El valor de la casilla 78 no puede ser superior al de la casilla 110.", "Datos no válidos", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
            ' After the warning the save is cancelled and the base save handler is not called.
            e.Cancel = True
            Return
        End If

        ' The base handler is reached only when the box check passes.
        MyBase.OnDBBeforeSave(e)
    End Sub

#End Region

End Class
End Namespace
