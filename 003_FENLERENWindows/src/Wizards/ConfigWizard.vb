' Edits a database connection configuration in a three-page wizard. The constructor adds the
' pages, then fills their controls from the given object. On finish, SaveConfig copies the
' controls back into DbCFG. LoadConfig and SaveConfig find each page by its index and cast it to
' its page type, so the AddPage order must stay Page1, Page2, Page3.
Imports Pribeza.WinForms

Namespace Wizards

    Friend Class ConfigWizard
        Inherits Wizard
        ''' <summary>
        ''' Holds the configuration passed to the constructor, and SaveConfig writes into it when
        ''' the wizard is finished.
        ''' </summary>
        Friend DbCFG As FENLEREN.Data.Common.DbConfig
        Sub New(ByVal Config As FENLEREN.Data.Common.DbConfig)
            Me.DbCFG = Config
            Me.LeftBannerVisible = False
            Me.TopBannerVisible = True
            Me.WizardSize = New Size(420, 380)
            Me.TitleString = "Configuración de conexión al servidor"
            Me.WizardTitle = "Editar configuración"
            ' This order fixes Page(0), Page(1) and Page(2), which are the indexes the load and
            ' save casts depend on.
            AddPage(New CW_Page1)
            AddPage(New CW_Page2)
            AddPage(New CW_Page3)
            ' This call has to come after the AddPage calls because it reads the pages by index.
            LoadConfig(Config)
        End Sub

#Region "Báse Funciones"
        ''' <summary>
        ''' When SaveConfig returns False, finishing is cancelled and the base handler is skipped.
        ''' </summary>
        Protected Overrides Sub OnQueryFinalize(ByVal e As System.ComponentModel.CancelEventArgs)
            If Not SaveConfig(Me.DbCFG) Then
                e.Cancel = True
                Exit Sub
            End If
            MyBase.OnQueryFinalize(e)
        End Sub

        Private Function SaveConfig(ByRef File As FENLEREN.Data.Common.DbConfig) As Boolean
            File.Name = CType(Me.Page(0), CW_Page1).TxtNombre.Text
            File.Password = CType(Me.Page(0), CW_Page1).TxtPassWord.Text
            File.InstanceName = CType(Me.Page(1), CW_Page2).CmbSqlInstance.Text
            File.DbName = CType(Me.Page(2), CW_Page3).CmbDataBase.Text
            File.AuthSQL = CType(Me.Page(1), CW_Page2).RbAuthSql.Checked
            File.DbUserName = CType(Me.Page(1), CW_Page2).TxtUsuario.Text
            File.DbPassword = CType(Me.Page(1), CW_Page2).TxtSqlPassword.Text
            File.LicenseServerName = CType(Me.Page(1), CW_Page2).TxtLicenseServer.Text
            File.LicenseServerPort = Convert.ToInt32(CType(Me.Page(1), CW_Page2).TxtLicenseServerPort.Value)
            Return True
        End Function

        Private Sub LoadConfig(ByVal CFG As FENLEREN.Data.Common.DbConfig)
            CType(Me.Page(0), CW_Page1).TxtNombre.Text = CFG.Name
            CType(Me.Page(0), CW_Page1).TxtPassWord.Text = CFG.Password
            ' The repeat box gets the same password, so page one's match check passes on an
            ' unchanged password.
            CType(Me.Page(0), CW_Page1).TextBox1.Text = CFG.Password
            If CFG.InstanceName <> String.Empty Then
                ' Clears any selected item before the instance name is typed into the combo box's
                ' text.
                CType(Me.Page(1), CW_Page2).CmbSqlInstance.SelectedItem = Nothing
            End If
            CType(Me.Page(1), CW_Page2).CmbSqlInstance.Text = CFG.InstanceName
            If Not CFG.AuthSQL Then
                CType(Me.Page(1), CW_Page2).RBAuthWindows.Checked = True
            Else
                CType(Me.Page(1), CW_Page2).RbAuthSql.Checked = True
            End If
            CType(Me.Page(2), CW_Page3).CmbDataBase.Text = CFG.DbName
            CType(Me.Page(1), CW_Page2).TxtUsuario.Text = CFG.DbUserName
            CType(Me.Page(1), CW_Page2).TxtSqlPassword.Text = CFG.DbPassword
            'Si esta sobre escrita no debe solicitar el nombre del servidor
            If Not Config.Config.LocalLicense.HasValue Then
                CType(Me.Page(1), CW_Page2).TxtLicenseServer.Text = CFG.LicenseServerName
                CType(Me.Page(1), CW_Page2).TxtLicenseServerPort.Value = CFG.LicenseServerPort
            Else
                ' The license controls are only disabled here, not filled, so SaveConfig later
                ' stores whatever text and value they already hold.
                CType(Me.Page(1), CW_Page2).TxtLicenseServer.Enabled = False
                CType(Me.Page(1), CW_Page2).TxtLicenseServerPort.Enabled = False
            End If
        End Sub

#End Region

    End Class

End Namespace
