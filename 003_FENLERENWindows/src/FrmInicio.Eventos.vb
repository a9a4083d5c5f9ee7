' Handles the main window's events: startup loading of the navigation trees, the status strip and
' the favorites, the MDI window menu, the navigation-bar and favorites context menus, and a shared
' work-date lock. On load, each navigation tree is filled from its main-menu branch. LoadFavorites
' then resolves each stored favorite back to a main-menu item by name, so running a favorite
' performs that menu item's click. Each favorite reorder writes to the database through
' MainTables.Favoritos first and changes the list only when that write succeeds. LockDateChange
' and UnlockDateChange are shared and reach every constructed form through the shared
' UpdateDateLock event, which each constructor subscribes to.
Imports Pribeza.Data
Imports FENLEREN.Data
Imports FENLEREN.Windows.BaseControls
Imports System.ComponentModel
Imports FENLEREN.Windows.Components
Imports FENLEREN.Windows.Tools
Imports Pribeza.Threading

Partial Public Class FrmInicio
    Inherits System.Windows.Forms.Form

    Protected Friend WithEvents MnuCentrosTrabajo As AutomatedMenuItem

    ''' <summary>
    ''' Shared, so a lock requested from any code reaches every form whose constructor subscribed
    ''' InternalDateLock; the argument is True to lock and False to unlock.
    ''' </summary>
    Private Shared Event UpdateDateLock As UpdateDateLockEventHandler

    ''' <summary>
    ''' Locks nest. The counter counts callers, and only its move from 0 to 1 raises the event. For
    ''' example, three LockDateChange calls make the date read-only once, and three UnlockDateChange
    ''' calls are needed to release it.
    ''' </summary>
    Public Shared Sub LockDateChange()
        DateLockCount += 1
        If DateLockCount = 1 Then
            RaiseEvent UpdateDateLock(True)
        End If

    End Sub

    ''' <summary>
    ''' An unlock with the counter already at 0 is ignored, so the count never goes below 0. The
    ''' event fires only on the move from 1 to 0; for example, with the count at 2, one unlock
    ''' leaves 1 and the date stays read-only.
    ''' </summary>
    Public Shared Sub UnlockDateChange()
        If DateLockCount = 0 Then Exit Sub
        DateLockCount -= 1
        If DateLockCount = 0 Then
            RaiseEvent UpdateDateLock(False)
        End If

    End Sub

    Public Sub New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()
        ' Ties this form to the shared lock counter, so any LockDateChange call makes its
        ' work-date field read-only.
        AddHandler UpdateDateLock, AddressOf InternalDateLock

        ' With tab navigation, windows live in DockPanel and the form is not an MDI container (see
        ' LoadEnvironment), so the MDI Window menu is removed.
        If Data.GlobalCompoments.Preferences.CurrentUser.TabNavigation Then
            MainMenu.Items.Remove(MnuWindows)
        End If

    End Sub

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        ' Skipped at design time, so the designer does not touch the preferences, the config or
        ' the database.
        If LicenseManager.UsageMode <> LicenseUsageMode.Designtime Then

            ' Each tree is built from its main-menu branch, so a tree node can lead back to its
            ' menu item through CurrentMenuItem, which the context menu below relies on.
            TreeMaestros.LoadMenu(MnuMaestros)
            TreeAlmacen.LoadMenu(MnuAlmacen)
            TreeTPV.LoadMenu(MnuTPV)
            TreeTesoreria.LoadMenu(MnuTesoreria)
            TreeContabilidad.LoadMenu(MnuContabilidad)
            TreeInformes.LoadMenu(MnuInformes)

            ' The bar is laid out at a fixed width before the saved band count and collapsed state
            ' are applied.
            NavigationBar.Width = 220
            NavigationBar.PerformLayout()
            NavigationBar.VisibleLargeButtons = Config.Config.VisibleBandsCount
            If Config.Config.NavBarCollapsed Then NavigationBar.Collapsed = True

            LoadEnvironment()
        End If

        MyBase.OnLoad(e)
    End Sub

    ''' <summary>
    ''' Refreshes the status strip from the current preferences and picks the window mode: tab
    ''' navigation shows DockPanel and turns MDI off, otherwise the form becomes an MDI container.
    ''' It ends with LoadFavorites, so each call also rebuilds the favorites list.
    ''' </summary>
    Public Sub LoadEnvironment()
        Me.TsEmpresa.Text = Data.GlobalCompoments.Preferences.CurrentEmpresa.NombreFiscal
        Me.TsUsuario.Text = Data.GlobalCompoments.Preferences.CurrentUser.Nombre
        ' Uses the same format as DateTimer_Tick, which keeps this clock text current afterwards;
        ' two spaces separate the date and the time.
        Me.TsFecha.Text = Format$(Now, "dd/MM/yyyy  HH:mm:ss")
        Me.TsServerName.Text = Data.GlobalCompoments.Preferences.CurrentServer
        If Data.GlobalCompoments.Preferences.CurrentUser.TabNavigation Then
            DockPanel.Visible = True
            IsMdiContainer = False
        Else : DockPanel.Visible = False
            IsMdiContainer = True
        End If

        LoadFavorites()

    End Sub

    Protected Overrides Sub OnShown(ByVal e As System.EventArgs)

        ' ClearSelection after setting the date keeps its text from showing as selected when the
        ' window first appears.
        TxtFechaTrabajo.DateValue = Data.GlobalCompoments.Preferences.WorkDate
        TxtFechaTrabajo.ClearSelection()

        ' Users flagged to lock on connection get the lock dialog as soon as the main window is
        ' shown.
        If Data.GlobalCompoments.Preferences.CurrentUser.LockOnConnection Then ShowLockDialog()

        MyBase.OnShown(e)
    End Sub

    Protected Overrides Sub OnVisibleChanged(ByVal e As System.EventArgs)
        If Me.Visible Then
            ' The company color is an optional ARGB value. When it is present it tints the main
            ' menu, otherwise the system control color is used. This runs on each show, so a
            ' changed company's color is picked up.
            If Data.GlobalCompoments.Preferences.CurrentEmpresa.BackColor IsNot Nothing Then
                MainMenu.BackColor = System.Drawing.Color.FromArgb(Data.GlobalCompoments.Preferences.CurrentEmpresa.BackColor)
            Else : MainMenu.BackColor = System.Drawing.SystemColors.Control
            End If
        End If

        MyBase.OnVisibleChanged(e)
    End Sub

    Private Sub MnuSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuSalir.Click

        Me.Close()

    End Sub

    Private Sub MnuSelectUsuario_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuSelectUsuario.Click

        SelectUsuario()

    End Sub

    Private Sub MnuSelectEmpresa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuSelectEmpresa.Click

        SelectEmpresa()

    End Sub

    Private Sub ImportarArtículosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImportarArtículosToolStripMenuItem.Click
        ImportarArticulos.ImportarExcel()
    End Sub

#Region "Window Menu"
    Private Sub MnuCascade_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuCascade.Click

        Me.LayoutMdi(System.Windows.Forms.MdiLayout.Cascade)

    End Sub

    Private Sub MnuVerticalMosaic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuVerticalMosaic.Click

        Me.LayoutMdi(System.Windows.Forms.MdiLayout.TileVertical)

    End Sub

    Private Sub MnuHorizontalMosaic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuHorizontalMosaic.Click

        Me.LayoutMdi(System.Windows.Forms.MdiLayout.TileHorizontal)

    End Sub

    Private Sub MnuArrangeIcons_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuArrangeIcons.Click

        Me.LayoutMdi(System.Windows.Forms.MdiLayout.ArrangeIcons)

    End Sub

    ''' <summary>
    ''' MdiChildren returns an array, so closing children inside the loop does not change the
    ''' sequence being walked. With no MDI children the loop does nothing.
    ''' </summary>
    Private Sub MnuCloseAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuCloseAll.Click
        Dim Child As System.Windows.Forms.Form
        For Each Child In Me.MdiChildren
            Child.Close()
        Next

    End Sub

    Private Sub MnuCloseWindow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuCloseWindow.Click

        If Me.ActiveMdiChild IsNot Nothing Then
            Me.ActiveMdiChild.Close()
        End If

    End Sub

    ''' <summary>
    ''' Toggles the window: a maximized child goes back to Normal, and any other state, including
    ''' minimized, becomes maximized.
    ''' </summary>
    Private Sub MnuMaximize_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuMaximize.Click

        If Me.ActiveMdiChild IsNot Nothing Then
            If Me.ActiveMdiChild.WindowState = System.Windows.Forms.FormWindowState.Maximized Then
                Me.ActiveMdiChild.WindowState = System.Windows.Forms.FormWindowState.Normal
            Else
                Me.ActiveMdiChild.WindowState = System.Windows.Forms.FormWindowState.Maximized
            End If
        End If

    End Sub

    ''' <summary>
    ''' Toggles the window: a minimized child goes back to Normal, and any other state is minimized.
    ''' </summary>
    Private Sub MnuRestore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuRestore.Click

        If Me.ActiveMdiChild IsNot Nothing Then
            If Me.ActiveMdiChild.WindowState = System.Windows.Forms.FormWindowState.Minimized Then
                Me.ActiveMdiChild.WindowState = System.Windows.Forms.FormWindowState.Normal
            Else
                Me.ActiveMdiChild.WindowState = System.Windows.Forms.FormWindowState.Minimized
            End If
        End If

    End Sub
