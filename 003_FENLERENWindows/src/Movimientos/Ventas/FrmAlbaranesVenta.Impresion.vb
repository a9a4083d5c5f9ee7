Imports FENLEREN.Windows.Cache.Plantillas
Imports FENLEREN.Windows.Components

Namespace Movimientos.Ventas
''' <summary>
''' Printing, preview, PDF export and mail of the delivery note, as in the other sales documents
''' (FrmPedidosClientes, FrmFacturasVenta): the button prints with the note's own template, each
''' drop-down item with the template it names (its Tag).
''' </summary>
Partial Public Class FrmAlbaranesVenta

#Region "Aspecto de los documentos"

    ''' <summary>
    ''' Each handler here except CmdPrintMany first passes its reason to AskForSave and does nothing
    ''' when that returns False.
    ''' </summary>
    Private Sub CmdExportPDF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdExportPDF.ButtonClick
        If AskForSave(SaveReasons.ExportPDF) Then
            ' The success message depends on the Boolean returned by ExportToDisk. On False,
            ' nothing is shown here.
            If PrintHelper.ExportToDisk(TAlbaranesVenta.ID, CrystalDecisions.[Shared].ExportFormatType.PortableDocFormat) Then
                MessageBox.Show("El documento se ha exportado correctamente", "Documento exportado", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End If
    End Sub

    Private Sub CmdExportPDF_DropDownItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles CmdExportPDF.DropDownItemClicked
        ' The drop-down is closed before AskForSave can raise any prompt.
        Me.CmdExportPDF.DropDown.Close()
        If AskForSave(SaveReasons.ExportPDF) Then
            ' The clicked item's Tag is the key passed to CachePlantillas.GetPlantilla. OnLoad
            ' fills these drop-down items through TemplateToToolStrip.
            If PrintHelper.ExportToDisk(TAlbaranesVenta.ID, CrystalDecisions.[Shared].ExportFormatType.PortableDocFormat, CachePlantillas.GetPlantilla(e.ClickedItem.Tag)) Then
                MessageBox.Show("El documento se ha exportado correctamente", "Documento exportado", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End If
    End Sub

    Private Sub CmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdPrint.ButtonClick
        If AskForSave(SaveReasons.Print) Then
            ' TAlbaranesVenta.ID is read only after AskForSave returns, so the ID used is the one
            ' current after that call.
            PrintHelper.Print(TAlbaranesVenta.ID)
        End If
    End Sub

    Private Sub CmdPrint_DropDownItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles CmdPrint.DropDownItemClicked
        CmdPrint.DropDown.Close()
        If AskForSave(SaveReasons.Print) Then
            PrintHelper.Print(TAlbaranesVenta.ID, CachePlantillas.GetPlantilla(e.ClickedItem.Tag))
        End If
    End Sub

    Private Sub CmdPrintPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdPrintPreview.ButtonClick
        If AskForSave(SaveReasons.PrintPreview) Then
            PrintHelper.PrintPreview(TAlbaranesVenta.ID)
        End If
    End Sub

    Private Sub CmdPrintPreview_DropDownItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles CmdPrintPreview.DropDownItemClicked
        CmdPrintPreview.DropDown.Close()
        If AskForSave(SaveReasons.PrintPreview) Then
            PrintHelper.PrintPreview(TAlbaranesVenta.ID, CachePlantillas.GetPlantilla(e.ClickedItem.Tag))
        End If
    End Sub

    ''' <summary>
    ''' The choice of recipients is built from the customer and delegation IDs and their email
    ''' addresses.
    ''' </summary>
    Private Sub CmdSendMail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSendMail.ButtonClick
        If AskForSave(SaveReasons.SendEmail) Then
            Using Dlg As New FENLEREN.Windows.CommonDialogs.DlgSelectEMail
                ' Nothing means the dialog was cancelled.
                Dim Recipients As Pribeza.IO.MAPI.Recipient() = Dlg.ShowClientes(TClientes.ID, TDelegaciones.ID, TDelegaciones.Email, TClientes.Email)
                If Recipients IsNot Nothing Then
                    ' The note is sent as PDF. The drop-down handler below differs only in passing
                    ' the template chosen by the item's Tag.
                    PrintHelper.SendByEmail(TAlbaranesVenta.ID, CrystalDecisions.Shared.ExportFormatType.PortableDocFormat, Recipients)
                End If
            End Using
        End If
    End Sub

    Private Sub CmdSendMail_DropDownItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles CmdSendMail.DropDownItemClicked
        CmdSendMail.DropDown.Close()
        If AskForSave(SaveReasons.SendEmail) Then
            Using Dlg As New FENLEREN.Windows.CommonDialogs.DlgSelectEMail
                Dim Recipients As Pribeza.IO.MAPI.Recipient() = Dlg.ShowClientes(TClientes.ID, TDelegaciones.ID, TDelegaciones.Email, TClientes.Email)
                If Recipients IsNot Nothing Then
                    PrintHelper.SendByEmail(TAlbaranesVenta.ID, CrystalDecisions.Shared.ExportFormatType.PortableDocFormat, CachePlantillas.GetPlantilla(e.ClickedItem.Tag), Recipients)
                End If
            End Using
        End If
    End Sub

    Private Sub CmdPrintMany_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdPrintMany.Click
        ' Unlike the other handlers, this one calls no AskForSave and passes no note ID.
        PrintHelper.PrintMany()
    End Sub

#End Region

End Class
End Namespace
