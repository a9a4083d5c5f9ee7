' Shows an update file's download progress in a progress bar and label, repainting both at once
' whenever the percentage changes.
Imports Pribeza.Licensing
Namespace CommonDialogs
Friend Class DlgDownload
    Public Sub UpdateInfo(ByVal Info As DownloadInfo)
        Try
            ' An unchanged percentage skips all redraw work.
            If PgbInfo.Value = Info.Percentage Then Exit Sub
            PgbInfo.Value = Info.Percentage
            PgbInfo.Invalidate()
            LblInfo.Text = String.Format("Descargando archivo de actualización, {0}% completado", Info.Percentage)
            LblInfo.Invalidate()
            ' Processes pending window messages so the new values paint before returning.
            Application.DoEvents()
        Catch ex As Exception

        End Try
    End Sub
End Class
End Namespace
