Imports FENLEREN.Windows.Components
Imports FENLEREN.Windows.Herramientas.Dialogos
Imports FENLEREN.Data.MainTables
Imports Pribeza.WinForms
Imports Pribeza.Injection

Namespace Herramientas
<BlockableForm("Configuración", "Definición de Usuarios")> Public Class FrmUsuarios
    Inherits BaseWindow

    '******************************************************************************
    '*                           Constructor
    '******************************************************************************
    Sub New()
        ' Llamada necesaria para el diseñador.
        InitializeComponent()
        ' The secondary strip's items are merged into the main strip once InitializeComponent has
        ' created both, so they appear as one toolbar.
        System.Windows.Forms.ToolStripManager.Merge(SecondaryStrip, MainStrip)


    End Sub

    '******************************************************************************
    '*                           Metodos
    '******************************************************************************

    Protected Overrides Sub OnDBLoadFields(e As System.EventArgs)
        ' The password round-trips through this text box: it is loaded here from TUsuarios, and
        ' OnDBSaveFields writes the box's text back.
        Me.TxtPassword.Text = TUsuarios.PassWord
        If TUsuarios.LastConnectionDate.HasValue Then
            ' The date is shown with two spaces between date and time and a 24-hour clock.
            Me.TxtFecha.Text = Format(TUsuarios.LastConnectionDate, "dd/MM/yyyy  HH:mm:ss")
        Else
            ' Clearing the box for a record with no last connection keeps the previous record's
            ' date from staying on screen.
            Me.TxtFecha.Text = String.Empty
        End If
    End Sub

    Protected Overrides Sub OnDBSaveFields(ByRef e As Pribeza.Data.DBSaveEventArgs)
        ' Only the password is written back to TUsuarios in this override.
        TUsuarios.PassWord = TxtPassword.Text
    End Sub

    '******************************************************************************
    '*                           Validadores de campos
    '******************************************************************************
    Private Sub TxtNombre_Validated(sender As Object, e As System.EventArgs) Handles TxtNombre.Validated
        ' Removes the error icon once the name passes validation.
        ErrorProvider.SetError(Me.TxtNombre, String.Empty)
    End Sub

    Private Sub TxtNombre_ValidationFails(sender As Object, e As ValidationFailsEventArgs) Handles TxtNombre.ValidationFails
        ' The padding is minus the icon width minus 2; a 16-pixel icon gives -18, which draws the
        ' icon inside the right edge of the text box.
        ErrorProvider.SetIconPadding(Me.TxtNombre, ErrorProvider.Icon.Width * -1 - 2)
        ErrorProvider.SetError(Me.TxtNombre, "Debe indicar una descripción de grupo")

    End Sub

    '******************************************************************************
    '*                           Eventos
    '******************************************************************************

    Private Sub TsSecurity_Click(sender As System.Object, e As System.EventArgs) Handles TsSecurity.Click

        ' Nothing happens unless a record code is filled in.
        If Not TxtCodigo.Text = String.Empty Then
            ' Unsaved edits block the dialog, and the user is told to save first.
            If Modified Then
                MessageBox.Show("Debe guardar los cambios antes de continuar.", "Se requiere grabar", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            ' The Using block disposes the modal security dialog once it closes.
            Using FrmEditUserSecurity As New FrmBloqueos(TxtGrupo.Text, TxtNombreGrupo.Text, IDTextBox.Text, TxtNombre.Text)
                FrmEditUserSecurity.ShowDialog()
            End Using
        End If

    End Sub

    Private Sub TsPreferencias_Click(sender As System.Object, e As System.EventArgs) Handles TsPreferencias.Click
        If Not TxtCodigo.Text = String.Empty Then
            If Modified Then

                MessageBox.Show("Debe guardar los cambios antes de continuar.", "Se requiere grabar", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            ' The preferences dialog is resolved through Injection, with the user's ID text passed
            ' as its only constructor argument.
            Dim FrmEditPrefrences As DlgUserPreferences = Injection.Resolve(Of DlgUserPreferences)(New Object() {IDTextBox.Text})
            FrmEditPrefrences.ShowDialog()
            ' The dialog is disposed explicitly here because it is not wrapped in a Using block.
            FrmEditPrefrences.Dispose()
        End If


    End Sub


End Class
End Namespace
