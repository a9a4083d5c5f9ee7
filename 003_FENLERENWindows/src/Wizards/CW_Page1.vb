Namespace Wizards

    Public Class CW_Page1

        Public Sub New()
            MyBase.New()

            'El Diseñador de Windows Forms requiere esta llamada.
            InitializeComponent()

            'Agregue cualquier inicialización después de la llamada a InitializeComponent() 

        End Sub

        ''' <summary>
        ''' Stops the wizard from leaving this page while the name is empty or the password and its
        ''' repetition differ. A name of only spaces passes.
        ''' </summary>
        Protected Overrides Sub OnValidatePage(ByVal e As System.ComponentModel.CancelEventArgs)
            If TxtNombre.Text = String.Empty Then
                MessageBox.Show("Debe indicar un nombre para la configuración.", "Datos requeridos", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
                Me.Activate()
                TxtNombre.Select()
                e.Cancel = True
                Exit Sub
            End If
            If String.Compare(TxtPassWord.Text, TextBox1.Text) <> 0 Then
                MessageBox.Show("La contraseña y su repetición no coinciden.", "Confirmar contraseña", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
                Me.Activate()
                TextBox1.Select()
                e.Cancel = True
                Exit Sub
            End If
        End Sub

    End Class

End Namespace
