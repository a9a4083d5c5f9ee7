' Dialog where the user sets a title and picks an icon for a favourite, either creating a new
' Favoritos record from a menu item or editing an existing ItemFavorito. Both constructors load
' the icons of the Favoritos resource set into ImgIconos and LstIconos and count them in
' RecuentoOrigen, so any image index at or above that count is a custom image. OK runs
' CreateFavorito or UpdateFavorito, depending on which constructor set its field, and closes with
' DialogResult.OK only when that save succeeds. Afterwards callers read IDFavorito, and
' SelectedItem, CustomIcon and CustomImage, which index the first selected icon.
Imports System.Windows.Forms
Imports FENLEREN.Data.MainTables
Imports FENLEREN.Windows.Components

Namespace CommonDialogs
Public Class DlgFavoritos

    ''' <summary>
    ''' Number of built-in resource icons, the boundary between built-in and custom indices: with 20
    ''' resource icons, indices 0 to 19 are built-in and 20 onward are custom.
    ''' </summary>
    Private RecuentoOrigen As Integer = 0
    ''' <summary>
    ''' Set only by the menu-item constructor; when not Nothing, OK creates a new record.
    ''' </summary>
    Private MenuItem As ToolStripItem
    ''' <summary>
    ''' Set only by the ItemFavorito constructor; when not Nothing, OK updates that record.
    ''' </summary>
    Private Favorito As ItemFavorito
    ''' <summary>
    ''' Filled only after CreateFavorito saves; stays Nothing when editing.
    ''' </summary>
    Private _IDFavorito As String

    Public Sub New(ByVal Item As ToolStripItem)
        MyBase.New()
        InitializeComponent()
        MenuItem = Item
        TxtNombre.Text = Item.Text
        LstIconos.BeginUpdate()
        'caragmos el conjunto de iconos del sistema y los ponemos en la lista
        Dim llista As System.Collections.IDictionaryEnumerator = My.Resources.Favoritos.ResourceManager.GetResourceSet(My.Application.Culture, True, True).GetEnumerator
        ' Each resource entry adds its image and a list item pointing at the same position, so
        ' list item N shows image N for the built-in set.
        While llista.MoveNext
            Dim it As System.Collections.DictionaryEntry = CType(llista.Current, System.Collections.DictionaryEntry)
            ImgIconos.Images.Add(it.Value)
            LstIconos.Items.Add(it.Key, RecuentoOrigen)
            RecuentoOrigen += 1
        End While
        LstIconos.EndUpdate()
    End Sub

    Public Sub New(ByVal Item As ItemFavorito)
        MyBase.New()
        InitializeComponent()
        Favorito = Item
        TxtNombre.Text = Item.Text
        LstIconos.BeginUpdate()
        'caragmos el conjunto de iconos del sistema y los ponemos en la lista
        Dim llista As System.Collections.IDictionaryEnumerator = My.Resources.Favoritos.ResourceManager.GetResourceSet(My.Application.Culture, True, True).GetEnumerator
        While llista.MoveNext
            Dim it As System.Collections.DictionaryEntry = CType(llista.Current, System.Collections.DictionaryEntry)
            ImgIconos.Images.Add(it.Value)
            LstIconos.Items.Add(it.Key, RecuentoOrigen)
            RecuentoOrigen += 1
        End While
        'Preparamos la imágen personalizada, si es que tenemos una
        If Item.ImageIndex + 1 > RecuentoOrigen Then
            ImgIconos.Images.Add(Item.ListView.LargeImageList.Images(Item.ImageIndex))
            LstIconos.Items.Add("Personalizado", ImgIconos.Images.Count - 1)
        End If

        ' Math.Min clamps indices that don't exist here: in the example above, index 23 with 21
        ' items selects item 20, the appended custom entry; built-in indices select themselves.
        LstIconos.Items(Math.Min(LstIconos.Items.Count - 1, Item.ImageIndex)).EnsureVisible()
        LstIconos.Items(Math.Min(LstIconos.Items.Count - 1, Item.ImageIndex)).Selected = True
        LstIconos.EndUpdate()
    End Sub

#Region " Flujo de trabajo "

    Private Sub CmdCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdCancel.Click
        DialogResult = System.Windows.Forms.DialogResult.Cancel
        Close()
    End Sub

    Private Sub CmdOk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdOk.Click
        ' A failed save exits before DialogResult is set, leaving the dialog open for correction.
        If MenuItem IsNot Nothing AndAlso Not CreateFavorito() Then Exit Sub
        If Favorito IsNot Nothing AndAlso Not UpdateFavorito() Then Exit Sub
        DialogResult = System.Windows.Forms.DialogResult.OK
        Close()
    End Sub

#End Region

    Private Sub LstIconos_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles LstIconos.DoubleClick
        ' A double-click with nothing selected is ignored; otherwise it takes the same path as OK.
        If LstIconos.SelectedItems.Count = 0 Then Exit Sub
        CmdOk.PerformClick()
    End Sub

    Private Sub LstIconos_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles LstIconos.SelectedIndexChanged
        ' Saving reads SelectedItems(0), so OK is enabled only with exactly one icon selected.
        CmdOk.Enabled = LstIconos.SelectedIndices.Count = 1
    End Sub

    Private Sub CmdCustomImage_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdCustomImage.Click
        Using d As New System.Windows.Forms.OpenFileDialog
            d.Title = "Seleccione un archivo de imágen"
            d.CheckFileExists = True
            d.CheckPathExists = True
            d.InitialDirectory = Config.Config.LastFavouritesFolder
            d.Multiselect = False
            d.ValidateNames = True
            d.Filter = "Todos los archivos de Imágen|*.png;*.jpg;*.jpeg;*.gif;*.bmp|Archivos PNG|*.png|Archivos Jpeg|*.jpg;*.jpeg|Archivos Gif|*.gif|Mapas de Bits|*.bmp"
            If d.ShowDialog <> System.Windows.Forms.DialogResult.OK Then Exit Sub
            Dim iFoto As Bitmap
            'una vez seleccionada la imágen, la leemos
            Try
                iFoto = System.Drawing.Bitmap.FromFile(d.FileName)
            Catch ex As OutOfMemoryException
                MessageBox.Show("El fichero contiene un formato de imágen NO válido o un formato no compatible con GDI", "Error de lectura", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            Catch ex As Exception
                MessageBox.Show("Ha ocurrido un error al tratar de abrir el fichero:" & vbCrLf & ex.Message, "Error de lectura", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End Try
            Dim iOriginal As Bitmap = iFoto
            iFoto = Pribeza.Drawing.Drawing.GetThumbnail(iFoto, 48, 48)
            ' The loaded bitmap is disposed only when the thumbnail is a different object, since a
            ' returned original is still added to the list.
            If iFoto IsNot iOriginal Then iOriginal.Dispose()
            ImgIconos.Images.Add(iFoto)
            ' Appended at the end, so its index is Count - 1, always at or above RecuentoOrigen,
            ' which marks it custom.
            Dim i As ListViewItem = LstIconos.Items.Add(System.IO.Path.GetFileNameWithoutExtension(d.FileName), ImgIconos.Images.Count - 1)
            i.EnsureVisible()
            i.Selected = True
            LstIconos.Select()
        End Using

    End Sub

    Private Sub TxtNombre_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtNombre.Validated
        ErrorProvider.SetError(TxtNombre, Nothing)
    End Sub

    Private Sub TxtNombre_ValidationFails(ByVal sender As Object, ByVal e As Pribeza.WinForms.ValidationFailsEventArgs) Handles TxtNombre.ValidationFails
        ' Only invalid-data failures show the title message.
        If e.FailReason <> Pribeza.WinForms.ValidationFailsReason.InvalidData Then Exit Sub
        ' The negative padding draws the error icon inside the textbox's right edge rather than
        ' beside it.
        ErrorProvider.SetIconPadding(TxtNombre, ErrorProvider.Icon.Width * -2 - 2)
        ErrorProvider.SetError(TxtNombre, "Debe indicar un título para el icono")
    End Sub

    Private Function CreateFavorito() As Boolean
        ' ValidateChildren runs TxtNombre's validation, which reports an empty title through
        ' ValidationFails.
        If Not Me.ValidateChildren() Then Return False
        If LstIconos.SelectedItems.Count = 0 Then Return False

        Dim i As ListViewItem = LstIconos.SelectedItems(0)
        Using f As New Favoritos
            f.Clear()
            f.Usuario = Data.GlobalCompoments.Preferences.CurrentUser.ID
            f.Titulo = TxtNombre.Text
            f.MenuItem = MenuItem.Name
            f.Orden = Favoritos.GetMaxOrder(Data.GlobalCompoments.Preferences.CurrentUser.ID)
            ' Custom icons are stored as image data; built-ins only by resource index.
            If i.ImageIndex >= RecuentoOrigen Then
                f.ImagenGDI = ImgIconos.Images(i.ImageIndex)
            Else
                f.ImageIndex = i.ImageIndex
            End If
            If Not f.Update Then
                MessageBox.Show("Error en la base de datos!:" & vbCrLf & f.ICONN.LastErrorMsg.Message, "ERROR!!", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If
            ' The new ID is kept for the caller because the record object is disposed at End
            ' Using.
            Me.IDFavorito = f.ID
        End Using

        Return True
    End Function

    Private Function UpdateFavorito() As Boolean
        If Not Me.ValidateChildren() Then Return False
        If LstIconos.SelectedItems.Count = 0 Then Return False

        Dim i As ListViewItem = LstIconos.SelectedItems(0)
        Using f As New Favoritos
            ' A failed read and a missing row are told apart: the first is a connection error, the
            ' second means the favourite was deleted meanwhile.
            If Not f.Read(Favorito.ID) Then
                MessageBox.Show("Error de lectura: " & Data.GlobalCompoments.Preferences.CurrentConection.LastErrorMsg.Message, "Error de lectura", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If
            If Not f.Found Then
                MessageBox.Show("El icono ya no existe!! ¿Otro usuario actualizando la información?", "Icono borrado", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If
            f.Titulo = TxtNombre.Text
            ' Picking a built-in clears any stored custom image; a custom pick is stored, with
            ' ImageIndex reset to 0, only if it differs from the favourite's current image,
            ' otherwise image fields stay unchanged.
            If i.ImageIndex < RecuentoOrigen Then
                f.ImagenGDI = Nothing
                f.ImageIndex = i.ImageIndex
            ElseIf Not ImgIconos.Images(i.ImageIndex).Equals(Favorito.ListView.LargeImageList.Images(Favorito.ImageIndex)) Then
                f.ImageIndex = 0
                f.ImagenGDI = ImgIconos.Images(i.ImageIndex)
            End If
            If Not f.Update Then
                MessageBox.Show("Error en la base de datos!:" & vbCrLf & f.ICONN.LastErrorMsg.Message, "ERROR!!", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If
        End Using
        ' Mirrors the saved changes onto the on-screen item, applying the same built-in,
        ' changed-custom or unchanged choice as above.
        Favorito.Text = TxtNombre.Text
        If i.ImageIndex < RecuentoOrigen Then
            Favorito.ImageIndex = i.ImageIndex
        ElseIf Not ImgIconos.Images(i.ImageIndex).Equals(Favorito.ListView.LargeImageList.Images(Favorito.ImageIndex)) Then
            ' Added to both image lists so the new index is valid in large and small views; the
            ' index comes from the small list's count, relying on both lists having equal length.
            Favorito.ListView.LargeImageList.Images.Add(ImgIconos.Images(i.ImageIndex))
            Favorito.ListView.SmallImageList.Images.Add(ImgIconos.Images(i.ImageIndex))
            Favorito.ImageIndex = Favorito.ListView.SmallImageList.Images.Count - 1
        End If
        Return True
    End Function

#Region " Propiedades "

    Public Property IDFavorito() As String
        Get
            Return _IDFavorito
        End Get
        Set(ByVal value As String)
            _IDFavorito = value
        End Set
    End Property

    ''' <summary>
    ''' Read only while an icon is selected, as after OK closes the dialog.
    ''' </summary>
    Public ReadOnly Property SelectedItem As ListViewItem
        Get
            Return LstIconos.SelectedItems(0)
        End Get
    End Property

    Public ReadOnly Property CustomIcon As Boolean
        Get
            ' True when the selected icon lies at or beyond the built-in range.
            Return LstIconos.SelectedItems(0).ImageIndex >= RecuentoOrigen
        End Get
    End Property

    Public ReadOnly Property CustomImage As Image
        Get
            Return ImgIconos.Images(LstIconos.SelectedItems(0).ImageIndex)
        End Get
    End Property

#End Region

End Class
End Namespace
