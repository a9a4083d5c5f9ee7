Imports System.Data.SqlClient
Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports System.Threading
Imports Pribeza.Licensing
Imports Pribeza.Data
Imports FENLEREN.Data
Imports FENLEREN.Data.Common

Namespace Tools
''' <summary>
''' The program's shared helpers: connecting to a database profile and logging a user in, opening
''' windows inside the main window, access checks, database error messages and the idle lock.
''' </summary>
<HideModuleName()>
Public Module Tools

#Region " Conexión "
    ''' <summary>
    ''' Connects to the profile's database, upgrading it when it is older than the program, and
    ''' makes it the current connection. Every earlier user, company and connection is dropped
    ''' first, so each connection starts from empty preferences. The reason of a failure is shown
    ''' to the user.
    ''' </summary>
    Public Function ConnectDb(Cfg As DbConfig) As Boolean
        GlobalCompoments.DisposePreferences()

        Dim Result As DbConnectResult
        Cursor.Current = Cursors.WaitCursor
        Try
            Result = FENLEREN.Data.DataTools.DataTools.ConnectDb(Cfg, True)
        Finally
            Cursor.Current = Cursors.Default
        End Try

        Select Case Result
            Case DbConnectResult.OK
                GlobalCompoments.Preferences.CurrentServer = Cfg.InstanceName
                Return True
            Case DbConnectResult.GeneralFail
                Dim Ex As Exception = CType(GlobalCompoments.Preferences.CurrentConection, IConn).LastErrorMsg
                MessageBox.Show("No se ha podido conectar con la base de datos:" & vbNewLine & If(Ex Is Nothing, String.Empty, Ex.Message), "Error de conexión", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Case DbConnectResult.ApplicationError
                MessageBox.Show("¡La aplicación ha detectado un error de aplicación! Por favor, póngase en contacto con un administrador de bases de datos.", "Error de aplicación", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Case DbConnectResult.UpgradeApplication
                MessageBox.Show("¡Por favor, actualize la aplicación!" & vbNewLine & "La base de datos es de una versión posterior a la de la aplicación.", "Versión de la aplicación", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Case DbConnectResult.UpgradeDb
                MessageBox.Show("¡Por favor, actualize la base de datos!" & vbNewLine & "No se ha podido actualizar la base de datos a la versión de la aplicación.", "Versión de la base de datos", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Select
        Return False
    End Function

    ''' <summary>
    ''' The login: connects to the profile, checks the licence, the user's password and lock, and
    ''' sets the user and the company (asking for one when the user has none or asks to choose).
    ''' False when any step is refused; the user has been told why.
    ''' </summary>
    Public Function ConnectDb(Cfg As DbConfig, UserName As String, PassWord As String) As Boolean
        If Not ConnectDb(Cfg) Then Return False
        If Not CheckLicense(Cfg) Then Return False

        Dim Preferences = GlobalCompoments.Preferences

        If Not Preferences.CurrentUser.Read(UserName) Then
            ShowDbErrorMessage(CType(Preferences.CurrentConection, IConn).LastErrorMsg)
            Return False
        End If

        ' A stored password that can't be read can't be matched either.
        Dim Valida As Boolean
        Try
            Valida = Preferences.CurrentUser.Found AndAlso String.Compare(PassWord, Preferences.CurrentUser.PassWord) = 0
        Catch ex As Exception
            Valida = False
        End Try
        If Not Valida Then
            MessageBox.Show("El usuario o la contraseña proporcionados no son correctos.", "Contraseña incorrecta", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            Return False
        End If

        ' The user's own lock or that of the user's group.
        If CBool(Preferences.CurrentConection.ExecuteScalar("SELECT ISNULL(NULLIF(B.Bloqueado, 0), A.Bloqueado) AS Bloqueado FROM Main.Usuarios A LEFT JOIN Main.UserGroups B ON B.ID = A.Grupo WHERE A.ID = @Usuario",
                                                                New SqlParameter("@Usuario", UserName))) Then
            MessageBox.Show("El usuario introducido se encuentra bloqueado.", "Usuario bloqueado", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return False
        End If

        MainTables.SessionVars.Initialize(UserName, Preferences.CurrentConection)

        If Not Preferences.SetUser(UserName, False) Then
            ShowDbErrorMessage(CType(Preferences.CurrentConection, IConn).LastErrorMsg)
            Return False
        End If

        ' SetUser raises SelectEmpresa when the user's company can't be set; the user may also
        ' ask to choose the company at every start.
        If Not Preferences.IsCompanySelected OrElse Preferences.CurrentUser.SelectEmpresa Then
            Using DlgEmpresa As CommonDialogs.DlgSelectEmpresa = Pribeza.Injection.Injection.Resolve(Of CommonDialogs.DlgSelectEmpresa)()
                If Not DlgEmpresa.SelectEmpresa(Preferences.CurrentUser.Empresa) Then Return False
            End Using
            If Not Preferences.CurrentUser.Update() Then
                ShowDbErrorMessage(CType(Preferences.CurrentConection, IConn).LastErrorMsg)
                Return False
            End If
        End If

        Return Preferences.IsCompanySelected
    End Function

    ''' <summary>
    ''' Activates the product once per run: with the licence held on this machine, or else with the
    ''' profile's licence server. With neither, the user is offered the licence dialog.
    ''' </summary>
    Private Function CheckLicense(Cfg As DbConfig) As Boolean
        If Licensing.IsActivated() <> Licensing.SecurityResult.DENEGATE Then Return True

        If Not Config.LocalLicense.HasValue AndAlso String.IsNullOrEmpty(Cfg.LicenseServerName) Then
            Using Dlg As CommonDialogs.DlgLicencia = Pribeza.Injection.Injection.Resolve(Of CommonDialogs.DlgLicencia)()
                Return Dlg.ShowDialog() = DialogResult.OK
            End Using
        End If

        Cursor.Current = Cursors.WaitCursor
        Try
            If Config.LocalLicense.HasValue Then
                Licensing.CheckLicense(Config.LocalLicense.Value)
            Else
                Licensing.ActivateLicense(Config.AppId, Config.AppVersion, Cfg.LicenseServerName, Cfg.LicenseServerPort)
            End If
            Return True
        Catch ex As Exception
            MessageBox.Show("Se ha producido el siguiente error verificando la licencia de uso: " & vbNewLine & ex.Message, "Error de licencia", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Function
#End Region

#Region " Ventanas "
    ''' <summary>
    ''' The main window, or Nothing before it opens.
    ''' </summary>
    Private Function MainWindow() As FrmInicio
        Return Application.OpenForms.OfType(Of FrmInicio)().FirstOrDefault()
    End Function

    ''' <summary>
    ''' Builds the form (through the injection container, with Args for its constructor) and shows
    ''' it inside the main window. Nothing when FormType is Nothing or the user may not open it.
    ''' </summary>
    Public Function ShowForm(FormType As Type, ParamArray Args() As Object) As Form
        Dim Form As Form = CreateForm(FormType, Args)
        If Form Is Nothing Then Return Nothing
        Return ShowForm(Form)
    End Function

    ''' <summary>
    ''' Shows the form as a tab of the main window or as its MDI child, as the user navigates.
    ''' </summary>
    Public Function ShowForm(Form As Form) As Form
        If Form Is Nothing OrElse Form.IsDisposed Then Return Nothing

        Dim Main As FrmInicio = MainWindow()
        If Main IsNot Nothing AndAlso Form IsNot Main Then
            If GlobalCompoments.Preferences.CurrentUser.TabNavigation Then
                If Pribeza.WinForms.TabWindows.GetTabFromForm(Form) Is Nothing Then Main.DockPanel.TabPages.Add(Form)
            Else
                Form.MdiParent = Main
            End If
        End If
        Form.Show()
        Form.Activate()
        Return Form
    End Function

    ''' <summary>
    ''' Builds the form as ShowForm does and shows it modally over the main window.
    ''' </summary>
    Public Function ShowDialog(FormType As Type, ParamArray Args() As Object) As DialogResult
        Dim Dlg As Form = CreateForm(FormType, Args)
        If Dlg Is Nothing Then Return DialogResult.None
        Using Dlg
            Return Dlg.ShowDialog(MainWindow())
        End Using
    End Function

    Private Function CreateForm(FormType As Type, Args() As Object) As Form
        If FormType Is Nothing Then Return Nothing
        Try
            Return Pribeza.Injection.Injection.Resolve(Of Form)(FormType, If(Args, New Object() {}))
        Catch ex As TargetInvocationException When ex.InnerException IsNot Nothing
            ' VerifyDenied, or the window refusing with DeniedAccessException, has already told the user.
            If TypeOf ex.InnerException Is UnauthorizedAccessException OrElse TypeOf ex.InnerException Is Components.DeniedAccessException Then Return Nothing
            ExceptionDispatchInfo.Capture(ex.InnerException).Throw()
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Called by each window as it is built: a window denied to the user, or whose password the
    ''' user doesn't give, is refused with UnauthorizedAccessException.
    ''' </summary>
    Public Sub VerifyDenied(FormType As Type)
        Select Case GlobalCompoments.Preferences.Permisos.GetRealAccess(FormType.FullName)

            Case TiposDeAcceso.Denegado
                MessageBox.Show("El usuario no tiene permiso de acceso a la opción que trata de acceder." + vbNewLine + "Para más información contacte con el administrador de la aplicación.", "Acceso Denegado", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Throw New UnauthorizedAccessException("Acceso denegado a " & FormType.FullName)

            Case TiposDeAcceso.Password
                Dim S As String = String.Empty
                Do
                    If Pribeza.WinForms.InputBox.ShowDialog("Se requiere contraseña", "Inserte la contraseña para acceder a la opción seleccionada", S, "*") = DialogResult.Cancel Then
                        Throw New UnauthorizedAccessException("Acceso cancelado a " & FormType.FullName)
                    End If
                    If String.Compare(GlobalCompoments.Preferences.Permisos.GetRealPassword(FormType.FullName), S) = 0 Then Exit Do

                    MessageBox.Show("La contraseña no es correcta. Inténtelo de nuevo.", "Contraseña incorrecta", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Loop

        End Select
    End Sub
#End Region

#Region " Mensajes "
    ''' <summary>
    ''' Shows the last error of the default connection.
    ''' </summary>
    Public Sub ShowDbErrorMessage()
        ShowDbErrorMessage(IConn.DefaultConnection?.LastErrorMsg)
    End Sub

    Public Sub ShowDbErrorMessage(Ex As Exception)
        Dim Texto As String

        If Ex Is Nothing Then
            Texto = "Se ha producido un error en la base de datos."
        ElseIf TypeOf Ex Is DBSimpleFailException Then
            ' A rule of the program, not a fault: its message is all the user needs.
            MessageBox.Show(Ex.Message, "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return
        ElseIf TypeOf Ex Is SqlException AndAlso CType(Ex, SqlException).Number = 547 AndAlso FKErrorParser.FKErrorParser.ParseMessage(CType(Ex, SqlException)) Then
            Texto = String.Format("No se puede completar la operación: los datos están relacionados con la tabla {0}.{1} (restricción {2}).",
                                  FKErrorParser.FKErrorParser.Schema, FKErrorParser.FKErrorParser.DataTable, FKErrorParser.FKErrorParser.NombreRestriccion)
        Else
            Texto = "Se ha producido un error en la base de datos:" & vbNewLine & Ex.Message
        End If

        MessageBox.Show(Texto, "Error en la base de datos", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub

    ''' <summary>
    ''' Confirms an irreversible operation: besides the warning, the user must type back a random
    ''' code, so it can't be accepted by pressing Enter.
    ''' </summary>
    Public Function RandomQuest(Title As String, Message As String) As Boolean
        If MessageBox.Show(Message & vbNewLine & vbNewLine & "¿Desea continuar?", Title, MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then Return False

        Dim Codigo As String = New Random().Next(1000, 10000).ToString
        Dim S As String = String.Empty
        If Pribeza.WinForms.InputBox.ShowDialog(Title, "Escriba el código " & Codigo & " para confirmar", S) <> DialogResult.OK Then Return False
        If String.Compare(S.Trim, Codigo) = 0 Then Return True

        MessageBox.Show("El código introducido no es correcto. La operación no se realizará.", Title, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Return False
    End Function

    ''' <summary>
    ''' The colour the user picks, or the given one when the dialog is cancelled.
    ''' </summary>
    Public Function SelectColor(Color As Color) As Color
        Using Dlg As New ColorDialog With {.Color = Color, .AnyColor = True, .FullOpen = True}
            If Dlg.ShowDialog() = DialogResult.OK Then Return Dlg.Color
        End Using
        Return Color
    End Function
#End Region

#Region " Informes "
    ''' <summary>
    ''' Gives the report the data computed for it. Nothing (the query failed or was cancelled)
    ''' keeps the data it had.
    ''' </summary>
    Public Sub SetDataSourceHelper(Report As CrystalDecisions.CrystalReports.Engine.ReportDocument, Data As DataSet)
        If Report Is Nothing OrElse Data Is Nothing Then Exit Sub
        Report.SetDataSource(Data)
    End Sub
#End Region

#Region " Bloqueo por inactividad "
    ''' <summary>
    ''' Counts down Config.IdleTime seconds from the last key or mouse input, then locks the main
    ''' window (FrmInicio.ShowLockDialog). Stopped (infinite due time) while it must not fire.
    ''' </summary>
    Public ReadOnly IdleTimer As New System.Threading.Timer(AddressOf IdleTimerElapsed, Nothing, Timeout.Infinite, Timeout.Infinite)

    Private IdleFilter As IdleMessageFilter

    ''' <summary>
    ''' Starts watching the input, once, and starts the countdown when Config.LockOnIdle is set.
    ''' </summary>
    Friend Sub StartIdleTimer()
        If IdleFilter Is Nothing Then
            IdleFilter = New IdleMessageFilter
            Application.AddMessageFilter(IdleFilter)
        End If
        ResetIdleTimer()
    End Sub

    Private Sub ResetIdleTimer()
        If Config.LockOnIdle Then
            IdleTimer.Change(CInt(Config.IdleTime) * 1000, Timeout.Infinite)
        Else
            IdleTimer.Change(Timeout.Infinite, Timeout.Infinite)
        End If
    End Sub

    ''' <summary>
    ''' Runs on a pool thread: the lock is shown on the main window's thread. While a progress
    ''' dialog works, the countdown starts again instead.
    ''' </summary>
    Private Sub IdleTimerElapsed(State As Object)
        Dim Main As FrmInicio = MainWindow()
        If Main Is Nothing OrElse Not Main.IsHandleCreated OrElse Not Config.LockOnIdle Then Exit Sub
        If Pribeza.Threading.ProgressDialog.IsActive Then
            ResetIdleTimer()
            Exit Sub
        End If
        Main.BeginInvoke(New MethodInvoker(AddressOf Main.ShowLockDialog))
    End Sub

    ''' <summary>
    ''' Restarts the countdown on each key press, click, wheel turn or real mouse movement.
    ''' </summary>
    Private Class IdleMessageFilter
        Implements IMessageFilter

        Private Const WM_KEYDOWN As Integer = &H100
        Private Const WM_SYSKEYDOWN As Integer = &H104
        Private Const WM_MOUSEMOVE As Integer = &H200
        Private Const WM_LBUTTONDOWN As Integer = &H201
        Private Const WM_RBUTTONDOWN As Integer = &H204
        Private Const WM_MBUTTONDOWN As Integer = &H207
        Private Const WM_MOUSEWHEEL As Integer = &H20A

        Private LastPoint As New Point(-1, -1)

        Public Function PreFilterMessage(ByRef m As Message) As Boolean Implements IMessageFilter.PreFilterMessage
            Select Case m.Msg
                Case WM_KEYDOWN, WM_SYSKEYDOWN, WM_LBUTTONDOWN, WM_RBUTTONDOWN, WM_MBUTTONDOWN, WM_MOUSEWHEEL
                    ResetIdleTimer()
                Case WM_MOUSEMOVE
                    ' Repeated moves at the same point are not input.
                    If Control.MousePosition <> LastPoint Then
                        LastPoint = Control.MousePosition
                        ResetIdleTimer()
                    End If
            End Select
            Return False
        End Function
    End Class
#End Region

End Module
End Namespace