#End Region

#Region "Novagation Bar Menu"
    Private Sub MnuAddToFavorites_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAddToFavorites.Click

        ' SourceControl is the tree the context menu was opened on; the cast expects that menu to
        ' be attached only to TreeMenu controls. CurrentMenuItem is Nothing when the current node
        ' has no menu item, and then nothing happens.
        Dim Item As System.Windows.Forms.ToolStripItem = CType(NaviBarContextMenu.SourceControl, TreeMenu).CurrentMenuItem
        If Item Is Nothing Then Exit Sub
        Using Dlg As New Windows.CommonDialogs.DlgFavoritos(Item)
            If Dlg.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then
                Dim Favorito As New ItemFavorito(Dlg.IDFavorito, Dlg.TxtNombre.Text)
                Favorito.MenuItem = Item
                ' A custom image is appended to both image lists together, so one index serves the
                ' large and the small view. For example, with 12 images already loaded, the new
                ' one gets index 12.
                If Dlg.CustomIcon Then
                    Me.ImgFavoritos.Images.Add(Dlg.CustomImage)
                    Me.ImgFavoritosSmall.Images.Add(Dlg.CustomImage)
                    Favorito.ImageIndex = Me.ImgFavoritos.Images.Count - 1
                Else : Favorito.ImageIndex = Dlg.SelectedItem.ImageIndex
                End If
                Me.LstFavoritos.Items.Add(Favorito)
                ' Switches to the favorites band, then scrolls to, selects and focuses the new
                ' entry so it is in view.
                NavigationBar.ActiveBand = BandFavoritos
                Favorito.EnsureVisible()
                Favorito.Selected = True
                LstFavoritos.Select()
            End If
        End Using
    End Sub

    Private Sub NaviBarContextMenu_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles NaviBarContextMenu.Opening
        Dim Menu As System.Windows.Forms.ToolStripItem = CType(NaviBarContextMenu.SourceControl, TreeMenu).CurrentMenuItem
        ' Both entries need a menu item behind the tree's current node, so they are disabled when
        ' there is none.
        MnuAddToFavorites.Enabled = (Menu IsNot Nothing)
        MnuRun.Enabled = (Menu IsNot Nothing)

    End Sub

    Private Sub MnuRun_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuRun.Click

        Dim Item As System.Windows.Forms.ToolStripItem = CType(NaviBarContextMenu.SourceControl, TreeMenu).CurrentMenuItem
        ' The null-conditional call does nothing when no menu item is current.
        Item?.PerformClick()

    End Sub

    Private Sub MnuExpandAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuExpandAll.Click
        CType(NaviBarContextMenu.SourceControl, TreeMenu).ExpandAll()
    End Sub

    Private Sub MnuCollapseAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuCollapseAll.Click
        CType(NaviBarContextMenu.SourceControl, TreeMenu).CollapseAll()
    End Sub
