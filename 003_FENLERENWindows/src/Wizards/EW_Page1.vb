Namespace Wizards
Public Class EW_Page1

#Region "Constructor"
    Public Sub New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Cargamos la tabla Grupos
        Try
            ' If the groups cannot be loaded, the error is shown and the combo is disabled, so
            ' no group can be typed or offered as a new one.
            Me.CmbGroups.LoadTable("Main", "Grupos", "Nombre")
        Catch ex As Exception
            MessageBox.Show("No se pudo cargar la lista de grupos empresariales." & ControlChars.CrLf & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.CmbGroups.Enabled = False
        End Try

    End Sub
#End Region

#Region "Validar página"
    ''' <summary>
    ''' The checks run in this order and stop at the first failure, which gets the focus. Text made
    ''' only of spaces is not empty and passes.
    ''' </summary>
    Protected Overrides Sub OnValidatePage(ByVal e As System.ComponentModel.CancelEventArgs)

        ' NOMBRE FISCAL: La única comprobación es que debe estar relleno
        If Me.TxtNombreFiscal.Text = String.Empty Then
            MessageBox.Show("Debe indicar un nombre fiscal", "Faltan datos", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.TxtNombreFiscal.Select()
            e.Cancel = True
            Return
        End If

        ' NIF
        If Me.TxtNif.Text = String.Empty Then
            ' Si esta vacio avisamos y no salimos hasta que alguien mínimo lo haya rellenado
            MessageBox.Show("Debe indicar un NIF", "Faltan datos", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.TxtNif.Select()
            e.Cancel = True
            Return
        End If

        ' E-Mail
        If Not Data.Validations.Validations.ValidateEmail(Me.TxtEmail.Text) Then
            ' Si el correo no parece válido...
            MessageBox.Show("La dirección de correo electrónica indicada no parece válida.", "Faltan datos", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.TxtEmail.Select()
            e.Cancel = True
            Return
        End If

        ' Comprobamos si el combo está vacío
        If Me.CmbGroups.Text = String.Empty Then
            ' No se ha indicado ningún grupo, no hay problema, el grupo es opcional. No necesita comprobación
            MyBase.OnValidatePage(e)
            ' The base validation is called before leaving, so an empty group skips the list
            ' search.
            Exit Sub
        End If

        ' Se ha indicado un valor, comprobamos si es uno de los que hay en la lista
        Dim grupo As String = Me.CmbGroups.Text
        Dim grupoEncontrado As Boolean = False
        For Each item As Pribeza.WinForms.ExtendedComboItem In Me.CmbGroups.Items

            ' The = comparison follows Option Compare, so its case handling depends on that
            ' setting.
            If item.Nombre = grupo Then
                grupo = item.Nombre
                grupoEncontrado = True
            End If
        Next

        ' Si el grupo indicado no se ha encontrado, podemos estar ante un grupo nuevo
        If Not grupoEncontrado Then
            ' Answering Yes only adds an item to the combo here, and the page then passes
            ' validation.
            Dim r As DialogResult = MessageBox.Show("El grupo empresarial indicado no existe en la base de datos." & ControlChars.CrLf & "¿Desea crearlo ahora?", _
                                                    "¿Crear grupo empresarial?", MessageBoxButtons.YesNo, _
                                                    MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
            If r = DialogResult.No Then
                ' No quiere crearlo, entonces es que se ha equivocado y nos quedamos en la página actual
                ' para que corrija el valor
                Me.CmbGroups.Select()
                e.Cancel = True
                Exit Sub
            Else
                ' Addicionamos el nuevo grupo al combo
                Me.CmbGroups.Items.Add(New Pribeza.WinForms.ExtendedComboItem(grupo))
            End If
        End If

        ' Llamamos al original
        MyBase.OnValidatePage(e)

    End Sub
#End Region

#Region "Mostrar o ocultar"
    Protected Overrides Sub OnVisibleChanged(ByVal e As System.EventArgs)
        If Me.Visible Then
            ' Actualizamos el valor de la cabecera del wizard
            Me.Wizard.TitleString = "Datos Fiscales"
        End If
        MyBase.OnVisibleChanged(e)
    End Sub
#End Region

End Class
End Namespace
