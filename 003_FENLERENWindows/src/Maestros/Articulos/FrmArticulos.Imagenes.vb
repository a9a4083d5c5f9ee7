' Handles the image and variant parts of the article maintenance form. Images are uploaded to the
' database in two ways: files picked for the current article, or a whole folder whose file names
' are matched against article codes. Both uploads run inside one transaction through a progress
' dialog, and any failure rolls back the whole batch. The image list is edited, removed from and
' exported through the single shared TImagenes record, which every handler re-reads by the ID held
' in the item's second column. LoadDocuments refreshes only the selected tab, and the image
' handlers call it to resync when a row has vanished or moved to another article. Variants are
' listed from a reader and edited in a dialog whose FormClosed reloads the list.
Imports FENLEREN.Data.GlobalCompoments
Imports FENLEREN.Windows.Components
Imports FENLEREN.Windows.Tools
Imports FENLEREN.Windows.BaseControls
Imports FENLEREN.Windows.Maestros.General
Imports FENLEREN.Windows.Documentos
Imports FENLEREN.Data.Maestros.General
Imports FENLEREN.Data.Maestros.Articulos
Imports FENLEREN.Data.Maestros.Terceros
Imports FENLEREN.Data.Cache
Imports Pribeza.Data
Imports FENLEREN.Data.Reports
Imports Pribeza.WinForms
Imports FENLEREN.SII
Imports Pribeza.Threading
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports System.IO
Imports System.ComponentModel
Imports System.IO.File
Imports System.Xml.Serialization
Imports System.Collections.ObjectModel
Imports System.Data.Common

