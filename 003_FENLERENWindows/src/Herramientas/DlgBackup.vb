' Backs up the current SQL Server database to a file the user picks, and shows progress while it
' runs. The backup button checks the path, adds ".bak" when there is no extension, and asks for
' confirmation. It then shows the progress controls, sets BackupOK to True and calls
' BackupDatabase. BackupDatabase runs BACKUP DATABASE and sends server messages to OnInfoMessage,
' which moves the progress bar and clears BackupOK on a real error. BackupOK must be True before
' the call, because nothing else sets it back.
Imports System.Data.SqlClient
Imports FENLEREN.Windows.Components
Imports FENLEREN.Data
Imports FENLEREN.Windows.Config
Imports FENLEREN.Windows.Tools.Tools

Namespace Herramientas
<BlockableForm("Herramientas", "Copia de Seguridad")> Public Class DlgBackup
    Inherits BaseDialog

    ''' <summary>
    ''' Shared success flag. CmdBackup_Click sets it True, OnInfoMessage and the ExecuteNonQuery
    ''' catch only ever set it False, and BackupDatabase returns it.
    ''' </summary>
    Private BackupOK As Boolean = False

    Public Sub New()
        InitializeComponent()
        VerifyDenied(Me.GetType)

    End Sub

    ''' <summary>
    ''' Returns False without reading BackupOK when the connection cannot open. Otherwise it returns
    ''' BackupOK as the handler and the catch left it, and shows the success box only when it is
    ''' still True.
    ''' </summary>
    Private Function BackupDatabase() As Boolean
        Dim sqlConexion As New SqlConnection(GlobalCompoments.Preferences.CurrentConection.ConnectionString)

        ' With this set, errors of severity 16 or lower arrive through InfoMessage instead of
        ' being thrown. That is why OnInfoMessage must treat Class above 10 as a failure.
        sqlConexion.FireInfoMessageEventOnUserErrors = True
        AddHandler sqlConexion.InfoMessage, AddressOf Me.OnInfoMessage

        Try
            sqlConexion.Open()
        Catch ex As Exception
            MessageBox.Show("No se ha podido establecer la conexión con la base de datos!" & vbNewLine & _
                            ex.Message, "Error de conexión", MessageBoxButtons.OK, MessageBoxIcon.Error)
            RemoveHandler sqlConexion.InfoMessage, AddressOf Me.OnInfoMessage
            sqlConexion.Dispose()
            sqlConexion = Nothing
            Return False
        End Try

        Dim strSql As String = "BACKUP DATABASE @DbName TO DISK = @Disk WITH FORMAT, NAME = @BackupName, STATS = 1"

        Dim cmBackupDB As New SqlCommand(strSql, sqlConexion)
        cmBackupDB.Parameters.AddWithValue("@DbName", Config.Config.DbConfigList(Config.Config.LastConfigID).DbName)
        cmBackupDB.Parameters.AddWithValue("@Disk", TxtUbicacion.Text)
        cmBackupDB.Parameters.AddWithValue("@BackupName", "Copia de seguridad de Pribeza Gestión")
        ' A large backup would otherwise be cut off by the default command timeout and reported as
        ' a failure.
        cmBackupDB.CommandTimeout = 0 'Espera indefinida
        Try
            ' Runs on the UI thread, so the InfoMessage handler updates the controls from inside
            ' this call.
            cmBackupDB.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show("Se ha producido un error realizando la copia de seguridad: " & vbNewLine & _
                            ex.Message, "Error!", MessageBoxButtons.OK, MessageBoxIcon.Error)
            BackupOK = False
        Finally
            cmBackupDB.Dispose()
            cmBackupDB = Nothing
            RemoveHandler sqlConexion.InfoMessage, AddressOf Me.OnInfoMessage
            sqlConexion.Dispose()
            sqlConexion = Nothing
        End Try

        If BackupOK Then
            MessageBox.Show("La copia de seguridad de sus datos se ha completado correctamente.", "Copia de seguridad terminada", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End If

        Return BackupOK
    End Function

    Private Sub OnInfoMessage(ByVal sender As Object, ByVal e As SqlInfoMessageEventArgs)

        Dim err As SqlError
        For Each err In e.Errors
            ' Any message that is not the progress message is judged by severity alone. Class 10
            ' or lower is skipped.
            If err.Number <> 3211 Then 'Mensaje de porcentaje...
                If err.Class <= 10 Then 'no son errores
                    'Este es un mensaje informativo.
                    Continue For
                Else 'Son errores de verdad
                    MessageBox.Show("Ha ocurrido un error mientras se hacía la copia de seguridad!" & vbNewLine & err.Message, "Error en la copia de seguridad", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    BackupOK = False
                    Exit For
                End If

            Else 'es el mensaje de porcentaje
                ' Reads the leading digits of the message. For "45 percent processed.", i=0 gives
                ' valor 4, i=1 gives 45, and the space at i=2 stops the loop with 45. A message
                ' that does not start with a digit leaves valor at 0.
                Dim i As Integer = 0
                Dim valor As Integer = 0
                While (i < err.Message.Length)
                    If Not Char.IsDigit(err.Message.Chars(i)) Then Exit While
                    valor = CInt(err.Message.Substring(0, i + 1))
                    i += 1
                End While

                'entrar el valor en el control
                LblStatus.Text = String.Format("Porcentaje de copia completado: {0}%", valor)
                ' The UI thread is busy inside ExecuteNonQuery, so the label has to be repainted
                ' explicitly.
                LblStatus.Refresh()
                PgBar.Value = valor

            End If
            ' Only the first error in each event's collection is handled.
            Exit For 'Este evento siempre se mostrará de 1 en 1
        Next err

    End Sub

#Region " Eventos del formulario "

    Private Sub CmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
     Handles CmdExit.Click

        Me.Close()

    End Sub

    Private Sub CmdOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
     Handles CmdOpen.Click

        ' Starts the dialog at the typed path, or at "Backup.bak" when the box is empty.
        SaveDialog.FileName = TxtUbicacion.Text
        If TxtUbicacion.Text = String.Empty Then
            SaveDialog.FileName = "Backup.bak"
        End If

        If SaveDialog.ShowDialog() = DialogResult.OK Then
            TxtUbicacion.Text = SaveDialog.FileName
        End If

    End Sub

    Private Sub CmdBackup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
     Handles CmdBackup.Click

        If TxtUbicacion.Text.Trim = String.Empty Then
            MessageBox.Show("No ha indicado una ubicación de archivo válida", "Aviso!", MessageBoxButtons.OK, MessageBoxIcon.Information)
            TxtUbicacion.Select()
            Exit Sub
        End If

        ' The whole path is checked against the characters that are invalid anywhere in a path.
        Dim invalidChars As Char() = System.IO.Path.GetInvalidPathChars()
        For Each invalidChar As Char In invalidChars
            If TxtUbicacion.Text.Contains(invalidChar) Then
                MessageBox.Show(String.Format("Ha incuido el símbolo inválido ""{0}"" en el path para el archivo de destino de la copia." & vbNewLine & _
                                              "Debe quitar el caracter extraño o sustituirlo por otro.", invalidChar), "Path de archivo inválido", MessageBoxButtons.OK, MessageBoxIcon.Information)
                TxtUbicacion.Select()
                Exit Sub
            End If
        Next invalidChar

        ' Only the file name part is checked here, because the file-name set includes separators
        ' such as "\" and ":" that are legal in the directory part.
        invalidChars = System.IO.Path.GetInvalidFileNameChars
        For Each invalidChar As Char In invalidChars
            If System.IO.Path.GetFileName(TxtUbicacion.Text).Contains(invalidChar) Then
                MessageBox.Show(String.Format("Ha incuido el símbolo inválido ""{0}"" en el path para el archivo de destino de la copia." & vbNewLine & _
                                              "Debe quitar el caracter extraño o sustituirlo por otro.", invalidChar), "Path de archivo inválido", MessageBoxButtons.OK, MessageBoxIcon.Information)
                TxtUbicacion.Select()
                Exit Sub
            End If
        Next invalidChar

        ' For example, "C:\copias\datos" becomes "C:\copias\datos.bak", while "datos.old" is kept
        ' as typed.
        If Not System.IO.Path.HasExtension(TxtUbicacion.Text) Then
            TxtUbicacion.Text &= ".bak"
        End If

        ' The default button is No, so pressing Enter on this box cancels.
        If MessageBox.Show("Se dispone a realizar una copia de seguridad de la base de datos." & vbNewLine & _
                           "Este proceso puede consumir bastante tiempo y reducir el rendimiento del resto de los usuarios." & vbNewLine & _
                           "¿Desea continuar con el proceso de copia?", "¿Realizar copia de seguridad?", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.No Then
            Exit Sub
        End If

        LblStatus.Text = "Porcentaje de copia completado: 0%"
        LblStatus.Show()
        PgBar.Value = 0
        PgBar.Show()

        BackupOK = True
        ' The return value is ignored because every outcome has already shown its own message box.
        BackupDatabase()

        ' Hidden after every outcome, including a failed connection.
        LblStatus.Hide()
        PgBar.Hide()

    End Sub

    Private Sub TxtUbicacion_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
     Handles TxtUbicacion.KeyDown

        ' Enter starts the backup. SuppressKeyPress keeps the key from also reaching the text box.
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            e.SuppressKeyPress = True
            CmdBackup.PerformClick()
        End If

    End Sub

#End Region

End Class
End Namespace
