' A Windows form for browsing and maintaining print queries, grouped by template type. The
' constructor and Refresh fill LstTipoPlantilla through LoadTipoPlantilla, and picking a type
' there makes TQuerys.LoadData fill LstQuerys with that type's queries. The toolbar buttons
' create, edit, delete and toggle the disabled flag of queries through the shared TQuerys object,
' whose ICONN.LastErrorMsg supplies the text of database errors. The toggle writes every selected
' row inside one SQL transaction and changes the list only after the commit.
Imports System.Data.SqlClient
Imports FENLEREN.Windows.Components
Imports FENLEREN.Windows.Tools
Imports FENLEREN.Windows.Herramientas.Dialogos
Imports FENLEREN.Data.Maestros.Otros
Imports FENLEREN.Data.GlobalCompoments
Imports FENLEREN.Data.Extensions
Imports System.Data.Common
Imports System.Windows.Forms

Namespace Herramientas
<BlockableForm("Herramientas", "Querys de impresión")> _
Public Class FrmQuerys

#Region " Constructor "

    Public Sub New()

        InitializeComponent()

        VerifyDenied(Me.GetType)

        ' A failed load only shows a message, and the form still opens with whatever type rows
        ' were added before the failure.
        If Not Me.LoadTipoPlantilla(Me.LstTipoPlantilla) Then MessageBox.Show("Se ha producido un error al cargar los tipos de plantilla ", "Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
    End Sub

#End Region

#Region " Eventos "

    Private Sub LstQuerys_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LstQuerys.SelectedIndexChanged
        ' Delete and edit act only on the first selected row, so one selected row is enough to
        ' enable both buttons.
        Me.TsDelete.Enabled = LstQuerys.SelectedItems.Count > 0
        Me.TsEdit.Enabled = LstQuerys.SelectedItems.Count > 0
    End Sub

    Private Sub LstQuerys_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LstQuerys.DoubleClick
        Me.TsEdit.PerformClick()
    End Sub

    Private Sub TsRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TsRefresh.Click
        ' The query list is emptied because the type list is rebuilt without a selection, so it
        ' stays empty until the user picks a type again.
        Me.LstQuerys.Items.Clear()
        If Not Me.LoadTipoPlantilla(Me.LstTipoPlantilla) Then MessageBox.Show("Se ha producido un error al cargar los tipos de plantilla ", "Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
    End Sub

    Private Sub TsNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TsNew.Click
        ' A new query passes "." to the dialog, where editing passes the selected row's code text.
        Using Dialog As New DlgQuerys(".")
            If Dialog.ShowDialog = DialogResult.Cancel Then Exit Sub
            ' After the dialog is confirmed, a full refresh rebuilds the type totals, which now
            ' count the new query.
            Me.TsRefresh.PerformClick()
        End Using
    End Sub

    Private Sub TsDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TsDelete.Click
        ' OrElse skips the prompt when nothing is selected, and the prompt's default button is No.
        If LstQuerys.SelectedItems.Count = 0 OrElse MessageBox.Show("¿Está seguro de que desea borrar la Query seleccionada?", "¿Borrar Query?", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.No Then Exit Sub

        ' The query is deleted by the first column text of the first selected row, and that row is
        ' removed only if Delete returns True.
        If Not Me.TQuerys.Delete(Me.LstQuerys.SelectedItems.Item(0).Text) Then
            MessageBox.Show("Se ha producido un error borrando la query:" _
                            & Me.TQuerys.ICONN.LastErrorMsg.Message, "Error en al base de datos", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Else
            Me.LstQuerys.SelectedItems.Item(0).Remove()
        End If
    End Sub

    Private Sub TsEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TsEdit.Click
        If Me.LstQuerys.SelectedItems.Count = 0 Then Exit Sub

        Dim TextItem As String = Me.LstQuerys.SelectedItems.Item(0).Text

        Using Dialog As New DlgQuerys(TextItem)
            If Dialog.ShowDialog = DialogResult.Cancel Then Exit Sub

            ' The row is updated in place from the dialog's fields instead of being reloaded,
            ' using the same convention as the toggle: "X" when disabled, empty otherwise.
            Me.LstQuerys.SelectedItems.Item(0).SubItems(Me.ClDataSet.Index).Text = Dialog.TxtDataSet.Text
            Me.LstQuerys.SelectedItems.Item(0).SubItems(Me.ClNombre.Index).Text = Dialog.TxtNombre.Text
            Me.LstQuerys.SelectedItems.Item(0).SubItems(Me.ClDeshabilitado.Index).Text = If(Not Dialog.ChkDeshabilitado.Checked, "", "X")
        End Using
    End Sub

    Private Sub TsDeshabilitar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TsDeshabilitar.Click
        If Me.LstQuerys.SelectedItems.Count = 0 Then Exit Sub

        ' Every Exit Sub below leaves the Using block without a Commit, so disposing the
        ' transaction rolls back all rows written so far and the pending list changes are
        ' discarded.
        Using Sqlt As SqlTransaction = CType(Preferences.CurrentConection.NewTransaction, SqlTransaction)
            Dim Cambios As New Generic.Dictionary(Of Integer, String)
            For Each Item As Object In Me.LstQuerys.SelectedIndices
                Dim CodeItem As String = Me.LstQuerys.Items(CType(Item, Integer)).Text
                ' The flag is flipped from the row's current text. A row showing "X" gets 0 and
                ' will then show "". Any other text gets 1 and will then show "X".
                Dim Deshabilitado As Integer = IIf(Me.LstQuerys.Items.Item(CType(Item, Integer)).SubItems(Me.ClDeshabilitado.Index).Text = "X", 0, 1)

                Try
                    'Volvemos a leer dentro de la transacción
                    Me.TQuerys.Read(CodeItem, Sqlt)

                    If Not TQuerys.Found() Then
                        MessageBox.Show("La query seleccionada no existe:" & vbCrLf & Me.TQuerys.ICONN.LastErrorMsg.Message, "Error de Lectura", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Exit Sub
                    End If

                    Me.TQuerys.Deshabilitado = Deshabilitado

                    If Not Me.TQuerys.Update(Sqlt) Then
                        MessageBox.Show("Se ha producido un error tratando de escribir en la base de datos:" & vbCrLf & Me.TQuerys.ICONN.LastErrorMsg.Message, "Error de escritura", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Exit Sub
                    End If

                Catch ex As Exception
                    MessageBox.Show("Se ha producido un error tratando de grabar la query:" & vbCrLf & ex.Message, "Error de grabado", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End Try

                ' The row's new text is recorded only after its Update returned True.
                Cambios.Add(CType(Item, Integer), If(Deshabilitado = 0, "", "X"))
            Next

            ' The commit is reached only after every selected row has been read and updated
            ' without error.
            Sqlt.Commit()

            ' The list is changed only after the commit, so it never shows a state that was rolled
            ' back.
            For Each Cambio As Generic.KeyValuePair(Of Integer, String) In Cambios
                Me.LstQuerys.Items.Item(Cambio.Key).SubItems(Me.ClDeshabilitado.Index).Text = Cambio.Value
            Next
        End Using
    End Sub

    Private Sub LstTipoPlantilla_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LstTipoPlantilla.SelectedIndexChanged
        If LstTipoPlantilla.SelectedItems.Count > 0 Then
            ' The type number is parsed back from the first column, which LoadTipoPlantilla fills
            ' from the enum value.
            If Not Me.TQuerys.LoadData(Me.LstQuerys, CInt(Me.LstTipoPlantilla.SelectedItems.Item(0).Text)) Then
                MessageBox.Show("Se ha producido un error de lectura en la base de datos: " & vbCrLf & Me.TQuerys.ICONN.LastErrorMsg.Message, "Error de lectura", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        End If
    End Sub

#End Region

#Region " Privados "

    Public Function LoadTipoPlantilla(ByVal Control As ListView) As Boolean
        Dim Res As Boolean = True
        Control.BeginUpdate()
        Control.Items.Clear()

        ' Maps a type number to its query count, and types missing from the map are shown with 0.
        Dim Totales As Generic.Dictionary(Of Integer, Integer) = Me.TQuerys.LoadTotalQuerys

        Try
            ' An alias name shares its value with another member, so each value is listed once.
            For Each Valor As Object In [Enum].GetValues(GetType(TipoPlantillas)).Cast(Of Object)().Distinct()
                ' None is never listed, so no queries can be browsed under it.
                If Valor = TipoPlantillas.None Then Continue For

                ' The enum value is narrowed with CByte, so each TipoPlantillas value must fit in
                ' 0 to 255.
                Dim Texto As String = CType([Enum].ToObject(GetType(TipoPlantillas), CByte(Valor)), TipoPlantillas).Wordify
                Dim Numero As Integer = CByte(Valor)
                Dim Total As Integer = If(Totales.ContainsKey(Numero), Totales.Item(Numero), 0)

                ' The columns are the type number, its name from Wordify, and its query total.
                Dim Item As New ListViewItem(Numero.ToString)
                Item.SubItems.Add(Texto)
                Item.SubItems.Add(Total.ToString)

                Control.Items.Add(Item)
            Next
        Catch ex As Exception
            ' An exception stops the loop, so rows added before it stay in the list, and Finally
            ' still ends the update.
            Res = False
        Finally
            Control.EndUpdate()
        End Try

        Return Res
    End Function
#End Region

End Class
End Namespace
