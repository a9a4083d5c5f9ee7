' Shows, replaces, rotates, re-encodes and exports the picture of an image record bound to
' TImagenes, and can restrict navigation to one article code. Two copies of the picture are kept
' side by side: PictureBox holds the displayed Image and ImageData holds the encoded bytes that
' will be stored. Loading copies both from TImagenes, and every edit (file pick, rotation, format
' change) rewrites ImageData and the size box. Saving then hands ImageData back through
' TImagenes.SetImage together with the selected format. Sizes are shown in kilobytes rounded to
' two decimals.
Imports System.ComponentModel
Imports System.Drawing
Imports System.IO
Imports Pribeza.Data
Imports Pribeza.WinForms
Imports FENLEREN.Data.Maestros.Articulos
Imports FENLEREN.Data.GlobalCompoments
Imports FENLEREN.Windows.BaseControls
Imports FENLEREN.Windows.Config
Imports FENLEREN.Windows.Components


Namespace Maestros.Articulos
<BlockableForm("Articulos", "Imágenes de artículos")> _
Public Class FrmPictureViewer

#Region "Declaraciones"

    ''' <summary>
    ''' Article code remembered when the lock is engaged, so OnLoad can put it back into TxtArticulo
    ''' while TsLock stays checked.
    ''' </summary>
    Private Articulo As String
    ''' <summary>
    ''' Encoded bytes that OnDBSaveFields passes to TImagenes; they can differ from the file on disk
    ''' once a format other than index 0 is chosen or the picture is rotated.
    ''' </summary>
    Private ImageData As Byte()

#End Region

#Region "Constructores"

    Public Sub New()

        Me.InitializeComponent()
        ToolStripManager.Merge(SecondaryToolStrip, MainStrip)

        ' The table's id rules and the text box limits both come from the same company
        ' preferences, so a typed code follows the same length rules as the stored key.
        TArticulos.MaxIdLenght = Preferences.CurrentEmpresa.CdArChars
        TArticulos.FixedLenght = Preferences.CurrentEmpresa.CdArFixed

        TxtArticulo.MaxLength = Preferences.CurrentEmpresa.CdArChars
        TxtArticulo.AutoFill = Preferences.CurrentEmpresa.CdArFixed
    End Sub

    Public Sub New(ByVal ImageID As String)
        Me.New()

        TxtCodigoImagen.Text = ImageID
        ' Validation runs before the lock click, so TxtArticulo_ValidationFails or FieldValidated
        ' handlers fire first.
        TxtCodigoImagen.Validar()
        ' PerformClick runs TsLock_Click; if the lock is off, it only engages when TxtArticulo
        ' already holds a code that validates, otherwise a message box appears.
        TsLock.PerformClick()
    End Sub
#End Region

