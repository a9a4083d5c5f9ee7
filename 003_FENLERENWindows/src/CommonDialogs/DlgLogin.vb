' Shows the login dialog, where the user picks a saved database connection, enters a user name and
' password, and manages the list of saved connections. Login fills the controls from Config and
' blocks in ShowDialog. BtnAceptar_Click closes the dialog with OK only after Tools.ConnectDb
' succeeds, and only then saves the chosen settings back to Config. The menu handlers that add,
' edit, import or remove a connection change Config.DbConfigList, save Config and call
' LoadConfiguration so the combo matches the list. Editing and exporting first pass through
' ValidatePassword when the connection has a password of its own.
Imports System.ComponentModel
Imports FENLEREN.Data
Imports FENLEREN.Windows.Config
Imports FENLEREN.Data.Common
Imports FENLEREN.Windows.Wizards
Imports System.Reflection
Imports FENLEREN.Windows.Tools
Imports Pribeza.Injection

Namespace CommonDialogs
    Public Class DlgLogin
        Inherits Pribeza.Language.LanguageForm

#Region "Constructors and destructors"

        ''' <summary>
        ''' Returns True only when the dialog closes with OK, which happens only from a successful
        ''' connect in BtnAceptar_Click. Setting ChkAutoconectar first may force ChkRememberPassword
        ''' on through its CheckedChanged handler, but the next line then overwrites it with the
        ''' saved value.
        ''' </summary>
        Public Function Login() As Boolean

            ChkAutoconectar.Checked = Config.AutoConectar
            ChkRememberPassword.Checked = Config.RememberPassWord
            TXTNomUsu.Text = Config.LastUserName
            If Config.RememberPassWord Then
                TXTPass.Text = Config.LastPassword
            End If
            ' Fills the combo after the text fields and reselects Config.LastConfigID, so the last
            ' used connection is preselected.
            Call LoadConfiguration()
            Return Me.ShowDialog() = System.Windows.Forms.DialogResult.OK

        End Function
