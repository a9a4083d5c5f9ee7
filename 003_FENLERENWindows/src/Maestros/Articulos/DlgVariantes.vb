' Edits one variant of an article: its description, reference, barcodes grid and price tariffs
' grid, with margin columns computed per tariff row. The constructor applies company limits and
' decimals, and `OnDBLoadFields` fills the article text and runs `LoadMargenes`, which stores the
' weighted average cost in `PMP`. `DGVTarifas_CellValueChanged` then reuses `PMP` to recompute one
' row when a price input changes. After a save, `OnDBSaveCompleted` re-reads each tariff's
' last-change date from the database and writes it back into the grid.
Imports System.Data.Common
Imports FENLEREN.Data
Imports FENLEREN.Data.Extensions
Imports Pribeza.WinForms

Namespace Maestros.Articulos
Public Class DlgVariantes

    ''' <summary>
    ''' Cost set by `LoadMargenes` and read by every tariff-row recalculation; until a load has run
    ''' it stays 0, so `MargenPM` shows 0.
    ''' </summary>
    Private PMP As Decimal


    Public Sub New(ByVal Articulo As String)
        ' Llamada necesaria para el Diseñador.
        InitializeComponent()
        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        TxtArticulo.MaxLength = GlobalCompoments.Preferences.CurrentEmpresa.CdArChars
        TArticulos.FixedLenght = GlobalCompoments.Preferences.CurrentEmpresa.CdArFixed
        TArticulos.MaxIdLenght = GlobalCompoments.Preferences.CurrentEmpresa.CdArChars
        ' The article code is parked in `Tag` and only copied into `Text` when fields load.
        TxtArticulo.Tag = Articulo
        TVariantes.Articulo = Articulo
        ' Cargar datos.
        ClUdMedida.LoadTable(GlobalCompoments.Preferences.CurrentSchema, "UnidMedidas", "Nombre")
        ' Both unit-of-measure combo columns share the same item list loaded from `UnidMedidas`.
        ClCodBarrasUdMedida.Items.AddRange(ClUdMedida.Items)
        'Ajustar formato numérico
        ClCodBarrasUds.Decimals = GlobalCompoments.Preferences.CurrentEmpresa.DecimalesUnidades
        ClCantidad.Decimals = GlobalCompoments.Preferences.CurrentEmpresa.DecimalesUnidades
        ClPrecio.Decimals = GlobalCompoments.Preferences.CurrentEmpresa.DecimalesVenta
        ClNeto.Decimals = GlobalCompoments.Preferences.CurrentEmpresa.DecimalesVenta

        'Definir si es de sólo lectura la unidad de medida
        ClCodBarrasUdMedida.ReadOnly = Not GlobalCompoments.Preferences.CurrentEmpresa.GestionaUdMedida
        ' When the company does not manage units of measure, both unit columns are locked.
        ClUdMedida.ReadOnly = Not GlobalCompoments.Preferences.CurrentEmpresa.GestionaUdMedida
    End Sub

    Private Sub Field_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        TxtVariante.Validated _
        , TxtReferencia.Validated
        ' Clears whatever error a failed validation left on either text box.
        ErrorProvider.SetError(sender, Nothing)
    End Sub

    Private Sub TxtVariante_ValidationFails(ByVal sender As Object, ByVal e As Pribeza.WinForms.ValidationFailsEventArgs) _
        Handles TxtVariante.ValidationFails
        Select Case e.FailReason
            Case Pribeza.WinForms.ValidationFailsReason.Required
                ' A negative padding draws the error icon over the right edge of the box instead
                ' of beside it.
                ErrorProvider.SetIconPadding(TxtVariante, -20)
                ErrorProvider.SetError(TxtVariante, "Debe indicar una Descripción para la Variante.")
        End Select
    End Sub

    Private Sub TxtReferencia_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TxtReferencia.Validating
        ' Intentar localizar el códido proporcionado
        TxtReferencia.Text = TArticulos.NextReferencia(TxtReferencia.Text)
        If TArticulos.CheckDuplicate(TxtReferencia.Text, IdTxt.Text) Then
            ErrorProvider.SetIconPadding(sender, -20)
            ' Cancelling `Validating` keeps focus in the box until a non-duplicate reference is
            ' entered.
            e.Cancel = True
            ErrorProvider.SetError(sender, _
                "La referencia proporcionada está duplicada en la base de datos. Usela en el campo código para acceder al artículo que la usa.")
        End If
    End Sub

