Namespace Movimientos.Tesoreria
''' <summary>
''' The header of a transfer batch made from the payable receipts (FrmGestionPagos): its date,
''' description and the company's bank (NuestrosBancos code) the transfers are ordered from.
''' </summary>
Public Class DlgTransferencias
    Inherits System.Windows.Forms.Form

    Private ReadOnly Tabla As New TableLayoutPanel
    Public ReadOnly TxtFecha As New Pribeza.WinForms.DatePicker
    Public ReadOnly TxtDescripcion As New System.Windows.Forms.TextBox
    Public ReadOnly TxtBanco As New System.Windows.Forms.TextBox
    ''' <summary>
    ''' WithEvents lets CmdAceptar_Click check the fields before the form closes, while CmdCancelar
    ''' closes straight away through its own DialogResult of Cancel.
    ''' </summary>
    Private WithEvents CmdAceptar As New Button With {.Text = "Aceptar"}
    Private ReadOnly CmdCancelar As New Button With {.Text = "Cancelar", .DialogResult = DialogResult.Cancel}

    Public Sub New()
        Text = "Nueva transferencia"
        FormBorderStyle = FormBorderStyle.FixedDialog
        StartPosition = FormStartPosition.CenterParent
        MaximizeBox = False
        MinimizeBox = False
        ShowInTaskbar = False
        ' GrowAndShrink lets the dialog size itself to the table of fields and buttons.
        AutoSize = True
        AutoSizeMode = AutoSizeMode.GrowAndShrink

        Tabla.ColumnCount = 2
        Tabla.AutoSize = True
        Tabla.Dock = DockStyle.Fill
        Tabla.Padding = New Padding(8)
        Campo("Fecha", TxtFecha)
        Campo("Descripción", TxtDescripcion)
        Campo("Banco", TxtBanco)
        ' The bank code accepts at most four characters.
        TxtBanco.MaxLength = 4
        Dim Botones As New FlowLayoutPanel With {.AutoSize = True, .FlowDirection = FlowDirection.RightToLeft, .Dock = DockStyle.Fill}
        Botones.Controls.Add(CmdCancelar)
        Botones.Controls.Add(CmdAceptar)
        ' The button row is appended after the three field rows and sits in column 1, under the
        ' inputs.
        Dim Row As Integer = Tabla.RowCount
        Tabla.RowCount += 1
        Tabla.Controls.Add(Botones, 1, Row)
        ' Enter goes through CmdAceptar and its checks; Escape cancels.
        AcceptButton = CmdAceptar
        CancelButton = CmdCancelar
        Controls.Add(Tabla)

        ' The date starts at the preferences' work date.
        TxtFecha.DateValue = FENLEREN.Data.GlobalCompoments.Preferences.WorkDate
    End Sub

    ''' <summary>
    ''' Each call appends one row, with the caption in column 0 and the control, 250 wide, in column
    ''' 1, so rows appear in call order.
    ''' </summary>
    Private Sub Campo(ByVal Titulo As String, ByVal Txt As Control)
        Dim Row As Integer = Tabla.RowCount
        Tabla.RowCount += 1
        Tabla.Controls.Add(New System.Windows.Forms.Label With {.Text = Titulo, .AutoSize = True, .Anchor = AnchorStyles.Left}, 0, Row)
        Txt.Width = 250
        Tabla.Controls.Add(Txt, 1, Row)
    End Sub

    Private Sub CmdAceptar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CmdAceptar.Click
        ' The description may stay empty. A bank made only of spaces counts as missing, and the
        ' dialog stays open.
        If Not TxtFecha.DateValue.HasValue OrElse TxtBanco.Text.Trim = String.Empty Then
            MessageBox.Show("Indique la fecha y el banco de la transferencia.", "Faltan datos", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        ' OK tells the caller of ShowDialog that the public fields hold a date and a bank.
        DialogResult = DialogResult.OK
        Close()
    End Sub

End Class
End Namespace