#End Region
#Region "Event handlers"


        Private Sub DlgLogin_Load(sender As Object, e As System.EventArgs) _
        Handles Me.Load


            Dim assemblyVersion As Version = Reflection.Assembly.GetAssembly(GetType(DlgLogin)).GetName.Version


            ' Pads minor to two digits and build to four, so Major 3, Minor 5, Build 42 gives
            ' "3.05.0042".
            Dim appversion As String = String.Format("{0}.{1}.{2}", assemblyVersion.Major, assemblyVersion.Minor.ToString.PadLeft(2, "0"c), assemblyVersion.Build.ToString.PadLeft(4, "0"c))

            LblNombreProducto.Text = New ApplicationServices.AssemblyInfo(FENLEREN.Windows.Config.Config.Assembly).ProductName

            ' The first label line appears only when this assembly's version differs from
            ' Config.AppVersion. Otherwise the label starts empty and the following lines append
            ' to it.
            If appversion <> FENLEREN.Windows.Config.Config.AppVersion Then
                LblVersion.Text = String.Format("Versión de la Matriz de Dravinia: {0}{1}", appversion, vbNewLine)
            Else
                Me.LblVersion.Text = String.Empty
            End If
            Me.LblVersion.Text += "Versión de la aplicación: " + Config.AppVersion + vbNewLine
            Me.LblVersion.Text += "Versión de la Base de Datos: " + 1.112D.ToString()

        End Sub

        Private Sub BtnSalir_Click(sender As System.Object, e As System.EventArgs) Handles BtnCancelar.Click

            Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
            Me.Close()

        End Sub

        Private Sub BtnNueva_Click(sender As System.Object, e As System.EventArgs) Handles BtnOpciones.Click

            MnuOpciones.Show(BtnOpciones, BtnOpciones.Width - 1, 1)

        End Sub

        Private Sub BtnAceptar_Click(sender As System.Object, e As System.EventArgs) Handles BtnAceptar.Click

            ' CmbConfig can be hidden while ChkAdvanced is unchecked, so this is where the user is
            ' told a server must be chosen.
            If CmbConfig.SelectedItem Is Nothing Then

                MessageBox.Show("Debe seleccionar un servidor de destino", "Servidor requerido", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub

            End If

            ' If the connect fails, nothing is saved and the dialog stays open for another try.
            If Tools.Tools.ConnectDb(Config.DbConfigList(CmbConfig.IdValue), TXTNomUsu.Text, TXTPass.Text) Then


                Config.LastUserName = TXTNomUsu.Text
                ' The password is stored only when the user asked to remember it. Otherwise the
                ' saved value is cleared.
                Config.LastPassword = If(ChkRememberPassword.Checked, TXTPass.Text, String.Empty)
                Config.LastConfigID = CmbConfig.IdValue
                Config.RememberPassWord = ChkRememberPassword.Checked
                Config.AutoConectar = ChkAutoconectar.Checked


                Config.Save()

                Me.DialogResult = System.Windows.Forms.DialogResult.OK

                Me.Close()

            End If


        End Sub
        Private Sub MnuNuevaConfig_Click(sender As Object, e As System.EventArgs) Handles MnuNuevaConfig.Click

            ' The wizard fills this new DbConfig in place. It is added to the list only if the
            ' wizard ends with OK.
            Dim newCFG As DbConfig = New DbConfig
            Dim cfgWizard As ConfigWizard = New ConfigWizard(newCFG)

            If cfgWizard.ShowDialog = System.Windows.Forms.DialogResult.OK Then

                Config.DbConfigList.Add(newCFG.ID, newCFG)
                ' Rebuilding the combo selects LastConfigID, so the new entry is selected
                ' explicitly afterwards.
                LoadConfiguration()
                CmbConfig.IdValue = newCFG.ID
                Config.Save()

            End If
            cfgWizard.Dispose()

        End Sub
        Private Sub MnuRemoveConfig_Click(sender As Object, e As System.EventArgs) Handles MnuRemoveConfig.Click


            ' Any answer other than No deletes the entry. No is the default button, so pressing
            ' Enter keeps it.
            If MessageBox.Show("¿Está seguro de que desea borrar el servidor seleccionado?", "¿Borrar servidor?", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> System.Windows.Forms.DialogResult.No Then

                Config.DbConfigList.Remove(CmbConfig.IdValue)
                Config.Save()
                ' After removal the combo goes back to LastConfigID, if that key still exists.
                Call LoadConfiguration()

            End If

        End Sub
        Private Sub MnuOpciones_Opening(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles MnuOpciones.Opening


            ' Remove, edit and export all act on the selected entry, so they are enabled only
            ' while something is selected. New, import and lock stay available.
            MnuRemoveConfig.Enabled = CmbConfig.SelectedIndex >= 0
            MnuEditaConfig.Enabled = CmbConfig.SelectedIndex >= 0
            MnuExportConfig.Enabled = CmbConfig.SelectedIndex >= 0

        End Sub
        Private Sub MnuEditaConfig_Click(sender As Object, e As System.EventArgs) Handles MnuEditaConfig.Click

            If CmbConfig.SelectedItem IsNot Nothing Then

                Dim editCFG As DbConfig = Config.DbConfigList(CmbConfig.IdValue)
                'Edit configuration
                If Not ValidatePassword(editCFG) Then
                    Exit Sub
                End If

                Dim cfgWizard As ConfigWizard = New ConfigWizard(editCFG)

                ' The wizard edits the DbConfig held in the list directly, so the list needs no
                ' re-add. The combo is rebuilt to show a possibly changed name.
                If cfgWizard.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                    Call LoadConfiguration()
                    CmbConfig.IdValue = editCFG.ID
                    Config.Save()

                End If
                cfgWizard.Dispose()


            End If

        End Sub

        Private Sub TXTPass_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles TXTPass.KeyDown

            ' Enter in the password box acts like the accept button. SuppressKeyPress stops the
            ' key from also reaching the text box.
            If e.KeyCode = Keys.Return Then

                e.Handled = True
                e.SuppressKeyPress = True
                BtnAceptar_Click(BtnAceptar, EventArgs.Empty)

            End If


        End Sub


        Private Sub MnuImportConfig_Click(sender As Object, e As System.EventArgs) Handles MnuImportConfig.Click

            Dim dbconfig As DbConfig = Nothing
            Dim sr As String

            'Show dialog to the file path
            With New OpenFileDialog()

                .Title = "Importar archivo de configuración"
                .Filter = "Archivos de configuración|*.dbcfg|Todos los archivos|*.*"
                .DefaultExt = ".dbcfg"
                .CheckFileExists = True
                .CheckPathExists = True
                .SupportMultiDottedExtensions = True
                .Multiselect = False

                Dim dlgRes As DialogResult = .ShowDialog(Me)
                sr = .FileName
                .Dispose()

                If dlgRes <> System.Windows.Forms.DialogResult.OK Then Exit Sub

            End With

            ' From here on sr holds the file contents instead of the path.
            sr = System.IO.File.ReadAllText(sr)


            Dim pwd As String = String.Empty


            Try
                ' Any failure while decoding the file is reported to the user as a wrong password,
                ' and nothing is added.
                dbconfig = FENLEREN.Data.Common.DbConfig.LoadFromBase64(sr, pwd)
            Catch ex As Exception
                MessageBox.Show("La contraseña que ha introducida no es válida.", "Error de contraseña", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End Try

            ' An imported entry may share an ID with an existing one, so new IDs are generated
            ' until the key is free.
            While Config.DbConfigList.ContainsKey(dbconfig.ID)
                'Evitamos colisiones con un nuevo ID
                dbconfig.GenerateNewID()

            End While

            Config.DbConfigList.Add(dbconfig.ID, dbconfig)
            Config.Save()

            Me.LoadConfiguration()
            Me.CmbConfig.IdValue = dbconfig.ID

            MessageBox.Show("Configuración importada con éxito", "Importar configuración", MessageBoxButtons.OK, MessageBoxIcon.Information)

        End Sub

        ''' <summary>
        ''' Export writes the selected entry as a base64 string in the chosen file, but only after
        ''' its password check passes.
        ''' </summary>
        Private Sub MnuExportConfig_Click(sender As Object, e As EventArgs) Handles MnuExportConfig.Click
            Dim newCFG As DbConfig = Config.DbConfigList(CmbConfig.IdValue)
            If Not ValidatePassword(newCFG) Then
                Exit Sub
            End If

            Dim pwd As String = String.Empty

            'Show dialog to get file path
            With New SaveFileDialog()

                .Title = "Exportar archivo de configuración"
                .Filter = "Archivos de configuración|*.dbcfg|Todos los archivos|*.*"
                .DefaultExt = ".dbcfg"
                .CheckFileExists = False
                .CheckPathExists = True
                .SupportMultiDottedExtensions = True
                If .ShowDialog(Me) = DialogResult.OK Then

                    IO.File.WriteAllText(.FileName, newCFG.ToBase64(pwd))
                    MessageBox.Show("Fichero exportado con éxito", "Exportación de configuración", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If

                .Dispose()
            End With


        End Sub

        Private Sub ChkAutoconectar_CheckedChanged(sender As Object, e As System.EventArgs) Handles ChkAutoconectar.CheckedChanged

            ' Auto-connect keeps "remember password" checked and locks that box. Unchecking
            ' auto-connect unlocks the box but leaves it checked.
            If ChkAutoconectar.Checked Then
                ChkRememberPassword.Checked = True
            End If
            ChkRememberPassword.Enabled = Not ChkAutoconectar.Checked

        End Sub

        ''' <summary>
        ''' Where the left button went down on the form background; the window has no border, so
        ''' dragging from there moves it. Done by the form itself rather than through user32's
        ''' title-bar message, which Mono doesn't have.
        ''' </summary>
        Private DragStart As Point?

        ''' <summary>
        ''' Recorded in client coordinates. MouseMove compares later positions against this point.
        ''' </summary>
        Private Sub DlgLogin_MouseDown(sender As Object, e As MouseEventArgs) Handles Me.MouseDown
            If e.Button = System.Windows.Forms.MouseButtons.Left Then
                DragStart = e.Location
            End If
        End Sub

        Private Sub DlgLogin_MouseMove(sender As Object, e As MouseEventArgs) Handles Me.MouseMove
            If DragStart.HasValue AndAlso e.Button = System.Windows.Forms.MouseButtons.Left Then
                ' Moves the form by how far the pointer has moved from the press point. A press at
                ' (10,10) followed by a move to (15,12) shifts the form 5 right and 2 down. After
                ' the move the pointer is back at (10,10) relative to the form, so the offset does
                ' not build up.
                Me.Location = New Point(Me.Left + e.X - DragStart.Value.X, Me.Top + e.Y - DragStart.Value.Y)
            End If
        End Sub

        Private Sub DlgLogin_MouseUp(sender As Object, e As MouseEventArgs) Handles Me.MouseUp
            ' Clearing the point ends the drag, so later moves without a fresh press do nothing.
            DragStart = Nothing
        End Sub

        Private Sub ChkAdvanced_CheckedChanged(sender As Object, e As EventArgs) Handles ChkAdvanced.CheckedChanged

            'Mostramos los conectores avanzados
            Me.LblConfiguracion.Visible = Me.ChkAdvanced.Checked
            Me.CmbConfig.Visible = Me.ChkAdvanced.Checked
            Me.BtnOpciones.Visible = Me.ChkAdvanced.Checked
            Me.ChkAutoconectar.Visible = Me.ChkAdvanced.Checked
            Me.ChkRememberPassword.Visible = Me.ChkAdvanced.Checked
            ' The local-license link shows only in advanced mode, and only while Config has no
            ' local license.
            Me.LblLicenciaLocal.Visible = Me.ChkAdvanced.Checked AndAlso (Not Config.LocalLicense.HasValue)

        End Sub

        Private Sub LblLicenciaLocal_Click(sender As Object, e As EventArgs) Handles LblLicenciaLocal.Click

            ' Does nothing once a local license exists. The dialog comes from the Injection
            ' container and is disposed by Using.
            If Config.LocalLicense.HasValue Then Exit Sub

            Using dlg As DlgLicencia = Injection.Resolve(Of DlgLicencia)()
                If dlg.ShowDialog <> DialogResult.OK Then Exit Sub
                ' The link is hidden only after the license dialog returns OK.
                Me.LblLicenciaLocal.Hide()

            End Using

        End Sub

        Private Sub MnuLockConfig_Click(sender As Object, e As EventArgs) Handles MnuLockConfig.Click

            ' Shows the lock-time dialog modally. Its result is not used here.
            Using dlg As New DlgTiempoBloqueo
                dlg.ShowDialog()

            End Using

        End Sub


#End Region
#Region "Methods"

        ''' <summary>
        ''' Carga los datos de config en el combo.
        ''' </summary>
        ''' <remarks></remarks>
        Private Sub LoadConfiguration()

            ' BeginUpdate and EndUpdate batch the rebuild so the combo redraws once. Each item
            ' pairs the display name with its dictionary key, which IdValue then uses to select an
            ' entry.
            Me.CmbConfig.BeginUpdate()
            Me.CmbConfig.Items.Clear()
            For Each item As String In Config.DbConfigList.Keys
                Me.CmbConfig.Items.Add(New Pribeza.WinForms.ExtendedComboItem(Config.DbConfigList(item).Name, item))
            Next
            CmbConfig.IdValue = Config.LastConfigID

            Me.CmbConfig.EndUpdate()

        End Sub

        ''' <summary>
        ''' Returns True at once when the configuration has no password. Otherwise it asks again
        ''' until the password matches, which returns True, or the prompt is cancelled, which
        ''' returns False.
        ''' </summary>
        Private Function ValidatePassword(CFG As DbConfig)

            If CFG.Password = String.Empty Then
                Return True
            End If

            Dim pwd As String = String.Empty
            While True
                pwd = String.Empty
                If Not New Pribeza.WinForms.InputBox("Constraseña", "Indique la contraseña para editar la configuración", "*") With {.MaxLenght = 40, .IsRequired = True, .FailText = "Debe indicar alguna contraseña o cancelar el diálogo"}.ShowDialog(pwd) = System.Windows.Forms.DialogResult.OK Then
                    Return False
                End If

                ' The comparison is case-sensitive. A mismatch shows a message and the loop
                ' prompts again.
                If String.Compare(CFG.Password, pwd) = 0 Then
                    Return True
                Else
                    MessageBox.Show("La contraseña introducida no es correcta." + vbNewLine + "Inténtelo de nuevo.", "Contraseña errónea", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If

            End While
        End Function

#End Region

    End Class
End Namespace
