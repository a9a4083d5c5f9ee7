Imports FENLEREN.Data

Partial Public Class FrmInicio
    Inherits System.Windows.Forms.Form

    Public Delegate Sub UpdateDateLockEventHandler([Lock] As Boolean)

    ''' <summary>
    ''' How many open windows hold the work date (LockDateChange / UnlockDateChange).
    ''' </summary>
    Private Shared DateLockCount As Integer

    ''' <summary>
    ''' True while the lock dialog is shown, so the idle timer doesn't open a second one.
    ''' </summary>
    Private Locked As Boolean

    ''' <summary>
    ''' Locks the program until a user unlocks it (DlgLockOnIdle). The dialog ends with OK only when
    ''' a user got in; any other end closes the program. The idle countdown is stopped meanwhile.
    ''' </summary>
    Public Sub ShowLockDialog()
        If Locked Then Exit Sub
        Locked = True
        Tools.IdleTimer.Change(System.Threading.Timeout.Infinite, System.Threading.Timeout.Infinite)
        Try
            Using Dlg As New CommonDialogs.DlgLockOnIdle
                If Dlg.ShowDialog(Me) <> System.Windows.Forms.DialogResult.OK Then Environment.Exit(0)
            End Using
        Finally
            Locked = False
        End Try
        Tools.StartIdleTimer()
    End Sub

    ''' <summary>
    ''' Logs another user in through the login dialog. The open windows work with the current
    ''' user's connection and permissions, so they are closed first; if one stays open, nothing
    ''' changes. A login that fails after connecting leaves no session, and the program ends.
    ''' </summary>
    Public Sub SelectUsuario()
        If Not CloseWindows() Then Exit Sub

        Dim Conectado As Boolean
        Using Dlg As CommonDialogs.DlgLogin = Pribeza.Injection.Injection.Resolve(Of CommonDialogs.DlgLogin)()
            Conectado = Dlg.Login()
        End Using

        If Not Conectado Then
            If Not (GlobalCompoments.Preferences.IsUserSelected AndAlso GlobalCompoments.Preferences.IsCompanySelected) Then Me.Close()
            Exit Sub
        End If

        LoadEnvironment()
        OnVisibleChanged(EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' Changes the working company (DlgSelectEmpresa, which sets it). The open windows work on
    ''' the current company's schema, so they are closed first.
    ''' </summary>
    Public Sub SelectEmpresa()
        If Not CloseWindows() Then Exit Sub

        Using Dlg As CommonDialogs.DlgSelectEmpresa = Pribeza.Injection.Injection.Resolve(Of CommonDialogs.DlgSelectEmpresa)()
            If Not Dlg.SelectEmpresa(GlobalCompoments.Preferences.CurrentUser.Empresa) Then Exit Sub
        End Using

        LoadEnvironment()
        OnVisibleChanged(EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' Closes every other visible window; False when one refused to close.
    ''' </summary>
    Private Function CloseWindows() As Boolean
        For Each Window As Form In Application.OpenForms.Cast(Of Form)().Where(Function(F) F IsNot Me AndAlso F.Visible).ToArray()
            Window.Close()
        Next
        Return Not Application.OpenForms.Cast(Of Form)().Any(Function(F) F IsNot Me AndAlso F.Visible)
    End Function

End Class
