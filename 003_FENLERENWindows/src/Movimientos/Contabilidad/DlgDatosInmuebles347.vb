' Edit dialog for one property row (inmueble) in the parent FrmMod347 grid. The constructor keeps
' the parent's current row and copies each of its cells into a control. Accept runs
' ComprobacionesPrevias, writes every control back into the same row and closes with OK. Cancel
' closes without writing anything. The postal-code button starts the TPoblaciones search, whose
' SearchEnded handler fills the postal code and town. The parent must have a selected row when the
' dialog is built, and edits go straight into the grid row with no separate save step.
Imports FENLEREN.Data
Imports FENLEREN.Windows.BaseControls
Namespace Movimientos.Contabilidad
Public Class DlgDatosInmuebles347

#Region " Windows Controls"
#End Region

#Region " Declarations "

    ''' <summary>
    ''' Row captured once at construction; Accept writes into this same row even if the parent's
    ''' selection moves while the dialog is open.
    ''' </summary>
    Private FilaInmueble As Pribeza.WinForms.DGVRow
    ''' <summary>
    ''' Kept so the write-back can map each parent column object to its cell index.
    ''' </summary>
    Private FrmParent As FrmMod347

#End Region

#Region " Contructor "

    Sub New(ByVal Parent As FrmMod347)
        InitializeComponent()
        ' Read first because every cell lookup below depends on it, so the parent needs a current
        ' row.
        FilaInmueble = Parent.DgvInmuebles.CurrentRow
        FrmParent = Parent

        ' The exercise year comes from preferences rather than the row, and Accept never writes it
        ' back.
        TxtEjercicio.Value = GlobalCompoments.Preferences.CurrentEjercicio
        TxtNif.Text = CType(FilaInmueble.Cells(Parent.ClInmNifArrendatario.ColumnIndex).DataValue, String)
        TxtNombre.Text = CType(FilaInmueble.Cells(Parent.ClInmNombre.ColumnIndex).DataValue, String)
        TxtApellidos.Text = CType(FilaInmueble.Cells(Parent.ClInmApellidos.ColumnIndex).DataValue, String)
        ' Converted to a nullable Decimal, so an empty cell leaves the amount blank instead of
        ' showing zero.
        TxtImporte.Value = CType(FilaInmueble.Cells(Parent.ClInmImporte.ColumnIndex).DataValue, Nullable(Of Decimal))
        ' The cell holds the item index: a stored 0 selects the first item, and Accept saves
        ' SelectedIndex back, so the combo's item order defines the stored code.
        CmbSituacion.SelectedIndex = CType(FilaInmueble.Cells(Parent.ClInmSituacion.ColumnIndex).DataValue, Integer)
        TxtRefCatastral.Text = CType(FilaInmueble.Cells(Parent.ClInmRefCatastral.ColumnIndex).DataValue, String)
        CmbTipoVia.Text = CType(FilaInmueble.Cells(Parent.ClInmTipoVia.ColumnIndex).DataValue, String)
        TxtNombreVia.Text = CType(FilaInmueble.Cells(Parent.ClInmNombreVia.ColumnIndex).DataValue, String)
        CmbTipoNumero.Text = CType(FilaInmueble.Cells(Parent.ClInmTipoNum.ColumnIndex).DataValue, String)
        TxtNum.Text = CType(FilaInmueble.Cells(Parent.ClInmNum.ColumnIndex).DataValue, String)
        TxtBloque.Text = CType(FilaInmueble.Cells(Parent.ClInmBloque.ColumnIndex).DataValue, String)
        TxtPortal.Text = CType(FilaInmueble.Cells(Parent.ClInmPortal.ColumnIndex).DataValue, String)
        TxtEscalera.Text = CType(FilaInmueble.Cells(Parent.ClInmEscalera.ColumnIndex).DataValue, String)
        TxtPlanta.Text = CType(FilaInmueble.Cells(Parent.ClInmPlanta.ColumnIndex).DataValue, String)
        TxtPuerta.Text = CType(FilaInmueble.Cells(Parent.ClInmPuerta.ColumnIndex).DataValue, String)
        TxtComplemento.Text = CType(FilaInmueble.Cells(Parent.ClInmComplemento.ColumnIndex).DataValue, String)
        CmbPoblacion.Text = CType(FilaInmueble.Cells(Parent.ClInmPoblacion.ColumnIndex).DataValue, String)
        TxtCodProvincia.Text = CType(FilaInmueble.Cells(Parent.ClInmCodProvincia.ColumnIndex).DataValue, String)
        TxtCodMunicipio.Text = CType(FilaInmueble.Cells(Parent.ClInmCodMunicipio.ColumnIndex).DataValue, String)
        TxtCodPostal.Text = CType(FilaInmueble.Cells(Parent.ClInmCodPostal.ColumnIndex).DataValue, String)

        ' Both combo lists are filled from the Inmuebles columns of the current schema after their
        ' text has already been set from the row.
        CmbTipoNumero.LoadColumn(GlobalCompoments.Preferences.CurrentSchema, "Inmuebles", "TipoNum")
        CmbTipoVia.LoadColumn(GlobalCompoments.Preferences.CurrentSchema, "Inmuebles", "TipoVia")
    End Sub

#End Region

#Region " Subs and Functions "

    '//Código Postal a buscar
    Private Sub CmdSearchPobla_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdSearchPobla.Click
        ' If validation of the focused control fails, the search does not start.
        If Not Me.Validate() Then Exit Sub
        TxtCodPostal.Select()
        TPoblaciones.Search()
    End Sub

    Private Sub SearchPoblacion(ByVal sender As Object, ByVal e As Pribeza.Data.SearchEndedEventArgs) Handles TPoblaciones.SearchEnded
        ' Marked handled before the null check, so a search that returns no item is also consumed
        ' here.
        e.Handled = True
        ' With no selected item, the postal code and town keep their current values.
        If e.Item Is Nothing Then Exit Sub

        ' Sub-item 1 holds the postal code and sub-item 2 the town name.
        TxtCodPostal.Text = e.Item.SubItems(1).Text
        CmbPoblacion.Text = e.Item.SubItems(2).Text
    End Sub

    Private Sub CmdCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdCancel.Click
        ' The row is left untouched because only Accept writes back.
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub CmdAccept_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdAccept.Click

        ' When the checks fail, nothing is written and the dialog stays open.
        If Not ComprobacionesPrevias() Then Exit Sub

        FilaInmueble.Cells(FrmParent.ClInmNifArrendatario.ColumnIndex).DataValue = TxtNif.Text
        FilaInmueble.Cells(FrmParent.ClInmNombre.ColumnIndex).DataValue = TxtNombre.Text
        FilaInmueble.Cells(FrmParent.ClInmApellidos.ColumnIndex).DataValue = TxtApellidos.Text
        ' The nullable amount is stored as-is, so a blank field writes Nothing to the cell.
        FilaInmueble.Cells(FrmParent.ClInmImporte.ColumnIndex).DataValue = TxtImporte.Value
        FilaInmueble.Cells(FrmParent.ClInmCodProvincia.ColumnIndex).DataValue = TxtCodProvincia.Text
        FilaInmueble.Cells(FrmParent.ClInmSituacion.ColumnIndex).DataValue = CmbSituacion.SelectedIndex
        FilaInmueble.Cells(FrmParent.ClInmRefCatastral.ColumnIndex).DataValue = TxtRefCatastral.Text
        FilaInmueble.Cells(FrmParent.ClInmTipoVia.ColumnIndex).DataValue = CmbTipoVia.Text
        FilaInmueble.Cells(FrmParent.ClInmNombreVia.ColumnIndex).DataValue = TxtNombreVia.Text
        FilaInmueble.Cells(FrmParent.ClInmTipoNum.ColumnIndex).DataValue = CmbTipoNumero.Text
        FilaInmueble.Cells(FrmParent.ClInmNum.ColumnIndex).DataValue = TxtNum.Text
        FilaInmueble.Cells(FrmParent.ClInmBloque.ColumnIndex).DataValue = TxtBloque.Text
        FilaInmueble.Cells(FrmParent.ClInmPortal.ColumnIndex).DataValue = TxtPortal.Text
        FilaInmueble.Cells(FrmParent.ClInmEscalera.ColumnIndex).DataValue = TxtEscalera.Text
        FilaInmueble.Cells(FrmParent.ClInmPlanta.ColumnIndex).DataValue = TxtPlanta.Text
        FilaInmueble.Cells(FrmParent.ClInmPuerta.ColumnIndex).DataValue = TxtPuerta.Text
        FilaInmueble.Cells(FrmParent.ClInmComplemento.ColumnIndex).DataValue = TxtComplemento.Text
        FilaInmueble.Cells(FrmParent.ClInmPoblacion.ColumnIndex).DataValue = CmbPoblacion.Text
        FilaInmueble.Cells(FrmParent.ClInmCodProvincia.ColumnIndex).DataValue = TxtCodProvincia.Text
        FilaInmueble.Cells(FrmParent.ClInmCodMunicipio.ColumnIndex).DataValue = TxtCodMunicipio.Text
        FilaInmueble.Cells(FrmParent.ClInmCodPostal.ColumnIndex).DataValue = TxtCodPostal.Text
        ' OK is set only after every cell has been written.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Function ComprobacionesPrevias() As Boolean
        Dim genRes As Boolean = True

        ' Clears any NIF error mark left from an earlier Accept attempt before the checks run.
        ErrorProvider.SetError(TxtNif, Nothing)

        Return genRes

    End Function

#End Region

End Class
End Namespace
