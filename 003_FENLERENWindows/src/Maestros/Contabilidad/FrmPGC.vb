Imports FENLEREN.Data
Imports FENLEREN.Data.GlobalCompoments
Imports FENLEREN.Windows.Maestros.Contabilidad
Imports FENLEREN.Windows.Tools

Namespace Maestros.Contabilidad

    <Components.BlockableForm("Maestros Contables", "Plan General Contable")> _
    Public Class FrmPGC

        ''' <summary>
        ''' Fixed at construction, so the screen keeps showing this year even if the current year
        ''' changes later.
        ''' </summary>
        Private Ejercicio As Int16

        Public Sub New()
            Me.New(Preferences.CurrentEjercicio)
        End Sub

        Public Sub New(ByVal Ejercicio As Short)

            'Esta llamada es exigida por el diseñador.
            InitializeComponent()

            'Para que el botón de Herramientas aparezca en el menú principal, lo mezclo con él
            System.Windows.Forms.ToolStripManager.Merge(SecondaryStrip, Me.MainStrip)

            'Para evitar que se puedan cambiar de fecha mientras está abierta esta pantalla
            ' (estamos trabajando en base al Ejercicio del inicio del programa y sino puede generar incoherencias)
            FrmInicio.LockDateChange()

            Me.Ejercicio = Ejercicio
            Me.LblSaldoActual.Text = String.Format("Cuadro de saldos por mes Ejercicio {0}", Ejercicio.ToString)
            Me.LblSaldoAnterior.Text = String.Format("Cuadro de saldos por mes Ejercicio {0}", (Ejercicio - 1).ToString)

            'Establecemos el MaxID para esta Empresa y Ejercicio
            Me.txtId.MaxLength = Preferences.CurrentEmpresa.PgcChars
            ' Kept equal to txtId.MaxLength so typed codes and stored IDs share the same length
            ' limit.
            Me.TPGC.MaxIdLenght = Preferences.CurrentEmpresa.PgcChars
        End Sub

        ''' <summary>
        ''' Releases the lock taken in the constructor. Each open screen locks once and unlocks
        ''' once.
        ''' </summary>
        Protected Overrides Sub OnFormClosed(ByVal e As System.Windows.Forms.FormClosedEventArgs)

            'Liberamos la exclusividad de acceso de fecha en FrmInicio
            FrmInicio.UnlockDateChange()

            MyBase.OnFormClosed(e)

        End Sub

        Protected Overrides Sub OnDBLoadFields(ByVal e As EventArgs)

            Me.LblTitulo.Text = String.Format("{0}: {1}", Me.TPGC.ID, Me.TPGC.Nombre)

            'Recargamos las colecciones de datos que muestra la pestaña activada
            LoadDocuments()

            MyBase.OnDBLoadFields(e)
        End Sub

        Protected Overrides Sub OnDBClearFields(ByVal e As EventArgs)
            Me.LblTitulo.Text = String.Empty
            MyBase.OnDBClearFields(e)
        End Sub

        Private Sub txtId_PreviewValidating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtId.PreviewValidating
            'Rellenamos hasta el último nivel automáticamente con ceros por la derecha si se ha definido un punto (".")
            If Me.txtId.Text.Contains(".") AndAlso Not Me.txtId.Text.EndsWith(".") Then
                Dim Original As String = Me.txtId.Text
                Dim Pos As Integer = Original.IndexOf(".")
                ' Swaps the first dot for enough zeros to make the code exactly PgcChars long.
                ' With PgcChars 8, "43.1" (4 chars) gets 8 - 4 + 1 = 5 zeros and becomes
                ' "43000001". Text ending in a dot is left alone.
                Me.txtId.Text = (Original.Substring(0, Pos) & _
                                 StrDup(Preferences.CurrentEmpresa.PgcChars - Original.Length + 1, "0") & _
                                 Original.Substring(Pos + 1))
            End If

        End Sub

        Private Sub ClearErrorText(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNombre.Validated
            Me.ErrorProvider.SetError(CType(sender, System.Windows.Forms.Control), Nothing)
        End Sub

        Private Sub TxtNombre_ValidationFails(ByVal sender As Object, ByVal e As Pribeza.WinForms.ValidationFailsEventArgs) Handles txtNombre.ValidationFails
            If e.FailReason = Pribeza.WinForms.ValidationFailsReason.IsNothing Then
                ' A negative padding of the icon width plus 2 draws the error icon inside the
                ' right edge of the box.
                Me.ErrorProvider.SetIconPadding(Me.txtNombre, -Me.ErrorProvider.Icon.Width - 2)
                Me.ErrorProvider.SetError(Me.txtNombre, "Debe indicar un nombre de cuenta.")
            End If
        End Sub

        Private Sub Lista_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
               LstSaldoActual.SizeChanged, LstSaldoAnterior.SizeChanged, LstAnalitica.SizeChanged, LstDetalleAnalitica.SizeChanged
            ' Splits the width evenly and shrinks it until the columns fit. With a 408-pixel list
            ' and 5 columns, Ceiling(81.6) = 82, but 82 × 5 = 410 is too wide, so each column gets
            ' 81.
            Dim Ancho As Integer = CInt(System.Math.Ceiling(sender.ClientSize.Width / sender.Columns.Count)) ' Calculamos un primer ancho para las columnas
            Do While Ancho * sender.Columns.Count > sender.ClientSize.Width
                ' Si el tamaño total de las columnas es mayor que el de la lista, iremos reduciendo de 1 en 1 su ancho.
                Ancho -= 1
            Loop
            For Each item As ColumnHeader In sender.Columns
                ' Asignamos el mismo ancho a todas las columnas.
                item.Width = Ancho
            Next
        End Sub

        Private Sub txtNombre_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNombre.TextChanged
            Me.LblTitulo.Text = String.Format("{0}: {1}", Me.IDTextBox.Text, Me.txtNombre.Text)
        End Sub

        Private Sub MainTabControl_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MainTabControl.SelectedIndexChanged
            'Recargamos las colecciones de datos que muestra la pestaña que se ha activado...
            LoadDocuments()
        End Sub

        Private Sub LstAnalitica_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LstAnalitica.SelectedIndexChanged
            If Me.LstAnalitica.SelectedIndices.Count = 0 Then
                Me.LstDetalleAnalitica.Items.Clear()
            Else
                ' The first column holds the cost centre code, so the item's Text is that code.
                Me.TPGC.FillSaldos(Me.LstDetalleAnalitica, Me.Ejercicio, LstAnalitica.SelectedItems(0).Text)
            End If
        End Sub

        Private Sub MnuRecalcularSaldos_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuRecalcularSaldos.Click

            'Inicializamos el valor del control Numerical con el ejercicio en curso
            Dim Result As Decimal = Preferences.CurrentEjercicio
            ' Cancel leaves the balances untouched. The year must be a whole number from 1900 to
            ' 2100.
            If Pribeza.WinForms.InputBox.ShowDialog("Ejercicio a recalcular", _
                                          "Por favor, indique a continuación el ejercicio del cuál desea recalcular los saldos.", _
                                          Result, 1900, 2100, 0) = System.Windows.Forms.DialogResult.Cancel Then Exit Sub


            'Llamamos a la función que realiza el proceso de recálculo
            If FENLEREN.Data.Maestros.Contabilidad.PGC.RecalcularSaldos(CType(Result, Short)) = False Then
                Tools.ShowDbErrorMessage()
            Else
                ' The year recalculated may differ from Ejercicio, but both visible tables are
                ' reloaded anyway.
                Me.LoadDocuments()
                MessageBox.Show("Proceso completado con éxito.", "Recálculo de saldos", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End Sub

        ''' <summary>
        ''' Fills only the lists on the active tab. The other tab is filled when it is selected.
        ''' </summary>
        Private Sub LoadDocuments()

            'Rellenamos la lista que correponde con la TAB actual
            If Me.MainTabControl.SelectedTab Is Me.TbpGeneral Then
                'Recargamos las colecciones de datos que muestra la pestaña activada
                Me.TPGC.FillSaldos(Me.LstSaldoActual, Me.Ejercicio)
                ' Short minus an Integer literal gives Integer, so the result is narrowed back to
                ' Short for FillSaldos.
                Me.TPGC.FillSaldos(Me.LstSaldoAnterior, CType(Me.Ejercicio - 1, Short))

            ElseIf Me.MainTabControl.SelectedTab Is Me.TbpAnalitica Then
                Me.TPGC.FillAnalitica(Me.LstAnalitica, Me.Ejercicio)
                ' The cost centre list was just refilled, so no row is selected yet and the old
                ' monthly detail would be stale.
                Me.LstDetalleAnalitica.Items.Clear()

            End If

        End Sub
    End Class
End Namespace
