' Third page of a configuration wizard, where the user picks or names a SQL Server database on the
' server chosen on the previous page. Each time the page is shown, the combo is refilled with the
' server's database names, using the instance, authentication mode and credentials from the
' CW_Page2 before it. Validation treats a name found in that list, ignoring case, as existing and
' connects to it through the wizard's DbCFG. An unknown name prompts the user to create the
' database together with its main tables. A separate button deletes the named database once the
' user types a confirmation word.
Imports System.Windows.Forms
Imports Pribeza.Data
Imports Pribeza.WinForms
Imports FENLEREN.Windows.Tools
Imports FENLEREN.Data.MainTables

Namespace Wizards
Public Class CW_Page3

    ''' <summary>
    ''' Refreshing on every show picks up any server changes made when the user goes back to the
    ''' previous page and returns.
    ''' </summary>
    Private Sub CW_Page3_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Visible Then
            ListDataBases()
        End If
    End Sub

    Protected Overrides Sub OnValidatePage(ByVal e As System.ComponentModel.CancelEventArgs)
        ' An empty name cancels validation, so the wizard cannot move past this page.
        If CmbDataBase.Text = String.Empty Then
            MessageBox.Show("Debe indicar un nombre para la base de datos", "Dato requerido", MessageBoxButtons.OK, MessageBoxIcon.Information)
            e.Cancel = True
            Exit Sub
        End If

        'verifico que exista la base de datos
        Dim c As String = CmbDataBase.Text.ToLower()
        Dim Existe As Boolean = False
        For Each value As String In CmbDataBase.Items
            If value.ToLower() = c Then
                Existe = True
                Exit For
            End If
        Next

        If Not Existe Then
            ' The default button is No, so pressing Enter declines creation and keeps the user on
            ' the page.
            If MessageBox.Show("La base de datos seleccionada no existe. ¿Desea crearla?", "¿Crear base de datos?", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.No Then
                e.Cancel = True
                Exit Sub
            Else
                ' A failed creation keeps the user on the page; CreateDataBase has already shown
                ' the error.
                If Not CreateDataBase() Then
                    e.Cancel = True
                    Exit Sub
                End If
            End If
        Else
            CType(Wizard, ConfigWizard).DbCFG.DbName = CmbDataBase.Text

            ' The page validates only when ConnectDb returns True for the configuration with the
            ' chosen name.
            e.Cancel = Not FENLEREN.Windows.Tools.Tools.ConnectDb(CType(Wizard, ConfigWizard).DbCFG)

        End If
    End Sub

#Region "Crear Base de Datos"
    ''' <summary>
    ''' Disables the page and shows the status label and progress bar while the database and its
    ''' main tables are created, then restores the UI whatever the outcome. Returns True only if
    ''' every step finished without throwing.
    ''' </summary>
    Private Function CreateDataBase() As Boolean
        MainPanel.Enabled = False
        Cursor.Current = Cursors.WaitCursor
        LblStatus.Text = "Creando la base de datos"
        LblStatus.Visible = True
        Progeso.Value = 0
        Progeso.Visible = True

        Dim Result As Boolean
        Dim Con As IConn = Nothing
        Try
            ' LastPage must be the server page; if the page order changes, the CType cast throws
            ' and the Catch reports it as a creation error.
            Dim PaginaServidor As CW_Page2 = CType(LastPage, CW_Page2)
            Con = CnnSQLServer.CreateDataBase(False, CType(PaginaServidor.CmbSqlInstance, System.Windows.Forms.ComboBox).Text, PaginaServidor.RBAuthWindows.Checked, CmbDataBase.Text, PaginaServidor.TxtUsuario.Text, PaginaServidor.TxtSqlPassword.Text)

            ' The label and progress bar are passed in so table creation can report its progress
            ' on this page.
            FENLEREN.Data.DataTools.DataTools.CreateDataBaseMainTables(Con, LblStatus, Progeso)

            MessageBox.Show("La base de datos se ha creado con éxito", "Base de datos creada", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Result = True
        Catch ex As Exception
            ' The failure path disposes the connection here; the success path does so after the Try.
            If Con IsNot Nothing Then
                Con.Dispose()
            End If
            MessageBox.Show("Se ha producido un error al crear la base de datos:" & ControlChars.NewLine & ex.Message, "Error en la base de datos", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Result = False
        End Try
        If Result AndAlso Con IsNot Nothing Then Con.Dispose()

        LblStatus.Visible = False
        Progeso.Visible = False
        MainPanel.Enabled = True

        Cursor.Current = Cursors.Default

        Return Result
    End Function
#End Region

    ''' <summary>
    ''' Deletes the named database only if it appears in the current list and the user types the
    ''' confirmation word exactly.
    ''' </summary>
    Private Sub CmdBorrar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdBorrar.Click
        If CmbDataBase.Text = String.Empty Then
            MessageBox.Show("Debe indicar un nombre para la base de datos", "Dato requerido", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        'verifico que exista la base de datos
        Dim c As String = CmbDataBase.Text.ToLower()
        Dim Existe As Boolean = False
        For Each value As String In CmbDataBase.Items
            If value.ToLower() = c Then
                Existe = True
                Exit For
            End If
        Next

        If Not Existe Then
            MessageBox.Show("La base de datos que trata de borrar ya no existe.", "Base de datos inexistente", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        Dim s As String = String.Empty

        ' InputBox returns an empty string when the user cancels, so cancelling never matches the
        ' confirmation word.
        s = Microsoft.VisualBasic.Interaction.InputBox("Escriba ""BORRAR"" para confirmar que desea eliminar la base de datos.", _
                 "Borrar base de datos", s)

        ' String.Compare here is case-sensitive, so typing "borrar" does not delete anything.
        If String.Compare(s, "BORRAR") = 0 Then
            Cursor.Current = Cursors.WaitCursor
            Try
                Dim PaginaServidor As CW_Page2 = CType(LastPage, CW_Page2)
                CnnSQLServer.DeleteDataBase(False, CType(PaginaServidor.CmbSqlInstance, System.Windows.Forms.ComboBox).Text, PaginaServidor.RBAuthWindows.Checked, PaginaServidor.TxtUsuario.Text, PaginaServidor.TxtSqlPassword.Text, CmbDataBase.Text)

                MessageBox.Show("La base de datos se ha borrado con éxito", "Borrar base de datos", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' The list is reloaded from the server and the text cleared, so the deleted name
                ' cannot be validated as existing.
                ListDataBases()
                CmbDataBase.Text = String.Empty
            Catch ex As Exception
                MessageBox.Show("Se ha producido un error al tratar de borrar la base de datos: " & ControlChars.NewLine & ex.Message, "Error en la base de datos", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
            Cursor.Current = Cursors.Default
        End If
    End Sub

    Private Sub ListDataBases()
        CmbDataBase.Items.Clear()
        Dim PaginaServidor As CW_Page2 = CType(LastPage, CW_Page2)
        ' The same server settings from the previous page drive listing, creation and deletion.
        Dim ls As Specialized.StringCollection = CnnSQLServer.GetDataBases(False, CType(PaginaServidor.CmbSqlInstance, System.Windows.Forms.ComboBox).Text, PaginaServidor.RBAuthWindows.Checked, PaginaServidor.TxtUsuario.Text, PaginaServidor.TxtSqlPassword.Text)

        ' BeginUpdate and EndUpdate suspend repainting while the names are added one at a time.
        CmbDataBase.BeginUpdate()
        For Each value As String In ls
            CmbDataBase.Items.Add(value)
        Next
        CmbDataBase.EndUpdate()
    End Sub
End Class
End Namespace