Namespace Maestros.Articulos
Partial Public Class FrmArticulos
    Inherits BaseWindow

    ''' <summary>
    ''' Progress-dialog worker that stores every file in the String() parameter as an image of the
    ''' current article and returns their thumbnails in e.Result. All rows share one transaction, so
    ''' cancelling or any read or save error rolls back every image already written in this call and
    ''' leaves e.Result unset.
    ''' </summary>
    Private Sub UploadImages(ByVal Parameters As Object, ByVal e As ProgressArguments)
        e.UpdateInfo("Cargando imágenes en la base de datos")

        Dim Paths As String() = DirectCast(Parameters, String())
        Dim IMGs As New List(Of Image)
        Dim Tran As DbTransaction = TArticulos.ICONN.NewTransaction
        For intFile As Integer = 0 To Paths.Length - 1
            Dim file As String = Paths(intFile)
            ' Progress is reported before the file is processed. For 3 files the calls are 1/3,
            ' 2/3 and 3/3.
            e.UpdateProgress(intFile + 1, Paths.Length)

            If e.CancelPending Then Tran.Rollback() : Return
            Try
                ' The file is decoded only to prove it is a readable image. The empty Using
                ' disposes it at once, so the file handle is released before the raw bytes are
                ' read below.
                Using Image.FromFile(file)
                End Using
            Catch ex As Exception
                Tran.Rollback()
                MessageBox.Show("Se ha producido un error cargando una imágen: " & vbCrLf & ex.Message, "Error de lectura", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return
            End Try

            ' TImagenes is one reused record object, so it is cleared before each file to keep
            ' values from the previous image out of the new row.
            TImagenes.Clear()

            TImagenes.Articulo = TArticulos.ID
            ' The title defaults to the file name without its extension, for example "Front.jpg"
            ' becomes "Front".
            TImagenes.Titulo = System.IO.Path.GetFileNameWithoutExtension(file)

            Try
                TImagenes.SetImage(System.IO.File.ReadAllBytes(file))
            Catch ex As Exception
                Tran.Rollback()
                MessageBox.Show("Se ha producido un error cargando una imágen: " & vbCrLf & ex.Message, "Error de lectura", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return
            End Try

            If Not TImagenes.Update(Tran) Then
                Tran.Rollback()
                ShowDbErrorMessage(TImagenes.ICONN.LastErrorMsg)
                Return
            End If

            ' ThumbNail and ID are read after Update, so each thumbnail's Tag holds the ID of the
            ' row just written, and the caller can link it back to the database.
            IMGs.Add(TImagenes.ThumbNail)
            IMGs(IMGs.Count - 1).Tag = TImagenes.ID
        Next
        Tran.Commit()

        e.Result = IMGs
    End Sub

    ''' <summary>
    ''' Progress-dialog worker for the bulk folder upload. Each file's name without its extension is
    ''' taken as an article code, and only files whose code exists get an image row. e.Result is the
    ''' number of images stored, or -1 after any error that has already been shown to the user.
    ''' </summary>
    Private Sub UploadFolderImages(ByVal Parameters As Object, ByVal e As ProgressArguments)
        e.UpdateInfo("Cargando imágenes en la base de datos")
        Try

            Dim Path As String = CStr(Parameters)
            Dim CntLoad As Integer = 0
            ' GetFiles with only a directory lists the top level and does not recurse into
            ' subfolders.
            Dim Paths As ReadOnlyCollection(Of String) = My.Computer.FileSystem.GetFiles(Path)
            Using Tran As DbTransaction = TArticulos.ICONN.NewTransaction
                For intFile As Integer = 0 To Paths.Count - 1
                    Dim file As String = Paths(intFile)
                    Dim codigo As String = System.IO.Path.GetFileNameWithoutExtension(file)
                    e.UpdateProgress(intFile + 1, Paths.Count)

                    If e.CancelPending Then Tran.Rollback() : Return
                    ' Files that do not match an existing article are skipped silently and are not
                    ' counted. For A1.jpg, A2.png and notes.txt where only A1 and A2 exist, the
                    ' result is 2.
                    If TArticulos.Exists(codigo, Tran) Then
                        Try
                            Using Image.FromFile(file)
                            End Using
                        Catch ex As Exception
                            Tran.Rollback()
                            MessageBox.Show("Se ha producido un error cargando una imágen: " & vbCrLf & ex.Message, "Error de lectura", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            e.Result = -1
                            Return
                        End Try

                        TImagenes.Clear()

                        ' Unlike the per-article upload, the image is attached to the article
                        ' named by the file, which need not be the article open in the form.
                        TImagenes.Articulo = codigo
                        TImagenes.Titulo = codigo

                        Try
                            TImagenes.SetImage(System.IO.File.ReadAllBytes(file))
                        Catch ex As Exception
                            Tran.Rollback()
                            MessageBox.Show("Se ha producido un error cargando una imágen: " & vbCrLf & ex.Message, "Error de lectura", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            e.Result = -1
                            Return
                        End Try

                        If Not TImagenes.Update(Tran) Then
                            MessageBox.Show("Error al grabar la imagen: " & System.IO.Path.GetFileNameWithoutExtension(file) & vbCrLf &
                                            TImagenes.ICONN.LastErrorMsg.Message, "Error al grabar la imágen", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            ShowDbErrorMessage(TImagenes.ICONN.LastErrorMsg)
                            e.Result = -1
                            Return
                        End If
                        CntLoad += 1
                    End If
                Next
                ' The count is set before the commit. If the commit throws, the outer Catch
                ' replaces it with -1.
                e.Result = CntLoad
                Tran.Commit()
            End Using
        Catch ex As Exception
            MessageBox.Show("Error general al procesar las imágenes" & vbCrLf & ex.Message, "Error general", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            e.Result = -1
        End Try
    End Sub

    ''' <summary>
    ''' Saves a renamed label as the image title. The ID in the second column is re-read first so
    ''' the rename never lands on a row that was deleted or moved to another article.
    ''' </summary>
    Private Sub LstImagenes_AfterLabelEdit(sender As Object, e As LabelEditEventArgs) Handles LstImagenes.AfterLabelEdit
        ' Label is Nothing when the edit ends without a change, so there is nothing to store.
        If e.Label Is Nothing Then Return
        If Not TImagenes.Read(LstImagenes.Items(e.Item).SubItems(1).Text) Then
            MessageBox.Show("Ha ocurrido un error al leer en la base de datos:" & vbCrLf &
                            TImagenes.ICONN.LastErrorMsg.Message, "Error de lectura", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If
        ' A missing row or a row now owned by another article means the list is stale.
        ' LoadDocuments rebuilds it, but only when the images tab is the selected one.
        If Not TImagenes.Found OrElse TImagenes.Articulo <> TArticulos.ID Then
            MessageBox.Show("La imágen seleccionada ya no existe en la base de datos." & vbCrLf &
                            "Se actualizará el contenido de la lista.")

            LoadDocuments()
            Return
        End If

        TImagenes.Titulo = e.Label
        If Not TImagenes.Update Then
            ' Cancelling the edit puts the old text back on the item, so the list keeps matching
            ' the stored title when the update fails.
            e.CancelEdit = True
            ShowDbErrorMessage(TImagenes.ICONN.LastErrorMsg)
        End If
    End Sub

    Private Sub LstImagenes_ItemActivate(ByVal sender As Object, ByVal e As EventArgs) Handles LstImagenes.ItemActivate
        CmdViewImage.PerformClick()
    End Sub

    Private Sub LstImagenes_ItemInsert(ByVal sender As Object, ByVal e As EventArgs) Handles LstImagenes.ItemInsert
        CmdAddImage.PerformClick()
    End Sub

    ''' <summary>
    ''' The list's own removal is cancelled because CmdRemoveImage asks for confirmation, deletes
    ''' the rows and removes the items itself.
    ''' </summary>
    Private Sub LstImagenes_ItemRemoving(ByVal sender As Object, ByVal e As CancelEventArgs) Handles LstImagenes.ItemRemoving
        e.Cancel = True
        CmdRemoveImage.PerformClick()
    End Sub

    ''' <summary>
    ''' Every image button needs at least one selected item. The context menu entries copy the
    ''' button states so both stay in step.
    ''' </summary>
    Private Sub LstImagenes_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles LstImagenes.SelectedIndexChanged
        CmdEditImage.Enabled = LstImagenes.SelectedIndices.Count > 0
        CmdRemoveImage.Enabled = LstImagenes.SelectedIndices.Count > 0
        CmdSaveImage.Enabled = LstImagenes.SelectedIndices.Count > 0
        CmdViewImage.Enabled = LstImagenes.SelectedIndices.Count > 0
        CtxEditImage.Enabled = CmdEditImage.Enabled
        CtxRemoveImage.Enabled = CmdRemoveImage.Enabled
        CtxExportImage.Enabled = CmdSaveImage.Enabled
    End Sub

    Private Sub CmdRemoveImage_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CmdRemoveImage.Click
        If LstImagenes.SelectedIndices.Count <= 0 Then Return
        Dim Res = MessageBox.Show("Se va a proceder a borrar las imágenes seleccionadas." & vbCrLf &
                                  "¿Desea continuar?", "¿Borrar imágenes?", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
        If Res = System.Windows.Forms.DialogResult.No Then Return

        ' The array is sized from the selection count. For two selected items it holds indexes 0
        ' and 1, each filled with the image ID from the second column.
        Dim imgs(LstImagenes.SelectedIndices.Count - 1) As String
        For intI As Integer = 0 To LstImagenes.SelectedIndices.Count - 1
            imgs(intI) = LstImagenes.SelectedItems(intI).SubItems(1).Text
        Next

        ' The list items are removed only after the database delete succeeds, so a failed delete
        ' leaves the list unchanged.
        If Not TImagenes.DeleteRange(imgs) Then
            ShowDbErrorMessage(TImagenes.ICONN.LastErrorMsg)
            Return
        End If

        Dim Items(LstImagenes.SelectedIndices.Count - 1) As ListViewItem
        ' The selected items are copied to an array first, because removing items shrinks
        ' SelectedItems while it would otherwise be iterated.
        LstImagenes.SelectedItems.CopyTo(Items, 0)
        LstImagenes.BeginUpdate()
        For Each Item In Items
            LstImagenes.Items.Remove(Item)
        Next
        LstImagenes.EndUpdate()
    End Sub

    Private Sub CmdEditImage_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CmdEditImage.Click
        If LstImagenes.SelectedItems.Count <= 0 Then Return
        ' Only the first selected item is edited. The new title is saved by
        ' LstImagenes_AfterLabelEdit.
        LstImagenes.SelectedItems(0).BeginEdit()
    End Sub

    ''' <summary>
    ''' One selected image opens a save-file dialog. Several open a folder picker and are exported
    ''' in a progress dialog.
    ''' </summary>
    Private Sub CmdSaveImage_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CmdSaveImage.Click
        If LstImagenes.SelectedIndices.Count = 1 Then
            SaveImage()
        ElseIf LstImagenes.SelectedIndices.Count > 1 Then
            SaveImages()
        End If
    End Sub

    ''' <summary>
    ''' Exports the first selected image to a file the user chooses. It re-checks that the row still
    ''' exists and belongs to this article before showing the dialog.
    ''' </summary>
    Private Sub SaveImage()
        Dim item = LstImagenes.SelectedItems(0)
        If Not TImagenes.Read(item.SubItems(1).Text) Then
            MessageBox.Show("Ha ocurrido un error al leer en la base de datos:" & vbCrLf &
                            TImagenes.ICONN.LastErrorMsg.Message, "Error de lectura", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If
        If Not TImagenes.Found OrElse TImagenes.Articulo <> TArticulos.ID Then
            MessageBox.Show("La imágen seleccionada ya no existe en la base de datos." & vbCrLf &
                            "Se actualizará el contenido de la lista.")

            LoadDocuments()
            Return
        End If

        Using Dlg As New SaveFileDialog
            Dlg.InitialDirectory = Config.Config.LastImagesFolder
            Dlg.Title = "Exportando imágen"
            ' The suggested name is the list caption plus .png, passed through ClearPath before it
            ' is used as a file name.
            Dlg.FileName = Pribeza.IO.Path.Path.ClearPath(item.Text & ".png")
            Dlg.OverwritePrompt = True
            Dlg.Filter = "Archivo PNG|*.png|Archivo Jpeg|*.jpg|Mapa de bits|*.bmp|Todos los archivos|*.*"
            If Dlg.ShowDialog <> System.Windows.Forms.DialogResult.OK Then Return

            ' The chosen folder is remembered in the configuration and saved, so the next export
            ' dialog opens there.
            Config.Config.LastImagesFolder = System.IO.Path.GetDirectoryName(Dlg.FileName)
            Config.Config.Save()

            Try
                ' The Using disposes the bitmap obtained from TImagenes once it has been written.
                Using bmp As Bitmap = TImagenes.Image
                    ' The encoder follows the type picked in the dialog; "Todos los archivos"
                    ' encodes from the bitmap itself.
                    Select Case Dlg.FilterIndex
                        Case 1
                            bmp.Save(Dlg.FileName, System.Drawing.Imaging.ImageFormat.Png)
                        Case 2
                            bmp.Save(Dlg.FileName, System.Drawing.Imaging.ImageFormat.Jpeg)
                        Case 3
                            bmp.Save(Dlg.FileName, System.Drawing.Imaging.ImageFormat.Bmp)
                        Case Else
                            bmp.Save(Dlg.FileName)
                    End Select
                End Using
            Catch ex As Exception
                MessageBox.Show("Se ha producido un error almacenando la imágen en la ubicación seleccionada:" & vbCrLf &
                                ex.Message, "Error de escritura", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End Using
    End Sub

    ''' <summary>
    ''' Asks for a target folder, then hands the export to a progress-dialog worker. The folder is
    ''' remembered for the next export even if the export later fails.
    ''' </summary>
    Private Sub SaveImages()
        Using Dlg As New FolderBrowserDialog
            Dlg.Description = "Exportar imágenes a..."
            Dlg.SelectedPath = Config.Config.LastImagesFolder
            Dlg.ShowNewFolderButton = True

            If Dlg.ShowDialog <> System.Windows.Forms.DialogResult.OK Then Return
            Config.Config.LastImagesFolder = Dlg.SelectedPath
            Config.Config.Save()
        End Using

        ' DoWork passes one object, so the folder goes in as element 0 and the selected image IDs
        ' follow it. The worker relies on this order.
        Dim Paths As New List(Of String)
        Paths.Add(Config.Config.LastImagesFolder)
        For Each item As ListViewItem In LstImagenes.SelectedItems
            Paths.Add(item.SubItems(1).Text)
        Next

        Dim PDlg As New ProgressDialog(New ProgressDialog.DoWork(AddressOf SaveImages))
        PDlg.Start("Almacenando imágenes", True, Paths)
    End Sub

    ''' <summary>
    ''' Worker that writes each selected image as a file in the folder held in element 0. It stops
    ''' at the first read error, stale row, write error or cancellation, and images already written
    ''' stay on disk.
    ''' </summary>
    Private Sub SaveImages(ByVal Parameters As Object, ByVal e As ProgressArguments)
        e.UpdateInfo("Guardando las imágenes seleccioandas")

        Dim Paths As List(Of String) = DirectCast(Parameters, List(Of String))
        Dim BasePath As String = Paths(0)
        For i As Integer = 1 To Paths.Count - 1
            Dim IdImagen As String = Paths(i)
            ' Progress counts only the IDs. A folder plus 3 IDs gives Count 4 and reports 1/3, 2/3
            ' and 3/3.
            e.UpdateProgress(i, Paths.Count - 1)
            If e.CancelPending Then Exit For
            If Not TImagenes.Read(IdImagen) Then
                MessageBox.Show("Ha ocurrido un error al leer en la base de datos:" & vbCrLf &
                                TImagenes.ICONN.LastErrorMsg.Message, "Error de lectura", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If
            If Not TImagenes.Found OrElse TImagenes.Articulo <> TArticulos.ID Then
                MessageBox.Show("La imágen seleccionada ya no existe en la base de datos." & vbCrLf &
                                "Se actualizará el contenido de la lista.")

                ' BeginInvoke queues LoadDocuments on the form's thread instead of running it
                ' inside the progress callback, unlike SaveImage, which calls it directly.
                BeginInvoke(New MethodInvoker(AddressOf LoadDocuments))
                Return
            End If
            Dim FileName As String = System.IO.Path.Combine(BasePath, Pribeza.IO.Path.Path.ClearPath(TImagenes.Titulo & ".png"))
            Dim intI As Integer = 0
            ' Existing names get a four-digit suffix: Foto.png, then Foto0001.png, Foto0002.png
            ' and so on. After 9999 the loop stops with Foto9999.png as the target.
            Do While Exists(FileName)
                intI += 1
                If intI > 9999 Then Exit Do
                FileName = System.IO.Path.Combine(BasePath, Pribeza.IO.Path.Path.ClearPath(TImagenes.Titulo & intI.ToString.PadLeft(4, "0"c) & ".png"))
            Loop
            Try
                Dim bmp As Bitmap = TImagenes.Image
                ' Saving without a format encodes from the bitmap itself, not from the .png
                ' extension in the name.
                bmp.Save(FileName)
                bmp.Dispose()
            Catch ex As Exception
                MessageBox.Show("Se ha producido un error almacenando la imágen en la ubicación seleccionada:" & vbCrLf &
                                ex.Message, "Error de escritura", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit For
            End Try
        Next
    End Sub

    Private Sub CmdViewImage_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CmdViewImage.Click
        If LstImagenes.SelectedItems.Count <= 0 Then Return
        Dim Item = LstImagenes.SelectedItems(0)
        ' The viewer is opened with the image ID, not with the image data.
        ShowForm(GetType(FrmPictureViewer), Item.SubItems(1).Text)
    End Sub

    ''' <summary>
    ''' Bulk upload from a folder. The user must type CONTINUAR before a folder is picked, and the
    ''' upload runs in UploadFolderImages under a progress dialog.
    ''' </summary>
    Private Sub TsSubirImagenesCarpeta_Click(ByVal sender As Object, ByVal e As EventArgs) Handles TsSubirImagenesCarpeta.Click
        Dim Prompt As String
        Prompt = "Este proceso subirá las imagenes contenidas en una carpeta a sus respectivos artículos. el nombre del archivo de la imagen debe coincidir con el código de artículo. " & vbCrLf &
                 "Si desea realizar este proceso ahora escriba ""CONTINUAR"""

        Dim InpDlg As New InputBox("Subida masiva de Imagenes", Prompt)
        Dim strTaskValue As String = String.Empty
        ' The input box is made 200 pixels tall so the two-line prompt fits.
        InpDlg.Size = New Size(InpDlg.Size.Width, 200)

        Do
            If InpDlg.ShowDialog(strTaskValue) = System.Windows.Forms.DialogResult.Cancel Then Return

            ' String.Compare here is case-sensitive, so "continuar" is rejected and the prompt is
            ' shown again until the exact word is typed or the box is cancelled.
            If String.Compare(strTaskValue, "CONTINUAR") = 0 Then
                Exit Do
            Else
                MessageBox.Show("Para realizar el recálculo debe escribir ""CONTINUAR"" en el cuadro de texto.", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Loop

        Using Dlg As New FolderBrowserDialog
            If Dlg.ShowDialog <> System.Windows.Forms.DialogResult.OK Then Return

            Dim PDlg As New ProgressDialog(New ProgressDialog.DoWork(AddressOf UploadFolderImages))
            Dim Res = PDlg.Start("Importando imágenes", True, Dlg.SelectedPath)
            ' -1 means the worker has already shown its own error, so the success message is
            ' skipped.
            If CInt(Res) = -1 Then Return

            MessageBox.Show("Proceso completado con éxito!", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Using
    End Sub

#Region " Variantes "
    ''' <summary>
    ''' Shows the article's PMP and recalculates margins for every tariff row. Each row converts by
    ''' the factor for that row's unit of measure before its price, discount and tariff are passed
    ''' to CalculaMargenes together with the net and margin cells.
    ''' </summary>
    Private Sub LoadMargenes()
        Dim PMP = TArticulos.GetPMP()
        TxtPMP.Value = PMP
        Dim PerIVA = Data.Cache.IVA.GetIva(CmbIVA.IdValue, Today())

        For Each Row In DGVTarifas.Rows
            ' The grid's empty new-row placeholder has no values to calculate from.
            If Row.IsNewRow Then Continue For
            Dim Factor As Decimal = Data.Cache.Articulos.FactorConversion(TArticulos.ID, CStr(Row.Cells(ClTarifaUdMedida).DataValue))
            TArticulos.CalculaMargenes(TArticulos.IVA, PMP, CDec(Row.Cells(ClTarifaPrecio).DataValue), CDec(Row.Cells(ClTarifaDto).DataValue), CStr(Row.Cells(CLTarifa).DataValue), Factor,
                                       Row.Cells(ClTarifaNeto).DataValue,
                                       Row.Cells(ClMargenPV).DataValue,
                                       Row.Cells(ClMargenPM).DataValue)

        Next
    End Sub

    ''' <summary>
    ''' Refreshes only the content of the selected tab, so switching tabs, or a handler that finds
    ''' stale image data, loads just what is visible.
    ''' </summary>
    Protected Overridable Sub LoadDocuments()

        If MainTab.SelectedTab Is TbConfAdicional Then
            LoadVariantes()
        ElseIf MainTab.SelectedTab Is TbpImages Then
            TArticulos.FillImages(LstImagenes, IlImagenes)
        ElseIf MainTab.SelectedTab Is TbExistencias Then
            TArticulos.FillExistencias(LstStock, TxtPMP.Value, TxtPUE.Value, FechaUltCompra.DateValue, TxtFechaUltVenta.DateValue)
        ElseIf MainTab.SelectedTab Is TbHistCompra Then
            TArticulos.FillHistCompras(LstHistoricoCompras)
            ' The purchase and sales detail lists are cleared because a refreshed history has no
            ' selected line for them to show.
            LstDetalleCompras.SetVirtualData(Nothing)
        ElseIf MainTab.SelectedTab Is TbHistVentas Then
            TArticulos.FillHistVentas(LstHistoricoVentas)
            LstDetalleVentas.Items.Clear()
        ElseIf MainTab.SelectedTab Is TbDiagrama Then
            ' Both diagram lists use the same starting year and number of years to compare. The
            ' second call adds String.Empty as an extra argument, and the chart is redrawn from
            ' these lists.
            TArticulos.FillDiagVentas(LstDiagramaVentas, TxtEjercicioInicial.Value.Value, TxtEjerciciosAComparar.Value.Value)
            TArticulos.FillDiagVentas(LstVentasAnuales, TxtEjercicioInicial.Value.Value, TxtEjerciciosAComparar.Value.Value, String.Empty)
            DibujaDiagrama()
        End If
    End Sub

    ''' <summary>
    ''' Reloads the variant list for the current article. It does nothing when the company does not
    ''' manage variants, or when the form or list has been disposed, which can happen because it
    ''' also runs from the variant dialog's FormClosed.
    ''' </summary>
    Private Sub LoadVariantes()
        If Not Preferences.CurrentEmpresa.GestionaVariantes Then Return
        If IsDisposed OrElse LstVariantes.IsDisposed Then Return

        ' Clearing the list also clears the selection, so Edit and Delete are disabled until a
        ' variant is selected again.
        LstVariantes.Items.Clear()
        TsEditVariante.Enabled = False
        TsDeleteVariante.Enabled = False

        Using Rd = TVariantes.GetVariantes(TArticulos.ID)
            ' A reader of Nothing leaves the list empty.
            If Rd Is Nothing Then Return
            LstVariantes.BeginUpdate()
            Do While Rd.Read
                Dim item As New ListViewItem(Rd("ID").ToString)
                item.SubItems.Add(Rd.Item("Nombre"))

                ' Stock is formatted with the company's number of decimals for units.
                item.SubItems.Add(FormatNumber(Rd("Stock"), Preferences.CurrentEmpresa.DecimalesUnidades, TriState.True, TriState.False, TriState.True))
                item.SubItems.Add(Rd("Referencia"))
                LstVariantes.Items.Add(item)
            Loop
            If IsDisposed OrElse LstVariantes.IsDisposed Then Return
            LstVariantes.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
            LstVariantes.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
            LstVariantes.EndUpdate()
        End Using
    End Sub

    ''' <summary>
    ''' Attached to the FormClosed of every variant dialog opened here, so the list shows any change
    ''' made in it.
    ''' </summary>
    Private Sub OnDlgClose(ByVal sender As Object, ByVal e As EventArgs)
        LoadVariantes()
    End Sub

    Private Sub LstVariantes_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles LstVariantes.DoubleClick
        TsEditVariante.PerformClick()
    End Sub

    Private Sub LstVariantes_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles LstVariantes.KeyDown
        Select Case e.KeyCode
            Case Keys.Insert
                e.Handled = True
                ' SuppressKeyPress stops the key from also reaching the list. Insert adds, Back or
                ' Delete removes, and Enter or Space edits the selected variant.
                e.SuppressKeyPress = True
                TsAddVariante.PerformClick()
            Case Keys.Back, Keys.Delete
                e.Handled = True
                e.SuppressKeyPress = True
                TsDeleteVariante.PerformClick()
            Case Keys.Enter, Keys.Space
                e.Handled = True
                e.SuppressKeyPress = True
                TsEditVariante.PerformClick()
        End Select
    End Sub

    Private Sub LstVariantes_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles LstVariantes.SelectedIndexChanged
        TsDeleteVariante.Enabled = LstVariantes.SelectedIndices.Count > 0
        TsEditVariante.Enabled = LstVariantes.SelectedIndices.Count > 0
    End Sub

    Private Sub TsAddVariante_Click(ByVal sender As Object, ByVal e As EventArgs) Handles TsAddVariante.Click
        ' The article is offered for saving first, and the add is abandoned if the user declines
        ' or the save fails.
        If Not AskForSave(SaveReasons.SubDialog) Then Return

        Dim Dlg = Pribeza.Injection.Injection.Resolve(Of DlgVariantes)(DB.ID)
        AddHandler Dlg.FormClosed, AddressOf OnDlgClose
        Dim txtCodigo As Pribeza.WinForms.TextBox = Dlg.IDTextBox
        txtCodigo.Select()
        ' "." is put into the ID box and validated. Modified is reset afterwards so the dialog
        ' does not count this set-up as a user change.
        txtCodigo.Text = "."
        Dlg.Modified = False
        If Not Dlg.IDTextBox.Validar() Then
            'Es un autonumérico
            LoadVariantes()
            Dlg.Dispose()
        Else
            'Mostramos el dialog
            Tools.Tools.ShowForm(Dlg)
        End If
    End Sub

    Private Sub TsEditVariante_Click(ByVal sender As Object, ByVal e As EventArgs) Handles TsEditVariante.Click
        If LstVariantes.SelectedItems.Count = 0 Then Return
        ' Opens the same dialog as the add handler, but with the selected variant's ID validated
        ' in place of ".".
        Dim Dlg = Pribeza.Injection.Injection.Resolve(Of DlgVariantes)(DB.ID)
        AddHandler Dlg.FormClosed, AddressOf OnDlgClose
        Dim txtCodigo As Pribeza.WinForms.TextBox = Dlg.IDTextBox
        txtCodigo.Select()
        txtCodigo.Text = LstVariantes.SelectedItems(0).Text
        Dlg.Modified = False
        If Not Dlg.IDTextBox.Validar() Then
            'Es un autonumérico
            LoadVariantes()
            Dlg.Dispose()
        Else
            'Mostramos el dialog
            Tools.Tools.ShowForm(Dlg)
        End If
    End Sub
#End Region


End Class
End Namespace
