Imports FENLEREN.Data.Maestros.Otros
Imports FENLEREN.Windows.Components
Imports Pribeza.IO.Stream
Imports System.IO
Imports System.Net
Imports System.Xml
Imports FENLEREN.Windows.Cache.Plantillas
Imports FENLEREN.Windows.Config
Imports FENLEREN.Windows.CommonDialogs
Imports CrystalDecisions.CrystalReports.Engine

Namespace Herramientas
''' <summary>
''' Two panels share this dialog. PnPlantillas lists the templates stored in the database through
''' TPlantillas, which works as one shared record: Clear or Read loads its fields, the handler
''' changes them, and Update writes them back. PnDownload shows the remote FTP catalog as a folder
''' tree. Every FTP handler downloads the file named by the selected node's ReportInfo.Path. The
''' list rows are looked up by that same path to compare the installed revision with the remote one.
''' </summary>
<BlockableForm("Herramientas", "Plantillas de impresión")>
Public Class FrmPlantillas
    Inherits BaseDialog
    ''' <summary>
    ''' Base of every template download URL in this form. The selected ReportInfo.Path is appended
    ''' to it as it stands.
    ''' </summary>
    Const FtpRoot As String = "ftp://reports.example/"
    ''' <summary>
    ''' User name sent with every FTP request made by this dialog, together with FtpPass.
    ''' </summary>
    Const FtpUser As String = "FTP_USER"
    Const FtpPass As String = "FTP_PASSWORD"


    ''' <summary>
    ''' VerifyDenied runs before any data is read, so a denied form never queries TPlantillas. The
    ''' list is filled once here; TsRefresh repeats the same load.
    ''' </summary>
    Public Sub New()

        ' Llamada necesaria para el diseñador de Windows Forms.
        InitializeComponent()
        'Llamar a verificación
        FENLEREN.Windows.Tools.Tools.VerifyDenied(Me.GetType)

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        If Not TPlantillas.LoadData(LstPlantillas) Then MessageBox.Show("Se ha producido un error de lectura en la base de datos: " & vbCrLf & TPlantillas.ICONN.LastErrorMsg.Message, "Error de lectura", MessageBoxButtons.OK, MessageBoxIcon.Warning)
    End Sub

    ''' <summary>
    ''' The four row actions need a selected row, so they are enabled only while one is selected.
    ''' Their click handlers still check SelectedItems.Count, because PerformClick or a stale state
    ''' could reach them with nothing selected.
    ''' </summary>
    Private Sub LstPlantillas_SelectedIndexChanged(sender As Object, e As EventArgs) Handles LstPlantillas.SelectedIndexChanged
        TsDelete.Enabled = LstPlantillas.SelectedItems.Count > 0
        TsEdit.Enabled = LstPlantillas.SelectedItems.Count > 0
        TsSaveFile.Enabled = LstPlantillas.SelectedItems.Count > 0
        TsUpdatePlantilla.Enabled = LstPlantillas.SelectedItems.Count > 0
    End Sub

    ''' <summary>
    ''' LoadData refills LstPlantillas from the database and returns False on a read error. In that
    ''' case the message comes from the connection's last error.
    ''' </summary>
    Private Sub TsRefresh_Click(sender As Object, e As EventArgs) Handles TsRefresh.Click
        If Not TPlantillas.LoadData(LstPlantillas) Then MessageBox.Show("Se ha producido un error de lectura en la base de datos: " & vbCrLf & TPlantillas.ICONN.LastErrorMsg.Message, "Error de lectura", MessageBoxButtons.OK, MessageBoxIcon.Warning)

    End Sub

    ''' <summary>
    ''' Imports a local .rpt file as a new template. The file must load in the Crystal engine and
    ''' map to a known TipoPlantillas before anything is written. The chosen folder is saved to
    ''' Config even if the file is later rejected.
    ''' </summary>
    Private Sub TsNew_Click(sender As Object, e As EventArgs) Handles TsNew.Click
        'Seleccionar el archivo de Plantilla
        Dim Item As ListViewItem
        Using Dialog As New OpenFileDialog
            Dialog.InitialDirectory = Config.LastReportFolder
            Dialog.CheckFileExists = True
            Dialog.CheckPathExists = True
            Dialog.Filter = "Archivos de Crystal Reports|*.rpt"
            Dialog.Multiselect = False
            Dialog.ValidateNames = True
            Dialog.Title = "Seleccione un archivo de plantilla"

            ' Cancel leaves without touching Config or the database.
            If Dialog.ShowDialog = DialogResult.Cancel Then Exit Sub
            Config.LastReportFolder = IO.Path.GetDirectoryName(Dialog.FileName)
            Config.Save()

            'Verificar que el documento es una plantilla válida
            Using Report As New CrystalDecisions.CrystalReports.Engine.ReportDocument
                ' Loading the document is the validity test: a file that Crystal cannot open is
                ' rejected here.
                Try
                    Report.Load(Dialog.FileName)
                Catch ex As Exception
                    MessageBox.Show("Se ha producido un error tratando de leer la plantilla seleccionada:" & vbCrLf & ex.Message, "Error de lectura", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                End Try

                ' GetTipoDocumento decides which kind of template the report is. None means the
                ' application has no use for it, so it is not stored.
                Dim TipoArchivo As TipoPlantillas = GetTipoDocumento(Report)
                If TipoArchivo = TipoPlantillas.None Then
                    MessageBox.Show("El archivo que ha seleccionado no corresponde a ningún documento de plantilla compatible con la aplicación.", "Plantilla inválida", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                End If

                'Informar datos
                Try
                    ' Clear resets the shared record, so no field from a previously read template
                    ' is carried into the new one.
                    TPlantillas.Clear()
                    TPlantillas.Nombre = Path.GetFileNameWithoutExtension(Dialog.FileName)
                    TPlantillas.Tipo = GetTipoDocumento(Report)
                    ' The raw bytes of the file are stored, not the loaded ReportDocument.
                    ' ReadAllBytes can throw, which is why this block has its own Try.
                    TPlantillas.Content = File.ReadAllBytes(Dialog.FileName)
                    'Continuar
                    If Not TPlantillas.Update Then
                        ' A failed Update leaves the list untouched, so no row is shown for a
                        ' template that was not saved.
                        MessageBox.Show("Se ha producido un error tratando de escribir en la base de datos:" & vbCrLf & TPlantillas.ICONN.LastErrorMsg.Message, "Error de escritura", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Exit Sub
                    End If
                Catch ex As Exception
                    MessageBox.Show("Se ha producido un error tratando de leer el archivo de disco:" & vbCrLf & ex.Message, "Error de lectura", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                End Try

            End Using
        End Using

        'Hasta aquí todo ha ido bien, rellenar la lista
        Item = New ListViewItem(TPlantillas.ID)
        ' The columns are ID, name, type name and DocVersion, in that order. Other handlers read
        ' SubItems(3) as the installed revision and the item's Text as the database ID. This row
        ' gets no Name key, so lookups by Info.Path will not find it until LoadData rebuilds the
        ' list.
        Item.SubItems.Add(TPlantillas.Nombre)
        Item.SubItems.Add(TPlantillas.NombreTipoPlantilla)
        Item.SubItems.Add(TPlantillas.DocVersion)
        LstPlantillas.Items.Add(Item)
        LstPlantillas.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
        LstPlantillas.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
        'Seleccionar el documento y retorno
        Item.Selected = True

    End Sub

    ''' <summary>
    ''' The item's Text is the database ID. The row is removed only after Delete succeeds, so a
    ''' failed delete keeps the list in step with the database.
    ''' </summary>
    Private Sub TsDelete_Click(sender As Object, e As EventArgs) Handles TsDelete.Click
        If LstPlantillas.SelectedItems.Count = 0 Then Exit Sub
        ' Button2 (No) is the default button, so pressing Enter does not delete.
        If MessageBox.Show("¿Está seguro de que desea borrar la plantilla seleccionada?", "¿Borrar plantilla?", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.No Then Exit Sub
        If Not TPlantillas.Delete(LstPlantillas.SelectedItems(0).Text) Then
            MessageBox.Show("Se ha producido un error borrando la plantilla:" & TPlantillas.ICONN.LastErrorMsg.Message, "Error en al base de datos", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        LstPlantillas.SelectedItems(0).Remove()
    End Sub

    ''' <summary>
    ''' Renames the selected template. NewName is preset with the current name from column 1, and
    ''' the InputBox returns the edited text through it.
    ''' </summary>
    Private Sub TsEdit_Click(sender As Object, e As EventArgs) Handles TsEdit.Click
        If LstPlantillas.SelectedItems.Count = 0 Then Exit Sub
        Dim NewName As String = LstPlantillas.SelectedItems(0).SubItems(1).Text
        If Pribeza.WinForms.InputBox.ShowDialog("Descripción de plantilla", "Introduzca el nuevo nombre de la plantilla", NewName, 40) = DialogResult.Cancel Then Exit Sub

        ' The record is read again before editing so that Update writes the current database
        ' values for every field except Nombre.
        If Not TPlantillas.Read(LstPlantillas.SelectedItems(0).Text) Then
            MessageBox.Show("Se ha producido un error de lectura:" & TPlantillas.ICONN.LastErrorMsg.Message, "Error en al base de datos", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        ' Read can succeed without finding a row when another user deleted it. The list is then
        ' reloaded so the stale row disappears.
        If Not TPlantillas.Found Then
            MessageBox.Show("No se ha podido leer la plantilla en la base de datos. Posiblemente haya sido borrada por otro usuario.", "Error en al base de datos", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            TsRefresh.PerformClick()
            Exit Sub
        End If

        TPlantillas.Nombre = NewName

        If Not TPlantillas.Update Then
            MessageBox.Show("Se ha producido un error de escritura en la base de datos:" & TPlantillas.ICONN.LastErrorMsg.Message, "Error en al base de datos", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        ' Only the name cell is changed locally; the rest of the row is still valid after a
        ' rename.
        LstPlantillas.SelectedItems(0).SubItems(1).Text = NewName
    End Sub

    ''' <summary>
    ''' The download panel is shown only when the catalog was fetched. On a connection failure
    ''' DownloadInfo has already shown a message, and the template list stays visible.
    ''' </summary>
    Private Sub TsDownload_Click(sender As Object, e As EventArgs) Handles TsDownload.Click
        'Descargar información
        If DownloadInfo() Then
            'Cambiar de formulario
            PnDownload.Show()
            PnPlantillas.Hide()
        End If


    End Sub
    ''' <summary>
    ''' Returns to the template list. The tree keeps its contents until the next DownloadInfo clears
    ''' it.
    ''' </summary>
    Private Sub TsBack_Click(sender As Object, e As EventArgs) Handles TsBack.Click
        PnDownload.Hide()
        PnPlantillas.Show()
    End Sub

    ''' <summary>
    ''' Folder nodes carry no Tag. A blank ReportInfo is passed for them, and RellenaCampos clears
    ''' the details and disables the actions when Path is null or empty.
    ''' </summary>
    Private Sub TreeDocuments_AfterSelect(sender As Object, e As TreeViewEventArgs) Handles TreeDocuments.AfterSelect
        If e.Node.Tag Is Nothing Then
            RellenaCampos(New ReportInfo)
            Exit Sub
        End If
        RellenaCampos(e.Node.Tag)
    End Sub

    ''' <summary>
    ''' Downloads the selected remote template and stores it as a new database record. TsInstall is
    ''' enabled only for a leaf node whose Path is not already a key in LstPlantillas, so
    ''' SelectedNode.Tag is a ReportInfo here.
    ''' </summary>
    Private Sub TsInstall_Click(sender As Object, e As EventArgs) Handles TsInstall.Click
        'Verificar elección
        If MessageBox.Show("Dependiento del tamaño de la plantilla este proceso puede tardar unos segundos en completarse." & vbCrLf & _
           "Por favor, espere mientras se completa la descarga." & vbCrLf & _
           "Pulse Aceptar para continuar", "Instalar nueva plantilla", MessageBoxButtons.OKCancel, MessageBoxIcon.Question) = DialogResult.Cancel Then Exit Sub

        'Aquí haremos la descarga
        Dim Info As ReportInfo = TreeDocuments.SelectedNode.Tag
        ' WebRequest.Create returns an FtpWebRequest for an ftp URL, so the assignment needs no
        ' explicit cast under late binding.
        Dim Request As FtpWebRequest = WebRequest.Create(FtpRoot & Info.Path)

        'Hay que acabar de configurar la conexion
        Request.Method = WebRequestMethods.Ftp.DownloadFile
        Request.Credentials = New NetworkCredential(FtpUser, FtpPass)
        Request.UseBinary = True
        Request.UsePassive = True
        ' Binary mode keeps the .rpt bytes unchanged. KeepAlive False closes the control
        ' connection once the request ends.
        Request.KeepAlive = False

        Dim Response As FtpWebResponse = Nothing
        Try
            ' Connection or login failures surface as WebException on GetResponse. No database
            ' change has happened yet, so the handler simply returns.
            Response = Request.GetResponse
        Catch ex As WebException
            MessageBox.Show("En estos momentos no se puede comunicar con el servidor externo." & vbCrLf & _
                            "Por favor, verifique su conexión de internet e inténtelo de nuevo.", "Imposible conectar", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End Try
        'Informar datos del documento en TPlantillas y actualizar
        TPlantillas.Clear()
        TPlantillas.DocVersion = Info.Revision
        TPlantillas.Nombre = Info.Title
        TPlantillas.Tipo = Info.Type
        ' ExternalID keeps the remote path. After LoadData the rows are found by Info.Path, which
        ' is how this template is later recognised as installed.
        TPlantillas.ExternalID = Info.Path
        Using Stream As IO.Stream = Response.GetResponseStream
            Using MemoryStream As New IO.MemoryStream
                ' The whole file is buffered in memory, because Content takes a byte array.
                CopyStream(Stream, MemoryStream)
                TPlantillas.Content = MemoryStream.ToArray
            End Using
        End Using
        ' If the save fails, the node keeps its colour and the list is not reloaded.
        If Not TPlantillas.Update Then
            MessageBox.Show("Ha ocurrido un error guardando la nueva plantilla en el servidor: " & vbCrLf & TPlantillas.ICONN.LastErrorMsg.Message, "Error en la BD", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If


        'Ahora rellenamos la lista
        If Not TPlantillas.LoadData(LstPlantillas) Then MessageBox.Show("Se ha producido un error de lectura en la base de datos: " & vbCrLf & TPlantillas.ICONN.LastErrorMsg.Message, "Error de lectura", MessageBoxButtons.OK, MessageBoxIcon.Warning)

        ' Black marks a template that is installed and current. Refreshing the details with the
        ' reloaded list disables Install and shows the local revision.
        TreeDocuments.SelectedNode.ForeColor = Color.Black
        RellenaCampos(TreeDocuments.SelectedNode.Tag)
        MessageBox.Show("Plantilla instalada correctamente.", "Plantilla instalada", MessageBoxButtons.OK)

    End Sub

    ''' <summary>
    ''' Replaces the content of an installed template with the remote file and raises its DocVersion
    ''' to the remote revision. RellenaCampos enables TsUpdate only when the list holds Info.Path
    ''' with a lower revision, so the lookup below finds a row.
    ''' </summary>
    Private Sub TsUpdate_Click(sender As Object, e As EventArgs) Handles TsUpdate.Click
        'Verificar elección
        If MessageBox.Show("Dependiento del tamaño de la plantilla este proceso puede tardar unos segundos en completarse." & vbCrLf & _
           "Por favor, espere mientras se completa la descarga." & vbCrLf & _
           "Pulse Aceptar para continuar", "Actualizar plantilla", MessageBoxButtons.OKCancel, MessageBoxIcon.Question) = DialogResult.Cancel Then Exit Sub

        'Aquí haremos la descarga
        Dim Info As ReportInfo = TreeDocuments.SelectedNode.Tag
        Dim Request As FtpWebRequest = WebRequest.Create(FtpRoot & Info.Path)

        'Hay que acabar de configurar la conexion
        Request.Method = WebRequestMethods.Ftp.DownloadFile
        Request.Credentials = New NetworkCredential(FtpUser, FtpPass)
        Request.UseBinary = True
        Request.UsePassive = True
        Request.KeepAlive = False

        Dim Response As FtpWebResponse = Nothing
        Try
            Response = Request.GetResponse
        Catch ex As WebException
            MessageBox.Show("En estos momentos no se puede comunicar con el servidor externo." & vbCrLf & _
                            "Por favor, verifique su conexión de internet e inténtelo de nuevo.", "Imposible conectar", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End Try


        'Informar datos del documento en TPlantillas y actualizar
        Dim Item As ListViewItem = LstPlantillas.Items(Info.Path)
        ' OrElse skips Found when Read itself failed.
        If Not TPlantillas.Read(Item.Text) OrElse Not TPlantillas.Found() Then

            MessageBox.Show("Ha ocurrido un error guardando la nueva plantilla en el servidor: " & vbCrLf & TPlantillas.ICONN.LastErrorMsg.Message, "Error en la BD", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' The response was already opened, so it is closed before leaving without reading it.
            Response.Close()
            Exit Sub
        End If


        ' Only DocVersion and Content change. Nombre, Tipo and ExternalID keep the values just
        ' read, so a local rename survives the update.
        TPlantillas.DocVersion = Info.Revision

        Using Stream As IO.Stream = Response.GetResponseStream
            Using MemoryStream As New IO.MemoryStream
                CopyStream(Stream, MemoryStream)
                TPlantillas.Content = MemoryStream.ToArray
            End Using
        End Using
        If Not TPlantillas.Update Then
            MessageBox.Show("Ha ocurrido un error guardando la nueva plantilla en el servidor: " & vbCrLf & TPlantillas.ICONN.LastErrorMsg.Message, "Error en la BD", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If


        'Ahora rellenamos la lista
        If Not TPlantillas.LoadData(LstPlantillas) Then MessageBox.Show("Se ha producido un error de lectura en la base de datos: " & vbCrLf & TPlantillas.ICONN.LastErrorMsg.Message, "Error de lectura", MessageBoxButtons.OK, MessageBoxIcon.Warning)


        ' Once the stored revision equals Info.Revision, RellenaCampos disables TsUpdate because
        ' the local value is no longer lower.
        TreeDocuments.SelectedNode.ForeColor = Color.Black
        RellenaCampos(TreeDocuments.SelectedNode.Tag)
        MessageBox.Show("Plantilla actualizada correctamente.", "Plantilla actualizada", MessageBoxButtons.OK)
    End Sub

    ''' <summary>
    ''' Shows the remote template without storing it. ReportDocument.Load takes a file path, so the
    ''' download goes to a temporary file first. That file is deleted on every path out of the
    ''' handler once it has been written.
    ''' </summary>
    Private Sub TsPreview_Click(sender As Object, e As EventArgs) Handles TsPreview.Click
        'Verificar elección
        If MessageBox.Show("Dependiento del tamaño de la plantilla este proceso puede tardar unos segundos en completarse." & vbCrLf & _
           "Por favor, espere mientras se completa la descarga." & vbCrLf & _
           "Pulse Aceptar para continuar", "Previsualizar plantilla", MessageBoxButtons.OKCancel, MessageBoxIcon.Question) = DialogResult.Cancel Then Exit Sub

        'Aquí haremos la descarga
        Dim Info As ReportInfo = TreeDocuments.SelectedNode.Tag
        Dim Request As FtpWebRequest = WebRequest.Create(FtpRoot & Info.Path)

        'Hay que acabar de configurar la conexion
        Request.Method = WebRequestMethods.Ftp.DownloadFile
        Request.Credentials = New NetworkCredential(FtpUser, FtpPass)
        Request.UseBinary = True
        Request.UsePassive = True
        Request.KeepAlive = False

        Dim Response As FtpWebResponse = Nothing
        Try
            Response = Request.GetResponse
        Catch ex As WebException
            MessageBox.Show("En estos momentos no se puede comunicar con el servidor externo." & vbCrLf & _
                            "Por favor, verifique su conexión de internet e inténtelo de nuevo.", "Imposible conectar", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End Try

        'Crear un archivo temporal
        Dim ReportFile As String = Pribeza.IO.Path.GetTempFileName("Report.rpt")
        'Bajar el archivo a disco
        Using Stream As IO.Stream = Response.GetResponseStream
            ' FileMode.Create overwrites any file of that name, so the name GetTempFileName
            ' returns is always written fresh.
            Using FSS As New FileStream(ReportFile, FileMode.Create)
                CopyStream(Stream, FSS)
            End Using
        End Using


        'Así se muestra
        Dim Report As ReportDocument = New ReportDocument
        ' A download that is not a loadable report is discarded together with its temporary file.
        Try
            Report.Load(ReportFile)
        Catch ex As Exception
            MessageBox.Show("Error al cargar la plantilla: " & vbCrLf & ex.Message, "Error al cargar", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Report.Dispose()
            File.Delete(ReportFile)
            Exit Sub
        End Try

        ' Without saved data there is nothing to render, because no data source is attached before
        ' display.
        If Not Report.HasSavedData Then
            MessageBox.Show("La plantilla seleccionada no contiene datos de muestra.", "Plantilla sin previsualización", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Report.Dispose()
            File.Delete(ReportFile)
            Exit Sub
        End If

        ' The loaded ReportDocument is handed to the report window as LocalReport. The temporary
        ' file is removed only after ShowDocument returns.
        With New FrmReportWindow
            .LocalReport = Report
            .ShowDocument("Documento de proba para mostrar na pantalla", True)
        End With
        ' An IOException from this delete is ignored, and the temporary file is left on disk.
        Try
            File.Delete(ReportFile)
        Catch ex As IOException
        End Try
    End Sub

    ''' <summary>
    ''' Reloads the catalog while the download panel is showing. The return value is not needed
    ''' because the panel stays where it is.
    ''' </summary>
    Private Sub TsRefreshFtp_Click(sender As Object, e As EventArgs) Handles TsRefreshFtp.Click
        'Llamar
        DownloadInfo()
    End Sub

    ''' <summary>
    ''' Replaces the stored file of the selected template with a local .rpt file. The record is read
    ''' first, so its Tipo is known and the new file can be checked against it.
    ''' </summary>
    Private Sub TsUpdatePlantilla_Click(sender As Object, e As EventArgs) Handles TsUpdatePlantilla.Click
        If LstPlantillas.SelectedItems.Count = 0 Then Exit Sub

        If Not TPlantillas.Read(LstPlantillas.SelectedItems(0).Text) Then
            MessageBox.Show("Se ha producido un error de lectura:" & TPlantillas.ICONN.LastErrorMsg.Message, "Error en al base de datos", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        If Not TPlantillas.Found Then
            MessageBox.Show("No se ha podido leer la plantilla en la base de datos. Posiblemente haya sido borrada por otro usuario.", "Error en al base de datos", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            TsRefresh.PerformClick()
            Exit Sub
        End If

        'Seleccionar el archivo de Plantilla
        Using Dialog As New OpenFileDialog
            Dialog.InitialDirectory = Config.LastReportFolder
            Dialog.CheckFileExists = True
            Dialog.CheckPathExists = True
            Dialog.Filter = "Archivos de Crystal Reports|*.rpt"
            Dialog.Multiselect = False
            Dialog.ValidateNames = True
            Dialog.Title = "Seleccione un archivo de plantilla"

            ' Cancelling here leaves the record that was just read unchanged in the database.
            If Dialog.ShowDialog = DialogResult.Cancel Then Exit Sub
            Config.LastReportFolder = IO.Path.GetDirectoryName(Dialog.FileName)
            Config.Save()

            'Verificar que el documento es una plantilla válida
            Using Report As New CrystalDecisions.CrystalReports.Engine.ReportDocument
                Try
                    Report.Load(Dialog.FileName)
                Catch ex As Exception
                    MessageBox.Show("Se ha producido un error tratando de leer la plantilla seleccionada:" & vbCrLf & ex.Message, "Error de lectura", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                End Try

                Dim TipoArchivo As TipoPlantillas = GetTipoDocumento(Report)
                If TipoArchivo = TipoPlantillas.None Then
                    MessageBox.Show("El archivo que ha seleccionado no corresponde a ningún documento de plantilla compatible con la aplicación.", "Plantilla inválida", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                End If

                'Informar datos
                Try
                    ' A file of another kind is refused, so the record keeps the Tipo it was
                    ' created with. For example, a file that GetTipoDocumento classifies
                    ' differently from the stored Tipo exits here before Content is touched.
                    If TPlantillas.Tipo <> GetTipoDocumento(Report) Then
                        MessageBox.Show("El archivo de plantilla que ha seleccionado no coincide con el tipo de plantilla seleccionada!", "Plantilla no válida", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Exit Sub
                    End If
                    ' Only Content is replaced. DocVersion and the list row stay as they were, so
                    ' the visible row needs no refresh.
                    TPlantillas.Content = File.ReadAllBytes(Dialog.FileName)
                    'Continuar
                    If Not TPlantillas.Update Then
                        MessageBox.Show("Se ha producido un error tratando de escribir en la base de datos:" & vbCrLf & TPlantillas.ICONN.LastErrorMsg.Message, "Error de escritura", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Exit Sub
                    End If
                Catch ex As Exception
                    MessageBox.Show("Se ha producido un error tratando de leer el archivo de disco:" & vbCrLf & ex.Message, "Error de lectura", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End Try

            End Using
        End Using

        ' Reached only after a successful Update, with the ID of the record just rewritten,
        ' through the Plantillas cache imported above.
        DropTemplate(TPlantillas.ID)

        MessageBox.Show("Plantilla actualizada correctamente.", "Plantilla actualizada", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' Exports the stored bytes of the selected template to a file chosen by the user. The record
    ''' is read first because only TPlantillas.Content holds the file.
    ''' </summary>
    Private Sub TsSaveFile_Click(sender As Object, e As EventArgs) Handles TsSaveFile.Click
        If LstPlantillas.SelectedItems.Count = 0 Then Exit Sub

        If Not TPlantillas.Read(LstPlantillas.SelectedItems(0).Text) Then
            MessageBox.Show("Se ha producido un error de lectura:" & TPlantillas.ICONN.LastErrorMsg.Message, "Error en al base de datos", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        If Not TPlantillas.Found Then
            MessageBox.Show("No se ha podido leer la plantilla en la base de datos. Posiblemente haya sido borrada por otro usuario.", "Error en al base de datos", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            TsRefresh.PerformClick()
            Exit Sub
        End If

        'Seleccionar el archivo de Plantilla
        Using Dialog As New SaveFileDialog
            Dialog.InitialDirectory = Config.LastReportFolder
            Dialog.OverwritePrompt = True
            Dialog.CheckPathExists = True
            Dialog.Filter = "Archivos de Crystal Reports|*.rpt"
            Dialog.ValidateNames = True
            Dialog.Title = "Exportar archivo de plantilla"

            If Dialog.ShowDialog = DialogResult.Cancel Then Exit Sub
            Config.LastReportFolder = IO.Path.GetDirectoryName(Dialog.FileName)
            Config.Save()

            'Informar datos
            Try
                ' The bytes are written exactly as they were stored, without loading them in
                ' Crystal.
                File.WriteAllBytes(Dialog.FileName, TPlantillas.Content)
            Catch ex As Exception
                MessageBox.Show("Se ha producido un error tratando de leer el archivo de disco:" & vbCrLf & ex.Message, "Error de lectura", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End Try
        End Using

        MessageBox.Show("Documento de plantilla exportada con éxito.", "Exportar plantilla", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' Rebuilds the remote catalog tree from info.xml on the FTP server. It returns True only when
    ''' the file was downloaded. The tree is cleared first, so after a failure it is left empty.
    ''' </summary>
    Private Function DownloadInfo() As Boolean
        'Limpiar
        TreeDocuments.Nodes.Clear()
        Dim Request As FtpWebRequest = WebRequest.Create("ftp://reports.example/info.xml")

        'Hay que acabar de configurar la conexion
        Request.Method = WebRequestMethods.Ftp.DownloadFile
        Request.Credentials = New NetworkCredential(FtpUser, FtpPass)
        Request.UseBinary = True
        Request.UsePassive = True
        Request.KeepAlive = False
        ' This is the only request in the form with a 3000 ms timeout. When the server does not
        ' answer, GetResponse fails within about three seconds and raises a WebException.
        Request.Timeout = 3000

        Dim Response As FtpWebResponse = Nothing
        Try
            Response = Request.GetResponse
        Catch ex As WebException
            MessageBox.Show("En estos momentos no se puede comunicar con el servidor externo." & vbCrLf & _
                            "Por favor, verifique su conexión de internet e inténtelo de nuevo.", "Imposible conectar", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return False
        End Try

        'Ahora a procesar los xml
        Using Stream As IO.Stream = Response.GetResponseStream
            ' The document element must be named Root. ReadStartElement moves past it, so
            ' Deserialize starts at the first entry.
            Using Reader As XmlReader = XmlReader.Create(Stream)
                'Buscamos el elemento raíz!
                Reader.ReadStartElement("Root")
                ' Each pass reads one entry. Deserialize returning Nothing ends the list, so an
                ' empty Root produces an empty tree.
                Do
                    Dim Info As ReportInfo = ReportInfo.Deserialize(Reader)
                    If Info Is Nothing Then Exit Do
                    'Añadir novo nodo ao treeview
                    AddItemToTree(Info)
                Loop
            End Using
        End Using

        Return True
    End Function

    ''' <summary>
    ''' Places one catalog entry in the tree, under a chain of folder nodes taken from the directory
    ''' part of its path. Folder nodes are created with their name as key, so entries in the same
    ''' folder share one node.
    ''' </summary>
    Private Sub AddItemToTree(ByVal Info As ReportInfo)
        'Obtener duplicados en Carpetas
        Dim Nodes As TreeNodeCollection = TreeDocuments.Nodes
        ' For example, a Path of Ventas\Facturas\fac.rpt gives the directory Ventas\Facturas and
        ' walks or creates Ventas and then Facturas beneath it.
        For Each Folder As String In System.IO.Path.GetDirectoryName(Info.Path).Split("\"c)
            If Nodes.ContainsKey(Folder) Then
                Nodes = Nodes.Item(Folder).Nodes
            Else
                Nodes = Nodes.Add(Folder, Folder).Nodes
            End If
        Next
        'Crear elemento de documento de plantilla
        Dim Node As TreeNode = Nodes.Add(Info.Title)
        ' DarkGreen marks an entry not present in LstPlantillas, which means it is not installed.
        Node.ForeColor = Color.DarkGreen
        Node.Tag = Info

        'Marcar en vermello si a versión instalada é anterior á remota.
        If LstPlantillas.Items.ContainsKey(Info.Path) Then
            ' SubItems(3) is the installed DocVersion. For example, local 3 against remote 5 gives
            ' DarkRed, which marks an update as available. Local 5 or higher gives Black.
            If CInt(LstPlantillas.Items(Info.Path).SubItems(3).Text) < Info.Revision Then
                Node.ForeColor = Color.DarkRed
            Else
                Node.ForeColor = Color.Black
            End If
        End If

    End Sub

    ''' <summary>
    ''' Fills the detail panel for one catalog entry and decides which of Install, Update and
    ''' Preview are enabled. The decision compares Info.Path and Revision with the rows of
    ''' LstPlantillas.
    ''' </summary>
    Private Sub RellenaCampos(ByVal Info As ReportInfo)
        ' An empty Path is how a folder node or no selection reaches here: every field is blanked
        ' and all three actions are disabled.
        If String.IsNullOrEmpty(Info.Path) Then
            TxtTitulo.Text = String.Empty
            TxtAsunto.Text = String.Empty
            TxtAutor.Text = String.Empty
            TxtDetalles.Text = String.Empty
            TxtFecha.Text = String.Empty
            TxtTamaño.Text = String.Empty
            TxtVersionRemota.Text = String.Empty
            TsUpdate.Enabled = False
            TsInstall.Enabled = False
            TsPreview.Enabled = False
            Exit Sub
        Else
            TsPreview.Enabled = True
        End If

        TxtTitulo.Text = Info.Title
        TxtAsunto.Text = Info.Subject
        TxtAutor.Text = Info.Author
        ' Comments with bare line feeds are converted to CR LF so that a multiline TextBox breaks
        ' the lines.
        TxtDetalles.Text = Info.Comment.Replace(vbLf, vbCrLf)
        TxtFecha.Text = FormatDateTime(Info.Date)
        ' DocumentSize is in bytes and is shown in KB rounded to two decimals. For example, 153600
        ' / 1024 gives 150, shown as "150 Kb.".
        TxtTamaño.Text = Math.Round(New Decimal(Info.DocumentSize) / New Decimal(1024), 2).ToString & " Kb."
        TxtVersionRemota.Text = Info.Revision.ToString

        If LstPlantillas.Items.ContainsKey(Info.Path) Then 'Liña para traer da lista a revisión anterior
            Dim Item As ListViewItem = LstPlantillas.Items(Info.Path)
            TxtVersionLocal.Text = Item.SubItems(3).Text
            ' Update is allowed only when the remote revision is newer. Install is always off
            ' here, so an installed template cannot be added twice.
            TsUpdate.Enabled = CInt(Item.SubItems(3).Text) < Info.Revision
            TsInstall.Enabled = False
        Else
            ' Not in the list means not installed. Install is offered, and Update stays off
            ' because there is no row to update.
            TxtVersionLocal.Text = "No instalada"
            TsUpdate.Enabled = False
            TsInstall.Enabled = True
        End If

    End Sub

End Class
End Namespace