#End Region

#Region "Favorites"

    Private Sub FavouritesContextMenu_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles FavouritesContextMenu.Opening
        ' Run, remove and edit all act on SelectedItems(0), so they are enabled only when exactly
        ' one item is selected.
        MnuRunFavorite.Enabled = (LstFavoritos.SelectedIndices.Count = 1)
        MnuRemoveFavorite.Enabled = (LstFavoritos.SelectedIndices.Count = 1)
        MnuEditFovorito.Enabled = (LstFavoritos.SelectedIndices.Count = 1)

        ' The check marks show the stored user preference, not the list's current view.
        MnuViewIcons.Checked = (Data.GlobalCompoments.Preferences.CurrentUser.FavoritesStyle = View.LargeIcon)
        MnuViewList.Checked = (Data.GlobalCompoments.Preferences.CurrentUser.FavoritesStyle = View.List)

        If LstFavoritos.SelectedIndices.Count = 1 Then
            Dim Favorito As ItemFavorito = CType(LstFavoritos.SelectedItems(0), ItemFavorito)
            ' Index is the item's position. The first item cannot move up and the last cannot move
            ' down; for example, in a list of 5, index 4 disables down and last.
            MnuSortFirst.Enabled = (Favorito.Index > 0)
            MnuSortUp.Enabled = (Favorito.Index > 0)
            MnuSortDown.Enabled = (Favorito.Index < LstFavoritos.Items.Count - 1)
            MnuSortLast.Enabled = (Favorito.Index < LstFavoritos.Items.Count - 1)
        Else
            MnuSortFirst.Enabled = False
            MnuSortUp.Enabled = False
            MnuSortDown.Enabled = False
            MnuSortLast.Enabled = False
        End If
    End Sub

    Private Sub MnuRunFavorite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuRunFavorite.Click
        ' Depends on the context menu's opening check, which enables this entry only when exactly
        ' one item is selected.
        Dim Favorito As ItemFavorito = CType(LstFavoritos.SelectedItems(0), ItemFavorito)
        Favorito.MenuItem.PerformClick()
    End Sub

    Private Sub MnuRemoveFavorite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuRemoveFavorite.Click
        Dim Favorito As ItemFavorito = CType(LstFavoritos.SelectedItems(0), ItemFavorito)
        ' The database row is deleted first and the list item is removed only on success. A failed
        ' delete leaves both in place and shows the connection's last error.
        If GlobalCompoments.Preferences.CurrentConection.ExecuteNonQuery("DELETE FROM Main.Favoritos WHERE ID = " & DbFieldText.ToSqlString(Favorito.ID)) = False Then
            MessageBox.Show("Se ha producido un error en la base de datos:" & vbCrLf & GlobalCompoments.Preferences.CurrentConection.LastErrorMsg.Message, "Error en la base de datos", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        Favorito.Remove()
    End Sub

    Private Sub MnuSortFirst_Click(sender As Object, e As EventArgs) Handles MnuSortFirst.Click
        Dim Favorito As ItemFavorito = CType(LstFavoritos.SelectedItems(0), ItemFavorito)
        ' The stored order is changed first. The list then copies the move by reinserting the item
        ' at position 0, and Sort reapplies the ListView's own sort settings.
        If MainTables.Favoritos.MoveToFirst(Favorito.ID) = False Then
            MessageBox.Show("Se ha producido un error en la base de datos:" & vbCrLf & GlobalCompoments.Preferences.CurrentConection.LastErrorMsg.Message, "Error en la base de datos", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        LstFavoritos.Items.Remove(Favorito)
        LstFavoritos.Items.Insert(0, Favorito)
        LstFavoritos.Sort()
    End Sub

    Private Sub MnuSortLast_Click(sender As Object, e As EventArgs) Handles MnuSortLast.Click
        Dim Favorito As ItemFavorito = CType(LstFavoritos.SelectedItems(0), ItemFavorito)
        ' Same pattern as MoveToFirst, with the item appended at the end of the list after the
        ' database move succeeds.
        If MainTables.Favoritos.MoveToLast(Favorito.ID) = False Then
            MessageBox.Show("Se ha producido un error en la base de datos:" & vbCrLf & GlobalCompoments.Preferences.CurrentConection.LastErrorMsg.Message, "Error en la base de datos", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        LstFavoritos.Items.Remove(Favorito)
        LstFavoritos.Items.Add(Favorito)
        LstFavoritos.Sort()
    End Sub

    Private Sub MnuViewList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuViewList.Click
        If LstFavoritos.View <> View.List Then
            ' The current user is re-read by ID before the style is changed, so Update writes the
            ' freshly read row with only the style changed. The list's view changes only after the
            ' write succeeds.
            Data.GlobalCompoments.Preferences.CurrentUser.Read(Data.GlobalCompoments.Preferences.CurrentUser.ID)
            Data.GlobalCompoments.Preferences.CurrentUser.FavoritesStyle = View.List
            If Not Data.GlobalCompoments.Preferences.CurrentUser.Update Then
                MessageBox.Show("Error de escritura en la base de datos:" & vbCrLf & GlobalCompoments.Preferences.CurrentConection.LastErrorMsg.Message, "Error en BD", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            LstFavoritos.View = View.List
        End If
    End Sub

    Private Sub MnuViewIcons_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuViewIcons.Click
        If LstFavoritos.View <> View.LargeIcon Then
            ' Same read, change and update sequence as the list-view handler, for the large-icon
            ' style.
            Data.GlobalCompoments.Preferences.CurrentUser.Read(Data.GlobalCompoments.Preferences.CurrentUser.ID)
            Data.GlobalCompoments.Preferences.CurrentUser.FavoritesStyle = View.LargeIcon
            If Not Data.GlobalCompoments.Preferences.CurrentUser.Update Then
                MessageBox.Show("Error de escritura en la base de datos:" & vbCrLf & GlobalCompoments.Preferences.CurrentConection.LastErrorMsg.Message, "Error en BD", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            LstFavoritos.View = View.LargeIcon
        End If

    End Sub

    ''' <summary>
    ''' Index is taken before Remove, because removing the item resets its position. For example, an
    ''' item at 3 is reinserted at 2.
    ''' </summary>
    Private Sub MnuSortUp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuSortUp.Click
        Dim Favorito As ItemFavorito = CType(LstFavoritos.SelectedItems(0), ItemFavorito)
        If MainTables.Favoritos.MoveUp(Favorito.ID) = False Then
            MessageBox.Show("Se ha producido un error en la base de datos:" & vbCrLf & GlobalCompoments.Preferences.CurrentConection.LastErrorMsg.Message, "Error en la base de datos", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        Dim Index As Integer = Favorito.Index
        LstFavoritos.Items.Remove(Favorito)
        LstFavoritos.Items.Insert(Index - 1, Favorito)
        LstFavoritos.Sort()
    End Sub

    Private Sub MnuSortDown_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuSortDown.Click
        Dim Favorito As ItemFavorito = CType(LstFavoritos.SelectedItems(0), ItemFavorito)
        If MainTables.Favoritos.MoveDown(Favorito.ID) = False Then
            MessageBox.Show("Se ha producido un error en la base de datos:" & vbCrLf & GlobalCompoments.Preferences.CurrentConection.LastErrorMsg.Message, "Error en la base de datos", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' For example, in A0 B1 C2 D3 E4, moving D down removes it, which leaves E at 3, then
        ' inserts at 4, which gives A B C E D.
        Dim Index As Integer = Favorito.Index
        LstFavoritos.Items.Remove(Favorito)
        LstFavoritos.Items.Insert(Index + 1, Favorito)
        LstFavoritos.Sort()
    End Sub

    Private Sub MnuSortAlphabetic_Click(sender As Object, e As EventArgs) Handles MnuSortAlphabetic.Click
        ' Sorts the user's whole stored order in the database, then reloads everything instead of
        ' reordering the list locally.
        If MainTables.Favoritos.Sort(Data.GlobalCompoments.Preferences.CurrentUser.ID) = False Then
            MessageBox.Show("Se ha producido un error en la base de datos:" & vbCrLf & GlobalCompoments.Preferences.CurrentConection.LastErrorMsg.Message, "Error en la base de datos", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        LoadFavorites()
    End Sub

    Private Sub MnuEditFovorito_Click(sender As Object, e As EventArgs) Handles MnuEditFovorito.Click
        Dim Favorito As ItemFavorito = CType(LstFavoritos.SelectedItems(0), ItemFavorito)
        ' The dialog is built around the existing favorite rather than a tree menu item, as it is
        ' when adding one.
        Using Dlg As New Windows.CommonDialogs.DlgFavoritos(Favorito)
            Dlg.ShowDialog(Me)
        End Using
    End Sub

#Region "Date Lock"
    ''' <summary>
    ''' Handler for the shared UpdateDateLock event: True makes the work date read-only while any
    ''' lock is held.
    ''' </summary>
    Private Sub InternalDateLock([Lock] As Boolean)
        Me.TxtFechaTrabajo.ReadOnly = [Lock]
    End Sub
#End Region

#End Region

    ''' <summary>
    ''' DebuggerStepThrough keeps the debugger from stepping into this frequently repeated clock
    ''' update.
    ''' </summary>
    <DebuggerStepThrough()>
    Private Sub DateTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DateTimer.Tick
        Me.TsFecha.Text = Format$(Now, "dd/MM/yyyy  HH:mm:ss")
    End Sub

    Private Sub LstFavoritos_ItemActivate(sender As Object, e As EventArgs) Handles LstFavoritos.ItemActivate
        ' Guards against an empty selection before SelectedItems(0) is read.
        If LstFavoritos.SelectedItems.Count = 0 Then Exit Sub
        Dim Favorito As ItemFavorito = CType(LstFavoritos.SelectedItems(0), ItemFavorito)
        Favorito.MenuItem.PerformClick()
    End Sub

    Private Sub NavigationBar_VisibleLargeButtonsChanged(sender As Object, e As EventArgs) Handles NavigationBar.VisibleLargeButtonsChanged
        ' Saved at once, so the next OnLoad restores the same band count.
        Config.Config.VisibleBandsCount = NavigationBar.VisibleLargeButtons
        Config.Config.Save()
    End Sub

    Private Sub NavigationBar_CollapsedChanged(sender As Object, e As EventArgs) Handles NavigationBar.CollapsedChanged
        ' Saved at once, so the next OnLoad restores the collapsed state.
        Config.Config.NavBarCollapsed = NavigationBar.Collapsed
        Config.Config.Save()
    End Sub

    ''' <summary>
    ''' Ctrl+Alt+F12 locks the session while this form has focus. Returning True marks the key as
    ''' handled, so it goes no further.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        Dim key As New KeyEventArgs(keyData)

        If (key.Control AndAlso key.Alt AndAlso key.KeyCode = Keys.F12) Then
            ' While a progress dialog is active, the shortcut is consumed without locking.
            If ProgressDialog.IsActive Then Return True
            ' Setting both the due time and the period to Infinite stops the idle timer before the
            ' lock dialog is shown.
            Tools.IdleTimer.Change(System.Threading.Timeout.Infinite, System.Threading.Timeout.Infinite)
            ShowLockDialog()

            Return True
        End If

        Return MyBase.ProcessCmdKey(msg, keyData)

    End Function

    ''' <summary>
    ''' Rebuilds the favorites from scratch: it applies the user's view style, clears both image
    ''' lists and the list, reloads the built-in icons, and then reads the user's rows by Orden.
    ''' </summary>
    Public Sub LoadFavorites()
        LstFavoritos.View = Data.GlobalCompoments.Preferences.CurrentUser.FavoritesStyle

        ImgFavoritos.Images.Clear()
        ImgFavoritosSmall.Images.Clear()
        LstFavoritos.Items.Clear()

        ' Built-in icons are loaded first, so a favorite without a custom image uses a stored
        ' ImageIndex that points at these. Custom images are appended after them.
        For Each I As DictionaryEntry In My.Resources.Favoritos.ResourceManager.GetResourceSet(My.Application.Culture, True, True)
            ImgFavoritos.Images.Add(I.Value)
            ImgFavoritosSmall.Images.Add(I.Value)
        Next

        Dim SelectQuery As String = "SELECT ID, Titulo, MenuItem, ImageIndex, ImageData FROM Main.Favoritos WHERE Usuario = {0} ORDER BY Orden"
        SelectQuery = String.Format(SelectQuery, DbFieldText.ToSqlString(Data.GlobalCompoments.Preferences.CurrentUser.ID))
        Using Reader = Data.GlobalCompoments.Preferences.CurrentConection.ExecuteRead(SelectQuery)
            ' A Nothing reader means the query returned no reader; the list is then left empty,
            ' with only the built-in images loaded.
            If Reader Is Nothing Then Exit Sub

            While Reader.Read
                ' The stored menu-item name is looked up through the whole menu. A favorite is
                ' shown only when exactly one item matches, so rows whose name matches no item, or
                ' matches several, are skipped.
                Dim Item As System.Windows.Forms.ToolStripItem() = FindMenuItems(MainMenu.Items, CStr(Reader("MenuItem")))
                If Item.Length = 1 Then
                    Dim Favorito As New ItemFavorito(CStr(Reader("ID")), CStr(Reader("Titulo")))
                    Favorito.MenuItem = Item(0)
                    ' Rows with NULL or empty image bytes use the stored index into the built-in
                    ' icons. Otherwise the bytes are decoded into an image appended to both lists;
                    ' for example, with 10 built-in icons and one earlier custom image, this one
                    ' gets index 11.
                    If IsDBNull(Reader("ImageData")) OrElse CType(Reader("ImageData"), Byte()).Length = 0 Then
                        Favorito.ImageIndex = CInt(Reader("ImageIndex"))
                    Else
                        Dim I As Image = System.Drawing.Image.FromStream(New IO.MemoryStream(CType(Reader("ImageData"), Byte())))
                        Me.ImgFavoritos.Images.Add(I)
                        Me.ImgFavoritosSmall.Images.Add(I)
                        Favorito.ImageIndex = Me.ImgFavoritos.Images.Count - 1
                    End If
                    Me.LstFavoritos.Items.Add(Favorito)
                End If
            End While
        End Using

    End Sub

    ''' <summary>The items of that name in the menu and its submenus (Mono's Items.Find(Name, True) searches no submenus).</summary>
    Private Shared Function FindMenuItems(Items As ToolStripItemCollection, Name As String) As ToolStripItem()
        ' Recursive: returns this collection's matches first, then the matches inside each
        ' drop-down's children, depth first. An empty array means no item has that name.
        Return Items.Find(Name, False).Concat(Items.OfType(Of ToolStripDropDownItem).SelectMany(Function(M) FindMenuItems(M.DropDownItems, Name))).ToArray
    End Function

End Class
