' Wizard page that collects the SQL Server instance, the authentication mode with its credentials,
' and the license server host and port. When the page is validated, it first checks the license
' server, but only if no local license exists. It then tests the SQL connection and writes all
' entered values into the owning ConfigWizard's DbCFG, where later steps can read them. The
' instance search button fills the instance list.
Imports Pribeza.Licensing
Imports System.Windows.Forms
Imports Pribeza.WinForms
Imports Pribeza.Data
Imports FENLEREN.Windows.Config

Namespace Wizards
Public Class CW_Page2

    Public Sub New()
        Me.InitializeComponent()
        Me.RBAuthWindows.TabStop = False
    End Sub

    Private Sub RbAuthSql_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RbAuthSql.CheckedChanged
        ' Clearing the credential boxes when SQL authentication is turned off stops stale user and
        ' password text from being copied into DbCFG during validation.
        If Me.RbAuthSql.Checked Then
            Me.TxtUsuario.Enabled = True
            Me.TxtSqlPassword.Enabled = True
            Me.LblUsuario.Enabled = True
            Me.LblSqlPassword.Enabled = True
        Else
            Me.TxtUsuario.Enabled = False
            Me.TxtSqlPassword.Enabled = False
            Me.LblUsuario.Enabled = False
            Me.LblSqlPassword.Enabled = False
            Me.TxtUsuario.Text = String.Empty
            Me.TxtSqlPassword.Text = String.Empty
        End If
    End Sub
    Protected Overrides Sub OnValidatePage(ByVal e As System.ComponentModel.CancelEventArgs)

        ' The page is disabled and a wait cursor is shown while network checks run. Both exit
        ' paths, the failed license check and the normal end, restore them.
        Me.Enabled = False
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
        ' A license server check is done only when no local license value is present. With a local
        ' license, the server and port are still saved but never tested.
        If Not Config.Config.LocalLicense.HasValue Then
            Try
                Licensing.TestLicenseServer(Config.Config.AppId, Config.Config.AppVersion,
                    Me.TxtLicenseServer.Text, CInt(Me.TxtLicenseServerPort.Value))
            Catch ex As Exception
                ' Walks the inner exception chain, showing one message box per level, outermost
                ' first.
                Do Until ex Is Nothing
                    MessageBox.Show(ex.Message & vbNewLine & ex.StackTrace,
                    "Error al validar la licencia", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    ex = ex.InnerException
                Loop
                Me.Enabled = True
                System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
                ' Cancelling keeps the wizard on this page.
                e.Cancel = True
                Exit Sub
            End Try

        End If
        'Probar la conexión a SQL Server
        e.Cancel = Not Me.TestConnection
        Me.Enabled = True
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
        ' The settings are copied here whatever TestConnection returned. The cast requires this
        ' page to be hosted by a ConfigWizard.
        CType(Me.Wizard, ConfigWizard).DbCFG.InstanceName = Me.CmbSqlInstance.Text
        CType(Me.Wizard, ConfigWizard).DbCFG.AuthSQL = Me.RbAuthSql.Checked
        CType(Me.Wizard, ConfigWizard).DbCFG.DbUserName = Me.TxtUsuario.Text
        CType(Me.Wizard, ConfigWizard).DbCFG.DbPassword = Me.TxtSqlPassword.Text
        CType(Me.Wizard, ConfigWizard).DbCFG.LicenseServerName = Me.TxtLicenseServer.Text
        CType(Me.Wizard, ConfigWizard).DbCFG.LicenseServerPort = CInt(Me.TxtLicenseServerPort.Value)
    End Sub
    Private Function TestConnection() As Boolean
        ' An empty instance name or a missing SQL user stops the check before any connection
        ' attempt, and focus moves to the field to fix.
        If Me.CmbSqlInstance.Text = String.Empty Then
            MessageBox.Show("Debe indicar un nombre de instancia de SQL Server", "Faltan datos", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.CmbSqlInstance.Focus()
            Return False
        End If
        If Me.RbAuthSql.Checked And Me.TxtUsuario.Text = "" Then
            MessageBox.Show("Debe indicar un nombre de usuario de SQL Server", "Faltan datos", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.TxtUsuario.Focus()
            Return False
        End If
        Try
            ' The second argument is the Windows-authentication flag, the inverse of what is
            ' stored as AuthSQL.
            CnnSQLServer.TestSQLServer(Me.CmbSqlInstance.Text, Me.RBAuthWindows.Checked,
                        Me.TxtUsuario.Text, Me.TxtSqlPassword.Text)
            Return True
        Catch ex As Exception
            MessageBox.Show("Se ha producido un error conectando al servidor:" & vbNewLine &
            ex.Message, "Error de conexión", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End Try
    End Function

    Private Sub CmdSearchServers_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles CmdSearchServers.Click
        Me.CmdSearchServers.Enabled = False
        Me.CmbSqlInstance.BeginUpdate()
        Me.CmbSqlInstance.Items.Clear()
        Cursor.Current = Cursors.WaitCursor

        ' The list is rebuilt from scratch on each search, inside BeginUpdate/EndUpdate so the
        ' combo box redraws once.
        For Each Instance As String In Pribeza.Data.CnnSQLServer.GetInstances
            Me.CmbSqlInstance.Items.Add(Instance)
        Next
        Me.CmbSqlInstance.EndUpdate()
        ' The first instance is auto-selected only when no name is already entered, so text typed
        ' by the user is kept.
        If Me.CmbSqlInstance.Text = String.Empty AndAlso Me.CmbSqlInstance.Items.Count > 0 Then
            Me.CmbSqlInstance.SelectedIndex = 0
        End If
        Cursor.Current = Cursors.Default
        Me.CmdSearchServers.Enabled = True
    End Sub
End Class
End Namespace
