' Edits one operator row of the FrmMod347 grid in a modal dialog. The constructor copies the
' parent grid's current row into the controls, and Accept validates them and writes them back to
' that same row. Cancel closes without touching it. Boolean columns appear as two-item combos,
' where index 1 means True. Validation requires at least one NIF and checks that the four
' quarterly amounts add up to each total.
Imports Pribeza.WinForms
Imports FENLEREN.Windows.BaseControls

Namespace Movimientos.Contabilidad
Public Class DlgDatosOperadores347
    ''' <summary>
    ''' The row captured in the constructor. Accept writes back to this row even if the grid's
    ''' current row has changed since.
    ''' </summary>
    Dim FilaOperador As DGVRow
    ''' <summary>
    ''' Kept only so Accept can look up the same column indexes the constructor read from.
    ''' </summary>
    Dim FrmParent As FrmMod347


    Public Sub New(ByVal Parent As FrmMod347)


        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' The parent grid must have a current row when the dialog is built, because every
        ' following line reads cells from it.
        FilaOperador = Parent.DgvOperadores.CurrentRow
        FrmParent = Parent

        'Implementación del Constructor.
        TxtEjercicio.Value = Data.GlobalCompoments.Preferences.CurrentEjercicio
        'Recuperar las propiedades de la fila del Grid de operadores en el FrmMod347
        TxtNif.Text = FilaOperador.Cells(Parent.ClNumero.ColumnIndex).DataValue
        TxtNombre.Text = FilaOperador.Cells(Parent.ClNombre.ColumnIndex).DataValue
        TxtApellidos.Text = FilaOperador.Cells(Parent.ClApellidos.ColumnIndex).DataValue
        TxtImporteOperaciones.Value = FilaOperador.Cells(Parent.ClImporte.ColumnIndex).DataValue
        txtCodProvincia.Text = FilaOperador.Cells(Parent.ClCodigoProvincia.ColumnIndex).DataValue
        ' True selects item 1, and any other value selects item 0, so item 1 of each yes/no combo
        ' must be the affirmative option.
        CmbOperacionSeguro.SelectedIndex = IIf(FilaOperador.Cells(Parent.ClOperacionSeguro.ColumnIndex).DataValue = True, 1, 0)
        CmbArrendamientoLocal.SelectedIndex = IIf(FilaOperador.Cells(Parent.ClArrendamientoLocal.ColumnIndex).DataValue = True, 1, 0)
        TxtImporteMetalico.Value = FilaOperador.Cells(Parent.ClImporteMetalico.ColumnIndex).DataValue
        TxtImporteInmueble.Value = FilaOperador.Cells(Parent.ClImporteInmueble.ColumnIndex).DataValue
        TxtEjercicioMetalico.Value = FilaOperador.Cells(Parent.ClEjercicioMetalico.ColumnIndex).DataValue
        TxtImporteOperaciones1T.Value = FilaOperador.Cells(Parent.ClImporteOperaciones1T.ColumnIndex).DataValue
        TxtImporteInmueble1T.Value = FilaOperador.Cells(Parent.ClImporteInmueble1T.ColumnIndex).DataValue
        TxtImporteOperaciones2T.Value = FilaOperador.Cells(Parent.ClImporteOperaciones2T.ColumnIndex).DataValue
        TxtImporteInmueble2T.Value = FilaOperador.Cells(Parent.ClImporteInmueble2T.ColumnIndex).DataValue
        TxtImporteOperaciones3T.Value = FilaOperador.Cells(Parent.ClImporteOperaciones3T.ColumnIndex).DataValue
        TxtImporteInmueble3T.Value = FilaOperador.Cells(Parent.ClImporteInmueble3T.ColumnIndex).DataValue
        TxtImporteOperaciones4T.Value = FilaOperador.Cells(Parent.ClImporteOperaciones4T.ColumnIndex).DataValue
        TxtImporteInmueble4T.Value = FilaOperador.Cells(Parent.ClImporteInmueble4T.ColumnIndex).DataValue
        TxtNifComunitario.Text = FilaOperador.Cells(Parent.ClNifComunitario.ColumnIndex).DataValue
        ' Same True-to-index-1 mapping as the other combos, and Accept applies the reverse
        ' mapping.
        CmbCriterioCaja.SelectedIndex = IIf(FilaOperador.Cells(Parent.ClCriterioCaja.ColumnIndex).DataValue = True, 1, 0)
        CmbInvSujPas.SelectedIndex = IIf(FilaOperador.Cells(Parent.ClInvSujPas.ColumnIndex).DataValue = True, 1, 0)
        CmbDepositoAduanero.SelectedIndex = IIf(FilaOperador.Cells(Parent.ClRegDepositoAduanero.ColumnIndex).DataValue = True, 1, 0)
        TxtImporteCriterioCaja.Value = FilaOperador.Cells(Parent.ClImporteCriterioCaja.ColumnIndex).DataValue
    End Sub

    ''' <summary>
    ''' The grid row is left exactly as it was, and DialogResult tells the caller nothing was saved.
    ''' </summary>
    Private Sub CmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdCancel.Click

        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()

    End Sub

    ''' <summary>
    ''' Nothing is written unless every check in ComprobacionesPrevias passes. On failure the dialog
    ''' stays open with error icons on the offending fields.
    ''' </summary>
    Private Sub CmdAccept_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdAccept.Click

        'Aqui hay que comprobar que los datos introducidos sean correctos.
        If ComprobacionesPrevias() Then
            'Actualizar el grid.
            FilaOperador.Cells(FrmParent.ClNumero.ColumnIndex).DataValue = TxtNif.Text
            FilaOperador.Cells(FrmParent.ClNombre.ColumnIndex).DataValue = TxtNombre.Text
            FilaOperador.Cells(FrmParent.ClApellidos.ColumnIndex).DataValue = TxtApellidos.Text
            FilaOperador.Cells(FrmParent.ClImporte.ColumnIndex).DataValue = TxtImporteOperaciones.Value
            FilaOperador.Cells(FrmParent.ClCodigoProvincia.ColumnIndex).DataValue = txtCodProvincia.Text
            ' Reverse of the constructor mapping: index 1 gives True, and any other index,
            ' including -1 when nothing is selected, gives False.
            FilaOperador.Cells(FrmParent.ClOperacionSeguro.ColumnIndex).DataValue = IIf(CmbOperacionSeguro.SelectedIndex = 1, True, False)
            FilaOperador.Cells(FrmParent.ClArrendamientoLocal.ColumnIndex).DataValue = IIf(CmbArrendamientoLocal.SelectedIndex = 1, True, False)
            FilaOperador.Cells(FrmParent.ClImporteMetalico.ColumnIndex).DataValue = TxtImporteMetalico.Value
            FilaOperador.Cells(FrmParent.ClImporteInmueble.ColumnIndex).DataValue = TxtImporteInmueble.Value
            FilaOperador.Cells(FrmParent.ClEjercicioMetalico.ColumnIndex).DataValue = TxtEjercicioMetalico.Value
            FilaOperador.Cells(FrmParent.ClImporteOperaciones1T.ColumnIndex).DataValue = TxtImporteOperaciones1T.Value
            FilaOperador.Cells(FrmParent.ClImporteInmueble1T.ColumnIndex).DataValue = TxtImporteInmueble1T.Value
            FilaOperador.Cells(FrmParent.ClImporteOperaciones2T.ColumnIndex).DataValue = TxtImporteOperaciones2T.Value
            FilaOperador.Cells(FrmParent.ClImporteInmueble2T.ColumnIndex).DataValue = TxtImporteInmueble2T.Value
            FilaOperador.Cells(FrmParent.ClImporteOperaciones3T.ColumnIndex).DataValue = TxtImporteOperaciones3T.Value
            FilaOperador.Cells(FrmParent.ClImporteInmueble3T.ColumnIndex).DataValue = TxtImporteInmueble3T.Value
            FilaOperador.Cells(FrmParent.ClImporteOperaciones4T.ColumnIndex).DataValue = TxtImporteOperaciones4T.Value
            FilaOperador.Cells(FrmParent.ClImporteInmueble4T.ColumnIndex).DataValue = TxtImporteInmueble4T.Value
            FilaOperador.Cells(FrmParent.ClNifComunitario.ColumnIndex).DataValue = TxtNifComunitario.Text
            FilaOperador.Cells(FrmParent.ClCriterioCaja.ColumnIndex).DataValue = IIf(CmbCriterioCaja.SelectedIndex = 1, True, False)
            FilaOperador.Cells(FrmParent.ClInvSujPas.ColumnIndex).DataValue = IIf(CmbInvSujPas.SelectedIndex = 1, True, False)
            FilaOperador.Cells(FrmParent.ClRegDepositoAduanero.ColumnIndex).DataValue = IIf(CmbDepositoAduanero.SelectedIndex = 1, True, False)
            FilaOperador.Cells(FrmParent.ClImporteCriterioCaja.ColumnIndex).DataValue = TxtImporteCriterioCaja.Value
            ' OK lets the caller tell a saved edit apart from a cancel, since the row has already
            ' been updated in place.
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()
        End If


    End Sub
    ''' <summary>
    ''' Comprueba la validez de los datos al hacer click en cmdAceptar
    ''' </summary>
    ''' <returns>Boolean determinando si los datos son válidos o no</returns>
    Private Function ComprobacionesPrevias() As Boolean
        'Asumo que es correct.
        ComprobacionesPrevias = True
        'Vamos metiendo checks y comprobaciones hasta que la lista sea suficientemente douloroso.
        ErrorProvider.SetError(TxtNif, Nothing)
        ' Errors from a previous failed attempt are cleared first, so fields the user has since
        ' corrected lose their icons. Only these three controls are ever flagged.
        ErrorProvider.SetError(TxtImporteInmueble, Nothing)
        ErrorProvider.SetError(TxtImporteOperaciones, Nothing)
        ' Fails only when both NIF fields are blank or whitespace. For example, an empty national
        ' NIF with a filled community NIF passes. The error is attached to TxtNif in both cases.
        If TxtNif.Text.Trim = "" And TxtNifComunitario.Text.Trim = "" Then
            ' A negative padding pulls the icon back over the control's right edge instead of
            ' beside it.
            ErrorProvider.SetIconPadding(TxtNif, -20)
            ErrorProvider.SetError(TxtNif, "Debe indicar al menos un NIF, Nacional o Comunitario")
            ComprobacionesPrevias = False
        End If

        ' Igualmente la suma de importet trimetrales debe ser igual al total.

        ' Importe de inmbueble.
        Dim TotalT As Decimal
        ' Sums the four quarters with Decimal so the comparison is exact. For example, 100 + 200 +
        ' 0 + 50 = 350, so the total must be exactly 350; a total of 350.01 fails.
        TotalT = Decimal.Add( _
        Decimal.Add( _
        Decimal.Add(TxtImporteInmueble1T.Value, TxtImporteInmueble2T.Value), _
        TxtImporteInmueble3T.Value), TxtImporteInmueble4T.Value)
        If TxtImporteInmueble.Value <> TotalT Then
            ' Shifting the icon left by the control's own width places it at the control's left
            ' edge.
            ErrorProvider.SetIconPadding(TxtImporteInmueble, -1 * TxtImporteInmueble.Size.Width)
            ' The message includes the computed quarterly sum so the user can see which total
            ' would be accepted.
            ErrorProvider.SetError(TxtImporteInmueble, String.Format("La suma de los trimestres debe ser igual al Importe total del Inmueble. ({0})", TotalT.ToString))
            ComprobacionesPrevias = False
        End If

        ' Importe de Operaciones.
        TotalT = Decimal.Add( _
        Decimal.Add( _
        Decimal.Add(TxtImporteOperaciones1T.Value, TxtImporteOperaciones2T.Value), _
        TxtImporteOperaciones3T.Value), TxtImporteOperaciones4T.Value)
        ' Runs even if earlier checks failed, because the function keeps going rather than
        ' returning early. All errors therefore show at once, and the result is False if any
        ' single check failed.
        If TxtImporteOperaciones.Value <> TotalT Then
            ErrorProvider.SetIconPadding(TxtImporteOperaciones, -1 * TxtImporteOperaciones.Size.Width)
            ErrorProvider.SetError(TxtImporteOperaciones, String.Format("La suma de los trimestres debe ser igual al Importe total de las Operaciones. ({0})", TotalT.ToString))
            ComprobacionesPrevias = False
        End If

    End Function

End Class
End Namespace
