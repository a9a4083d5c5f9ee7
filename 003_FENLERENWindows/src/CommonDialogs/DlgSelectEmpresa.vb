' Shows the companies returned by TEmpresas.GetEmpresas, grouped by their group code, and lets the
' user pick one, create one through a wizard or delete the selected one. Callers use
' SelectEmpresa, which fills the list through LoadEmpresas, shows the dialog modally and hands
' back the chosen ID through its ByRef argument. The OK handler closes with OK only after a
' selection exists and SetCompany succeeds. The current user's preferences are shared state: they
' decide which row starts selected and receive the ChkShow flag.
Imports System.Data.Common
Imports FENLEREN.Data

Namespace CommonDialogs
Public Class DlgSelectEmpresa


    Private Function LoadEmpresas() As Boolean
        LstEmpresas.Groups.Clear()
        LstEmpresas.Items.Clear()
        Dim lstGroups As New Dictionary(Of String, ListViewGroup)
        ' The empty-string key holds companies whose Grupo is DBNull, so every row has a group
        ' even when no group rows exist.
        lstGroups.Add(String.Empty, New ListViewGroup("Sin grupo definido"))
        LstEmpresas.Groups.Add(lstGroups(String.Empty))
        Using dr As DbDataReader = TEmpresas.GetEmpresas()
            ' A null reader leaves the list empty and makes SelectEmpresa return False without
            ' showing the dialog.
            If dr Is Nothing Then Return False
            Do While dr.Read
                ' Column 0 holds the ID, which SelectEmpresa, SetCompany and Delete all read back
                ' as the item's text.
                Dim item As ListViewItem = New ListViewItem(New String() {CStr(dr("ID")), CStr(dr("NombreFiscal")), CStr(dr("Cif"))})
                Dim grp As String = CStr(If(IsDBNull(dr("Grupo")), String.Empty, dr("Grupo")))

                If Not lstGroups.ContainsKey(grp) Then
                    ' The header takes NombreGrupo from the first row seen for a group code, and
                    ' later rows with that code reuse this group.
                    lstGroups(grp) = New ListViewGroup(CStr(dr("NombreGrupo")))
                    LstEmpresas.Groups.Add(lstGroups(grp))
                End If
                item.Group = lstGroups(grp)
                LstEmpresas.Items.Add(item)
                ' The user's current company is compared as text, so that row starts selected.
                If dr("ID").ToString = GlobalCompoments.Preferences.CurrentUser.Empresa Then item.Selected = True
            Loop
        End Using
        Me.LstEmpresas.SetGroupState(Pribeza.WinForms.ListViewGroupState.Collapsible Or Pribeza.WinForms.ListViewGroupState.Expanded)
        Return True
    End Function

    Public Function SelectEmpresa(ByRef Empresa As String) As Boolean
        If Not LoadEmpresas() Then Return False
        If Me.ShowDialog <> System.Windows.Forms.DialogResult.OK Then Return False

        ' The OK result is set only in OK_Button_Click after it checks for a selection, so index 0
        ' exists here.
        Empresa = LstEmpresas.SelectedItems(0).SubItems(0).Text
        GlobalCompoments.Preferences.CurrentUser.SelectEmpresa = ChkShow.Checked
        ' A failed save returns False even though Empresa has already been assigned.
        If GlobalCompoments.Preferences.CurrentUser.Found Then
            If Not GlobalCompoments.Preferences.CurrentUser.Update Then
                MessageBox.Show("De ha producido un error al grabar el usuario:" & vbCrLf & GlobalCompoments.Preferences.CurrentConection.LastErrorMsg.Message _
                                , "ERROR!", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If
        End If
        Return True
    End Function

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        If LstEmpresas.SelectedIndices.Count = 0 Then
            MessageBox.Show("Debe seleccionar una empresa de la lista.", "Seleccione empresa", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        ' If SetCompany fails the dialog stays open and the user can choose again.
        If Not GlobalCompoments.Preferences.SetCompany(Me.LstEmpresas.SelectedItems(0).Text) Then Exit Sub
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub LstEmpresas_ItemActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles LstEmpresas.ItemActivate
        ' Activating an item, for example by double-click, runs the same checks as pressing OK.
        OK_Button_Click(sender, e)
    End Sub


    Private Sub TsAddEmpresa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TsAddEmpresa.Click
        Dim NewEmpr As New FENLEREN.Windows.Wizards.EmpresaWizard
        If NewEmpr.ShowDialog <> System.Windows.Forms.DialogResult.OK Then
            NewEmpr.Dispose()
            Exit Sub
        End If
        ' If the reload after creating a company fails, the dialog closes as cancelled, so
        ' SelectEmpresa returns False.
        If Not Me.LoadEmpresas Then Me.DialogResult = System.Windows.Forms.DialogResult.Cancel : NewEmpr.Dispose() : Me.Close()
        NewEmpr.Dispose()
    End Sub

    Private Sub LstEmpresas_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LstEmpresas.SelectedIndexChanged
        ' Delete is enabled only while a row is selected.
        Me.TsDeleteEmpresa.Enabled = Me.LstEmpresas.SelectedIndices.Count > 0
    End Sub

    Private Sub TsDeleteEmpresa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TsDeleteEmpresa.Click
        If LstEmpresas.SelectedIndices.Count = 0 Then
            MessageBox.Show("Debe seleccionar una empresa de la lista.", "Seleccione empresa", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        If Not FENLEREN.Windows.Tools.Tools.RandomQuest("¿Borrar Empresa?", "Se dispone a borrar la empresa seleccionada." & vbCrLf & _
                         "¡Esto borrara todos sus datos de forma irreversible!") Then Exit Sub

        ' A separate Empresas instance is resolved for the delete and disposed at the end.
        Dim TEmpresas As FENLEREN.Data.MainTables.Empresas = Pribeza.Injection.Injection.Resolve(Of FENLEREN.Data.MainTables.Empresas)()
        If Not TEmpresas.Delete(Me.LstEmpresas.SelectedItems(0).Text) Then
            MessageBox.Show("Se ha producido un error tratando de eliminar la empresa seleccionada" & vbCrLf & _
                            TEmpresas.ICONN.LastErrorMsg.Message, "Error al borrar", MessageBoxButtons.OK, MessageBoxIcon.Error)

        Else
            ' On success only the row is removed locally, with no reload from the database.
            LstEmpresas.Items.RemoveAt(LstEmpresas.SelectedIndices(0))
            MessageBox.Show("La empresa seleccionada se ha borrado correctamente!", "Empresa eliminada", MessageBoxButtons.OK, MessageBoxIcon.Information)

        End If
        TEmpresas.Dispose()
    End Sub


End Class
End Namespace
