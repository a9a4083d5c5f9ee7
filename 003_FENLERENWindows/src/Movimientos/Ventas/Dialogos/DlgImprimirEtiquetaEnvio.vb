' A dialog that collects a label template, a printer and a paper size for printing shipping
' labels. It returns DialogResult.Yes when a template and paper size are chosen, or Cancel on
' exit. The constructor fills the template and printer lists, then restores the saved template and
' printer from Config. Restoring the printer fills the paper sizes through the printer handler.
' Each paper-size selection is written to Config at once.
Imports FENLEREN.Data
Imports Pribeza.WinForms

Namespace Movimientos.Ventas.Dialogos
Public Class DlgImprimirEtiquetaEnvio


    Public Sub New()
        Me.InitializeComponent()

        ' Only templates whose Tipo equals the shipping-label template type are listed.
        Me.CmbPlantilla.LoadTable(FENLEREN.Data.GlobalCompoments.Preferences.CurrentSchema, "Plantillas", "Nombre", New Pribeza.Data.SearchField() {
            New Pribeza.Data.SearchNumericField("", Pribeza.Data.SearchCondition.IsEqual, "Tipo", CDec(FENLEREN.Data.Maestros.Otros.TipoPlantillas.EtiquetaEnvio)) _
        })

        For Each Impresora As String In System.Drawing.Printing.PrinterSettings.InstalledPrinters
            CmbImpresora.Items.Add(Impresora)
        Next

        Me.CmbPlantilla.IdValue = Config.Config.PlantillaEtiquetaEnvios

        ' If the saved name matches an installed printer, that item is selected, which fills
        ' CmbTamañoPapel.
        Me.CmbImpresora.Text = Config.Config.ImpresoraEtiquetaEnvio

    End Sub

    Private Sub cmdSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdExit.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub CmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdPrint.Click
        If Me.ValidateChildren Then
            ' ValidateChildren has passed, but the template and paper size are still checked here;
            ' the printer is not.
            If Me.CmbPlantilla.SelectedIndex < 0 Then
                MessageBox.Show("Debe seleccionar una plantilla para imprimir las etiquetas.", "Faltan datos", _
        MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            If Me.CmbTamañoPapel.SelectedIndex < 0 Then
                MessageBox.Show("Debe seleccionar el tamaño de papel para imprimir las etiquetas.", "Faltan datos", _
                MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            Me.DialogResult = System.Windows.Forms.DialogResult.Yes
            Me.Close()

        End If
    End Sub

    Private Sub CmbImpresora_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbImpresora.SelectedIndexChanged
        ' Cleared first so sizes from the previous printer never remain; with no valid printer the
        ' list stays empty and printing is blocked at the paper-size check.
        Me.CmbTamañoPapel.Items.Clear()
        If Me.CmbImpresora.SelectedIndex >= 0 Then
            Dim Printer As New System.Drawing.Printing.PrinterSettings()
            Printer.PrinterName = Me.CmbImpresora.Text

            If Printer.IsValid Then
                For Each tam As System.Drawing.Printing.PaperSize In Printer.PaperSizes
                    Dim Item As New ExtendedComboItem(tam.PaperName)
                    Item.Tag = tam
                    Me.CmbTamañoPapel.Items.Add(Item)
                    ' If several sizes share the saved name, the last one is selected.
                    If tam.PaperName = Config.Config.PaperSizeEtiquetaEnvio Then
                        Me.CmbTamañoPapel.SelectedItem = Item
                    End If

                Next
                ' With no saved match, the printer's default paper name is used; an item of that
                ' name is then selected and saved below.
                If Me.CmbTamañoPapel.SelectedIndex < 0 Then
                    Me.CmbTamañoPapel.Text = Printer.DefaultPageSettings.PaperSize.PaperName
                End If
            End If
        End If
    End Sub

    Private Sub CmbTamañoPapel_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbTamañoPapel.SelectedIndexChanged
        If Me.CmbTamañoPapel.SelectedIndex >= 0 Then
            ' This also runs on programmatic selections, so restoring a size rewrites the same
            ' value.
            Config.Config.PaperSizeEtiquetaEnvio = Me.CmbTamañoPapel.Text
            Config.Config.Save()
        End If
    End Sub
End Class
End Namespace
