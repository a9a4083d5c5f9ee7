Imports FENLEREN.Data.Movimientos.Contabilidad

Namespace Movimientos.Contabilidad
''' <summary>
''' The declaration data of a 303 return asked before its file is written: the declarant's name,
''' the regime and situation boxes, the previous return's receipt for a complementary one and the
''' bank (NuestrosBancos) the result is paid from or returned to. Accepting writes them into the
''' return and saves it; the export then reads them from the same record.
''' </summary>
Public Class DlgDatos303
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The return being edited. Its fields fill the controls on opening and are written back to
    ''' this same instance only when Aceptar succeeds.
    ''' </summary>
    Private ReadOnly Modelo As Modelo303

    Private ReadOnly Tabla As New TableLayoutPanel
    Private ReadOnly TxtNombre As New System.Windows.Forms.TextBox
    Private ReadOnly TxtApellidos As New System.Windows.Forms.TextBox
    Private ReadOnly TxtJustificante As New System.Windows.Forms.TextBox
    Private ReadOnly TxtBanco As New System.Windows.Forms.TextBox
    Private ReadOnly ChkDevolucionMensual As New CheckBox With {.Text = "Inscrito en el registro de devolución mensual"}
    Private ReadOnly ChkRegimenGeneral As New CheckBox With {.Text = "Régimen general"}
    Private ReadOnly ChkRegimenSimplificado As New CheckBox With {.Text = "Régimen simplificado"}
    Private ReadOnly ChkAutoliquidacion As New CheckBox With {.Text = "Autoliquidación conjunta"}
    Private ReadOnly ChkCriterioCaja As New CheckBox With {.Text = "Régimen especial del criterio de caja"}
    Private ReadOnly ChkDestinatarioCaja As New CheckBox With {.Text = "Destinatario de operaciones en criterio de caja"}
    Private ReadOnly ChkOpcionProrrata As New CheckBox With {.Text = "Opción por la prorrata especial"}
    Private ReadOnly ChkRevocacionProrrata As New CheckBox With {.Text = "Revocación de la prorrata especial"}
    Private ReadOnly ChkLibrosAEAT As New CheckBox With {.Text = "Llevanza de libros en la sede electrónica"}
    Private ReadOnly ChkExonerado390 As New CheckBox With {.Text = "Exonerado del modelo 390"}
    Private ReadOnly ChkVolumenAnual As New CheckBox With {.Text = "Volumen anual de operaciones distinto de cero"}
    Private ReadOnly ChkComplementaria As New CheckBox With {.Text = "Declaración complementaria"}
    Private WithEvents CmdAceptar As New Button With {.Text = "Aceptar"}
    Private ReadOnly CmdCancelar As New Button With {.Text = "Cancelar", .DialogResult = DialogResult.Cancel}

    Public Sub New(ByVal Modelo As Modelo303)
        Me.Modelo = Modelo
        Text = "Datos de la declaración"
        ' A fixed, non-resizable dialog that grows and shrinks to fit the table.
        FormBorderStyle = FormBorderStyle.FixedDialog
        StartPosition = FormStartPosition.CenterParent
        MaximizeBox = False
        MinimizeBox = False
        ShowInTaskbar = False
        AutoSize = True
        AutoSizeMode = AutoSizeMode.GrowAndShrink

        Tabla.ColumnCount = 2
        Tabla.AutoSize = True
        Tabla.Dock = DockStyle.Fill
        Tabla.Padding = New Padding(8)
        ' The order of these calls and of the check-box loop sets the rows from top to bottom:
        ' name, surnames, the check boxes, the previous receipt, the bank, then the buttons.
        Campo("Nombre", TxtNombre)
        Campo("Apellidos", TxtApellidos)
        ' Check boxes go in column 1 with column 0 left empty, so they line up under the text
        ' boxes.
        For Each Chk As CheckBox In {ChkDevolucionMensual, ChkRegimenGeneral, ChkRegimenSimplificado, ChkAutoliquidacion, ChkCriterioCaja,
                                     ChkDestinatarioCaja, ChkOpcionProrrata, ChkRevocacionProrrata, ChkLibrosAEAT, ChkExonerado390,
                                     ChkVolumenAnual, ChkComplementaria}
            Chk.AutoSize = True
            Dim Row As Integer = Tabla.RowCount
            Tabla.RowCount += 1
            Tabla.Controls.Add(Chk, 1, Row)
        Next
        Campo("Justificante anterior", TxtJustificante)
        Campo("Banco", TxtBanco)
        ' MaxLength limits only typing. A longer value loaded from Modelo below is shown whole,
        ' and is saved back as it is unless edited.
        TxtNombre.MaxLength = 20
        TxtApellidos.MaxLength = 60
        TxtJustificante.MaxLength = 13
        TxtBanco.MaxLength = 4
        Dim Last As Integer = Tabla.RowCount
        Tabla.RowCount += 1
        ' With right-to-left flow and Cancelar added first, Cancelar sits at the far right and
        ' Aceptar to its left.
        Dim Botones As New FlowLayoutPanel With {.AutoSize = True, .FlowDirection = FlowDirection.RightToLeft, .Dock = DockStyle.Fill}
        Botones.Controls.Add(CmdCancelar)
        Botones.Controls.Add(CmdAceptar)
        Tabla.Controls.Add(Botones, 1, Last)
        ' Enter runs the Aceptar click with its checks. Escape closes with Cancel and writes
        ' nothing to Modelo.
        AcceptButton = CmdAceptar
        CancelButton = CmdCancelar
        Controls.Add(Tabla)

        ' Each field copied here is written back in CmdAceptar_Click in the same order. A new
        ' field needs both the load and the save.
        TxtNombre.Text = Modelo.Nombre
        TxtApellidos.Text = Modelo.Apellidos
        ChkDevolucionMensual.Checked = Modelo.DevolucionMensual
        ChkRegimenGeneral.Checked = Modelo.RegimenGeneral
        ChkRegimenSimplificado.Checked = Modelo.RegimenSimplificado
        ChkAutoliquidacion.Checked = Modelo.Autoliquidacion
        ChkCriterioCaja.Checked = Modelo.CriterioCaja
        ChkDestinatarioCaja.Checked = Modelo.DestinatarioCaja
        ChkOpcionProrrata.Checked = Modelo.OpcionProrrata
        ChkRevocacionProrrata.Checked = Modelo.RevocacionProrrata
        ChkLibrosAEAT.Checked = Modelo.LibrosAEAT
        ChkExonerado390.Checked = Modelo.Exonerado390
        ChkVolumenAnual.Checked = Modelo.VolumenAnual
        ChkComplementaria.Checked = Modelo.Complementaria
        TxtJustificante.Text = Modelo.Justificante
        TxtBanco.Text = Modelo.Banco
    End Sub

    ''' <summary>
    ''' Puts the caption in column 0 and the control, widened to 300, in column 1 of a new row.
    ''' </summary>
    Private Sub Campo(ByVal Titulo As String, ByVal Txt As Control)
        Dim Row As Integer = Tabla.RowCount
        Tabla.RowCount += 1
        Tabla.Controls.Add(New System.Windows.Forms.Label With {.Text = Titulo, .AutoSize = True, .Anchor = AnchorStyles.Left}, 0, Row)
        Txt.Width = 300
        Tabla.Controls.Add(Txt, 1, Row)
    End Sub

    Private Sub CmdAceptar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CmdAceptar.Click
        ' The receipt is required only for a complementary return, and text made only of spaces
        ' counts as empty. When the box is unchecked, any receipt text is still saved.
        If ChkComplementaria.Checked AndAlso TxtJustificante.Text.Trim = String.Empty Then
            MessageBox.Show("Una declaración complementaria necesita el número de justificante de la declaración anterior.",
                            "Faltan datos", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        ' Text is stored without trimming. From here on, Modelo already holds the edited values
        ' even if saving fails.
        Modelo.Nombre = TxtNombre.Text
        Modelo.Apellidos = TxtApellidos.Text
        Modelo.DevolucionMensual = ChkDevolucionMensual.Checked
        Modelo.RegimenGeneral = ChkRegimenGeneral.Checked
        Modelo.RegimenSimplificado = ChkRegimenSimplificado.Checked
        Modelo.Autoliquidacion = ChkAutoliquidacion.Checked
        Modelo.CriterioCaja = ChkCriterioCaja.Checked
        Modelo.DestinatarioCaja = ChkDestinatarioCaja.Checked
        Modelo.OpcionProrrata = ChkOpcionProrrata.Checked
        Modelo.RevocacionProrrata = ChkRevocacionProrrata.Checked
        Modelo.LibrosAEAT = ChkLibrosAEAT.Checked
        Modelo.Exonerado390 = ChkExonerado390.Checked
        Modelo.VolumenAnual = ChkVolumenAnual.Checked
        Modelo.Complementaria = ChkComplementaria.Checked
        Modelo.Justificante = TxtJustificante.Text
        Modelo.Banco = TxtBanco.Text

        ' On failure the dialog stays open with the error shown. Modelo keeps the edited values,
        ' so pressing Aceptar again retries the save.
        If Not Modelo.Update() Then
            MessageBox.Show("Error al grabar los datos de la declaración:" & vbNewLine & Modelo.ICONN.LastErrorMsg.Message,
                            "Error en la BD", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' OK is reported only after the return has been saved.
        DialogResult = DialogResult.OK
        Close()
    End Sub

End Class
End Namespace
