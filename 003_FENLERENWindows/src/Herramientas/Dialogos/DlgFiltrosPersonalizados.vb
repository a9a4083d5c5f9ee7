' Dialog that creates or edits one detail row of a custom filter over a database table's columns,
' then saves it and any short drop-down values in one transaction. The constructor loads the
' table's columns into CmbCampoFiltro and DCDatosTabla, resolves the table's data class by
' reflection, and reads the existing detail through TDetalleFiltros, whose Found flag later
' decides between editing that record and starting a new one. Choosing a column sets the filter
' type; choosing a type sets up the default-value controls and reloads the allowed conditions;
' choosing a condition writes the filter's title. CmdOk_Click checks the fields, writes the detail
' and its combo items, and commits.
Imports System.ComponentModel
Imports System.Data.Common
Imports System.Data.SqlClient
Imports System.Reflection
Imports Pribeza.Data
Imports Pribeza.WinForms
Imports FENLEREN.Data.Common
Imports FENLEREN.Data.GlobalCompoments
Imports FENLEREN.Data.Maestros.Otros
Imports FENLEREN.Data.MainTables

Namespace Herramientas.Dialogos
Public Class DlgFiltrosPersonalizados
    Inherits Form

    ''' <summary>
    ''' Parent filter key; it is stored in the Filtro field of every detail saved from this dialog.
    ''' </summary>
    Private IdFiltro As String
    ''' <summary>
    ''' True while the constructor copies a stored detail into the controls, so that
    ''' CmbCondicion_SelectedValueChanged does not overwrite the stored title with a generated one.
    ''' </summary>
    Private IsLoading As Boolean = False
    ''' <summary>
    ''' Table, schema and alias passed to LoadTableColumns to list the columns; TableName is also
    ''' used to find the data class.
    ''' </summary>
    Private TableName As String
    Private Schema As String
    Private _Alias As String
    ''' <summary>
    ''' Column key to its metadata list: 0 type name, 1 length, 2 numeric precision, 3 numeric
    ''' scale, 4 related table name (may be Nothing).
    ''' </summary>
    Private DCDatosTabla As New Dictionary(Of String, List(Of String))
    ''' <summary>
    ''' Data class whose Auditable table name equals TableName, or Nothing; its public properties
    ''' tell whether a column maps to an enum.
    ''' </summary>
    Private TClase As Type
    ''' <summary>
    ''' Instance of TClase, created only when the class was found.
    ''' </summary>
    Private Clase As Pribeza.Data.DataTable


    ''' <summary>
    ''' IDDetalleFiltro selects the detail to edit; when it is not found the dialog starts empty and
    ''' GrFiltros only gives the default position.
    ''' </summary>
    Public Sub New(IDFiltro As String, IDDetalleFiltro As String, ByRef GrFiltros As Pribeza.WinForms.DGV, ByVal TableName As String, Schema As String, _Alias As String)
        ' Llamada necesaria para el diseñador.
        InitializeComponent()
        Me.TableName = TableName
        Me.Schema = Schema
        Me._Alias = _Alias
        Me.IdFiltro = IDFiltro
        ' Columns must be loaded before the stored field name is put into CmbCampoFiltro, because
        ' the column handlers look the selection up in DCDatosTabla.
        LoadFields()
        TClase = Type.GetType(ClaseFromTabla(Me.TableName))
        If (TClase IsNot Nothing) Then
            Clase = Activator.CreateInstance(TClase)
        End If
        Dim NumRows As Integer = GrFiltros.Rows.Count
        ' Clear before Read so a miss leaves no values from an earlier record, and Found reflects
        ' this read only.
        TDetalleFiltros.Clear()
        TDetalleFiltros.Read(IDDetalleFiltro)
        If TDetalleFiltros.Found Then
            ' Setting the field text below fires CmbCampoFiltro_TextChanged, which clears the
            ' controls and guesses a type; the stored type, conditions and condition are then
            ' applied on top, and the stored title is set last so it wins.
            IsLoading = True
            CmbCampoFiltro.Text = TDetalleFiltros.CampoFiltro
            CmbTipoFiltro.SelectedIndex = TDetalleFiltros.TipoFiltro
            ' Called here as well so the stored condition finds its item even when the type
            ' handler returned early.
            LoadCondiciones(TDetalleFiltros.TipoFiltro)
            CmbCondicion.IdValue = TDetalleFiltros.CondicionFiltro

            TxtTextoFiltro.Text = TDetalleFiltros.TextoFiltro
            If TDetalleFiltros.TipoFiltro = TipoFiltros.DesplegableCorto Then
                ' Short drop-down values are loaded before the default is restored, since combo
                ' defaults are matched against these items.
                TDetalleFiltros.LoadComboBox(CmbValorPorDefecto)
            End If

            If TDetalleFiltros.ValorDefecto IsNot Nothing AndAlso Not String.IsNullOrEmpty(TDetalleFiltros.ValorDefecto) Then
                Select Case TDetalleFiltros.TipoFiltro
                    Case TipoFiltros.Simple
                        TxtValorPorDefecto.Text = TDetalleFiltros.ValorDefecto
                        ' For text filters the stored length also limits how long the default may
                        ' be.
                        TxtValorPorDefecto.MaxLength = TDetalleFiltros.Lenght
                    Case TipoFiltros.Numerico
                        NumValorPorDefecto.Value = CDec(TDetalleFiltros.ValorDefecto)
                        ' For numeric filters the same Lenght field holds the number of decimals,
                        ' e.g. 2 gives two decimal places.
                        NumValorPorDefecto.Decimals = CByte(TDetalleFiltros.Lenght)
                    Case TipoFiltros.Fecha
                        DateValorPorDefecto.DateValue = CDate(TDetalleFiltros.ValorDefecto)
                    Case TipoFiltros.DesplegableCorto
                        If CmbValorPorDefecto.ContentType = DbContentType.Text Then
                            CmbValorPorDefecto.Text = TDetalleFiltros.ValorDefecto
                        ElseIf (CmbValorPorDefecto.ContentType = DbContentType.ComboBox Or CmbValorPorDefecto.ContentType = DbContentType.EditableCombo) Then
                            ' Index-based combos store the default as the item position, so "1"
                            ' selects the second item.
                            CmbValorPorDefecto.SelectedIndex = CInt(TDetalleFiltros.ValorDefecto)
                        ElseIf (CmbValorPorDefecto.ContentType = DbContentType.ConstantComboBox Or CmbValorPorDefecto.ContentType = DbContentType.ConstantEditableCombo) Then
                            CmbValorPorDefecto.IdValue = TDetalleFiltros.ValorDefecto
                        End If
                End Select
            End If
            TxtLongitud.Value = TDetalleFiltros.Lenght
            TxtFillingChar.Text = TDetalleFiltros.FillingChar
            ChkAutoFill.Checked = TDetalleFiltros.AutoFill
            TxtPosicion.Value = TDetalleFiltros.SortIndex
            IsLoading = False
        Else
            ' A new detail goes after the existing rows: with 3 rows in GrFiltros its position is
            ' 3.
            TxtPosicion.Value = NumRows
        End If

    End Sub

    Private Sub Txt_ValidationFails(sender As Object, e As Pribeza.WinForms.ValidationFailsEventArgs) Handles TxtTextoFiltro.ValidationFails

        ' Negative padding moves the error icon 20 pixels inward so it overlaps the control's
        ' right edge instead of sitting outside it.
        ErrorProvider.SetIconPadding(CType(sender, System.Windows.Forms.Control), -20)

        ErrorProvider.SetError(CType(sender, System.Windows.Forms.Control), "Este campo es obligatorio")

    End Sub

    ''' <summary>
    ''' Runs once the title passes validation and removes the icon set by Txt_ValidationFails.
    ''' </summary>
    Private Sub FieldValidated(sender As Object, e As EventArgs) Handles TxtTextoFiltro.Validated
        'Quitar error
        ErrorProvider.SetError(CType(sender, System.Windows.Forms.Control), Nothing)
    End Sub

    Private Sub CmdCancel_Click(sender As Object, e As EventArgs) Handles CmdCancel.Click
        DialogResult = DialogResult.Cancel
        Close()
    End Sub


    ''' <summary>
    ''' Checks run in order field, condition text, condition value, title; the first failure shows a
    ''' message, focuses that control and leaves the dialog open with nothing written.
    ''' </summary>
    Private Sub CmdOk_Click(sender As Object, e As EventArgs) Handles CmdOk.Click
        ''Comprobar que los campos obligatorios estén correctos
        If String.IsNullOrEmpty(CmbCampoFiltro.Text) Then
            MessageBox.Show("Debe elegir un Campo para crear el Filtro", "Comprobación de datos", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            CmbCampoFiltro.Focus()
            Return '' No se realiza el update si no se han rellenado los campos necesarios
        End If

        If String.IsNullOrEmpty(CmbCondicion.Text) Then
            MessageBox.Show("Debe elegir una condición para crear el Filtro", "Comprobación de datos", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            CmbCondicion.Focus()
            Return '' No se realiza el update si no se han rellenado los campos necesarios
        End If
        Dim Cond As SearchCondition
        Try
            ' Reading IdValue as a SearchCondition throws when the typed text matches no listed
            ' condition, which is caught as an invalid choice.
            Cond = CmbCondicion.IdValue
        Catch ex As Exception
            MessageBox.Show("Debe elegir una condición valida para crear el Filtro", "Comprobación de datos", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            CmbCondicion.Focus()
            Return '' No se realiza el update si no se han rellenado los campos necesarios
        End Try

        If String.IsNullOrEmpty(TxtTextoFiltro.Text) Then
            MessageBox.Show("Debe indicar un texto para crear el Filtro", "Comprobación de datos", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            TxtTextoFiltro.Focus()
            Return '' No se realiza el update si no se han rellenado los campos necesarios
        End If
        ' Every write below shares this transaction; each Return before Commit leaves the Using
        ' blocks without committing, so the disposed SqlTransaction rolls back and the dialog
        ' stays open.
        Using Tx As SqlTransaction = Preferences.CurrentConection.NewTransaction
            'Grabar en la BDdatos
            Using DetFiltroItems As New DetalleFiltrosComboBox()
                Try
                    ' Found still holds the constructor's read, so an edited detail keeps its ID
                    ' and is updated in place, while a new one is cleared and given the ID "."
                    ' before its first Update.
                    If Not TDetalleFiltros.Found Then
                        TDetalleFiltros.Clear()
                        TDetalleFiltros.ID = "."
                    End If
                    TDetalleFiltros.Filtro = IdFiltro
                    TDetalleFiltros.TextoFiltro = TxtTextoFiltro.Text
                    TDetalleFiltros.CondicionFiltro = Cond
                    TDetalleFiltros.AutoFill = ChkAutoFill.Checked
                    ' Length is capped at 255: a TxtLongitud of 40 is stored as 40, one of 300 is
                    ' stored as 255.
                    TDetalleFiltros.Lenght = 255
                    If TxtLongitud.Value < 255 Then
                        TDetalleFiltros.Lenght = CInt(TxtLongitud.Value)
                    End If
                    TDetalleFiltros.FillingChar = TxtFillingChar.Text
                    Dim TipoControl As TipoFiltros = CType(Me.CmbTipoFiltro, System.Windows.Forms.ComboBox).SelectedIndex
                    TDetalleFiltros.TipoFiltro = TipoControl

                    TDetalleFiltros.TipoContenido = CmbValorPorDefecto.ContentType
                    ' The visible text is the fallback; a column found in DCDatosTabla stores its
                    ' key instead.
                    TDetalleFiltros.CampoFiltro = CmbCampoFiltro.Text

                    If DCDatosTabla.ContainsKey(CmbCampoFiltro.IdValue) Then
                        TDetalleFiltros.CampoFiltro = CmbCampoFiltro.IdValue
                        If Not DCDatosTabla(CmbCampoFiltro.IdValue)(4) Is Nothing Then
                            ' The related table name is stored as the assembly-qualified name of
                            ' its data class, or an empty string when no class declares that
                            ' table.
                            TDetalleFiltros.RelatedTable = ClaseFromTabla(DCDatosTabla(CmbCampoFiltro.IdValue)(4))
                        End If
                    End If

                    Select Case TipoControl
                        Case TipoFiltros.Simple
                            TDetalleFiltros.ValorDefecto = TxtValorPorDefecto.Text
                        Case TipoFiltros.Numerico
                            If NumValorPorDefecto.Value IsNot Nothing Then
                                TDetalleFiltros.ValorDefecto = NumValorPorDefecto.Value
                            End If
                        Case TipoFiltros.Fecha
                            If DateValorPorDefecto.DateValue.HasValue Then
                                TDetalleFiltros.ValorDefecto = DateValorPorDefecto.DateValue.Value
                            End If
                        Case TipoFiltros.DesplegableCorto

                            If CmbValorPorDefecto.ContentType = DbContentType.Text Then
                                TDetalleFiltros.ValorDefecto = CmbValorPorDefecto.Text
                            ElseIf (CmbValorPorDefecto.ContentType = DbContentType.ComboBox Or CmbValorPorDefecto.ContentType = DbContentType.EditableCombo) Then
                                ' Index-based combos save the selected position, the form the
                                ' constructor reads back through SelectedIndex.
                                TDetalleFiltros.ValorDefecto = CmbValorPorDefecto.SelectedIndex
                            ElseIf (CmbValorPorDefecto.ContentType = DbContentType.ConstantComboBox Or CmbValorPorDefecto.ContentType = DbContentType.ConstantEditableCombo) Then
                                TDetalleFiltros.ValorDefecto = CmbValorPorDefecto.SelectedIndex
                            End If
                    End Select

                    ' Fixed values for every detail saved here: shown, not skipped, and bounds of
                    ' plus and minus 999,999,999.
                    TDetalleFiltros.Oculto = False
                    TDetalleFiltros.Skip = False
                    TDetalleFiltros.MaxValue = 999999999
                    TDetalleFiltros.MinValue = -999999999
                    TDetalleFiltros.SortIndex = CInt(TxtPosicion.Value)
                    ' The detail is written first so that a new record has its ID before its combo
                    ' items are linked to it below.
                    If Not TDetalleFiltros.Update(Tx) Then
                        MessageBox.Show("Se ha producido un error tratando de escribir en la base de datos:" & vbCrLf & TDetalleFiltros.ICONN.LastErrorMsg.Message, "Error de escritura", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Return
                    End If
                    If TipoControl = TipoFiltros.DesplegableCorto Then
                        For Each itm As ExtendedComboItem In Me.CmbValorPorDefecto.Items
                            DetFiltroItems.Clear()
                            ' An item with an empty Tag has no row yet and becomes a new one under
                            ' this detail; otherwise the Tag is the row key, read inside the same
                            ' transaction and updated.
                            If (itm.Tag = "") Then
                                DetFiltroItems.ID = "."
                                DetFiltroItems.DetalleFiltros = TDetalleFiltros.ID
                            Else
                                DetFiltroItems.Read(CStr(itm.Tag), Tx)
                            End If
                            DetFiltroItems.Nombre = itm.Nombre
                            DetFiltroItems.Codigo = itm.Codigo
                            If Not DetFiltroItems.Update(Tx) Then
                                MessageBox.Show("Se ha producido un error tratando de escribir en la base de datos:" & vbCrLf & DetFiltroItems.ICONN.LastErrorMsg.Message, "Error de escritura", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                Return
                            End If
                        Next

                    End If

                    ' Reached only after the detail and all its items were written; the dialog
                    ' closes with OK only after this commit.
                    Tx.Commit()
                Catch Ex As Exception
                    MessageBox.Show("Se ha producido un error tratando de grabar El filtro:" & vbCrLf & Ex.Message, "Error de grabado", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return
                End Try
            End Using
        End Using
        DialogResult = DialogResult.OK
        Close()
    End Sub


    ''' <summary>
    ''' Fires whenever the field text changes, including the constructor's load, and works only when
    ''' the selected item's key is a known column.
    ''' </summary>
    Private Sub CmbCampoFiltro_TextChanged(sender As Object, e As EventArgs) Handles CmbCampoFiltro.TextChanged
        Dim cb As Pribeza.WinForms.ComboBox = CType(sender, Pribeza.WinForms.ComboBox)
        If DCDatosTabla.ContainsKey(cb.IdValue) Then
            ' Clearing sets the filter type to -1, so the assignment below always counts as a
            ' change and rebuilds the default controls and conditions.
            ClearCampos()
            ' Column data by index: 0 is the type name, 1 the length, 2 the numeric precision,
            ' 3 the numeric scale (the decimals), 4 the related table.
            Dim Tipo As String = DCDatosTabla(cb.IdValue)(0)

            ' The type name gives the starting filter type; a column whose property on TClase is
            ' an enum is switched to a short drop-down so its values can be listed.
            Dim TipoFiltro As TipoFiltros = TDetalleFiltros.GetTipoFiltro(Tipo)
            If (TClase IsNot Nothing) Then
                Dim pi As PropertyInfo = TClase.GetProperty(CType(cb.SelectedItem, ExtendedComboItem).Nombre, BindingFlags.Instance Or BindingFlags.Public)
                If (pi IsNot Nothing) Then
                    If pi.PropertyType.IsEnum Then
                        TipoFiltro = TipoFiltros.DesplegableCorto
                    End If
                End If
                ' The type is set only when the data class was found; without it the type stays at
                ' -1 from ClearCampos.
                CmbTipoFiltro.SelectedIndex = TipoFiltro
            End If
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the default-value input for the chosen type from the column metadata, then shows
    ''' the matching control and reloads the conditions.
    ''' </summary>
    Private Sub CmbTipoFiltro_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbTipoFiltro.SelectedIndexChanged
        Dim TPCombo As Pribeza.WinForms.ComboBox = CType(sender, Pribeza.WinForms.ComboBox)
        ' Filling and auto-fill are reset first so switching away from a char column does not keep
        ' them.
        Me.TxtFillingChar.Text = ""
        Me.ChkAutoFill.Checked = False
        Me.TxtValorPorDefecto.FillCharacter = ""
        Me.TxtValorPorDefecto.AutoFill = False

        If DCDatosTabla.ContainsKey(Me.CmbCampoFiltro.IdValue) Then
            Dim Tipo As String = DCDatosTabla(Me.CmbCampoFiltro.IdValue)(0)
            Dim Longitud As String = DCDatosTabla(Me.CmbCampoFiltro.IdValue)(1)
            Dim Decimales As String = DCDatosTabla(Me.CmbCampoFiltro.IdValue)(2)
            Dim Enteros As String = DCDatosTabla(Me.CmbCampoFiltro.IdValue)(3)
            Select Case CType(TPCombo, System.Windows.Forms.ComboBox).SelectedIndex
                Case TipoFiltros.Simple
                    ' Length falls back to 0 when not numeric; -1 or any value above 255 becomes
                    ' 255, so a column of length 1000 gets a 255-character limit.
                    If Not IsNumeric(Longitud) Then Longitud = 0
                    If Val(Longitud) > 255 Or Val(Longitud) = -1 Then
                        Longitud = "255"
                    End If
                    Me.TxtLongitud.Value = CDec(Longitud)
                    Me.TxtValorPorDefecto.MaxLength = CInt(Longitud)
                    ' Fixed-width char and nchar columns are padded with "0" up to the length.
                    If Tipo = "nchar" Or Tipo = "char" Then
                        Me.TxtFillingChar.Text = "0"
                        Me.ChkAutoFill.Checked = True
                        Me.TxtValorPorDefecto.FillCharacter = "0"
                        Me.TxtValorPorDefecto.AutoFill = True
                    End If

                Case TipoFiltros.Numerico
                    If Not IsNumeric(Enteros) Then Enteros = 0
                    ' The scale (index 3) sets the decimals: a numeric column with scale 2 gets
                    ' two decimal places, and TxtLongitud shows 2.
                    Me.NumValorPorDefecto.Decimals = CByte(Enteros)
                    Me.TxtLongitud.Value = CDec(Enteros)
                Case TipoFiltros.Fecha

                Case TipoFiltros.DesplegableCorto
                    If (TClase IsNot Nothing) Then
                        ' The selected column's name is matched to a public instance property of
                        ' the data class.
                        Dim pi As PropertyInfo = TClase.GetProperty(CType(Me.CmbCampoFiltro.SelectedItem, ExtendedComboItem).Nombre, BindingFlags.Instance Or BindingFlags.Public)
                        If (pi IsNot Nothing) Then
                            If pi.PropertyType.IsEnum Then
                                Me.CmbValorPorDefecto.ContentType = DbContentType.ConstantComboBox
                                Me.CmbValorPorDefecto.Items.Clear()
                                ' Enum values and names come back in the same value order, so each
                                ' item pairs a value in Codigo with its name in Nombre.
                                For Idx As Integer = 0 To pi.PropertyType.GetEnumValues.Length - 1
                                    Dim newItem As New ExtendedComboItem() With {
                                        .Codigo = pi.PropertyType.GetEnumValues()(Idx),
                                        .Nombre = pi.PropertyType.GetEnumNames(Idx)
                                    }
                                    Me.CmbValorPorDefecto.Items.Add(newItem)
                                Next
                            End If
                        End If
                    Else
                        ' With no data class the drop-down cannot be filled, and the handler stops
                        ' before changing visibility or conditions.
                        Return
                    End If
            End Select
        End If
        ' Index 0 shows the text box, 1 the date picker, 2 the numeric box and 3 the combo, each
        ' also the only tab stop; indexes 4 and -1 leave the controls as they are and do not
        ' reload conditions.
        If Not (CType(TPCombo, System.Windows.Forms.ComboBox).SelectedIndex = 4 Or CType(TPCombo, System.Windows.Forms.ComboBox).SelectedIndex = -1) Then

            Me.TxtValorPorDefecto.Visible = (CType(TPCombo, System.Windows.Forms.ComboBox).SelectedIndex = 0)
            Me.TxtValorPorDefecto.TabStop = (CType(TPCombo, System.Windows.Forms.ComboBox).SelectedIndex = 0)

            Me.DateValorPorDefecto.Visible = (CType(TPCombo, System.Windows.Forms.ComboBox).SelectedIndex = 1)
            Me.DateValorPorDefecto.TabStop = (CType(TPCombo, System.Windows.Forms.ComboBox).SelectedIndex = 1)

            Me.NumValorPorDefecto.Visible = (CType(TPCombo, System.Windows.Forms.ComboBox).SelectedIndex = 2)
            Me.NumValorPorDefecto.TabStop = (CType(TPCombo, System.Windows.Forms.ComboBox).SelectedIndex = 2)

            Me.CmbValorPorDefecto.Visible = (CType(TPCombo, System.Windows.Forms.ComboBox).SelectedIndex = 3)
            Me.CmbValorPorDefecto.TabStop = (CType(TPCombo, System.Windows.Forms.ComboBox).SelectedIndex = 3)

            LoadCondiciones(CType(TPCombo, System.Windows.Forms.ComboBox).SelectedIndex)
        End If


    End Sub

    ''' <summary>
    ''' Writes a suggested title from the field and the condition, e.g. field "Nombre" with Like
    ''' gives "Nombre Contiene"; the combo text is used when the condition has no label.
    ''' </summary>
    Private Sub CmbCondicion_SelectedValueChanged(sender As Object, e As EventArgs) Handles CmbCondicion.SelectedValueChanged
        'Preparar titulo de la búsqueda:
        If IsLoading Then Return
        Dim TextoCondicion As String = CmbCondicion.Text
        If Not String.IsNullOrEmpty(ConditionText(CmbCondicion.IdValue)) Then
            TextoCondicion = ConditionText(CmbCondicion.IdValue)
        End If
        TxtTextoFiltro.Text = String.Format("{0} {1}", CmbCampoFiltro.Text, TextoCondicion)
    End Sub


    ''' <summary>
    ''' Keeps focus on the condition combo while its value cannot be read as a SearchCondition, the
    ''' same check CmdOk_Click repeats.
    ''' </summary>
    Private Sub CmbCondicion_Validating(sender As Object, e As CancelEventArgs) Handles CmbCondicion.Validating
        Dim Cond As SearchCondition
        Try
            Cond = CmbCondicion.IdValue
        Catch ex As Exception
            MessageBox.Show("Debe elegir una condición valida para crear el Filtro", "Comprobación de datos", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            e.Cancel = True
            Return '' No se realiza el update si no se han rellenado los campos necesarios
        End Try
    End Sub

    ''' <summary>
    ''' If reading the selected index as TipoFiltros throws, a message is shown and focus stays on
    ''' the type combo.
    ''' </summary>
    Private Sub CmbTipoFiltro_Validating(sender As Object, e As CancelEventArgs) Handles CmbTipoFiltro.Validating
        Dim TipoControl As TipoFiltros
        Try
            TipoControl = CType(Me.CmbTipoFiltro, System.Windows.Forms.ComboBox).SelectedIndex
        Catch ex As Exception
            MessageBox.Show("Debe elegir un tipo de filtro valido para crear el Filtro", "Comprobación de datos", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            e.Cancel = True
            Return '' No se realiza el update si no se han rellenado los campos necesarios
        End Try
    End Sub

    ''' <summary>
    ''' Resets the title, all default inputs and their items, the conditions and the filter type
    ''' before a new column is applied.
    ''' </summary>
    Private Sub ClearCampos()
        TxtTextoFiltro.Text = String.Empty
        TxtValorPorDefecto.Text = String.Empty
        DateValorPorDefecto.Text = String.Empty
        NumValorPorDefecto.Text = String.Empty
        CmbValorPorDefecto.Text = String.Empty
        CmbValorPorDefecto.Items.Clear()
        CmbCondicion.Text = String.Empty
        CmbCondicion.Items.Clear()
        CmbTipoFiltro.SelectedIndex = -1
        ChkAutoFill.Checked = False
    End Sub

    ''' <summary>
    ''' Fills CmbCampoFiltro and DCDatosTabla together for the table, schema and alias given to the
    ''' constructor.
    ''' </summary>
    Private Sub LoadFields()
        Me.TDetalleFiltros.LoadTableColumns(CmbCampoFiltro, DCDatosTabla, TableName, Schema, _Alias)
    End Sub


    ''' <summary>
    ''' Rebuilds CmbCondicion with the conditions ConditionIsPosible allows for the type; each item
    ''' shows the Spanish label and holds the enum's integer as text, which IdValue later reads
    ''' back.
    ''' </summary>
    Public Sub LoadCondiciones(tipofiltro As TipoFiltros)
        CmbCondicion.BeginUpdate()
        CmbCondicion.Items.Clear()
        Try
            ' Alias names share a value with another condition, so each value is listed once.
            For Each elm In [Enum].GetValues(GetType(SearchCondition)).Cast(Of SearchCondition)().Distinct()
                ' For a numeric or date type this leaves Different, Equal and the four
                ' comparisons; text and drop-down types also get Like, StartBy, Is and IsOneOf.
                If ConditionIsPosible(elm, tipofiltro) Then
                    Dim txt As String = ConditionString(elm)
                    Dim txt1 As String = ConditionText(elm)
                    Dim ValorCondicion As Integer = elm
                    Dim NewItem As New ExtendedComboItem(txt1, ValorCondicion.ToString)
                    CmbCondicion.Items.Add(NewItem)
                End If
            Next

        Catch ex As Exception
            'Nothing to do
        Finally
            CmbCondicion.EndUpdate()
        End Try


    End Sub

    ''' <summary>
    ''' Scans the public types of every loaded, non-dynamic assembly for a subclass of
    ''' Pribeza.Data.DataTable whose Auditable attribute (inherited ones included) names the table.
    ''' </summary>
    Private Function ClaseFromTabla(tabla As String) As String
        Dim Lretorno As String = String.Empty
        Dim T As Type = GetType(Pribeza.Data.DataTable)
        For Each a As Assembly In AppDomain.CurrentDomain.GetAssemblies
            If a.IsDynamic = False Then
                For Each tipo As Type In a.GetExportedTypes
                    If tipo.IsSubclassOf(T) Then
                        Dim Atributo As AuditableAttribute = CType(tipo.GetCustomAttribute(GetType(AuditableAttribute), True), AuditableAttribute)
                        If Atributo IsNot Nothing Then
                            If Atributo.NombreTabla = tabla Then
                                ' The first match is taken: the inner Exit For stops at it and the
                                ' outer one stops scanning other assemblies; with no match the
                                ' result stays empty.
                                Lretorno = tipo.AssemblyQualifiedName
                            End If
                            If (String.IsNullOrEmpty(Lretorno) = False) Then Exit For
                        End If
                    End If
                Next
                If (String.IsNullOrEmpty(Lretorno) = False) Then Exit For
            End If
        Next
        Return Lretorno
    End Function

    ''' <summary>
    ''' Matrix of which search condition each filter type may use; a condition or type not listed
    ''' returns False.
    ''' </summary>
    Private Function ConditionIsPosible(Condition As SearchCondition, tipoFiltro As TipoFiltros) As Boolean
        Select Case Condition
            Case SearchCondition.Different
                Select Case tipoFiltro
                    Case TipoFiltros.Simple
                        Return True
                    Case TipoFiltros.Numerico
                        Return True
                    Case TipoFiltros.Fecha
                        Return True
                    Case TipoFiltros.DesplegableCorto
                        Return True

                End Select
            Case SearchCondition.Equal
                Select Case tipoFiltro
                    Case TipoFiltros.Simple
                        Return True
                    Case TipoFiltros.Numerico
                        Return True
                    Case TipoFiltros.Fecha
                        Return True
                    Case TipoFiltros.DesplegableCorto
                        Return True

                End Select
            Case SearchCondition.LowerThat
                Select Case tipoFiltro
                    Case TipoFiltros.Simple
                        Return True
                    Case TipoFiltros.Numerico
                        Return True
                    Case TipoFiltros.Fecha
                        Return True
                    Case TipoFiltros.DesplegableCorto
                        Return True

                End Select
            Case SearchCondition.LowerThatOrEqual
                Select Case tipoFiltro
                    Case TipoFiltros.Simple
                        Return True
                    Case TipoFiltros.Numerico
                        Return True
                    Case TipoFiltros.Fecha
                        Return True
                    Case TipoFiltros.DesplegableCorto
                        Return True

                End Select
            ' Pattern and set conditions (Like, StartBy, Is, IsOneOf) are allowed for text and
            ' short drop-down filters only, never for numeric or date ones.
            Case SearchCondition.Like
                Select Case tipoFiltro
                    Case TipoFiltros.Simple
                        Return True
                    Case TipoFiltros.Numerico
                        Return False
                    Case TipoFiltros.Fecha
                        Return False
                    Case TipoFiltros.DesplegableCorto
                        Return True

                End Select
            Case SearchCondition.StartBy
                Select Case tipoFiltro
                    Case TipoFiltros.Simple
                        Return True
                    Case TipoFiltros.Numerico
                        Return False
                    Case TipoFiltros.Fecha
                        Return False
                    Case TipoFiltros.DesplegableCorto
                        Return True

                End Select
            Case SearchCondition.GreaterThat
                Select Case tipoFiltro
                    Case TipoFiltros.Simple
                        Return True
                    Case TipoFiltros.Numerico
                        Return True
                    Case TipoFiltros.Fecha
                        Return True
                    Case TipoFiltros.DesplegableCorto
                        Return True

                End Select
            Case SearchCondition.GreaterThatOrEqual
                Select Case tipoFiltro
                    Case TipoFiltros.Simple
                        Return True
                    Case TipoFiltros.Numerico
                        Return True
                    Case TipoFiltros.Fecha
                        Return True
                    Case TipoFiltros.DesplegableCorto
                        Return True

                End Select
            Case SearchCondition.Is
                Select Case tipoFiltro
                    Case TipoFiltros.Simple
                        Return True
                    Case TipoFiltros.Numerico
                        Return False
                    Case TipoFiltros.Fecha
                        Return False
                    Case TipoFiltros.DesplegableCorto
                        Return True

                End Select
            Case SearchCondition.IsOneOf
                Select Case tipoFiltro
                    Case TipoFiltros.Simple
                        Return True
                    Case TipoFiltros.Numerico
                        Return False
                    Case TipoFiltros.Fecha
                        Return False
                    Case TipoFiltros.DesplegableCorto
                        Return True

                End Select
        End Select
        Return False
    End Function

    ''' <summary>
    ''' Maps each condition to its SQL operator; Like and StartBy both give LIKE, IS and IN are
    ''' padded with spaces, and unlisted conditions give an empty string.
    ''' </summary>
    Private Function ConditionString(Condition As SearchCondition) As String
        Select Case Condition
            Case SearchCondition.Different
                Return "<>"
            Case SearchCondition.Equal
                Return "="
            Case SearchCondition.LowerThat
                Return "<"
            Case SearchCondition.LowerThatOrEqual
                Return "<="
            Case SearchCondition.Like
                Return "LIKE"
            Case SearchCondition.StartBy
                Return "LIKE"
            Case SearchCondition.GreaterThat
                Return ">"
            Case SearchCondition.GreaterThatOrEqual
                Return ">="
            Case SearchCondition.Is
                Return " IS "
            Case SearchCondition.IsOneOf
                Return " IN "
        End Select
        Return ""
    End Function

    ''' <summary>
    ''' Spanish label used for combo items and titles; Equal and Is both read "Igual", and unlisted
    ''' conditions give an empty string so callers fall back to the combo text.
    ''' </summary>
    Private Function ConditionText(Condition As SearchCondition) As String
        Select Case Condition
            Case SearchCondition.Different
                Return "Diferente"
            Case SearchCondition.Equal
                Return "Igual"
            Case SearchCondition.LowerThat
                Return "Menor"
            Case SearchCondition.LowerThatOrEqual
                Return "Menor o Igual"
            Case SearchCondition.Like
                Return "Contiene"
            Case SearchCondition.StartBy
                Return "Empieza por"
            Case SearchCondition.GreaterThat
                Return "Mayor"
            Case SearchCondition.GreaterThatOrEqual
                Return "Mayor o Igual"
            Case SearchCondition.Is
                Return "Igual"
            Case SearchCondition.IsOneOf
                Return "Es uno de"
        End Select
        Return ""
    End Function


    Private Sub CmbCampoFiltro_Validated(sender As Object, e As EventArgs)

    End Sub

End Class
End Namespace