#Region " Códigos de Barras "

    Private Sub CellValidated(ByVal sender As Object, ByVal e As Pribeza.WinForms.DGVCellEventArgs) Handles _
        DgvTarifas.CellValidated _
        , DgvCodBarras.CellValidated
        ' Shared by both grids; `sender` is late-bound, so it must expose `Rows` as a grid does.
        sender.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = Nothing
    End Sub

    Private Sub DgvCodBarras_CellValidating(ByVal sender As Object, ByVal e As Pribeza.WinForms.DGVCellValidatingEventArgs) Handles DgvCodBarras.CellValidating
        'Validar que el código de barras no exista en la base de datos
        If e.ColumnIndex = ClCodBarras.ColumnIndex Then
            ' An empty barcode skips every check below, including the unit default.
            If e.NewValue <> String.Empty Then
                'Código de barras duplicado en el datagridview
                For Each Item As DGVRow In DgvCodBarras.Rows
                    ' Compares against every other saved row; the row being edited and the new-row
                    ' placeholder are skipped, and the first match cancels.
                    If Not Item.IsNewRow Then
                        If Item IsNot DgvCodBarras.Rows(e.RowIndex) Then
                            If Item.Cells(ClCodBarras).DataValue = e.NewValue Then
                                DgvCodBarras.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = _
                                    "El código de barras que ha insertado ya existe en la base de datos. Elija otro código o borre la fila."
                                e.Cancel = True
                                Exit Sub
                            End If
                        End If
                    End If
                Next

                'Código de bArras duplicado en la base de datos
                Dim Row As DataRow
                Dim CodigoCargado As Boolean
                ' If the value is among the barcode rows loaded with this record, the database
                ' duplicate check is not run for it.
                For Each Row In DgvCodBarras.GetOldData.Rows
                    If e.NewValue = Row("CodBarras") Then
                        CodigoCargado = True
                        Exit For
                    End If
                Next
                If Not CodigoCargado Then
                    If TArticulos.CheckDuplicate(CStr(e.NewValue), MyBase.IDTextBox.Text) Then
                        DgvCodBarras.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = _
                                "El código de barras que ha insertado ya existe en la base de datos. Elija otro código o borre la fila."
                        e.Cancel = True
                        Exit Sub
                    End If
                End If

                'Introducir unidad de medida si la hay
                Dim oCell As DGVComboBoxCell = DgvCodBarras.Rows(e.RowIndex).Cells(ClCodBarrasUdMedida)
                ' Only an empty unit cell gets the article's default unit, and only if the combo
                ' has items to choose from.
                If oCell.Value Is Nothing Then
                    If oCell.Items.Count > 0 Then
                        oCell.DataValue = TArticulos.UndMedida
                    End If
                End If

            End If

        End If

    End Sub

    ''' <summary>
    ''' Error text depends on which required column failed: the barcode itself or its unit.
    ''' </summary>
    Private Sub DgvCodBarras_CellValidationFails(ByVal sender As Object, ByVal e As Pribeza.WinForms.CellValidationFailsEventArgs) Handles DgvCodBarras.CellValidationFails
        Select Case e.ColumnIndex
            Case ClCodBarras.ColumnIndex
                DgvCodBarras.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = _
                    "Debe indicar un código de barras o borrar la fila"
            Case ClCodBarrasUdMedida.ColumnIndex
                DgvCodBarras.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = _
                    "Debe indicar la unidad de medida que se aplica para el código de barras seleccionado"
        End Select
    End Sub

#End Region

#Region " Datagridview Tarifas "

    Private Sub DgvTarifas_CellValidationFails(ByVal sender As Object, ByVal e As Pribeza.WinForms.CellValidationFailsEventArgs) Handles DgvTarifas.CellValidationFails
        ' A unit failure gets its own message whatever the fail reason; other columns go by
        ' `FailReason`.
        If e.ColumnIndex = ClUdMedida.ColumnIndex Then
            DgvTarifas.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = _
                "Debe indicar una unidad de medida a la que aplicar esta tarifa."
            Exit Sub
        End If
        Select Case e.FailReason
            Case Pribeza.WinForms.ValidationFailsReason.Required
                DgvTarifas.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = _
                "El Precio es un campo obligatorio."
            Case Pribeza.WinForms.ValidationFailsReason.ParentForeignKeyNotFound
                DgvTarifas.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = _
                    "El Código de Tarifa que ha indicado no existe en la base de datos."
        End Select
    End Sub

    Private Sub DGVTarifas_CellValueChanged(ByVal sender As Object, ByVal e As Pribeza.WinForms.DGVCellEventArgs) Handles DgvTarifas.CellValueChanged
        ' Choosing a tariff defaults an empty unit cell to the article's unit, as barcodes do.
        If e.ColumnIndex = ClTarifa.ColumnIndex Then
            Dim oCell As DGVComboBoxCell = DgvTarifas.Rows(e.RowIndex).Cells(ClUdMedida)
            If oCell.Value Is Nothing Then
                If oCell.Items.Count > 0 Then
                    oCell.DataValue = TArticulos.UndMedida
                End If
            End If
        End If

        'Actualizar cálculos
        If e.ColumnIndex.IsOneOf(New Integer() {ClTarifa.ColumnIndex, ClUdMedida.ColumnIndex, ClPrecio.ColumnIndex, ClDto.ColumnIndex}) Then
            Dim R As DGVRow = DgvTarifas.Rows(e.RowIndex)
            ' The VAT rate is the one in force today for the article's VAT code.
            Dim IVA As Decimal = Data.Cache.Cache.IVA.GetIva(TArticulos.IVA, Today)

            ' Pvp Neto y Dto
            Dim Pvp As Decimal = R.Cells(ClPrecio).DataValue
            Dim Dto As Decimal = R.Cells(ClDto).DataValue
            ' The discount amount is rounded to 2 decimals before subtraction, e.g. Pvp 12.50 with
            ' Dto 10 gives 1.25 off and Neto 11.25.
            Dim Neto As Decimal = (Pvp - (System.Math.Round(Pvp * Dto / 100, 2, MidpointRounding.AwayFromZero)))

            'IVA Incluido
            Dim IvaIncluido As Boolean = Data.Cache.Cache.Tarifas.GetIvaIncluido(CStr(R.Cells(ClTarifa).Value))

            ' Pvp para Margen.
            ' Si el precio es con iva incluido se calcula el margen sobre PVP base por lo que
            ' se calcula el PVPbase para los cálculos de márgenes.
            Dim PvpMargen As Decimal = Neto
            If IvaIncluido Then
                ' Removes VAT so margins use the base price, rounded to the company's sale
                ' decimals, e.g. Neto 11.25 at 21% gives 11.25 / 1.21 = 9.2975…, so 9.30.
                PvpMargen = System.Math.Round(Neto / (1 + (IVA / 100)), CInt(GlobalCompoments.Preferences.CurrentEmpresa.DecimalesVenta), MidpointRounding.AwayFromZero)
            End If

            'conversor unidades
            Dim Conversor As Decimal = Data.Cache.Cache.Articulos.FactorConversion(TArticulos.ID, CStr(R.Cells(ClUdMedida).DataValue))

            'Pmp Variante
            Dim PmpVar As Decimal = PMP * Conversor

            'Margen.
            R.Cells(ClNeto).DataValue = Neto
            ' Margin over selling price, guarded against a zero price; with PvpMargen 9.30 and
            ' PmpVar 6 this is 330 / 9.30 = 35.48.
            R.Cells(ClMargenPV).DataValue = If(PvpMargen = 0, 0D, System.Math.Round(((PvpMargen - PmpVar) * 100) / PvpMargen, 2, MidpointRounding.AwayFromZero))
            ' Markup over cost, guarded against zero cost; the same example gives 330 / 6 = 55.00.
            R.Cells(ClMargenPM).DataValue = If(PmpVar = 0, 0D, System.Math.Round(((PvpMargen - PmpVar) * 100) / PmpVar, 2, MidpointRounding.AwayFromZero))
        End If
    End Sub

#End Region

    Protected Overrides Sub OnDBLoadFields(ByVal e As System.EventArgs)
        ' Restores the article code given to the constructor.
        TxtArticulo.Text = CStr(TxtArticulo.Tag)
        ' Refreshes `PMP` and the computed columns of the tariff rows present at this point.
        LoadMargenes()
        MyBase.OnDBLoadFields(e)
    End Sub

    Protected Overrides Sub OnDBSaveCompleted(ByVal e As System.EventArgs)
        'refrescar fechas 'FechaUltimoCambio'
        Dim SQLString As String = String.Format("SELECT ID, FechaUltimoCambio FROM {0} WHERE Articulo = @Articulo AND Variante = @Variante", TTarifasArt.SQLTableName)
        Dim PArticulo As SqlClient.SqlParameter = New SqlClient.SqlParameter("@Articulo", TArticulos.ID)
        Dim PVariante As SqlClient.SqlParameter = New SqlClient.SqlParameter("@Variante", TVariantes.ID)
        Dim Fechas As New Generic.Dictionary(Of String, Date)
        Using Dr As SqlClient.SqlDataReader = GlobalCompoments.Preferences.CurrentConection.ExecuteRead(SQLString, New DbParameter() {PArticulo, PVariante})
            ' With no reader, the method returns before clearing `Modified` and without calling
            ' the base handler.
            If Dr Is Nothing Then Exit Sub
            While Dr.Read
                ' Keyed by the ID as text; a repeated ID keeps the last value read.
                Fechas(CStr(Dr("ID"))) = CDate(Dr("FechaUltimoCambio"))
            End While
        End Using
        For Each R As DGVRow In DgvTarifas.Rows
            ' New-row placeholders and rows without an ID are skipped.
            If R.IsNewRow = False AndAlso R.GetID Is Nothing = False Then
                ' Every remaining row's ID must be among the keys read above, or the dictionary
                ' indexer throws.
                R.Cells(ClFechaCambio).DataValue = Fechas(R.GetID)
            End If
        Next
        ' Reset after the date writes above.
        Modified = False

        MyBase.OnDBSaveCompleted(e)
    End Sub

    ''' <summary>
    ''' Recomputes `Neto`, `MargenPV` and `MargenPM` for every saved tariff row, using the same
    ''' formulas as the cell-change handler but fetching `PMP` first from the article for this
    ''' variant.
    ''' </summary>
    Private Sub LoadMargenes()
        PMP = TArticulos.GetPMP(TVariantes.ID)
        Dim Iva As Decimal = Data.Cache.Cache.IVA.GetIva(TArticulos.IVA, Today)
        For Each R As DGVRow In DgvTarifas.Rows
            If R.IsNewRow = False Then
                ' Pvp Neto y Dto
                Dim Pvp As Decimal = R.Cells(ClPrecio).DataValue
                Dim Dto As Decimal = R.Cells(ClDto).DataValue
                Dim Neto As Decimal = Pvp - System.Math.Round(Pvp * Dto / 100, 2, MidpointRounding.AwayFromZero)

                'IVA Incluido
                Dim IvaIncluido As Boolean = Data.Cache.Cache.Tarifas.GetIvaIncluido(CStr(R.Cells(ClTarifa).Value))

                ' Pvp para Margen.
                ' Si el precio es con iva incluido se calcula el margen sobre PVP base por lo que
                ' se calcula el PVPbase para los cálculos de márgenes.
                Dim PvpMargen As Decimal = Neto
                If IvaIncluido Then
                    PvpMargen = System.Math.Round(Neto / (1 + (Iva / 100)), CInt(GlobalCompoments.Preferences.CurrentEmpresa.DecimalesVenta), MidpointRounding.AwayFromZero)
                End If

                'factor de conversión de las unidades indicadas en la fila en relación con la unidad principal del artículo
                Dim Conversor As Decimal = Data.Cache.Cache.Articulos.FactorConversion(TArticulos.ID, CStr(R.Cells(ClUdMedida).DataValue))

                'Pmp Niveles
                Dim PmpNiveles As Decimal = PMP * Conversor

                'Margen.
                R.Cells(ClNeto).DataValue = Neto
                R.Cells(ClMargenPV).DataValue = If(PvpMargen = 0, 0D, System.Math.Round(((PvpMargen - PmpNiveles) * 100) / PvpMargen, 2, MidpointRounding.AwayFromZero))
                R.Cells(ClMargenPM).DataValue = If(PmpNiveles = 0, 0D, System.Math.Round(((PvpMargen - PmpNiveles) * 100) / PmpNiveles, 2, MidpointRounding.AwayFromZero))
            End If
        Next
    End Sub

End Class
End Namespace
