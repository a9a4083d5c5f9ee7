Namespace My

    Partial Friend Class MyApplication

        ''' <summary>
        ''' Before the main window: the user logs in (automatically with the remembered profile,
        ''' user and password when the login dialog was told to), which connects, checks the
        ''' licence and sets the user and the company. Without a login the program ends here.
        ''' </summary>
        Private Sub MyApplication_Startup(sender As Object, e As Global.Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup
            Dim Conectado As Boolean = False

            If Config.AutoConectar AndAlso Config.DbConfigList.ContainsKey(Config.LastConfigID) Then
                Conectado = Tools.ConnectDb(Config.DbConfigList(Config.LastConfigID), Config.LastUserName, Config.LastPassword)
            End If

            If Not Conectado Then
                Using Dlg As CommonDialogs.DlgLogin = Pribeza.Injection.Injection.Resolve(Of CommonDialogs.DlgLogin)()
                    Conectado = Dlg.Login()
                End Using
            End If

            If Not Conectado Then
                e.Cancel = True
                Exit Sub
            End If

            ' Warehouse, till and salesperson given on the command line (/A: /C: /V:).
            FENLEREN.Data.GlobalCompoments.Preferences.SetCommandLineArgs(e.CommandLine.ToArray())
            Tools.StartIdleTimer()
        End Sub

        Private Sub MyApplication_UnhandledException(sender As Object, e As Global.Microsoft.VisualBasic.ApplicationServices.UnhandledExceptionEventArgs) Handles Me.UnhandledException
            Using Dlg As New CommonDialogs.DlgUnhandledException(e.Exception)
                Dlg.ShowDialog()
            End Using
            e.ExitApplication = False
        End Sub

    End Class

End Namespace