#Region "Eventos"

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)

        If TsLock.Checked Then
            TxtArticulo.Text = Articulo
        End If

        PictureBox.Image = TImagenes.Image
        MyBase.OnLoad(e)
    End Sub


    Protected Overrides Sub OnDBClearFields(ByVal e As System.EventArgs)
        PictureBox.Image = Nothing
        MyBase.OnDBClearFields(e)
    End Sub

    Protected Overrides Sub OnDBLoadFields(ByVal e As System.EventArgs)
        PictureBox.Image = TImagenes.Image
        ImageData = TImagenes.ImageArray
        ' Reset first so a record without bytes shows 0 instead of the previous record's size;
        ' e.g. 2560 bytes gives 2560 / 1024 = 2.5, and 1000 bytes gives 0.9765625, shown as 0.98.
        TxtTamaño.Value = 0

        If ImageData IsNot Nothing Then
            TxtTamaño.Value = Math.Round(TImagenes.ImageArray.Length / 1024, 2, MidpointRounding.AwayFromZero)
        End If

        MyBase.OnDBLoadFields(e)
    End Sub

    Protected Overrides Sub OnDBSaveFields(ByRef e As Pribeza.Data.DBSaveEventArgs)
        ' Math.Max(0, ...) turns SelectedIndex -1 (nothing selected) into 0, the undefined-format
        ' slot, before the byte is cast to the format type; rotations are included because they
        ' already rewrote ImageData.
        TImagenes.SetImage(ImageData, CType(CByte(Math.Max(0, CmbFormato.SelectedIndex)), ImageFormat))
        MyBase.OnDBSaveFields(e)
    End Sub

    Protected Overrides Sub OnDBBeforeSave(ByVal e As Pribeza.Data.DBSaveEventArgs)

        ' Without a displayed picture the save is cancelled here and the base handler is never
        ' reached.
        If PictureBox.Image Is Nothing Then
            MessageBox.Show("Debe seleccionar una imágen!", "Falta la imágen", MessageBoxButtons.OK, MessageBoxIcon.Information)
            e.Cancel = True
            Return
        End If

        MyBase.OnDBBeforeSave(e)
    End Sub

    Private Sub TsLock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TsLock.Click
        If TsLock.Checked Then
            ' Unlocking clears the filter on the "Articulo" field so navigation covers every image
            ' again.
            TImagenes.FieldCollection("Articulo").IsFilter = False
            TsLock.Checked = False
            TxtArticulo.ReadOnly = False
            TxtArticulo.TabStop = True
        Else
            If String.IsNullOrEmpty(TxtArticulo.Text) Then
                MessageBox.Show("Debe seleccionar un artículo en el campo ""Artículo"" para poder activar el bloqueo de navegación.", "Faltan datos", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                ' Locking needs a non-empty code that also passes Validar; only then is the field
                ' used as a filter and the code pushed into TImagenes.Articulo.
                If Not TxtArticulo.Validar() Then
                    MessageBox.Show("El artículo seleccionado no existe en la base de datos.", "Datos erróneos!", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    TImagenes.FieldCollection("Articulo").IsFilter = True
                    TsLock.Checked = True
                    Articulo = TxtArticulo.Text
                    TImagenes.Articulo = TxtArticulo.Text
                    TxtArticulo.ReadOnly = True
                    TxtArticulo.TabStop = False
                End If
            End If
        End If
    End Sub

    Private Sub TsReplaceImage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TsReplaceImage.Click

        If TxtCodigoImagen.Text = String.Empty Then
            TxtCodigoImagen.Validar()
        End If

        Using DlgOpenFile As New OpenFileDialog
            DlgOpenFile.InitialDirectory = Config.Config.LastImagesFolder
            DlgOpenFile.CheckFileExists = True
            DlgOpenFile.CheckPathExists = True
            DlgOpenFile.Filter = "Todos los archivos de imágen|*.png;*.jpg;*.jpeg;*.tif;*.tiff;*.bmp;*.gif|Todos los archivos|*.*"
            DlgOpenFile.Multiselect = False
            DlgOpenFile.ValidateNames = True
            DlgOpenFile.Title = "Seleccionar imágenes"
            If DlgOpenFile.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                Try
                    Dim FileBytes As Byte() = File.ReadAllBytes(DlgOpenFile.FileName)
                    Dim OldImage As System.Drawing.Image = PictureBox.Image
                    ' Image.FromStream needs its stream to stay open for the life of the image, so
                    ' the MemoryStream is left undisposed.
                    PictureBox.Image = System.Drawing.Image.FromStream(New MemoryStream(FileBytes))
                    ' The old image is disposed only after the new one is assigned, so the
                    ' PictureBox never points at a disposed image.
                    If OldImage IsNot Nothing Then OldImage.Dispose()
                    TxtTitulo.Text = Path.GetFileNameWithoutExtension(DlgOpenFile.FileName)

                    ' Si el formato de imágen está sin definir (CmbFormato.SelectedIndex = 0)
                    ' entonces no cambiamos el formato actual de la imágen
                    ImageData = If(CmbFormato.SelectedIndex <= 0, FileBytes, Imagenes.ProcessImage(CType(PictureBox.Image, Bitmap), CType(CByte(CmbFormato.SelectedIndex), ImageFormat)))
                    ' The size reflects ImageData: the raw file bytes when the format index is 0
                    ' or less, otherwise the re-encoded output.
                    TxtTamaño.Value = Math.Round(ImageData.Length / 1024, 2, MidpointRounding.AwayFromZero)
                    Modified = True
                Catch ex As Exception
                    MessageBox.Show("No se ha podido cargar el archivo seleccionado:" & vbCrLf & ex.Message, "Error de archivo", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    ' Returning here also skips storing the folder, so a file that fails to load
                    ' leaves LastImagesFolder unchanged.
                    Return
                End Try

                ' Guardamos el directorio de la última búsqueda, siempre que se ha podido procesar correctamente
                Config.Config.LastImagesFolder = Path.GetDirectoryName(DlgOpenFile.FileNames(0))
                ' The folder is persisted at once, so the next open or save dialog starts there.
                Config.Config.Save()
            End If
        End Using
    End Sub

    Private Sub MnuZoom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuZoom.Click
        ' Fill docking plus Zoom scales the picture to fit the control while keeping its aspect
        ' ratio.
        PictureBox.SizeMode = PictureBoxSizeMode.Zoom
        PictureBox.Dock = DockStyle.Fill
        MnuZoom.Checked = True
        MnuAutoSize.Checked = False
    End Sub

    Private Sub MnuAutoSize_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAutoSize.Click
        PictureBox.SizeMode = PictureBoxSizeMode.AutoSize
        ' AutoSize needs Dock None to take the image's own size, and the location is reset so the
        ' picture starts at the top-left corner.
        PictureBox.Dock = DockStyle.None
        PictureBox.Location = New Point(0, 0)
        MnuZoom.Checked = False
        MnuAutoSize.Checked = True
    End Sub

    Private Sub TsRotateLeft_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TsRotateLeft.Click
        If PictureBox.Image IsNot Nothing Then
            ' Rotate270FlipNone turns the bitmap 90 degrees counter-clockwise in place; the
            ' reassignment on the next line makes the PictureBox redraw it.
            PictureBox.Image.RotateFlip(RotateFlipType.Rotate270FlipNone)
            PictureBox.Image = PictureBox.Image 'Con esto refrescamos su interior
            ' Unlike the file-pick path, index 0 is also re-encoded here, because the rotated
            ' pixels no longer match the original bytes.
            ImageData = Imagenes.ProcessImage(CType(PictureBox.Image, Bitmap), CType(CByte(Math.Max(0, CmbFormato.SelectedIndex)), ImageFormat))
            TxtTamaño.Value = Math.Round(ImageData.Length / 1024, 2, MidpointRounding.AwayFromZero)
            Modified = True
        End If
    End Sub

    Private Sub TsRotateRight_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TsRotateRight.Click
        If PictureBox.Image IsNot Nothing Then
            PictureBox.Image.RotateFlip(RotateFlipType.Rotate90FlipNone)
            PictureBox.Image = PictureBox.Image 'Con esto refrescamos su interior
            ImageData = Imagenes.ProcessImage(CType(PictureBox.Image, Bitmap), CType(CByte(Math.Max(0, CmbFormato.SelectedIndex)), ImageFormat))
            TxtTamaño.Value = Math.Round(ImageData.Length / 1024, 2, MidpointRounding.AwayFromZero)
            Modified = True
        End If
    End Sub

    Private Sub FieldValidated(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtArticulo.Validated, TxtTitulo.Validated
        ' A passing field has its error icon cleared; this handler serves both TxtArticulo and
        ' TxtTitulo.
        ErrorProvider.SetError(sender, Nothing)
    End Sub

    Private Sub TxtArticulo_ValidationFails(ByVal sender As Object, ByVal e As Pribeza.WinForms.ValidationFailsEventArgs) Handles TxtArticulo.ValidationFails
        ' A negative padding of -20 draws the error icon inside the control's right edge instead
        ' of beside it.
        ErrorProvider.SetIconPadding(sender, -20)

        If e.FailReason = ValidationFailsReason.EmptyValue Then
            ErrorProvider.SetError(sender, "Debe indicar un código de artículo")
        Else
            ErrorProvider.SetError(sender, "El código de artículo proporcionado no es válido")
        End If
    End Sub

    Private Sub TxtTitulo_ValidationFails(ByVal sender As Object, ByVal e As Pribeza.WinForms.ValidationFailsEventArgs) Handles TxtTitulo.ValidationFails
        ErrorProvider.SetIconPadding(sender, -20)
        ErrorProvider.SetError(sender, "Debe indicar un título para la imágen")
    End Sub


    Private Sub CmdSaveImage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSaveImage.Click

        ' The export reads TImagenes.Image, the record's image, rather than PictureBox.Image.
        If TImagenes.Image Is Nothing Then
            Return
        End If

        Using Dlg As New SaveFileDialog
            Dlg.InitialDirectory = Config.Config.LastImagesFolder
            Dlg.Title = "Exportando imágen"
            Dlg.FileName = Pribeza.IO.Path.Path.ClearPath(TImagenes.Titulo & ".png")
            Dlg.OverwritePrompt = True
            Dlg.Filter = "Archivo PNG|*.png|Archivo Jpeg|*.jpg|Mapa de bits|*.bmp|Todos los archivos|*.*"

            If Dlg.ShowDialog() <> System.Windows.Forms.DialogResult.OK Then
                Return
            End If

            'Salvamos el directorio
            Config.Config.LastImagesFolder = Path.GetDirectoryName(Dlg.FileName)
            Config.Config.Save()


            Try
                Using img As Bitmap = TImagenes.Image
                    ' The encoder follows the type picked in the dialog; "Todos los archivos"
                    ' encodes from the bitmap itself.
                    Select Case Dlg.FilterIndex
                        Case 1
                            img.Save(Dlg.FileName, System.Drawing.Imaging.ImageFormat.Png)
                        Case 2
                            img.Save(Dlg.FileName, System.Drawing.Imaging.ImageFormat.Jpeg)
                        Case 3
                            img.Save(Dlg.FileName, System.Drawing.Imaging.ImageFormat.Bmp)
                        Case Else
                            img.Save(Dlg.FileName)
                    End Select
                End Using

            Catch ex As Exception
                MessageBox.Show("Se ha producido un error almacenando la imágen en la ubicación seleccionada:" & vbCrLf & ex.Message, "Error de escritura", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End Using

    End Sub

    Private Sub CmbFormato_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbFormato.SelectedIndexChanged
        ' Skip while a record is loading so the stored bytes are not re-encoded, skip index -1
        ' when no format is selected, and a format chosen before any picture.
        If IsLoading OrElse CmbFormato.SelectedIndex < 0 OrElse PictureBox.Image Is Nothing Then Return
        ' The displayed bitmap is re-encoded with the new format index, including index 0;
        ' Modified is not set here, unlike the rotation and replace paths.
        ImageData = Imagenes.ProcessImage(CType(PictureBox.Image, Bitmap), CType(CByte(CmbFormato.SelectedIndex), ImageFormat))
        TxtTamaño.Value = Math.Round(ImageData.Length / 1024, 2, MidpointRounding.AwayFromZero)
    End Sub
#End Region

End Class
End Namespace
