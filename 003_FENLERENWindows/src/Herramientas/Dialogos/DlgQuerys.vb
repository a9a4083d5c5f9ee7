' Edits or creates one stored query record, identified by the ID passed in and held in TQuerys
' between loading and saving. The constructor fills the document-type combo from the
' TipoPlantillas values and records where each value sits in DCIndexCmb. It then reads the record
' and, if found, shows its fields and selects its type through that map. On OK, the fields are
' validated, copied into TQuerys and saved, with BuscaIndex reversing the map to turn the chosen
' position back into an enum value.
Imports FENLEREN.Data.Extensions.Extensions
Imports FENLEREN.Data.Maestros.Otros

Namespace Herramientas.Dialogos
Public Class DlgQuerys
    Sub New(ByVal ID As String)
        InitializeComponent()
        Me.ID = ID

        CmbTipoDocumento.Items.Clear()

        Dim cIndex As Integer = 0
        ' An alias name shares its value with another member, so each value is listed once.
        For Each item In [Enum].GetValues(GetType(TipoPlantillas)).Cast(Of Object)().Distinct()
            Dim Texto As String = Wordify(CType(item, TipoPlantillas))
            CmbTipoDocumento.Items.Add(New Pribeza.WinForms.ExtendedComboItem(Texto, CStr(item)))
            ' Maps enum value to combo position, so if a value of 5 is the third item,
            ' DCIndexCmb(5) = 2.
            DCIndexCmb.Item(CInt(item)) = cIndex
            cIndex += 1
        Next

        CmbTipoDocumento.SelectedIndex = 0
        ' The type can only be picked when the dialog is opened with the ID ".".
        CmbTipoDocumento.Enabled = ID = "."

        TQuerys.Read(Me.ID)
        If TQuerys.Found Then
            TxtNombre.Text = TQuerys.Nombre
            TxtQuery.Text = TQuerys.Query
            TxtDataSet.Text = TQuerys.DataSet
            ChkDeshabilitado.Checked = TQuerys.Deshabilitado
            ' A stored type with no entry in the map makes Item throw KeyNotFoundException.
            CmbTipoDocumento.SelectedIndex = DCIndexCmb.Item(TQuerys.TipoDocumento)
        End If
    End Sub
    Private ID As String
    Private Sub Txt_ValidationFails(ByVal sender As Object, ByVal e As Pribeza.WinForms.ValidationFailsEventArgs) Handles TxtNombre.ValidationFails, TxtQuery.ValidationFails, TxtDataSet.ValidationFails
        ErrorProvider.SetIconPadding(sender, -20)
        ErrorProvider.SetError(sender, "Este campo es obligatorio")
    End Sub
    Private Sub FieldValidated(ByVal sender As Object, ByVal e As EventArgs) Handles TxtQuery.Validated, TxtNombre.Validated, TxtDataSet.Validated
        ' Clears the error set in Txt_ValidationFails once the field passes validation.
        ErrorProvider.SetError(sender, Nothing)
    End Sub

    Private Sub CmdCancel_Click(sender As Object, e As EventArgs) Handles CmdCancel.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Close()
    End Sub

    Private Sub CmdOk_Click(sender As Object, e As EventArgs) Handles CmdOk.Click
        ' Position 0 holds the first listed enum value, which is refused as a type to save.
        If CmbTipoDocumento.SelectedIndex = 0 Then
            MessageBox.Show("Tipo de Documento no puede ser None, Debe elegir un tipo de documento antes de grabar", "Comprobación de datos", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return
        End If

        If Me.ValidateChildren Then
            Try
                ' A record not found on load is cleared and given the dialog's ID before the
                ' fields are copied in.
                If Not TQuerys.Found Then
                    TQuerys.Clear()
                    TQuerys.ID = ID
                End If
                TQuerys.Nombre = TxtNombre.Text
                TQuerys.Query = TxtQuery.Text
                TQuerys.DataSet = TxtDataSet.Text
                TQuerys.Deshabilitado = ChkDeshabilitado.Checked
                TQuerys.TipoDocumento = CType(BuscaIndex(CmbTipoDocumento.SelectedIndex), TipoPlantillas)

                ' On a False result, the connection's last error is shown and the dialog stays
                ' open.
                If Not TQuerys.Update Then
                    MessageBox.Show("Se ha producido un error tratando de escribir en la base de datos:" & ControlChars.NewLine & TQuerys.ICONN.LastErrorMsg.Message, "Error de escritura", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return
                End If
            Catch ex As Exception
                MessageBox.Show("Se ha producido un error tratando de grabar la query:" & ControlChars.NewLine & ex.Message, "Error de grabado", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return
            End Try

            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Close()
        End If
    End Sub
    Private DCIndexCmb As Dictionary(Of Integer, Integer) = New Dictionary(Of Integer, Integer)

    ''' <summary>
    ''' Searches the map's values for the combo position and returns its enum value. If no entry
    ''' matches, it returns 0.
    ''' </summary>
    Private Function BuscaIndex(ByVal index As Integer) As Integer
        For Each key As Integer In DCIndexCmb.Keys
            If DCIndexCmb.Item(key) = index Then Return key
        Next
        Return 0
    End Function
End Class
End Namespace
