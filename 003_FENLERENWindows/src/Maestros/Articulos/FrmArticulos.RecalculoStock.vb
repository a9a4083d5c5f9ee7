' Handles three actions of the articles form: deleting the selected variant, checking whether a
' unit of measure is already in the units grid, and recalculating stock and average prices. The
' recalculation is Shared and can run without a form instance. It asks for a typed confirmation,
' then runs a schema-qualified stored procedure through a progress dialog. Its success or failure
' is read back from the current connection's LastErrorMsg.
Imports Pribeza.Expressions.CometParser
Imports FENLEREN.Windows.Cliente.TPV
Imports Pribeza.Threading
Imports Pribeza.Querys
Imports Pribeza.Data

Namespace Maestros.Articulos
Partial Public Class FrmArticulos
    Inherits FENLEREN.Windows.Components.BaseWindow

#Region "Eventos de controles"
    Private Sub TsDeleteVariante_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TsDeleteVariante.Click
        'Si hay elementos seleccionados
        If LstVariantes.SelectedItems.Count <> 0 Then
            'Y el usuario confirma el borrado
            If MessageBox.Show("¿Esta seguro de que desea borrar la variante seleccionada?", "¿Borrar variante?", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.No Then Exit Sub
            ' The variant table must point at the current article before Delete, so the variant
            ' code from the list is removed under that article.
            TVariantes.Articulo = TArticulos.ID
            If TVariantes.Delete(LstVariantes.SelectedItems(0).Text) = False Then
                MessageBox.Show("No se ha podido borrar la variante seleccionada:" & vbNewLine & TVariantes.ICONN.LastErrorMsg.Message, "Error al borrar variante", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                ' The position is read before removal so a neighbouring row can be selected
                ' afterwards. Example: with three rows, removing index 2 leaves two rows, and the
                ' index is clamped to 1.
                Dim Indice As Integer = LstVariantes.SelectedIndices(0)
                LstVariantes.SelectedItems(0).Remove()
                If Indice >= LstVariantes.Items.Count - 1 Then
                    Indice = LstVariantes.Items.Count - 1
                End If
                ' After the last row is removed, Count is 0 and the index becomes -1, so nothing
                ' is selected.
                If Indice >= 0 Then
                    LstVariantes.Items(Indice).Selected = True
                End If
            End If
        End If
    End Sub

#End Region

#Region "Métodos auxiliares"
    ''' <summary>
    ''' Linear scan of the grid rows; an empty grid returns False.
    ''' </summary>
    Private Function ComprobarUnidadMedida(ByVal UndMedida As String) As Boolean
        For Each iRow As Pribeza.WinForms.DGVRow In DgvUdMedida.Rows
            If iRow.Cells(ClUdMedida).DataValue = UndMedida Then
                Return True
            End If
        Next
        Return False
    End Function
    ''' <summary>
    ''' With ShowMessage False the confirmation is skipped and the procedure runs immediately.
    ''' </summary>
    Public Shared Function RecalculaStock(ByVal ShowMessage As Boolean) As Boolean
        If ShowMessage Then
            Dim Mensaje As String = "Este proceso recalculará la Existencia y Precios Medios de todos los artículos y en todos los almacenes. Es un proceso que puede consumir gran cantidad de tiempo e impedirá que se realicen movimientos mientras no finalice. " & vbNewLine & _
                                    "Si desea realizar este proceso ahora escriba ""CONTINUAR"""
            Dim InpDlg As New Pribeza.WinForms.InputBox("Recálculo de Existencia y precios medios", Mensaje)
            Dim Respuesta As String = String.Empty
            InpDlg.Size = New Size(InpDlg.Size.Width, 200)
            ' Loops until the exact text "CONTINUAR" is entered; Cancel returns False before
            ' anything is executed.
            Do
                If InpDlg.ShowDialog(Respuesta) = System.Windows.Forms.DialogResult.Cancel Then
                    Return False
                End If
                If String.Compare(Respuesta, "CONTINUAR") = 0 Then
                    Exit Do
                End If
                MessageBox.Show("Para realizar el recálculo debe escribir ""CONTINUAR"" en el cuadro de texto.", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Loop
        End If
        Dim SqlPar As New System.Collections.Generic.List(Of System.Data.SqlClient.SqlParameter)
        SqlPar.Add(New System.Data.SqlClient.SqlParameter("@TableName", FENLEREN.Data.GlobalCompoments.Preferences.CurrentSchema & ".Existencias"))
        SqlPar.Add(New System.Data.SqlClient.SqlParameter("@UpdateStatistics", 1))
        Dim PrDialog As New ProgressDialog(AddressOf FENLEREN.Data.DataTools.DataTools.ExecStoredProcedure)
        ' ExecStoredProcedure receives the procedure name and the parameter list. Its result, cast
        ' to Exception, replaces the connection's last error, so Nothing there means success.
        FENLEREN.Data.GlobalCompoments.Preferences.CurrentConection.LastErrorMsg = CType(PrDialog.Start("Recálculo de Stock", False, New Object() {FENLEREN.Data.GlobalCompoments.Preferences.CurrentSchema & ".RecalStock", SqlPar}), Exception)
        If FENLEREN.Data.GlobalCompoments.Preferences.CurrentConection.LastErrorMsg Is Nothing Then
            MessageBox.Show("Proceso completado con éxito!", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return True
        Else
            MessageBox.Show(FENLEREN.Data.GlobalCompoments.Preferences.CurrentConection.LastErrorMsg.Message, "ERROR!", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End If
    End Function
#End Region
End Class
End Namespace
