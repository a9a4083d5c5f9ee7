' Shows the users connected to the licensing service, grouped by the application they use, and
' lets the operator disconnect one. Refreshing rebuilds the groups from the license list first,
' then adds each user to its application's group. Each group keeps its maximum user count, which
' is shown when a row is selected. Each row keeps the user's service ID, which is sent when
' disconnecting.
Imports FENLEREN.Windows.Components
Imports Pribeza.Licensing
Imports Pribeza.WinForms

Namespace Herramientas


<BlockableForm("Herramientas", "Desconexión de Usuarios")>
Public Class FrmDisconnectUsers

    ''' <summary>
    ''' Refreshes before the base call, so the list is already filled when the form first appears.
    ''' </summary>
    Protected Overrides Sub OnShown(e As System.EventArgs)
        Me.TsRefresh.PerformClick()
        MyBase.OnShown(e)
    End Sub

    Private Sub TsRefresh_Click(sender As Object, e As System.EventArgs) Handles TsRefresh.Click
        Me.LstUsuarios.Items.Clear()
        Dim _LstState As Tuple(Of List(Of ServiceLicenseInfo), List(Of ServiceUserInfo)) = Licensing.ListServiceStatus()
        ' If the service returns Nothing, the list stays empty and both labels keep their old
        ' text.
        If _LstState IsNot Nothing Then
            Dim _LstGroups As New Dictionary(Of String, ListViewGroup)()
            For Each LstGroup In _LstState.Item1
                If Not String.IsNullOrEmpty(LstGroup.ID) Then
                    _LstGroups.Item(LstGroup.ID) = New ListViewGroup(LstGroup.ID, LstGroup.Name)
                    ' The maximum user count is kept on the group so the selection handler can
                    ' show it later.
                    _LstGroups.Item(LstGroup.ID).Tag = LstGroup.MaxUsers
                    Me.LstUsuarios.Groups.Add(_LstGroups.Item(LstGroup.ID))
                End If
            Next
            LstUsuarios.BeginUpdate()
            For Each ServiceUser In _LstState.Item2
                ' Users with an empty AppID, or with an AppID not in the license list, are
                ' skipped.
                If Not String.IsNullOrEmpty(ServiceUser.AppID) AndAlso _LstGroups.ContainsKey(ServiceUser.AppID) Then
                    Dim ListItem As New ListViewItem(ServiceUser.MachineName)
                    ListItem.SubItems.Add(ServiceUser.UserName)
                    ListItem.SubItems.Add(ServiceUser.IPAddress)
                    ' For example, an uptime of 1 day, 2 h, 3 min and 4 s shows as "01.02:03:04".
                    ListItem.SubItems.Add(ServiceUser.UpTime.ToString("dd\.hh\:mm\:ss"))
                    ListItem.Tag = ServiceUser.ID
                    ListItem.Group = _LstGroups.Item(ServiceUser.AppID)
                    Me.LstUsuarios.Items.Add(ListItem)
                End If
            Next
            Me.LstUsuarios.SetGroupState(ListViewGroupState.Collapsible)
            Me.LstUsuarios.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
            Me.LstUsuarios.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
            Me.LstUsuarios.EndUpdate()
            Me.LbLUsuarios.Text = $"{Me.LstUsuarios.Items.Count.ToString} usuarios en la lista."
            ' The refresh clears the selection, so the per-application maximum label is cleared as
            ' well.
            Me.LblMaxUsers.Text = String.Empty
        End If
    End Sub

    Private Sub TsDisconnect_Click(sender As System.Object, e As System.EventArgs) Handles TsDisconnect.Click

        If Me.LstUsuarios.SelectedItems.Count > 0 Then
            ' Only the first selected row's service ID is sent to the service.
            Licensing.ThrowUser(CStr(Me.LstUsuarios.SelectedItems(0).Tag))
            Me.LstUsuarios.RemoveSelectedItems()
        End If

    End Sub

    Private Sub LstUsuarios_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles LstUsuarios.SelectedIndexChanged
        Me.TsDisconnect.Enabled = Me.LstUsuarios.SelectedIndices.Count > 0
        If Me.LstUsuarios.SelectedItems.Count > 0 Then Me.LblMaxUsers.Text = $"{Me.LstUsuarios.SelectedItems(0).Group.Tag} usuarios máximos para la aplicación seleccionada."
    End Sub

End Class
End Namespace
