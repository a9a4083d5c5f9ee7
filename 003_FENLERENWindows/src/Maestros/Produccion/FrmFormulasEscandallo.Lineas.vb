' Edits a production formula: the article to manufacture, plus two grids of raw materials and
' by-products. The constructor sizes the article lookups, number formats, unit lists and variant
' controls from the current company's preferences. The grid handlers validate typed article and
' variant codes, fill in description, variant and unit, and set or clear cell error text. Enter
' and RowEnter copy the current row's article into the variant lookup, so a later variant read for
' that grid uses the right article.
Imports Pribeza.WinForms
Imports FENLEREN.Data.Maestros.Articulos
Imports Pribeza.Data
Imports FENLEREN.Data.Validations
Imports Pribeza.Contabilidad
Imports FENLEREN.Data
Imports FENLEREN.Data.GlobalCompoments
Imports System.ComponentModel
Imports FENLEREN.Data.Maestros.Clientes

Namespace Maestros.Produccion
Partial Public Class FrmFormulasEscandallo
  Inherits Components.BaseWindow

  Public Sub New()
    MyBase.New()
    InitializeComponent()
    ' The preference and schema reads are skipped while the designer hosts the form.
    If LicenseManager.UsageMode <> LicenseUsageMode.Designtime Then
      ToolStripManager.Merge(Me.SecondaryStrip, Me.MainStrip)

      ' Each article lookup gets the company's code length and fixed-length flag, so typed codes
      ' are handled the same way in all three.
      Me.TArticulosFabricar.FixedLenght = Preferences.CurrentEmpresa.CdArFixed
      Me.TArticulosFabricar.MaxIdLenght = Preferences.CurrentEmpresa.CdArChars

      Me.TArticulosMatPrima.FixedLenght = Preferences.CurrentEmpresa.CdArFixed
      Me.TArticulosMatPrima.MaxIdLenght = Preferences.CurrentEmpresa.CdArChars

      Me.TArticulosSubProducto.FixedLenght = Preferences.CurrentEmpresa.CdArFixed
      Me.TArticulosSubProducto.MaxIdLenght = Preferences.CurrentEmpresa.CdArChars

      ' The summary cell is set as well, because it formats its total separately from the column.
      Me.ClMPUnidades.Decimals = Preferences.CurrentEmpresa.DecimalesUnidades
      CType(Me.ClMPUnidades.SummaryCell, DgvNumericCell).Decimals = Preferences.CurrentEmpresa.DecimalesUnidades

      Me.ClSPUnidades.Decimals = Preferences.CurrentEmpresa.DecimalesUnidades
      CType(Me.ClSPUnidades.SummaryCell, DgvNumericCell).Decimals = Preferences.CurrentEmpresa.DecimalesUnidades
      Me.TxtPiezasHora.Decimals = Preferences.CurrentEmpresa.DecimalesUnidades

      Me.ClMPUndMedida.Visible = Preferences.CurrentEmpresa.GestionaUdMedida
      Me.ClSPUndMedida.Visible = Preferences.CurrentEmpresa.GestionaUdMedida
      Me.LblUndMedida.Visible = Preferences.CurrentEmpresa.GestionaUdMedida
      Me.CmbUndMedida.Visible = Preferences.CurrentEmpresa.GestionaUdMedida

      Me.ClMPVariante.Visible = Preferences.CurrentEmpresa.GestionaVariantes
      Me.ClSPVariante.Visible = Preferences.CurrentEmpresa.GestionaVariantes
      Me.ClMPDescripcionVariante.Visible = Preferences.CurrentEmpresa.GestionaVariantes
      Me.ClSPDescripcionVariante.Visible = Preferences.CurrentEmpresa.GestionaVariantes
      Me.ClMPVarianteVariable.Visible = Preferences.CurrentEmpresa.GestionaVariantes
      Me.ClSPVarianteVariable.Visible = Preferences.CurrentEmpresa.GestionaVariantes

      Me.TxtVariante.Visible = Preferences.CurrentEmpresa.GestionaVariantes
      Me.CmdSearchVariante.Visible = Preferences.CurrentEmpresa.GestionaVariantes
      Me.TxtDescripcionVariante.Visible = Preferences.CurrentEmpresa.GestionaVariantes
      Me.LblVariante.Visible = Preferences.CurrentEmpresa.GestionaVariantes
      Me.LblDescripcionVariante.Visible = Preferences.CurrentEmpresa.GestionaVariantes
      ' With the variant controls hidden, the article description spans four columns to fill the
      ' gap they leave.
      If Not Preferences.CurrentEmpresa.GestionaVariantes Then
        Me.TableLayoutPanel1.SetColumnSpan(Me.TxtDescripcionArticulo, 4)
      End If

      ' All three unit-of-measure lists load the same UnidMedidas table and show its Nombre
      ' column.
      CmbUndMedida.LoadTable(FENLEREN.Data.GlobalCompoments.Preferences.CurrentSchema, "UnidMedidas", "Nombre")
      ClMPUndMedida.LoadTable(FENLEREN.Data.GlobalCompoments.Preferences.CurrentSchema, "UnidMedidas", "Nombre")
      ClSPUndMedida.LoadTable(FENLEREN.Data.GlobalCompoments.Preferences.CurrentSchema, "UnidMedidas", "Nombre")
    End If
  End Sub

  Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
    If Not DesignMode Then
      IDTextBox.Select()
    End If
    MyBase.OnLoad(e)
  End Sub

  Private Sub Field_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtArticulo.Validated, TxtDescripcion.Validated
    ' Removes the error icon set by the ValidationFails handler once the field passes.
    ErrorProvider.SetError(sender, Nothing)
  End Sub

  Private Sub TxtArticulo_Validating(ByVal sender As Object, ByVal e As CancelEventArgs) Handles TxtArticulo.Validating
    ' The default unit is copied from the article only when the code differs from LastValue, so
    ' revalidating the same article keeps a unit the user chose.
    If TArticulosFabricar.Read(Me.TxtArticulo.Text) AndAlso TArticulosFabricar.Found Then
      If (Me.TxtArticulo.LastValue <> TArticulosFabricar.ID) Then
        CmbUndMedida.DataBaseValue = TArticulosFabricar.UndMedida
      End If
    End If
  End Sub

  Private Sub TxtDescripción_ValidationFails(ByVal sender As Object, ByVal e As ValidationFailsEventArgs) Handles TxtArticulo.ValidationFails, TxtDescripcion.ValidationFails
    ' A padding of -20 draws the icon over the right edge of the text box.
    ErrorProvider.SetIconPadding(sender, -20)
    ' Every reason except Empty is reported as a code that does not exist.
    If e.FailReason = ValidationFailsReason.Empty Then
      ErrorProvider.SetError(sender, "Este campo es obligatorio")
    Else
      ErrorProvider.SetError(sender, "El código proporcionado no existe en la base de datos")
    End If
  End Sub

  Private Sub DGVMateriasPrimas_CellValueChanged(ByVal sender As Object, ByVal e As Pribeza.WinForms.DGVCellEventArgs) Handles DGVMateriasPrimas.CellValueChanged
    ' Checking the variable-variant box clears the variant code and description and locks the code
    ' cell; unchecking only unlocks it and does not restore the cleared values.
    If e.ColumnIndex = ClMPVarianteVariable.ColumnIndex Then
      Dim oCheckCell As DGVCell = DGVMateriasPrimas.Rows(e.RowIndex).Cells(ClMPVarianteVariable)
      Dim oCodeCell As DGVCell = DGVMateriasPrimas.Rows(e.RowIndex).Cells(ClMPVariante)
      Dim oDescCell As DGVCell = DGVMateriasPrimas.Rows(e.RowIndex).Cells(ClMPDescripcionVariante)
      If oCheckCell.Value = True Then
        oCodeCell.Value = Nothing
        oDescCell.Value = ""
      End If
      oCodeCell.ReadOnly = CType(oCheckCell.Value, Boolean)
    End If
  End Sub

  Private Sub DgvMateriasPrimas_CellValidated(ByVal sender As Object, ByVal e As Pribeza.WinForms.DGVCellEventArgs) Handles DGVMateriasPrimas.CellValidated
    ' Clears any error text left by the validating or fails handlers once the cell passes.
    DGVMateriasPrimas.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = String.Empty
  End Sub

  Private Sub DgvMateriasPrimas_CellValidating(ByVal sender As Object, ByVal e As Pribeza.WinForms.DGVCellValidatingEventArgs) Handles DGVMateriasPrimas.CellValidating
    ' Only the article and variant columns get custom checks here; other columns keep the grid's
    ' own validation.
    Select Case e.ColumnIndex
      Case ClMPArticulo.ColumnIndex
        Me.ValidateArticuloMP(e)
      Case ClMPVariante.ColumnIndex
        Me.ValidateVarianteMP(e)
    End Select
  End Sub

  Private Sub DgvMateriasPrimas_CellValidationFails(ByVal sender As Object, ByVal e As Pribeza.WinForms.CellValidationFailsEventArgs) Handles DGVMateriasPrimas.CellValidationFails
    Select Case e.ColumnIndex
      Case ClMPArticulo.ColumnIndex
        If e.FailReason = ValidationFailsReason.Empty Then
          DGVMateriasPrimas.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "El Código de Artículo es un campo obligatorio."
        ElseIf e.FailReason = ValidationFailsReason.WrongValue Then
          DGVMateriasPrimas.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "El Código Artículo que ha indicado no existe en la base de datos."
        End If
      Case ClMPVariante.ColumnIndex
        DGVMateriasPrimas.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "El código de variante que ha indicado no existe en la base de datos"
      ' Only a missing unit is reported, so this message is always the mandatory-field text.
      Case ClMPUndMedida.ColumnIndex
        DGVMateriasPrimas.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "La unidad de medida es un campo obligatorio"
    End Select
  End Sub

  Private Sub DgvMateriasPrimas_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles DGVMateriasPrimas.Enter
    ' Enter covers focus arriving on the grid; RowEnter covers moves between rows. Both must run
    ' before a variant is validated.
    TVariantesMatPrima.Articulo = CStr(DGVMateriasPrimas.Rows(DGVMateriasPrimas.Row).Cells(ClMPArticulo).Value)
  End Sub

  Private Sub DgvMateriasPrimas_RowEnter(ByVal sender As Object, ByVal e As DGVCellEventArgs) Handles DGVMateriasPrimas.RowEnter
    TVariantesMatPrima.Articulo = CStr(DGVMateriasPrimas.Rows(e.RowIndex).Cells(ClMPArticulo).Value)
  End Sub

  Private Sub DgvMateriasPrimas_UpdateSummaryCell(ByVal sender As Object, ByVal e As Pribeza.WinForms.UpdateSummaryEventArgs) Handles DGVMateriasPrimas.UpdateSummaryCell
    If e.ColumnIndex = ClMPArticulo.ColumnIndex Then
      ' One is subtracted from the row count, so a grid with 4 rows shows "3 Lineas".
      DGVMateriasPrimas.Columns(ClMPArticulo.ColumnIndex).SummaryCell.Value = (DGVMateriasPrimas.Rows.Count - 1).ToString & " Lineas"
    End If
  End Sub

  Private Sub ValidateVarianteMP(ByRef e As Pribeza.WinForms.DGVCellValidatingEventArgs)
    ' An empty variant is left to the grid's own handling, with no lookup.
    If e.NewValue <> String.Empty Then
      ' Codes are zero-padded to two characters: "5" becomes "05", and "123" is unchanged.
      TVariantesMatPrima.Read(e.NewValue.ToString.PadLeft(2, CChar("0")))
      ' Handled is set before the result is known, so the grid applies no check of its own; Cancel
      ' keeps the user in the cell.
      e.Handled = True
      If Not TVariantesMatPrima.Found Then
        DGVMateriasPrimas.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "No se ha encontrado el código de variante especificado."
        e.Cancel = True
      Else
        If TVariantesMatPrima.Obsoleto = Obsolescencias.Obsoleto Then
          DGVMateriasPrimas.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "El código de variante que ha proporcionado se encuentra obsoleto."
          e.Cancel = True
        Else
          DGVMateriasPrimas.Rows(e.RowIndex).Cells(ClMPDescripcionVariante).Value = TVariantesMatPrima.Nombre
          ' The typed value is replaced by the stored ID, so the cell holds the padded code.
          e.NewValue = TVariantesMatPrima.ID
        End If
      End If
    End If
  End Sub

  Private Sub ValidateArticuloMP(ByRef e As Pribeza.WinForms.DGVCellValidatingEventArgs)
    If e.NewValue <> String.Empty Then
      Dim ID As String = e.NewValue
      ' Padding applies only to fixed-length codes: with 6 characters, "42" becomes "000042". The
      ' barcode lookup below still gets the raw text.
      If Preferences.CurrentEmpresa.CdArFixed Then ID = ID.PadLeft(Preferences.CurrentEmpresa.CdArChars, CChar("0"))
      ' Nothing for a Decimal is 0, so Cantidad stays 0 unless the barcode lookup sets it.
      Dim Cantidad As Decimal = Nothing
      Dim UndMedida As String = String.Empty
      Dim Variante As String = Nothing
      Dim Lote As String = String.Empty
      Dim Caducidad As Date? = Nothing

      Validations.UnPackEan128(e.NewValue, Lote, Caducidad)
      ' The barcode is tried first and may return a unit, variant and quantity. Because of OrElse,
      ' Read by the padded ID runs only when the barcode lookup fails.
      If TArticulosMatPrima.ReadByBarcode(e.NewValue, UndMedida, Variante, Cantidad) OrElse _
          TArticulosMatPrima.Read(ID) Then
        ' A lookup may return True without setting Found; this case reuses the mandatory-field
        ' message.
        If Not TArticulosMatPrima.Found Then
          DGVMateriasPrimas.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "El Código de Artículo es un campo obligatorio."
          e.Cancel = True
          e.Handled = True
        Else
          ' The typed text is replaced by the canonical ID before the obsolescence check, so an
          ' obsolete article shows its real code next to the error.
          e.NewValue = TArticulosMatPrima.ID
          e.Handled = True
          If TArticulosMatPrima.Obsoleto = Obsolescencias.Obsoleto Then
            DGVMateriasPrimas.Rows(e.RowIndex).Cells(ClMPArticulo).ErrorText = "El artículo indicado está marcado como obsoleto."
            e.Cancel = True
          Else
            ' Description, variant, unit and quantity are rewritten only when the article changes
            ' or the barcode gives a different variant. Revalidating the same code leaves the
            ' user's unit and quantity untouched.
            With DGVMateriasPrimas.Rows(e.RowIndex)
              ' si se cambia el Articulo o la Variante
              If (.Cells(ClMPArticulo).Value) <> e.NewValue OrElse _
                  (Variante IsNot Nothing AndAlso .Cells(ClMPVariante).DataValue <> Variante) Then
                .Cells(ClMPDescripcionArticulo).Value = TArticulosMatPrima.ComputedName
                ' The variant lookup is pointed at the new article before reading, and the
                ' barcode's variant is written into the cell whether or not the read finds it.
                If Preferences.CurrentEmpresa.GestionaVariantes Then
                  TVariantesMatPrima.Articulo = e.NewValue
                  TVariantesMatPrima.Read(Variante)
                  .Cells(ClMPVariante).DataValue = Variante
                  .Cells(ClMPDescripcionVariante).DataValue = TVariantesMatPrima.Nombre
                End If
                ' A unit from the barcode wins; otherwise the article's default unit is used.
                .Cells(ClMPUndMedida).DataValue = If(String.IsNullOrEmpty(UndMedida), Me.TArticulosMatPrima.UndMedida, UndMedida)
                ' Cantidad starts at 0 (Nothing for Decimal). Unless the barcode lookup sets it,
                ' the quantity is reset to 0.
                .Cells(ClMPUnidades).Value = Cantidad
              End If
            End With
          End If
        End If
      End If
    End If
  End Sub

  ''' <summary>
  ''' Same rule as the raw-material grid: a checked variable-variant box clears and locks the
  ''' by-product's variant code.
  ''' </summary>
  Private Sub DGVSubProductos_CellValueChanged(ByVal sender As Object, ByVal e As Pribeza.WinForms.DGVCellEventArgs) Handles DGVSubProductos.CellValueChanged
    If e.ColumnIndex = ClSPVarianteVariable.ColumnIndex Then
      Dim oCheckCell As DGVCell = DGVSubProductos.Rows(e.RowIndex).Cells(ClSPVarianteVariable)
      Dim oCodeCell As DGVCell = DGVSubProductos.Rows(e.RowIndex).Cells(ClSPVariante)
      Dim oDescCell As DGVCell = DGVSubProductos.Rows(e.RowIndex).Cells(ClSPDescripcionVariante)
      If oCheckCell.Value = True Then
        oCodeCell.Value = Nothing
        oDescCell.Value = ""
      End If
      oCodeCell.ReadOnly = CType(oCheckCell.Value, Boolean)
    End If
  End Sub

  Private Sub DgvSubProductos_CellValidated(ByVal sender As Object, ByVal e As Pribeza.WinForms.DGVCellEventArgs) Handles DGVSubProductos.CellValidated
    ' Clears the error text set during validation once the by-product cell passes.
    DGVSubProductos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = String.Empty
  End Sub

  Private Sub DgvSubProductos_CellValidating(ByVal sender As Object, ByVal e As Pribeza.WinForms.DGVCellValidatingEventArgs) Handles DGVSubProductos.CellValidating
    ' As in the raw-material grid, only the article and variant columns get custom checks.
    Select Case e.ColumnIndex
      Case ClSPArticulo.ColumnIndex
        Me.ValidateArticuloSP(e)
      Case ClSPVariante.ColumnIndex
        Me.ValidateVarianteSP(e)
    End Select
  End Sub

  Private Sub DgvSubProductos_CellValidationFails(ByVal sender As Object, ByVal e As Pribeza.WinForms.CellValidationFailsEventArgs) Handles DGVSubProductos.CellValidationFails
    Select Case e.ColumnIndex
      Case ClSPArticulo.ColumnIndex
        If e.FailReason = ValidationFailsReason.Empty Then
          DGVSubProductos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "El Código de Artículo es un campo obligatorio."
        ElseIf e.FailReason = ValidationFailsReason.WrongValue Then
          DGVSubProductos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "El Código Artículo que ha indicado no existe en la base de datos."
        End If
      Case ClSPVariante.ColumnIndex
        DGVSubProductos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "El código de variante que ha indicado no existe en la base de datos"
      Case ClSPUndMedida.ColumnIndex
        DGVSubProductos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "La unidad de medida es un campo obligatorio"
    End Select
  End Sub

  Private Sub DgvSubProductos_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles DGVSubProductos.Enter
    ' Enter and RowEnter keep TVariantesSubProducto.Articulo on the current by-product row, so
    ' ValidateVarianteSP reads variants of that article.
    TVariantesSubProducto.Articulo = CStr(DGVSubProductos.Rows(DGVSubProductos.Row).Cells(ClSPArticulo).Value)
  End Sub

  Private Sub DgvSubProductos_RowEnter(ByVal sender As Object, ByVal e As DGVCellEventArgs) Handles DGVSubProductos.RowEnter
    TVariantesSubProducto.Articulo = CStr(DGVSubProductos.Rows(e.RowIndex).Cells(ClSPArticulo).Value)
  End Sub

  Private Sub DgvSubProductos_UpdateSummaryCell(ByVal sender As Object, ByVal e As Pribeza.WinForms.UpdateSummaryEventArgs) Handles DGVSubProductos.UpdateSummaryCell
    If e.ColumnIndex = ClSPArticulo.ColumnIndex Then
      ' One is subtracted from the row count, as in the raw-material summary.
      DGVSubProductos.Columns(ClSPArticulo.ColumnIndex).SummaryCell.Value = (DGVSubProductos.Rows.Count - 1).ToString & " Lineas"
    End If
  End Sub

  Private Sub ValidateVarianteSP(ByRef e As Pribeza.WinForms.DGVCellValidatingEventArgs)
    If e.NewValue <> String.Empty Then
      ' Same two-character zero padding as ValidateVarianteMP, read through the by-product variant
      ' lookup.
      TVariantesSubProducto.Read(e.NewValue.ToString.PadLeft(2, CChar("0")))
      e.Handled = True
      If Not TVariantesSubProducto.Found Then
        DGVSubProductos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "No se ha encontrado el código de variante especificado."
        e.Cancel = True
      Else
        If TVariantesSubProducto.Obsoleto = Obsolescencias.Obsoleto Then
          DGVSubProductos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "El código de variante que ha proporcionado se encuentra obsoleto."
          e.Cancel = True
        Else
          DGVSubProductos.Rows(e.RowIndex).Cells(ClSPDescripcionVariante).Value = TVariantesSubProducto.Nombre
          ' The stored ID replaces the typed value, and the variant's name goes into the
          ' description cell of the same row.
          e.NewValue = TVariantesSubProducto.ID
        End If
      End If
    End If
  End Sub

End Class
End Namespace
