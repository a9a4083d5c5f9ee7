' Shows and records a signature for the record held in TFirmaDigital. The constructor loads that
' record by a field name and value, and the capture button takes a new image from the first
' attached signature tablet. The accept button then deletes or updates the stored record. Name and
' DNI are required only when an image is present.
Imports System.ComponentModel
Imports System.IO
Imports FENLEREN.Data.Movimientos
Imports FENLEREN.Windows.Tools
Imports wgssSTU

Namespace Movimientos.Ventas
Public Class FrmSignForm


    Public Sub New(Campo As String, Value As String)
        Me.InitializeComponent()

        ' If the lookup fails, an error is shown and the fields keep their designer defaults, but
        ' the form is still constructed.
        If Not TFirmaDigital.ReadByDocument(Campo, Value) Then
            ShowDbErrorMessage()
            Exit Sub
        End If

        txtFecha.DateValue = TFirmaDigital.Fecha.Date
        TxtHora.Text = TFirmaDigital.Fecha.ToString("HH:mm")
        TxtNombre.Text = TFirmaDigital.Nombre
        TxtDni.Text = TFirmaDigital.Dni

        TxtFirma.Image = TFirmaDigital.Firma

    End Sub

    Private Sub TsbCapturar_Click(sender As Object, e As EventArgs) Handles TsCapturaFirma.Click
        Try
            Dim devices As UsbDevices = New UsbDevices()
            If devices.Count() = 0 Then

                MessageBox.Show("No se ha encontrado una tableta de firma conectada al equipo",
                                "Falta dispositivo",
                                MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            ' Only the first device is used, even when several tablets are connected.
            Dim usbDevice As IUsbDevice = devices.Item(0)

            Using sd As SignForm = New SignForm(usbDevice, False)
                If sd.ShowDialog() <> DialogResult.OK Then Exit Sub

                ' Pen data goes onto the record at once, but it is written only if Accept later
                ' calls Update.
                TFirmaDigital.DatosFirma = sd.getPenData

                ' The MemoryStream is not disposed; GDI+ needs the source stream to stay open for
                ' the image's lifetime.
                TxtFirma.Image = Image.FromStream(New MemoryStream(sd.GetImageData()))
                txtFecha.DateValue = Today
                TxtHora.Text = Format(Now, "HH:mm")
            End Using

        Catch ex As Exception
            ' Any exception from device enumeration or the capture dialog ends up here as a
            ' warning that includes its message.
            MessageBox.Show("Parece que la tableta no está disponible en estos momentos. Inténtelo de nuevo más tarde." & vbNewLine &
                    ex.Message, "Error capturando firma", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    Private Sub CmdCancelar_Click(sender As Object, e As EventArgs) Handles TsCancelar.Click
        DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub TbsAceptar_Click(sender As Object, e As EventArgs) Handles TsAceptar.Click
        ' ValidateChildren raises TxtDni_Validating, so the DNI text has already been replaced by
        ' CalculaNIF's result when it is checked below.
        If Not ValidateChildren() Then Exit Sub

        If Not TxtFirma.Image Is Nothing Then
            If String.IsNullOrEmpty(TxtNombre.Text.Trim()) Then
                MessageBox.Show("Debe indicar el nombre del firmante.", "Faltan datos",
                                MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            ElseIf String.IsNullOrEmpty(TxtDni.Text.Trim()) Then
                MessageBox.Show("Debe indicar el DNI del firmante.", "Faltan datos",
                                MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
        End If

        ' A stored record with no image is deleted, and an image is saved through Update. With
        ' neither, nothing is written and the form still closes with OK.
        If TFirmaDigital.Found AndAlso (TxtFirma.Image Is Nothing) Then
            If Not TFirmaDigital.Delete() Then
                ShowDbErrorMessage()
                Exit Sub
            End If
        ElseIf Not TxtFirma.Image Is Nothing Then
            TFirmaDigital.Nombre = TxtNombre.Text.Trim()
            TFirmaDigital.Dni = TxtDni.Text.Trim()
            TFirmaDigital.Fecha = TxtHora.DateValue.Value
            TFirmaDigital.Firma = TxtFirma.Image

            If Not TFirmaDigital.Update() Then
                ShowDbErrorMessage()
                Exit Sub
            End If
        End If

        DialogResult = DialogResult.OK
        Me.Close()

    End Sub

    Private Sub TsbBorrarFirma_Click(sender As Object, e As EventArgs) Handles TsBorrarFirma.Click
        ' This only clears the screen; the stored record is removed when Accept runs with the
        ' image empty.
        txtFecha.DateValue = Today
        TxtHora.Text = Format(Now, "HH:mm")
        TxtNombre.Clear()
        TxtDni.Clear()
        TxtFirma.Image = Nothing
    End Sub

    Private Sub TxtDni_Validating(sender As Object, e As CancelEventArgs) Handles TxtDni.Validating
        TxtDni.Text = Data.Validations.Validations.CalculaNIF(TxtDni.Text)
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, keyData As Keys) As Boolean
        Dim k As New KeyEventArgs(keyData)
        ' KeyCode drops modifier bits, so Shift+F5 or Ctrl+F5 also accept. Returning True keeps
        ' the key from the focused control.
        Select Case k.KeyCode
            Case Keys.F2
                TsCapturaFirma.PerformClick
                Return True
            Case Keys.F4
                TsBorrarFirma.PerformClick
                Return True
            Case Keys.F5
                TsAceptar.PerformClick
                Return True
            Case Keys.Escape
                TsCancelar.PerformClick
                Return True
            Case Else
                Return MyBase.ProcessCmdKey(msg, keyData)
        End Select
    End Function
End Class
End Namespace
