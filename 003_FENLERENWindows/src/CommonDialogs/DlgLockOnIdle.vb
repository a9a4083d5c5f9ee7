Namespace CommonDialogs
Public Class DlgLockOnIdle

#Region " Métodos de eventos "

    ''' <summary>
    ''' Tries to unlock in three stages: the current user's password, then the current user's bar
    ''' code, then any user whose bar code matches and whose LockOnConnection is 0. Only the last
    ''' stage switches the session to another user. That switch checks blocking and company
    ''' permission and rolls back to the previous user if the company step fails. Every failure
    ''' shows a message and leaves the dialog open.
    ''' </summary>
    Private Sub CmdAccept_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdAccept.Click
        ' Si no está habilitado el login automático, salimos...
        If Not Data.GlobalCompoments.Preferences.CurrentUser.LockOnConnection AndAlso
            String.Compare(TxtPassword.Text, Data.GlobalCompoments.Preferences.CurrentUser.PassWord) = 0 Then
            ' The current user unlocks without any user switch, so the session, preferences and
            ' permissions stay as they were.
            Me.DialogResult = DialogResult.OK
            Me.Close()
            Return
        End If

        ' Comprobar que ha introducido algún texto...
        If TxtPassword.Text = String.Empty Then
            ' Reached only when the text did not match the current password, or when the current
            ' user has LockOnConnection set.
            MessageBox.Show("Debe introducir algún texto en el cuadro de contraseña...",
                            "Faltan datos",
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Information)
            Exit Sub
        End If

        ' Si esta habilitado el código de barras por defecto...
        If Not Data.GlobalCompoments.Preferences.CurrentUser.LockOnConnection AndAlso
                Data.GlobalCompoments.Preferences.CurrentUser.BarCode <> String.Empty AndAlso
                    String.Compare(TxtPassword.Text, Data.GlobalCompoments.Preferences.CurrentUser.BarCode) = 0 Then
            ' The text is known to be non-empty here. The BarCode <> String.Empty test also stops
            ' a blank stored bar code from ever matching.
            Me.DialogResult = DialogResult.OK
            Me.Close()
            Return
        End If

        ' Buscar usuario con contraseña con ese password...
        Dim N_Usuario As Object = Data.GlobalCompoments.Preferences.CurrentConection.
            ExecuteScalar("SELECT TOP(1) ID FROM Main.Usuarios WHERE BarCode = @Barcode AND LockOnConnection = 0",
                          New SqlClient.SqlParameter("@Barcode", TxtPassword.Text))

        ' CStr of Nothing yields an empty string, so both a missing row and a NULL ID end up in
        ' this branch.
        If IsDBNull(N_Usuario) OrElse String.IsNullOrEmpty(CStr(N_Usuario)) Then
            MessageBox.Show("La contraseña proporcionada no es correcta.",
                           "Contraseña incorrecta",
                           MessageBoxButtons.OK,
                           MessageBoxIcon.Asterisk)
            Exit Sub
        End If

        ' Comprobar si esta bloqueado...
        If CBool(Data.GlobalCompoments.Preferences.CurrentConection.
                    ExecuteScalar("SELECT ISNULL(NULLIF(B.Bloqueado, 0), A.Bloqueado) AS Bloqueado FROM Main.Usuarios A LEFT JOIN Main.UserGroups B ON B.ID = A.Grupo WHERE A.ID = @Usuario",
                                  New SqlClient.SqlParameter("@Usuario", N_Usuario))) Then
            ' The query gives the group's flag when it is non-zero and falls back to the user's
            ' own flag otherwise. For example, group 0 and user 1 gives NULLIF(0,0) = NULL, then
            ' ISNULL returns 1, so the card counts as blocked.
            MessageBox.Show("La tarjeta de usuario introducida se encuentra bloqueada.",
                           "Tarjeta bloqueada",
                           MessageBoxButtons.OK,
                           MessageBoxIcon.Information)
            Exit Sub
        End If

        ' Guardar el usuario actual para restaurarlo si no se completa el cambio...
        Dim N_UsuarioAnterior As String = Data.GlobalCompoments.Preferences.CurrentUser.ID

        ' Actualizar control de SessionVars...
        Data.MainTables.SessionVars.Initialize(CStr(N_Usuario), Data.GlobalCompoments.Preferences.CurrentConection)

        ' Cargar el usuario por defecto del sistema...
        Data.GlobalCompoments.Preferences.SetUser(CStr(N_Usuario), False, False)

        ' Comprobar si tenemos rermisos en la empresa seleccionada...
        If CInt(Pribeza.Data.IConn.DefaultConnection.ExecuteScalar("SELECT 1 FROM Main.Empresas A
	                    LEFT JOIN Main.Permisos B ON B.Usuario = @UserID AND B.Tipo = 3 AND B.Empresa = A.ID
	                    LEFT JOIN Main.Permisos C ON C.Grupo = @GroupID AND C.Tipo = 3 AND C.Empresa = A.ID
	                    WHERE COALESCE(B.Denegar, C.Denegar, 0) < 2 AND A.ID = @Empresa",
                        New SqlClient.SqlParameter("@UserID", Data.GlobalCompoments.Preferences.CurrentUser.ID),
                        New SqlClient.SqlParameter("@GroupID", Data.GlobalCompoments.Preferences.CurrentUser.Grupo),
                        New SqlClient.SqlParameter("@Empresa", Data.GlobalCompoments.Preferences.CurrentEmpresa.ID))) <> 1 Then
            ' Reached when the company query returns no row, since CInt of Nothing is 0. That
            ' happens when COALESCE, taking the user entry before the group entry, gives Denegar
            ' of 2 or more. For example, no user row and a group Denegar of 2 gives 2, which is
            ' not < 2, so no row is returned.
            Using DlgEmpresa As CommonDialogs.DlgSelectEmpresa = Pribeza.Injection.Injection.Resolve(Of CommonDialogs.DlgSelectEmpresa)()
                ' Seleccionamos la empresa por defecto...
                If Not DlgEmpresa.SelectEmpresa(Data.GlobalCompoments.Preferences.CurrentUser.Empresa) Then
                    ' Restores both SessionVars and Preferences to the previous ID, so a cancelled
                    ' company choice leaves the old user active.
                    Data.MainTables.SessionVars.Initialize(N_UsuarioAnterior, Data.GlobalCompoments.Preferences.CurrentConection)
                    Data.GlobalCompoments.Preferences.SetUser(N_UsuarioAnterior, False, False)
                    Exit Sub
                End If

                ' A failed save of the chosen company is rolled back the same way as a cancel.
                If Not Data.GlobalCompoments.Preferences.CurrentUser.Update() Then
                    Data.MainTables.SessionVars.Initialize(N_UsuarioAnterior, Data.GlobalCompoments.Preferences.CurrentConection)
                    Data.GlobalCompoments.Preferences.SetUser(N_UsuarioAnterior, False, False)
                    Exit Sub
                End If
            End Using
        End If

        ' Leemos las preferencias del usuario...
        Data.GlobalCompoments.Preferences.UserPreferences.Read(CStr(N_Usuario))

        ' Cargar permisos...
        Data.GlobalCompoments.Preferences.LoadPermisos(Nothing)

        ' Reiniciar el entorno de trabajo...
        If GetType(FrmInicio).IsAssignableFrom(Application.OpenForms(0).GetType()) Then
            ' Preferences and permissions are loaded just above, so the reload sees the new user.
            ' It runs only when the first open form is a FrmInicio.
            CType(Application.OpenForms(0), FrmInicio).LoadEnvironment()
        End If

        ' Establecemos resultado así, para que no se cierre el programa...
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub CmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdClose.Click
        ' Button2 is the default, so pressing Enter on this prompt answers No and keeps the
        ' application open.
        If MessageBox.Show("¿Esta seguro de querer cerra la aplicación?" + vbCrLf +
                           "No se guardará ningún cambio pendiente!!",
                           "Cerrar aplicación",
                           MessageBoxButtons.YesNo,
                           MessageBoxIcon.Warning,
                           MessageBoxDefaultButton.Button2) = DialogResult.No Then Exit Sub
        ' Environment.Exit ends the process at once without the normal form closing, which is why
        ' pending changes are lost as the prompt warns.
        Environment.Exit(0)
    End Sub

    Private Sub TxtPassword_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtPassword.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Suppressing the key press keeps Enter from reaching the text box, and PerformClick
            ' runs the same validation as the accept button.
            e.Handled = True
            e.SuppressKeyPress = True
            CmdAccept.PerformClick()
        End If
    End Sub

#End Region

End Class
End Namespace
