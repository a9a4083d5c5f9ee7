' A form registered under the "Definición de máquinas" block that edits a record with a header of
' validated text fields and a grid of consumable articles. The constructor and OnLoad set up the
' grid's columns from the current company's preferences. The grid's validating events resolve
' typed article and variant codes through TArticulos and TVariantes and rewrite each cell with the
' stored ID and its related names. TVariantes.Articulo is set from the current row whenever the
' grid or a row is entered, so a variant code typed later is read for that row's article.
Imports FENLEREN.Windows.Maestros.Control
Imports FENLEREN.Windows.Components
Imports FENLEREN.Data.Maestros
Imports Pribeza.WinForms
Imports Pribeza.Data
Imports FENLEREN.Data
Imports FENLEREN.Windows.BaseControls
Imports FENLEREN.Windows.Maestros.Articulos
Imports Pribeza.Language

Namespace Maestros.Produccion
<FENLEREN.Windows.Components.BlockableForm("Producción", "Definición de máquinas")> _
Public Class FrmMaquinas
    Inherits FENLEREN.Windows.Components.BaseWindow

#Region " Windows Forms Designer generated code "
    ''' <summary>
    ''' Preference reads run only outside design time, so the designer can build the form without a
    ''' current company.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        If System.ComponentModel.LicenseManager.UsageMode <> System.ComponentModel.LicenseUsageMode.Designtime Then
            'Configurar las columnas de código para que usen la longitud variable de los códigos de artículo.
            Me.TArticulos.FixedLenght = FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.CdArFixed
            'De igual manera, en la tabla Articulos se debe especificar y leer la longitud máxima pre-asignada por la empresa.
            Me.TArticulos.MaxIdLenght = FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.CdArChars
            'Configurar los decimales de las columnas numéricas
            Me.ClUdsHora.Decimals = FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.DecimalesUnidades
            ' The summary cell has its own Decimals setting, so it is set as well to show totals
            ' with the same precision as the column.
            CType(Me.ClUdsHora.SummaryCell, DgvNumericCell).Decimals = FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.DecimalesUnidades
            'Configurar las columnas que dependen de funcionalidades definidas en la configuración de la empresa.
            Me.ClUndMedida.Visible = FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.GestionaUdMedida
            ' Both variant columns follow the same company flag, so code and name are always shown
            ' or hidden together.
            Me.ClVariante.Visible = FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.GestionaVariantes
            Me.ClNombreVariante.Visible = FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.GestionaVariantes
        End If
    End Sub

#End Region
#Region " Eventos del formulario "
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        If Not Me.DesignMode Then
            ' The unit column gets its list from the UnidMedidas table before the base OnLoad
            ' runs, with Nombre as the displayed field.
            Me.ClUndMedida.LoadTable(FENLEREN.Data.GlobalCompoments.Preferences.CurrentSchema, "UnidMedidas", "Nombre")
            Me.TxtCodigo.Select()
        End If
        MyBase.OnLoad(e)
    End Sub
#End Region
#Region " Control de errores "
    'Manejadores genéricos para la validación
    Private Sub Field_Validated(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles _
            TxtDescripción.Validated, _
            TxtTipo.Validated, _
            TxtCentro.Validated
        ' Clears any message left by ValidationFails once the field passes validation.
        Me.ErrorProvider.SetError(DirectCast(sender, System.Windows.Forms.Control), Nothing)
    End Sub
    Private Sub TxtDescripción_ValidationFails(ByVal sender As Object, ByVal e As Pribeza.WinForms.ValidationFailsEventArgs) _
    Handles TxtCentro.ValidationFails, TxtDescripción.ValidationFails, TxtTipo.ValidationFails
        ' A negative padding draws the error icon 20 pixels inside the control's edge instead of
        ' beside it.
        Me.ErrorProvider.SetIconPadding(DirectCast(sender, System.Windows.Forms.Control), -20)
        ' Only NullNotAllowed gets the "required" text; every other failure reason is reported as
        ' a code missing from the database.
        If e.FailReason = Pribeza.WinForms.ValidationFailsReason.NullNotAllowed Then
            Me.ErrorProvider.SetError(DirectCast(sender, System.Windows.Forms.Control), "Este campo es obligatorio")
        Else
            Me.ErrorProvider.SetError(DirectCast(sender, System.Windows.Forms.Control), "El código proporcionado no existe en la base de datos")
        End If
    End Sub
#End Region
#Region " Eventos del DataGridView "
    Private Sub DgvConsumibles_CellValidated(ByVal sender As Object, ByVal e As Pribeza.WinForms.DGVCellEventArgs) Handles DgvConsumibles.CellValidated
        ' Removes any error text set by ValidateArticulo, ValidateVariante or CellValidationFails
        ' once the cell validates.
        Me.DgvConsumibles.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = String.Empty
    End Sub
    Private Sub DgvConsumibles_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles DgvConsumibles.Enter
        ' Uses the grid's current row because Enter carries no row index; RowEnter below covers
        ' moves between rows.
        Me.TVariantes.Articulo = CStr(Me.DgvConsumibles.Rows(Me.DgvConsumibles.Row).Cells(Me.ClArticulo).Value)
    End Sub
    Private Sub DgvConsumibles_RowEnter(ByVal sender As Object, ByVal e As Pribeza.WinForms.DGVCellEventArgs) Handles DgvConsumibles.RowEnter
        Me.TVariantes.Articulo = CStr(Me.DgvConsumibles.Rows(e.RowIndex).Cells(Me.ClArticulo).Value)
    End Sub
    Private Sub DgvConsumibles_UpdateSummaryCell(ByVal sender As Object, ByVal e As Pribeza.WinForms.UpdateSummaryEventArgs) Handles DgvConsumibles.UpdateSummaryCell
        If e.ColumnIndex = Me.ClArticulo.ColumnIndex Then
            ' The count is one less than the rows in the grid, so a grid holding 4 rows shows "3
            ' Lineas".
            Me.DgvConsumibles.Columns(Me.ClArticulo.ColumnIndex).SummaryCell.Value = (Me.DgvConsumibles.Rows.Count - 1).ToString & " Lineas"
        End If
    End Sub
    Private Sub DgvConsumibles_CellValidating(ByVal sender As Object, ByVal e As Pribeza.WinForms.DGVCellValidatingEventArgs) Handles DgvConsumibles.CellValidating
        ' Only the article and variant columns get custom lookups; other columns rely on
        ' CellValidationFails.
        Select Case e.ColumnIndex
            Case Me.ClArticulo.ColumnIndex
                ValidateArticulo(e)
            Case Me.ClVariante.ColumnIndex
                ValidateVariante(e)
        End Select
    End Sub
    Private Sub ValidateVariante(ByRef e As Pribeza.WinForms.DGVCellValidatingEventArgs)
        ' An empty value leaves e untouched, so Handled stays False.
        If e.NewValue = String.Empty Then Exit Sub
        ' The code is left-padded with zeros to two characters, so "5" is read as "05"; longer
        ' codes pass unchanged.
        Me.TVariantes.Read(e.NewValue.ToString().PadLeft(2, "0"c))
        e.Handled = True
        If Not Me.TVariantes.Found Then
            Me.DgvConsumibles.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = _
                "No se ha encontrado el código de variante especificado."
            ' The edit is cancelled and the error text stays on the cell until a later validation
            ' succeeds.
            e.Cancel = True
            Exit Sub
        End If
        If Me.TVariantes.Obsoleto = FENLEREN.Data.Maestros.Articulos.Obsolescencias.Obsoleto Then
            Me.DgvConsumibles.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = _
                "El código de variante que ha proporcionado se encuentra obsoleto."
            e.Cancel = True
            Exit Sub
        End If
        Me.DgvConsumibles.Rows(e.RowIndex).Cells(Me.ClNombreVariante).Value = Me.TVariantes.Nombre
        ' The typed text is replaced by the ID as read, after the name cell has been filled from
        ' the same record.
        e.NewValue = Me.TVariantes.ID
    End Sub
    Private Sub ValidateArticulo(ByRef e As Pribeza.WinForms.DGVCellValidatingEventArgs)
        If e.NewValue = String.Empty Then Exit Sub
        Dim CdArticulo As String = CStr(e.NewValue)
        'Si el codigo está rellenado con ceros, asegurarse de que se añade un número 
        'de ceros equivalente a la longitud máxima.
        If FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.CdArFixed Then CdArticulo = CdArticulo.PadLeft(FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.CdArChars, "0"c)
        Dim Unidades As Decimal = 0D
        Dim UndMedida As String = String.Empty, Variante As String = Nothing, Lote As String = String.Empty
        Dim Caducidad As Date? = Nothing
        'Descomponer el valor si se trata de un código EAN128.
        FENLEREN.Data.Validations.Validations.UnPackEan128(e.NewValue, Lote, Caducidad)
        'si el valor NO es un codigo de barras, intenta leerlo.
        If Me.TArticulos.ReadByBarcode(e.NewValue, UndMedida, Variante, Unidades) OrElse Me.TArticulos.Read(CdArticulo) Then
            ' A read can return True without a record being found, so Found decides the outcome.
            If Not Me.TArticulos.Found Then
                Me.DgvConsumibles.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "El Código de Artículo es un campo obligatorio."
                e.Cancel = True
                e.Handled = True
            Else
                ' The cell value becomes the article ID before the obsolete check, so even a
                ' rejected entry holds the normalized code.
                e.NewValue = Me.TArticulos.ID
                e.Handled = True
                If Me.TArticulos.Obsoleto = FENLEREN.Data.Maestros.Articulos.Obsolescencias.Obsoleto Then
                    Me.DgvConsumibles.Rows(e.RowIndex).Cells(Me.ClArticulo).ErrorText = "El artículo indicado está marcado como obsoleto."
                    e.Cancel = True
                Else
                    Dim Row As DGVRow = Me.DgvConsumibles.Rows(e.RowIndex)
                    ' Dependent cells are refilled only when the article changed, or when a
                    ' barcode gave a variant different from the row's, so re-entering the same
                    ' code keeps existing values.
                    If Not Row.Cells(Me.ClArticulo).Value = e.NewValue OrElse (Variante IsNot Nothing AndAlso Not Row.Cells(Me.ClVariante).DataValue = Variante) Then
                        Row.Cells(Me.ClNombreArticulo).Value = Me.TArticulos.ComputedName
                        If FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.GestionaVariantes Then
                            ' The article must be set on TVariantes before Read, because the
                            ' variant lookup runs for that article; Variante is Nothing unless the
                            ' barcode supplied one.
                            Me.TVariantes.Articulo = CStr(e.NewValue)
                            Me.TVariantes.Read(Variante)
                            Row.Cells(Me.ClVariante).DataValue = Variante
                            Row.Cells(Me.ClNombreVariante).DataValue = Me.TVariantes.Nombre
                        End If
                        ' A unit from the barcode takes precedence; otherwise the article's own
                        ' unit is used.
                        Row.Cells(Me.ClUndMedida).DataValue = If(String.IsNullOrEmpty(UndMedida), Me.TArticulos.UndMedida, UndMedida)
                        ' Units come from the barcode read and stay 0 when the article was found
                        ' by its plain code.
                        Row.Cells(Me.ClUdsHora).Value = Unidades
                    End If
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Handles failures reported by the grid's own validation; only the article column tells a
    ''' missing value apart from an unknown foreign key, and any other reason there sets no text.
    ''' </summary>
    Private Sub DgvConsumibles_CellValidationFails(ByVal sender As Object, ByVal e As Pribeza.WinForms.CellValidationFailsEventArgs) Handles DgvConsumibles.CellValidationFails
        Select Case e.ColumnIndex
            Case Me.ClArticulo.ColumnIndex
                If e.FailReason = Pribeza.WinForms.ValidationFailsReason.NullNotAllowed Then
                    Me.DgvConsumibles.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "El Código de Artículo es un campo obligatorio."
                ElseIf e.FailReason = Pribeza.WinForms.ValidationFailsReason.ForeignKeyNotFound Then
                    Me.DgvConsumibles.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "El Código Artículo que ha indicado no existe en la base de datos."
                End If
            Case Me.ClVariante.ColumnIndex
                Me.DgvConsumibles.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "El código de variante que ha indicado no existe en la base de datos"
            Case Me.ClUndMedida.ColumnIndex
                Me.DgvConsumibles.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "La unidad de medida es un campo obligatorio"
        End Select
    End Sub
#End Region
#Region " Acceder a la base de datos "
    Private Sub LbLCodigo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LbLCodigo.Click
        ' Clicking the code label shows the last database error message.
        FENLEREN.Windows.Tools.Tools.ShowDbErrorMessage()
    End Sub
#End Region

End Class
End Namespace
