' Extends the WinForms list view with sorting by a per-column data type, sort arrows drawn in the
' native header, Delete/Insert/Space key handling, text and CSV export, and a virtual mode backed
' by a DataTable. In virtual mode GetVirtualItem turns rows into ListViewItem objects on demand
' and caches them in VirtualCache, so every change to row positions must clear that cache. Check
' states live in a "_CheckBox_" table column mirrored by _CheckedItems, and SetVirtualItemCheck
' toggles them and raises the vetoable ItemStateChanging. Virtual sorting replaces the table
' through SetVirtualData, and virtual grouping builds row-to-group maps in EnableVirtualGroups
' that an owner-data callback object reads. WndProc turns native state changes and left clicks
' into events and virtual check toggles, and the IExtenderProvider side adds SortDataType and
' HeaderToolTip to each of its column headers in the designer.
Imports System.Runtime.InteropServices
Imports Pribeza.Data
Imports Pribeza.Data.SearchResult
Imports System.ComponentModel
Imports Pribeza.NativeMethods
Imports Pribeza.NativeMethods.NativeMethods
Imports Pribeza.Licensing
Imports System.Drawing.Drawing2D
Imports System.Reflection
Imports System.Globalization
Imports System.Collections.ObjectModel

Namespace WinForms
    ''' <summary>
    ''' The ProvideProperty attributes make the designer show SortDataType and HeaderToolTip on each
    ''' ColumnHeader that CanExtend accepts, read and written through the matching GetX and SetX
    ''' methods further down.
    ''' </summary>
    <ProvideProperty("SortDataType", GetType(ColumnHeader))> _
    <ProvideProperty("HeaderToolTip", GetType(ColumnHeader))> _
    Public Class ListView
        Inherits System.Windows.Forms.ListView
        Implements IExtenderProvider

        ''' <summary>
        ''' Win32 message codes and flags used by WndProc and the sort-arrow code; OCM_NOTIFY is the
        ''' WM_NOTIFY that the list receives reflected back from its parent.
        ''' </summary>
        Private Const WM_LBUTTONUP As Integer = &H202
        Private Const OCM_NOTIFY As Integer = &H204E
        Private Const LVM_GETHEADER As Integer = &H101F
        Private Const LVIF_STATE As Integer = &H8
        Private Const LVIS_DROPHILITED As Integer = &H8
        Private Const LVHT_EX_GROUP_HEADER As Integer = &H10000000

        ''' <summary>
        ''' Types that SetSortDataType accepts from the designer; shared by all instances and filled
        ''' by the first constructor call.
        ''' </summary>
        Private Shared PrimitiveTypes As List(Of Type)

        ''' <summary>
        ''' Index of the column the list is sorted by, or -1 when there is none; SetVirtualData
        ''' resets it to -1 because a new table arrives unsorted.
        ''' </summary>
        Private _OrdenaColumna As Integer = -1
        Private Property OrdenaColumna() As Integer
            Get
                Return _OrdenaColumna
            End Get
            Set(ByVal value As Integer)
                _OrdenaColumna = value
            End Set
        End Property

        Private _AllowSort As Boolean

        ''' <summary>
        ''' Two 16x16 check box images, index 0 unchecked and index 1 checked, which GetVirtualItem
        ''' selects through StateImageIndex.
        ''' </summary>
        Private InternalStateImages As ImageList
        Private _VirtualCheckBoxes As Boolean

        ''' <summary>
        ''' Indices of the checked rows in virtual mode, kept in step with the "_CheckBox_" column;
        ''' SetVirtualItemCheck appends newly checked indices, so the list need not be in ascending
        ''' order.
        ''' </summary>
        Private _CheckedItems As New List(Of Integer)

        ''' <summary>
        ''' Comparison type per column header, used by the sorter and by CSV export; a header with
        ''' no entry counts as String.
        ''' </summary>
        Private _TiposDato As New Dictionary(Of ColumnHeader, Type)
        Private _ToolTips As New Dictionary(Of ColumnHeader, String)

        ''' <summary>
        ''' Sorter instance installed as ListViewItemSorter while AllowSort is True.
        ''' </summary>
        Private ReadOnly Sorter As New ListViewSorter(Me)

        Private ListViewHeader As ListViewHeaderControl

        ''' <summary>
        ''' Backing table for virtual mode. The control owns it and disposes it when another table
        ''' is set or when the control is disposed.
        ''' </summary>
        Protected Friend VirtualData As System.Data.DataTable

        ''' <summary>
        ''' Grouping state built by EnableVirtualGroups: _Grupos maps each group-by value to its
        ''' group, _GroupKeys holds those values in group-ID order, _RowGroup maps a row to its
        ''' group ID, and _RowIndices maps a row to its position in VirtualData. All four refer to
        ''' rows of the current table and go stale when the table is replaced.
        ''' </summary>
        Friend _Grupos As Dictionary(Of Object, VirtualGroup)
        Friend _GroupKeys As List(Of Object)
        Friend _RowGroup As Dictionary(Of DataRow, Integer)
        Friend _RowIndices As Dictionary(Of DataRow, Integer)

        Private Property TiposDato() As Dictionary(Of ColumnHeader, Type)
            Get
                Return _TiposDato
            End Get
            Set(ByVal value As Dictionary(Of ColumnHeader, Type))
                _TiposDato = value
            End Set
        End Property

        Private Property ToolTips() As Dictionary(Of ColumnHeader, String)
            Get
                Return _ToolTips
            End Get
            Set(ByVal value As Dictionary(Of ColumnHeader, String))
                _ToolTips = value
            End Set
        End Property

        ''' <summary>
        ''' Sets the defaults, which includes installing Sorter through AllowSort, then draws the
        ''' two state images with the themed check box renderer at (2,2) inside each bitmap. The
        ''' unchecked image is added first so that the indices match the 0 and 1 used for
        ''' StateImageIndex.
        ''' </summary>
        Public Sub New()
            If PrimitiveTypes Is Nothing Then
                PrimitiveTypes = New List(Of Type)
                PrimitiveTypes.AddRange(New Type() {GetType(String), GetType(Char), _
                                                    GetType(Boolean), GetType(Byte), GetType(Short), GetType(Integer), GetType(Long), _
                                                    GetType(Single), GetType(Double), GetType(Decimal), _
                                                    GetType(SByte), GetType(UShort), GetType(UInteger), GetType(ULong), _
                                                    GetType(Date)})
            End If
            Licensing.Licensing.VerifyActivation()

            ClearWithForm = True
            AllowSort = True
            AllowRemove = False
            Me.FullRowSelect = True

            InternalStateImages = New ImageList
            Dim unchecked As Bitmap = New Bitmap(16, 16, System.Drawing.Imaging.PixelFormat.Format32bppArgb)
            Dim Checked As Bitmap = New Bitmap(16, 16, System.Drawing.Imaging.PixelFormat.Format32bppArgb)
            Using gr1 As Graphics = Graphics.FromImage(unchecked)
                CheckBoxRenderer.DrawCheckBox(gr1, New System.Drawing.Point(2, 2), System.Windows.Forms.VisualStyles.CheckBoxState.UncheckedNormal)
            End Using
            Using gr2 As Graphics = Graphics.FromImage(Checked)
                CheckBoxRenderer.DrawCheckBox(gr2, New System.Drawing.Point(2, 2), System.Windows.Forms.VisualStyles.CheckBoxState.CheckedNormal)
            End Using
            InternalStateImages.Images.Add(unchecked)
            InternalStateImages.Images.Add(Checked)
        End Sub

        ' Mono sizes an auto-sized column by walking Items, which a list in virtual mode refuses: there the widths stay.
        Public Shadows Sub AutoResizeColumns(HeaderAutoResize As ColumnHeaderAutoResizeStyle)
            If Not (VirtualMode AndAlso Type.GetType("Mono.Runtime") IsNot Nothing) Then MyBase.AutoResizeColumns(HeaderAutoResize)
        End Sub

        ''' <summary>
        ''' A new header helper is created every time a window handle is created, and
        ''' OnHandleDestroyed disposes it, so a recreated handle gets a fresh one.
        ''' </summary>
        Protected Overrides Sub OnHandleCreated(e As System.EventArgs)
            ListViewHeader = New ListViewHeaderControl(Me)
            MyBase.OnHandleCreated(e)
        End Sub

        Protected Overrides Sub OnHandleDestroyed(e As System.EventArgs)
            If ListViewHeader IsNot Nothing Then
                ListViewHeader.Dispose()
                ListViewHeader = Nothing
            End If
            MyBase.OnHandleDestroyed(e)
        End Sub

        ''' <summary>
        ''' The virtual table and the state images are disposed only on explicit disposal; the table
        ''' is included because SetVirtualData takes ownership of it.
        ''' </summary>
        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then
                If VirtualData IsNot Nothing Then
                    VirtualData.Dispose()
                    VirtualData = Nothing
                End If
                If InternalStateImages IsNot Nothing Then
                    InternalStateImages.Dispose()
                    InternalStateImages = Nothing
                End If
            End If
            MyBase.Dispose(disposing)
        End Sub
        ''' <summary>
        ''' ItemStateChanging comes from WndProc for native check and selection changes and from
        ''' SetVirtualItemCheck for virtual checks, and setting Cancel vetoes the change.
        ''' ItemRemoving can cancel a removal started with the Delete key.
        ''' </summary>
        Public Event ItemStateChanging(ByVal sender As Object, ByVal e As ItemStateChangingEventArgs)
        Public Event ItemRemoving(ByVal sender As Object, ByVal e As CancelEventArgs)
        Public Event ItemRemoved(ByVal sender As Object, ByVal e As EventArgs)
        Public Event ItemInsert(ByVal sender As Object, ByVal e As EventArgs)
        Public Event VirtualCheckChanged(ByVal Sender As Object, ByVal e As EventArgs)
        ''' <summary>
        ''' Raised once after a batch of virtual check changes, not once per item.
        ''' </summary>
        Public Overridable Sub OnVirtualCheckChanged(e As EventArgs)
            RaiseEvent VirtualCheckChanged(Me, e)
        End Sub
        Protected Overridable Sub OnItemStateChanging(ByVal e As ItemStateChangingEventArgs)
            RaiseEvent ItemStateChanging(Me, e)
        End Sub

        Protected Overridable Sub OnItemRemoving(ByVal e As System.ComponentModel.CancelEventArgs)
            RaiseEvent ItemRemoving(Me, e)
        End Sub

        Protected Overridable Sub OnItemRemoved(ByVal e As EventArgs)
            RaiseEvent ItemRemoved(Me, e)
        End Sub

        Protected Overridable Sub OnItemInsert(ByVal e As EventArgs)
            RaiseEvent ItemInsert(Me, e)
        End Sub

        ''' <summary>
        ''' Keys are handled only when the base handler left them unhandled. Delete and Backspace
        ''' remove the selected items when AllowRemove is set; Insert only raises ItemInsert; Ctrl+A
        ''' or Ctrl+E selects everything when MultiSelect is on; Space toggles the virtual check
        ''' boxes of the selection.
        ''' </summary>
        Protected Overrides Sub OnKeyDown(ByVal e As System.Windows.Forms.KeyEventArgs)
            MyBase.OnKeyDown(e)
            If e.Handled Then Exit Sub
            If e.KeyCode = Keys.Delete OrElse e.KeyCode = Keys.Back Then
                If AllowRemove Then
                    ' The key is marked handled before ItemRemoving is raised, so it is consumed
                    ' even when a handler cancels the removal.
                    e.Handled = True
                    e.SuppressKeyPress = True
                    Dim CancelEvent As CancelEventArgs = New CancelEventArgs
                    OnItemRemoving(CancelEvent)
                    If Not CancelEvent.Cancel Then
                        BeginUpdate()
                        Dim Indices(SelectedIndices.Count - 1) As Integer
                        Dim HaveCheckedItems As Boolean = False

                        SelectedIndices.CopyTo(Indices, 0)
                        ' Removal runs from the highest index down so that the lower indices still
                        ' to be removed stay valid. For example, the selection {1,4} removes row 4
                        ' and then row 1; removing row 1 first would shift the row at 4 to
                        ' position 3.
                        Array.Sort(Of Integer)(Indices)
                        Array.Reverse(Indices)
                        For Each index As Integer In Indices
                            If VirtualMode AndAlso VirtualData IsNot Nothing Then
                                VirtualData.Rows.RemoveAt(index)
                                ' RemoveCheckedIndex also moves the checked indices above the
                                ' removed row down by one, keeping _CheckedItems aligned with the
                                ' table.
                                If RemoveCheckedIndex(index) Then
                                    HaveCheckedItems = True
                                End If
                            Else
                                Me.Items.RemoveAt(index)
                            End If
                        Next
                        If HaveCheckedItems Then
                            OnVirtualCheckChanged(EventArgs.Empty)
                        End If


                        If VirtualMode AndAlso VirtualData IsNot Nothing Then
                            ' Cached items are keyed by row index, which the removal shifted, so
                            ' the cache is emptied and the list size is read from the table again.
                            ' If the selection ends up empty while rows remain, the last row is
                            ' selected and focused so that the keyboard still has a current item.
                            VirtualCache.Clear()
                            VirtualListSize = VirtualData.Rows.Count
                            If SelectedIndices.Count = 0 Then
                                If VirtualData.Rows.Count > 0 Then
                                    SelectedIndices.Add(VirtualData.Rows.Count - 1)
                                    GetVirtualItem(VirtualData.Rows.Count - 1).Focused = True
                                End If
                            End If
                        End If
                        EndUpdate()
                        OnItemRemoved(EventArgs.Empty)
                        Exit Sub
                    End If
                End If
            ElseIf e.KeyCode = Keys.Insert Then
                e.Handled = True
                e.SuppressKeyPress = True
                OnItemInsert(EventArgs.Empty)
                Exit Sub
            ElseIf e.Control AndAlso MultiSelect AndAlso (e.KeyCode = Keys.A OrElse e.KeyCode = Keys.E) Then
                SelectAllItems()
                Exit Sub
            ElseIf Me.VirtualMode AndAlso Me.VirtualCheckBoxes AndAlso e.KeyCode = Keys.Space AndAlso Me.SelectedIndices.Count <> 0 Then
                ' If any selected item is unchecked, every selected item gets checked; the
                ' selected items are unchecked only when all of them are already checked. For
                ' example, three selected items with two checked all end up checked. Only the
                ' rectangles of items whose state actually changed are repainted.
                Using Deltas As New GraphicsPath
                Dim Check As Boolean = False

                For Each index As Integer In SelectedIndices
                    If Not GetVirtualItem(index).Checked Then
                        Check = True
                        Exit For
                    End If
                Next
                For Each index As Integer In SelectedIndices
                    Dim Obj As ListViewItem = GetVirtualItem(index)
                    If SetVirtualItemCheck(index, Check) Then
                        Deltas.AddRectangle(GetItemRect(index))
                    End If
                Next
                Using DeltaRegion As New Region(Deltas)
                    Me.Invalidate(DeltaRegion)
                End Using
                End Using
                OnVirtualCheckChanged(EventArgs.Empty)
            End If
        End Sub

        ''' <summary>
        ''' In virtual mode with virtual check boxes, a double-click on an item toggles its check.
        ''' WndProc swallows double-clicks inside the check box strip, so that strip is not toggled
        ''' a second time here.
        ''' </summary>
        Protected Overrides Sub OnMouseDoubleClick(ByVal e As System.Windows.Forms.MouseEventArgs)
            If VirtualMode AndAlso VirtualCheckBoxes Then
                Dim Info As ListViewHitTestInfo = HitTest(e.Location)
                If Info.Item IsNot Nothing AndAlso Info.Item.Index >= 0 AndAlso SetVirtualItemCheck(Info.Item.Index, Not Info.Item.Checked) Then
                    Invalidate(GetItemRect(Info.Item.Index))
                    OnVirtualCheckChanged(EventArgs.Empty)
                End If
            End If
            MyBase.OnMouseDoubleClick(e)
        End Sub

        ''' <summary>
        ''' Column clicks sort only when AllowSort is on; Sort(Integer) flips the direction when the
        ''' same column is clicked again.
        ''' </summary>
        Protected Overrides Sub OnColumnClick(e As System.Windows.Forms.ColumnClickEventArgs)
            If AllowSort Then
                Sort(e.Column)
            End If
            MyBase.OnColumnClick(e)
        End Sub

        ''' <summary>
        ''' Rewrites the sort column's header format with an up or down arrow through the header's
        ''' set-item message. Only the format field is sent, so the format is rebuilt from the
        ''' string flag, the arrow and the column's alignment; left alignment needs no flag. Virtual
        ''' mode reads the direction from VirtualSortDirection, the non-virtual mode from Sorting.
        ''' </summary>
        Private Sub DrawSortGlyhp()
            If SortColumn >= 0 AndAlso SortColumn < Columns.Count Then
                Dim ColumnHeader As IntPtr
                Dim Item As HDITEM
                Item = New HDITEM
                Item.mask = HeaderItemMask.hdi_Format
                Item.fmt = HeaderItemFormat.hdf_string
                ' LVM_GETHEADER returns the window handle of the list's column header control.
                ColumnHeader = SendMessage(Me.Handle, LVM_GETHEADER, New UIntPtr(0UI), New IntPtr(0))
                If VirtualMode Then
                    Item.fmt = Item.fmt Or If(VirtualSortDirection = Windows.Forms.SortOrder.Descending, HeaderItemFormat.hdf_sortDown, HeaderItemFormat.hdf_sortUp)
                Else
                    Item.fmt = Item.fmt Or If(Sorting = Windows.Forms.SortOrder.Descending, HeaderItemFormat.hdf_sortDown, HeaderItemFormat.hdf_sortUp)
                End If
                If Columns(SortColumn).TextAlign = HorizontalAlignment.Right Then Item.fmt = Item.fmt Or HeaderItemFormat.hdf_Right
                If Columns(SortColumn).TextAlign = HorizontalAlignment.Center Then Item.fmt = Item.fmt Or HeaderItemFormat.hdf_center
                SendMessage(ColumnHeader, HeaderControlMessage.hdm_set_Item, CType(SortColumn, UIntPtr), Item)
            End If
        End Sub

        ''' <summary>
        ''' Sends the same header format without an arrow, which clears the arrow from the column
        ''' sorted so far. It reads SortColumn, so it must run before OrdenaColumna changes.
        ''' </summary>
        Private Sub RemoveSortGlyhp()
            If SortColumn >= 0 Then
                Dim ColumnHeader As IntPtr
                Dim Item As HDITEM
                Item = New HDITEM
                Item.mask = HeaderItemMask.hdi_Format
                Item.fmt = HeaderItemFormat.hdf_string
                ColumnHeader = SendMessage(Me.Handle, LVM_GETHEADER, New UIntPtr(0UI), New IntPtr(0))
                If Columns(SortColumn).TextAlign = HorizontalAlignment.Right Then Item.fmt = Item.fmt Or HeaderItemFormat.hdf_Right
                If Columns(SortColumn).TextAlign = HorizontalAlignment.Center Then Item.fmt = Item.fmt Or HeaderItemFormat.hdf_center
                SendMessage(ColumnHeader, HeaderControlMessage.hdm_set_Item, CType(SortColumn, UIntPtr), Item)
            End If
        End Sub

        ''' <summary>
        ''' Writes the same arrow-free format as RemoveSortGlyhp.
        ''' </summary>
        Private Sub DeleteSortGlyhp()
            If SortColumn >= 0 Then
                Dim ColumnHeader As IntPtr
                Dim Item As HDITEM
                Item = New HDITEM
                Item.mask = HeaderItemMask.hdi_Format
                Item.fmt = HeaderItemFormat.hdf_string
                ColumnHeader = SendMessage(Me.Handle, LVM_GETHEADER, New UIntPtr(0UI), New IntPtr(0))
                If Columns(SortColumn).TextAlign = HorizontalAlignment.Right Then Item.fmt = Item.fmt Or HeaderItemFormat.hdf_Right
                If Columns(SortColumn).TextAlign = HorizontalAlignment.Center Then Item.fmt = Item.fmt Or HeaderItemFormat.hdf_center
                SendMessage(ColumnHeader, HeaderControlMessage.hdm_set_Item, CType(SortColumn, UIntPtr), Item)
            End If
        End Sub

        <Description("Indica si el usuario podrá eliminar Items del ListView pulsando las teclas Suprimir o Retroceso")> _
        <Category("Comportamiento"), DefaultValue(True)> _
        Public Property AllowRemove As Boolean

        ''' <summary>
        ''' Setting this property sorts through Sort, so assigning the current column flips its
        ''' direction rather than only storing a value.
        ''' </summary>
        <Browsable(False), [ReadOnly](True)> _
        Public Property SortColumn() As Integer
            Get
                Return OrdenaColumna
            End Get
            Set(ByVal value As Integer)
                Sort(value)
            End Set
        End Property
        ''' <summary>
        ''' Installs or removes the shared sorter. The non-virtual branch of Sort creates a new
        ''' ListViewSorter when none is set, so calling Sort directly still works while this is off.
        ''' </summary>
        <Description("Indica si el usuario podrá reordenar el contenido del Listview haciendo click en la columna correspondiente")> _
        <Category("Comportamiento"), DefaultValue(True)> _
        Public Property AllowSort() As Boolean
            Get
                Return _AllowSort
            End Get
            Set(ByVal value As Boolean)
                If value Then
                    ListViewItemSorter = Sorter
                Else
                    ListViewItemSorter = Nothing
                End If
                _AllowSort = value
            End Set
        End Property

        ''' <summary>
        ''' Index overload: an index at or past the column count reads as String, and writes to such
        ''' an index are ignored.
        ''' </summary>
        <Browsable(False)> <[ReadOnly](True)> _
        Default Public Property SortDataType(ByVal ColumnIndex As Integer) As Type
            Get
                If ColumnIndex >= Columns.Count Then
                    Return GetType(String)
                Else
                    Return Me.SortDataType(Columns(ColumnIndex))
                End If
            End Get

            Set(ByVal value As Type)
                If ColumnIndex < Columns.Count Then
                    Me.SortDataType(Columns(ColumnIndex)) = value
                End If
            End Set
        End Property


        ''' <summary>
        ''' Index overload: an index at or past the column count reads as an empty string, and
        ''' writes to such an index are ignored.
        ''' </summary>
        Public Property HeaderToolTip(ByVal ColumnIndex As Integer) As String
            Get
                If ColumnIndex >= Columns.Count Then
                    Return String.Empty
                Else
                    Return HeaderToolTip(Columns(ColumnIndex))
                End If
            End Get

            Set(ByVal value As String)
                If ColumnIndex < Columns.Count Then
                    HeaderToolTip(Columns(ColumnIndex)) = value
                End If
            End Set
        End Property

        ''' <summary>
        ''' The setter accepts only types whose interfaces include IComparable, so Int32 is stored
        ''' while a type without IComparable is rejected with ArgumentException.
        ''' </summary>
        <Browsable(False)> <[ReadOnly](True)> _
        Default Public Property SortDataType(ByVal Column As ColumnHeader) As Type
            Get
                If Not TiposDato.ContainsKey(Column) Then
                    Return GetType(String)
                Else
                    Return TiposDato(Column)
                End If
            End Get
            Set(ByVal value As Type)
                If Array.IndexOf(value.GetInterfaces, GetType(IComparable)) < 0 Then
                    Throw New ArgumentException("Value tiene que ser un tipo que implemente Icomparable")
                Else
                    TiposDato(Column) = value
                End If
            End Set
        End Property

        ''' <summary>
        ''' A column without an entry reads as an empty string; any value is stored as given.
        ''' </summary>
        Public Property HeaderToolTip(ByVal Column As ColumnHeader) As String
            Get
                If Not ToolTips.ContainsKey(Column) Then
                    Return String.Empty
                Else
                    Return ToolTips(Column)
                End If
            End Get

            Set(ByVal value As String)
                ToolTips(Column) = value
            End Set
        End Property

        <Description("Indica si el contenido del ListView debe ser limpiado junto con el resto de campos del formulario cuando se prepara para un registro nuevo")> _
        <Category("Comportamiento"), DefaultValue(True)> _
        Public Property ClearWithForm As Boolean

        ''' <summary>
        ''' Reads the group's non-public ID property through reflection. It returns Nothing when the
        ''' property is not found or its value is Nothing, and the callers then use the group's
        ''' position in Groups instead.
        ''' </summary>
        Private Shared Function GetGroupID(lstvwgrp As ListViewGroup) As Integer?
            GetGroupID = Nothing
            Dim theType As Type = lstvwgrp.GetType

            If Not theType Is Nothing Then
                Dim IdProperty As PropertyInfo = theType.GetProperty("ID", BindingFlags.NonPublic Or BindingFlags.Instance)
                If IdProperty IsNot Nothing Then
                    Dim FinalValue As Object = IdProperty.GetValue(lstvwgrp, Nothing)
                    If FinalValue IsNot Nothing Then
                        GetGroupID = CInt(FinalValue)
                    End If
                End If
            End If
        End Function
        Private Delegate Sub CallBackSetGroupState(lstvwgrp As ListViewGroup, state As ListViewGroupState)

        Private Delegate Sub CallbackSetGroupString(lstvwgrp As ListViewGroup, value As String)
        ''' <summary>
        ''' Sets a group's state through the set-group-info message, only on Windows major version 6
        ''' or later and only for a group that is attached to a list. A call from another thread is
        ''' re-run through Invoke on the list's thread. The LVGROUP carries its own size and a mask
        ''' naming only the state field, so the other group fields stay as they are.
        ''' </summary>
        Private Shared Sub SetGrpState(lstvwgrp As ListViewGroup, state As ListViewGroupState)
            If Environment.OSVersion.Version.Major >= 6 AndAlso lstvwgrp IsNot Nothing AndAlso lstvwgrp.ListView IsNot Nothing Then
                If lstvwgrp.ListView.InvokeRequired Then
                    lstvwgrp.ListView.Invoke(New CallBackSetGroupState(AddressOf SetGrpState), lstvwgrp, state)
                    Exit Sub
                End If

                Dim ID As Integer? = GetGroupID(lstvwgrp)
                Dim GrpIndex As Integer = lstvwgrp.ListView.Groups.IndexOf(lstvwgrp)


                Dim grp As New LVGROUP
                grp.cbSize = Marshal.SizeOf(Of LVGROUP)(grp)
                grp.state = state
                grp.mask = GroupMask.State
                If ID.HasValue Then
                    grp.iGroupId = ID.Value
                    SendMessage(lstvwgrp.ListView.Handle, GroupMessage.SetGroupInfo, ID.Value, grp)
                    SendMessage(lstvwgrp.ListView.Handle, GroupMessage.SetGroupInfo, ID.Value, grp)
                Else
                    grp.iGroupId = GrpIndex
                    SendMessage(lstvwgrp.ListView.Handle, GroupMessage.SetGroupInfo, GrpIndex, grp) 'para usar via indice
                    SendMessage(lstvwgrp.ListView.Handle, GroupMessage.SetGroupInfo, GrpIndex, grp)
                End If
                lstvwgrp.ListView.Refresh()
            End If
        End Sub

        ''' <summary>
        ''' Same pattern as SetGrpState but for the footer text, with a mask naming only the footer
        ''' field and no refresh afterwards.
        ''' </summary>
        Private Shared Sub SetGrpFooter(lstvwgrp As ListViewGroup, footer As String)
            If Environment.OSVersion.Version.Major >= 6 AndAlso lstvwgrp IsNot Nothing AndAlso lstvwgrp.ListView IsNot Nothing Then
                If lstvwgrp.ListView.InvokeRequired Then
                    lstvwgrp.ListView.Invoke(New CallbackSetGroupString(AddressOf SetGrpFooter), lstvwgrp, footer)
                    Exit Sub
                End If
                Dim ID As Integer? = GetGroupID(lstvwgrp)
                Dim GrpIndex As Integer = lstvwgrp.ListView.Groups.IndexOf(lstvwgrp)

                Dim grp As New LVGROUP
                grp.cbSize = Marshal.SizeOf(Of LVGROUP)(grp)
                grp.pszFooter = footer
                grp.mask = GroupMask.Footer
                If ID.HasValue Then
                    grp.iGroupId = ID.Value
                    SendMessage(lstvwgrp.ListView.Handle, GroupMessage.SetGroupInfo, ID.Value, grp)
                Else
                    grp.iGroupId = GrpIndex
                    SendMessage(lstvwgrp.ListView.Handle, GroupMessage.SetGroupInfo, GrpIndex, grp) 'para usar via indice
                End If
            End If
        End Sub

        ''' <summary>
        ''' Before passing messages on, this handles state-change notifications that handlers may
        ''' refuse by returning 1, as the inline comments note. In virtual mode with
        ''' VirtualCheckBoxes it also handles left clicks and double-clicks near the left edge
        ''' itself. DebuggerStepThrough keeps the debugger from stepping into this frequently called
        ''' method.
        ''' </summary>
        <System.Diagnostics.DebuggerStepThrough()> _
        Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
            If m.Msg = WM_LBUTTONUP Then
                Me.DefWndProc(m)
            End If


            If m.Msg = OCM_NOTIFY Then
                Dim HDR As NMHDR = m.GetLParam(GetType(NMHDR))
                If HDR.code = -100 Then
                    Dim Lvhdr As NMLISTVIEW = m.GetLParam(GetType(NMLISTVIEW))
                    ' Drop-highlight changes go straight to the base handler without an event. For
                    ' other changes the new state selects the event: exactly Checked reports
                    ' Checked, exactly Default reports Checked Or Default, any state containing
                    ' Selected reports Selected, and anything else reports Selected Or Default.
                    ' Because the first two tests compare the whole state, Checked set together
                    ' with Selected falls into the Selected branch. Checked and Checked Or Default
                    ' are the same pair SetVirtualItemCheck uses for checking and unchecking.
                    If (Lvhdr.uChanged And LVIF_STATE) <> 0 Then
                        If (Lvhdr.uNewState And LVIS_DROPHILITED) <> 0 Then
                            MyBase.WndProc(m)
                            Exit Sub
                        ElseIf Lvhdr.uNewState = ListViewItemState.Checked Then
                            Dim args As New ItemStateChangingEventArgs(Lvhdr.iItem, ListViewItemStates.Checked)
                            OnItemStateChanging(args)
                            If args.Cancel Then
                                m.Result = New IntPtr(1) 'Causa que no se pueda cambiar el estado
                                Exit Sub
                            End If
                        ElseIf Lvhdr.uNewState = ListViewItemState.Default Then
                            Dim args As New ItemStateChangingEventArgs(Lvhdr.iItem, ListViewItemStates.Checked Or ListViewItemStates.Default)
                            OnItemStateChanging(args)
                            If args.Cancel Then
                                m.Result = New IntPtr(1) 'Causa que no se pueda cambiar el estado
                                Exit Sub
                            End If
                        ElseIf (Lvhdr.uNewState And ListViewItemState.Selected) <> 0 Then
                            Dim args As New ItemStateChangingEventArgs(Lvhdr.iItem, ListViewItemStates.Selected)
                            OnItemStateChanging(args)
                            If args.Cancel Then
                                m.Result = New IntPtr(1) 'Causa que no se pueda cambiar el estado
                                Exit Sub
                            End If
                        Else
                            Dim args As New ItemStateChangingEventArgs(Lvhdr.iItem, ListViewItemStates.Selected Or ListViewItemStates.Default)
                            OnItemStateChanging(args)
                            If args.Cancel Then
                                m.Result = New IntPtr(1) 'Causa que no se pueda cambiar el estado
                                Exit Sub
                            End If
                        End If
                    End If
                End If
            End If

            ' The native check handling knows nothing about the "_CheckBox_" column, so in virtual
            ' mode clicks are intercepted here and sent through SetVirtualItemCheck.
            If Me.VirtualMode AndAlso Me.VirtualCheckBoxes Then
                If m.Msg = ListViewMessage.WM_LeftButtonDoubleClick Then
                    ' The x coordinate comes from the low bits of LParam and the y coordinate from
                    ' the bits above bit 16.
                    Dim point2 As New System.Drawing.Point(m.LParam.ToInt32() And &HFFF, m.LParam.ToInt32() >> 16 And &HFFF)
                    Dim Info As LVHITTESTINFO = New LVHITTESTINFO
                    Info.pt_x = point2.X
                    Info.pt_y = point2.Y
                    ' The hit test is sent with wParam -1. When the flags report a group header,
                    ' the returned index is used as a position in _GroupKeys, which matches the
                    ' group IDs because EnableVirtualGroups numbers the groups in key order.
                    Dim index As Integer = SendMessage(Me.Handle, ListViewMessage.LVM_HITTEST, -1, Info)
                    If index <> -1 AndAlso (Info.flags And LVHT_EX_GROUP_HEADER) <> 0 Then
                        Dim Changed As Boolean = False
                        Dim Deltas As New Region(Rectangle.Empty)
                        ' Each row of the group flips its own state rather than all rows taking
                        ' one value, so rows that were checked and unchecked become unchecked and
                        ' checked. Only items with an index of 0 or more add their rectangle to
                        ' the repaint region.
                        For Each Row As DataRow In _Grupos(_GroupKeys(index)).Items
                            Dim Obj As ListViewItem = GetVirtualItem(_RowIndices(Row))
                            If SetVirtualItemCheck(_RowIndices(Row), Not Obj.Checked) Then
                                If Obj.Index >= 0 Then Deltas.Union(GetItemRect(Obj.Index))
                                Changed = True
                            End If
                        Next
                        If Changed Then
                            Invalidate(Deltas)
                            OnVirtualCheckChanged(EventArgs.Empty)
                        End If
                        'test to see if the user clicked on the icon part of the checkbox
                    ElseIf point2.X < 20 Then
                        'This disable the native handler that permit to the control to manage the checkbos without the knowlege of the application
                        m.Msg = 0
                    End If
                ElseIf m.Msg = ListViewMessage.WM_LeftButtonDown Then
                    ' A press within the leftmost 20 pixels toggles the check of the item hit. The
                    ' message is swallowed only when the toggle happened, so a miss or a vetoed
                    ' toggle still goes to the native handler as an ordinary click.
                    Dim point2 As New System.Drawing.Point(m.LParam.ToInt32() And &HFFF, m.LParam.ToInt32() >> 16 And &HFFF)
                    If point2.X < 20 Then
                        Dim hit As ListViewHitTestInfo = Me.HitTest(point2.X, point2.Y)
                        If (hit.Item IsNot Nothing) AndAlso (hit.Item.Index >= 0) AndAlso Me.SetVirtualItemCheck(hit.Item.Index, Not hit.Item.Checked) Then
                            Me.Invalidate(Me.GetItemRect(hit.Item.Index))
                            'disable the native click handler
                            m.Msg = 0
                            Me.OnVirtualCheckChanged(EventArgs.Empty)
                        End If
                    End If
                End If
            End If
            MyBase.WndProc(m)
        End Sub

        ''' <summary>
        ''' Picks the direction: if the column is already the sort column and ascending, it becomes
        ''' descending; every other case, including a new column or a descending one, becomes
        ''' ascending. Repeated clicks on column 2 therefore give ascending, descending, ascending.
        ''' </summary>
        Public Overridable Overloads Sub Sort(ByVal ColumnIndex As Integer)
            If ColumnIndex = SortColumn Then
                If (If(VirtualMode, VirtualSortDirection, Sorting) = Windows.Forms.SortOrder.Ascending) Then
                    Sort(ColumnIndex, Windows.Forms.SortOrder.Descending)
                    Exit Sub
                End If
            End If
            Sort(ColumnIndex, Windows.Forms.SortOrder.Ascending)
        End Sub

        ''' <summary>
        ''' Per-column display formats for virtual mode, indexed by table column; a column past the
        ''' end of the list uses a default ResultFormat.
        ''' </summary>
        Private ReadOnly VirtualFormats As New List(Of ResultFormat)
        ''' <summary>
        ''' Items built by GetVirtualItem, keyed by row index; the cache has to be emptied whenever
        ''' row positions change.
        ''' </summary>
        Private ReadOnly VirtualCache As New Dictionary(Of Integer, ListViewItem)
        ''' <summary>
        ''' Group-by column name, header format and leading sort column for virtual grouping;
        ''' DisableVirtualGroups clears the first two but keeps VirtualSortBy.
        ''' </summary>
        Private VirtualGroupBy, VirtualHeaderFormat, VirtualSortBy As String
        ''' <summary>
        ''' Held in a field so that the callback object registered with the list stays reachable and
        ''' is reused by later EnableVirtualGroups calls.
        ''' </summary>
        Private ownerDataCallbackImpl As DataCallBackImplementation

        ''' <summary>
        ''' Virtual mode sorts the table itself and installs a sorted copy. Grouping is switched off
        ''' first because its maps point at rows of the old table, and it is rebuilt afterwards with
        ''' the saved settings. A VirtualSortBy column stays the leading key: VirtualSortBy
        ''' "Region", column "Name" and Descending give "Region ASC, Name DESC", which keeps each
        ''' group's rows together.
        ''' </summary>
        Public Overridable Overloads Sub Sort(ByVal ColumnIndex As Integer, ByVal SortOrder As Windows.Forms.SortOrder)
            If VirtualMode AndAlso VirtualData IsNot Nothing Then
                Dim DataView As DataView = VirtualData.DefaultView
                Dim SavedGroupBy As String = VirtualGroupBy
                Dim SavedHeaderFormat As String = VirtualHeaderFormat
                If SavedGroupBy IsNot Nothing Then
                    DisableVirtualGroups()
                End If
                DataView.Sort = If(VirtualSortBy Is Nothing, String.Empty, VirtualSortBy & " ASC, ") & VirtualData.Columns(GetSortVirtualColumnIndex(ColumnIndex)).ColumnName & " " & If(SortOrder = Windows.Forms.SortOrder.Descending, "DESC", "ASC")
                ' SetVirtualData disposes the old table and resets the sort column, so the sort
                ' column and direction are stored only after it returns. Check states survive the
                ' sort because they travel in the "_CheckBox_" column of the copied rows.
                SetVirtualData(DataView.ToTable, VirtualFormats.ToArray)
                If SavedGroupBy IsNot Nothing Then
                    EnableVirtualGroups(SavedGroupBy, SavedHeaderFormat, VirtualSortBy)
                End If
                OrdenaColumna = ColumnIndex
                _VirtualSortDirection = SortOrder
                DrawSortGlyhp()
            ElseIf Not VirtualMode Then
                BeginUpdate()
                If ListViewItemSorter Is Nothing Then
                    ListViewItemSorter = New ListViewSorter(Me)
                End If
                ' The sort column changes only after RemoveSortGlyhp has cleared the old arrow.
                ' When the direction is unchanged, Sorting is not reassigned, and MyBase.Sort runs
                ' explicitly so that a new column still reorders the items.
                If OrdenaColumna <> ColumnIndex Then
                    RemoveSortGlyhp()
                    OrdenaColumna = ColumnIndex
                End If
                If Sorting <> SortOrder Then
                    Sorting = SortOrder
                Else
                    MyBase.Sort()
                End If
                DrawSortGlyhp()
                EndUpdate()
            End If
        End Sub

        ''' <summary>
        ''' Applies the state to each group of a non-virtual list; in virtual mode it throws and
        ''' points to EnableVirtualGroups instead.
        ''' </summary>
        Public Sub SetGroupState(ByVal state As ListViewGroupState)
            If VirtualMode Then Throw New InvalidOperationException("No se puede hacer uso de esta opción con el ListView en modo Virtual. En su lugar use EnableVirtualGroup")
            For Each Grupo As Windows.Forms.ListViewGroup In Groups
                SetGrpState(Grupo, state)
            Next
        End Sub

        Public Sub SetGroupFooter(lvg As ListViewGroup, footerText As String)
            If VirtualMode Then Throw New InvalidOperationException("No se puede hacer uso de esta opción con el ListView en modo Virtual. En su lugar use EnableVirtualGroup")
            SetGrpFooter(lvg, footerText)
        End Sub

        ''' <summary>
        ''' Indices are sorted in place into descending order, so a caller's array comes back
        ''' reordered, and each removal leaves the lower indices valid. Indices at or past the
        ''' current count are skipped. Virtual mode expects VirtualData to be set, and there the
        ''' cache is emptied and VirtualListSize reset afterwards. Neither branch raises
        ''' ItemRemoving or ItemRemoved.
        ''' </summary>
        Public Sub RemoveItems(ByVal ParamArray Indices() As Integer)
            Array.Sort(Of Integer)(Indices)
            Array.Reverse(Indices)
            If VirtualMode Then
                SelectedIndices.Clear()
                For Each index As Integer In Indices
                    If VirtualData.Rows.Count > index Then
                        VirtualData.Rows.RemoveAt(index)
                        RemoveCheckedIndex(index)
                    End If
                Next
                VirtualCache.Clear()
                VirtualListSize = VirtualData.Rows.Count
            Else
                BeginUpdate()
                For Each index As Integer In Indices
                    If Items.Count > index Then
                        Items.RemoveAt(index)
                    End If
                Next
                EndUpdate()
            End If
        End Sub
        Public Sub RemoveSelectedItems()
            If SelectedIndices.Count > 0 Then
                Dim Indices(SelectedIndices.Count - 1) As Integer
                SelectedIndices.CopyTo(Indices, 0)
                RemoveItems(Indices)
            End If
        End Sub

        ''' <summary>
        ''' Drops Index from the checked list and moves every checked index above it down by one to
        ''' follow the row shift. For example, [1,4,6] with Index 4 becomes [1,5] and returns True,
        ''' while Index 3 gives [1,3,5] and returns False.
        ''' </summary>
        Private Function RemoveCheckedIndex(ByVal Index As Integer) As Boolean
            Dim Removed As Boolean = _CheckedItems.Remove(Index)
            For i As Integer = 0 To _CheckedItems.Count - 1
                If _CheckedItems(i) > Index Then _CheckedItems(i) -= 1
            Next
            Return Removed
        End Function

        ''' <summary>
        ''' Collects the positions of the checked items and passes them to RemoveItems, which orders
        ''' them for removal; virtual lists are refused with NotSupportedException.
        ''' </summary>
        Public Sub RemoveCheckedItems()
            If VirtualMode Then Throw New NotSupportedException("No se pueden eliminar elementos de un ListView Virtual")
            If CheckedItems.Count > 0 Then
                Dim Indices As New List(Of Integer)
                For Each oLvwI As ListViewItem In CheckedItems
                    Indices.Add(oLvwI.Index)
                Next
                RemoveItems(Indices.ToArray)
            End If
        End Sub

        ''' <summary>
        ''' Sets the Selected bit through SetItemState with item index -1; DeselectAllItems passes
        ''' the same mask with the value 0 to clear it.
        ''' </summary>
        Public Sub SelectAllItems()
            SetItemState(Me, -1, ListViewItemState.Selected, ListViewItemState.Selected)
        End Sub

        Public Sub DeselectAllItems()
            SetItemState(Me, -1, ListViewItemState.Selected, 0)
        End Sub

        ''' <summary>
        ''' Virtual mode checks each row through SetVirtualItemCheck, so handlers can veto single
        ''' rows. Or rather than OrElse keeps the call running for every row after the first change.
        ''' VirtualCheckChanged and a full repaint follow only when at least one row changed.
        ''' Non-virtual mode sets the check state of all items through SetItemState.
        ''' </summary>
        Public Sub CheckAllItems()
            If VirtualMode Then
                If VirtualData IsNot Nothing Then
                    Dim Repaint As Boolean = False
                    For Index As Integer = 0 To VirtualData.Rows.Count - 1
                        Repaint = Repaint Or SetVirtualItemCheck(Index, True)
                    Next
                    If Repaint Then
                        OnVirtualCheckChanged(EventArgs.Empty)
                        Invalidate()
                    End If
                End If
            Else
                SetItemState(Me, -1, ListViewItemState.Default Or ListViewItemState.Checked, ListViewItemState.Checked)
            End If
        End Sub

        ''' <summary>
        ''' Mirror of CheckAllItems: virtual rows are unchecked one by one, and non-virtual items
        ''' get the Default state instead of Checked.
        ''' </summary>
        Public Sub UncheckAllItems()
            If VirtualMode Then
                If VirtualData Is Nothing Then Exit Sub
                Dim Repaint As Boolean = False
                For Index As Integer = 0 To VirtualData.Rows.Count - 1
                    Repaint = Repaint Or SetVirtualItemCheck(Index, False)
                Next
                If Repaint Then
                    OnVirtualCheckChanged(EventArgs.Empty)
                    Invalidate()
                End If
            Else
                SetItemState(Me, -1, ListViewItemState.Default Or ListViewItemState.Checked, ListViewItemState.Default)
            End If
        End Sub
        ''' <summary>
        ''' Measures the header control's window rectangle and returns its height, or -1 when the
        ''' list has no header window or the rectangle can't be read.
        ''' </summary>
        Friend Function GetHeaderHeight() As Integer
            Dim rectHH As New RECT
            Dim hwndTopHwnd As System.IntPtr =
                SendMessage(Me.Handle, LVM_GETHEADER, System.IntPtr.Zero, System.IntPtr.Zero)
            If hwndTopHwnd <> System.IntPtr.Zero AndAlso GetWindowRect(New HandleRef(Nothing, hwndTopHwnd), rectHH) Then
                Return (rectHH.bottom - rectHH.top)
            Else
                Return -1 ' Value of failure
            End If
        End Function

        ''' <summary>
        ''' Places the DumpToText output on the clipboard as text.
        ''' </summary>
        Public Sub CopyToClipBoard(IncludeHeaders As Boolean, CopyRows As RowSelectionMode, CopyMode As ListViewCopyMode)
            Clipboard.SetText(DumpToText(IncludeHeaders, CopyRows, CopyMode))
        End Sub

        ''' <summary>
        ''' Builds tab-separated text (FormatText) or CSV from the selected rows or from all rows,
        ''' with the columns in their on-screen order. It returns an empty string when there are no
        ''' rows to copy. A line break separates the rows, with none after the last row, while the
        ''' header line always ends with one.
        ''' </summary>
        Public Function DumpToText(IncludeHeaders As Boolean, CopyRows As RowSelectionMode, CopyMode As ListViewCopyMode) As String

            Dim tabs As New System.Text.StringBuilder
            Dim Rows As New List(Of Integer)
            Dim ColumnOrder(Columns.Count - 1) As Integer

            If CopyRows = RowSelectionMode.Selected Then
                If SelectedIndices.Count <= 0 Then Return String.Empty
                For Each index As Integer In SelectedIndices
                    Rows.Add(index)
                Next
            Else
                If VirtualMode Then
                    If VirtualListSize <= 0 Then Return String.Empty
                    Rows.AddRange(Enumerable.Range(0, VirtualListSize))
                Else
                    If Items.Count <= 0 Then Return String.Empty
                    Rows.AddRange(Enumerable.Range(0, Items.Count))
                End If
            End If

            ' ColumnOrder maps display position to column index: columns 0, 1 and 2 with
            ' DisplayIndex 2, 0 and 1 give ColumnOrder = [1,2,0]. A separator follows every column
            ' except the last one displayed.
            For ColumnIndex As Integer = 0 To Columns.Count - 1
                ColumnOrder(Columns(ColumnIndex).DisplayIndex) = ColumnIndex
            Next

            If IncludeHeaders Then
                For Each index As Integer In ColumnOrder
                    If CopyMode = ListViewCopyMode.FormatText Then
                        tabs.Append(Columns(index).Text)
                        If ColumnOrder(ColumnOrder.Length - 1) <> index Then tabs.Append(vbTab)
                    Else
                        tabs.Append(ControlChars.Quote & Columns(index).Text.Replace(ControlChars.Quote, ControlChars.Quote & ControlChars.Quote) & ControlChars.Quote)
                        If ColumnOrder(ColumnOrder.Length - 1) <> index Then tabs.Append(",")
                    End If
                Next
                tabs.AppendLine()
            End If

            For Each RowIndex As Integer In Rows
                ' Virtual rows come from GetVirtualItem, which builds and caches any row not seen
                ' yet.
                Dim oItem As ListViewItem = If(VirtualMode, GetVirtualItem(RowIndex), Items(RowIndex))
                For Each ColumnIndex As Integer In ColumnOrder
                    Dim data As Object = oItem.SubItems(ColumnIndex).Text
                    If CopyMode = ListViewCopyMode.FormatText Then
                        tabs.Append(data)
                        If ColumnOrder(ColumnOrder.Length - 1) <> ColumnIndex Then tabs.Append(vbTab)
                    Else
                        ' CSV mode converts the cell text to the column's SortDataType, and text
                        ' that fails to convert leaves the field empty. Dates are written as
                        ' yyyy-MM-dd HH:mm:ss, and strings and other types are quoted with inner
                        ' quotes doubled.
                        Try
                            data = Convert.ChangeType(data, Me.SortDataType(ColumnIndex))
                        Catch ex As Exception
                            data = Nothing
                        End Try
                        If data Is Nothing Then
                            data = String.Empty
                        ElseIf TypeOf data Is Date Then
                            data = Strings.Format(data, "yyyy-MM-dd HH:mm:ss")
                        ElseIf TypeOf data Is Decimal OrElse TypeOf data Is Double OrElse TypeOf data Is Single Then
                            ' Decimal and floating values keep as many decimals as the displayed
                            ' text has after the culture's decimal separator, lose their digit
                            ' grouping and use "." as the separator. For example, with "," as the
                            ' separator, "1.234,50" converts to 1234.5, has 2 decimals, and is
                            ' written as 1234.50.
                            Dim Items As String() = Split(oItem.SubItems(ColumnIndex).Text, CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator)
                            Dim Decimals As Integer = If(Items.Length > 1, Items(1).Length, 0)
                            data = FormatNumber(data, Decimals, TriState.True, TriState.False, TriState.False).Replace(CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator, ".")
                        Else
                            data = ControlChars.Quote & data.ToString.Replace(ControlChars.Quote, ControlChars.Quote & ControlChars.Quote) & ControlChars.Quote
                        End If
                        tabs.Append(data)
                        If ColumnOrder(ColumnOrder.Length - 1) <> ColumnIndex Then tabs.Append(",")
                    End If
                Next
                ' Rows holds distinct indices, so comparing against the last entry matches only on
                ' the final row and leaves it without a trailing line break.
                If Rows(Rows.Count - 1) <> RowIndex Then tabs.AppendLine()
            Next
            Return tabs.ToString
        End Function


        ''' <summary>
        ''' Extends only ColumnHeader objects that belong to this list, so headers of other lists
        ''' and other components get neither SortDataType nor HeaderToolTip.
        ''' </summary>
        Public Function CanExtend(ByVal extendee As Object) As Boolean Implements System.ComponentModel.IExtenderProvider.CanExtend
            If Not extendee.[GetType]().IsAssignableFrom(GetType(ColumnHeader)) Then Return False
            If Not Me.Equals(DirectCast(extendee, ColumnHeader).ListView) Then Return False

            Return True
        End Function

        ''' <summary>
        ''' Designer setter for SortDataType, taking a type name. A name without "System." gets that
        ''' prefix, so "Int32" resolves to System.Int32. Only types in PrimitiveTypes are accepted,
        ''' and any other name shows a message box instead of throwing. An empty or missing name
        ''' removes the entry, so the column falls back to String.
        ''' </summary>
        Public Sub SetSortDataType(ByVal Column As ColumnHeader, ByVal Value As String)
            Try
                If Column Is Nothing Then Return
                If Value Is Nothing OrElse Value = String.Empty Then
                    TiposDato.Remove(Column)
                Else
                    Dim t As Type
                    Try
                        If Value.StartsWith("System.") = False Then Value = "System." & Value
                        t = Type.GetType(Value)
                        If Not PrimitiveTypes.Contains(t) Then
                            MessageBox.Show("La cadena de texto """ & Value & """ no corresponde a ningún tipo primitivo")
                            Return
                        End If
                    Catch ex As Exception
                        MessageBox.Show("La cadena de texto """ & Value & """ no corresponde a ningún tipo primitivo")
                        Return
                    End Try
                    Me.SortDataType(Column) = t
                End If
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        End Sub

        <Editor(GetType(System.ComponentModel.Design.MultilineStringEditor), GetType(System.Drawing.Design.UITypeEditor))> _
        Public Sub SetHeaderToolTip(ByVal Column As ColumnHeader, ByVal Value As String)
            If Column Is Nothing Then Return
            Me.HeaderToolTip(Column) = Value
        End Sub

        ''' <summary>
        ''' Returns the short type name, such as "Int32", which SetSortDataType turns back into the
        ''' same type by adding "System.".
        ''' </summary>
        Public Function GetSortDataType(ByVal Column As ColumnHeader) As String
            If Column Is Nothing Then Return String.Empty
            Return Me.SortDataType(Column).Name
        End Function

        <Editor(GetType(System.ComponentModel.Design.MultilineStringEditor), GetType(System.Drawing.Design.UITypeEditor))> _
        Public Function GetHeaderToolTip(ByVal Column As ColumnHeader) As String
            If Column Is Nothing OrElse Not ToolTips.ContainsKey(Column) Then Return String.Empty
            Return Me.HeaderToolTip(Column)
        End Function

        ''' <summary>
        ''' Direction of the last virtual sort; outside virtual mode the base Sorting property holds
        ''' the direction.
        ''' </summary>
        Private _VirtualSortDirection As Windows.Forms.SortOrder

        Public ReadOnly Property VirtualSortDirection As Windows.Forms.SortOrder
            Get
                Return _VirtualSortDirection
            End Get
        End Property

        ''' <summary>
        ''' Maps a list column to the table column named in the sort expression. It returns the
        ''' index unchanged; derived classes can override it when the two don't line up, for example
        ''' where GetVirtualItem skips array columns.
        ''' </summary>
        Protected Overridable Function GetSortVirtualColumnIndex(ColumnIndex As Integer) As Integer
            Return ColumnIndex
        End Function

        Public Sub SetVirtualData(VirtualData As System.Data.DataTable)
            SetVirtualData(VirtualData, Nothing)
        End Sub

        ''' <summary>
        ''' Replaces the virtual table. The selection, checked indices, sort arrow, sort column and
        ''' cache are reset first, and the previous table is disposed, so any table handed in
        ''' belongs to the control from then on. Nothing as data empties the list. With
        ''' VirtualCheckBoxes on, a Boolean "_CheckBox_" column is added when it is missing, and
        ''' rows already holding True are recorded as checked, so VirtualCheckBoxes has to be set
        ''' before the data.
        ''' </summary>
        Public Sub SetVirtualData(VirtualData As System.Data.DataTable, VirtualFormats As IEnumerable(Of ResultFormat))
            SelectedIndices.Clear()
            _CheckedItems.Clear()
            RemoveSortGlyhp()
            OrdenaColumna = -1
            If Me.VirtualData IsNot Nothing Then
                Me.VirtualData.Dispose()
                Me.VirtualData = Nothing
            End If
            VirtualCache.Clear()
            Me.VirtualFormats.Clear()
            Me.VirtualData = VirtualData
            If Me.VirtualData Is Nothing Then
                VirtualListSize = 0
            Else
                If VirtualFormats IsNot Nothing Then Me.VirtualFormats.AddRange(VirtualFormats)
                If VirtualCheckBoxes Then
                    If Not VirtualData.Columns.Contains("_CheckBox_") Then
                        Dim Column As DataColumn = New DataColumn("_CheckBox_", GetType(Boolean))
                        Column.DefaultValue = 0
                        Column.AllowDBNull = False
                        VirtualData.Columns.Add(Column)
                    End If
                    For Index As Integer = 0 To Me.VirtualData.Rows.Count - 1
                        If Not CBool(Not Me.VirtualData.Rows(Index).Item("_CheckBox_")) Then _CheckedItems.Add(Index)
                    Next
                End If
                VirtualListSize = Me.VirtualData.Rows.Count
                Invalidate()
            End If
        End Sub

        ''' <summary>
        ''' Builds a ListViewItem for row Index, caches it, and returns Nothing when no table is
        ''' set. A new item starts with one empty subitem, each shown column is appended after it,
        ''' and that empty first one is removed at the end so that the first column becomes the item
        ''' text. Array columns are skipped, and "_CheckBox_" sets Checked instead of adding text,
        ''' so subitem positions can differ from table column positions.
        ''' </summary>
        Public Overridable Function GetVirtualItem(ByVal Index As Integer) As ListViewItem
            If VirtualData Is Nothing Then Return Nothing
            If VirtualCache.ContainsKey(Index) Then Return VirtualCache(Index)
            Dim Row As DataRow = VirtualData.Rows(Index)
            Dim Lvw As ListViewItem = New ListViewItem
            For ColumnIndex As Integer = 0 To VirtualData.Columns.Count - 1
                If Not VirtualData.Columns(ColumnIndex).DataType.IsArray Then 'Ignorar los tipos array
                    If VirtualData.Columns(ColumnIndex).ColumnName = "_CheckBox_" Then
                        Lvw.Checked = CBool(Row(ColumnIndex))
                    Else
                        ' For each cell the first match wins: DBNull gives an empty string, a
                        ' CustomFormat is applied with Strings.Format, dates use DateFormat,
                        ' Decimal uses Decimals and the digit grouping setting, other numeric
                        ' types get 0 decimals, and anything else uses ToString. For example,
                        ' Decimal 1234.5 with Decimals 2 and grouping on shows as 1,234.50 in an
                        ' en-US culture.
                        Dim RowFormat As ResultFormat = If(ColumnIndex >= VirtualFormats.Count, New ResultFormat, VirtualFormats(ColumnIndex))
                        If Row.IsNull(ColumnIndex) Then
                            Lvw.SubItems.Add(String.Empty)
                        ElseIf Not RowFormat.CustomFormat = String.Empty Then
                            Lvw.SubItems.Add(Strings.Format(Row(ColumnIndex), RowFormat.CustomFormat))
                        ElseIf VirtualData.Columns(ColumnIndex).DataType.Equals(GetType(Date)) Then
                            Lvw.SubItems.Add(FormatDateTime(CDate(Row(ColumnIndex)), RowFormat.DateFormat))
                        ElseIf VirtualData.Columns(ColumnIndex).DataType.Equals(GetType(Decimal)) Then
                            Lvw.SubItems.Add((FormatNumber(Row(ColumnIndex), RowFormat.Decimals, TriState.True, TriState.False, RowFormat.GroupDigist)))
                        ElseIf DbFieldNumeric.IsNumericType(VirtualData.Columns(ColumnIndex).DataType) Then
                            Lvw.SubItems.Add(FormatNumber(Row(ColumnIndex), 0, TriState.True, TriState.False, RowFormat.GroupDigist))
                        Else
                            Lvw.SubItems.Add(Row(ColumnIndex).ToString)
                        End If
                    End If
                End If
            Next
            Lvw.SubItems.RemoveAt(0)
            ' State image 1 is the checked picture and 0 the unchecked one in InternalStateImages.
            Lvw.StateImageIndex = If(Lvw.Checked, 1, 0)
            VirtualCache(Index) = Lvw
            Return Lvw
        End Function

        ''' <summary>
        ''' Reads a raw, unformatted value by row index and column name, throwing
        ''' ArgumentOutOfRangeException for an index outside the rows or an unknown column.
        ''' </summary>
        Public Function GetVirtualValue(ItemIndex As Integer, ValueName As String) As Object
            If ItemIndex < 0 OrElse ItemIndex >= VirtualData.Rows.Count Then Throw New ArgumentOutOfRangeException("El valor de ItemIndex debe estar entre 0 y Count-1")
            If Not VirtualData.Columns.Contains(ValueName) Then Throw New ArgumentOutOfRangeException("Los datos de este ListView no contienen ninguna con el ValueName especificado")
            Return VirtualData.Rows(ItemIndex).Item(ValueName)
        End Function

        ''' <summary>
        ''' Supplies items on demand, from the cache or built by GetVirtualItem.
        ''' </summary>
        Protected Overrides Sub OnRetrieveVirtualItem(ByVal e As System.Windows.Forms.RetrieveVirtualItemEventArgs)
            If VirtualCache.ContainsKey(e.ItemIndex) Then
                e.Item = VirtualCache(e.ItemIndex)
            Else
                e.Item = GetVirtualItem(e.ItemIndex)
            End If
            MyBase.OnRetrieveVirtualItem(e)
        End Sub

        ''' <summary>
        ''' Builds the range the list is about to show in advance; these items stay cached until
        ''' SetVirtualData or a removal empties the cache.
        ''' </summary>
        Protected Overrides Sub OnCacheVirtualItems(ByVal e As System.Windows.Forms.CacheVirtualItemsEventArgs)
            For i As Integer = e.StartIndex To e.EndIndex
                GetVirtualItem(i)
            Next
            MyBase.OnCacheVirtualItems(e)
        End Sub

        ''' <summary>
        ''' Match test for keyboard search: compares case-insensitively in the current culture, as a
        ''' prefix or as the whole text. Without IncludeSubItemsInSearch only the item text, subitem
        ''' 0, is tested, and the test returns False when subitem 1 is reached.
        ''' </summary>
        Private Function CheckVirtualItem(RowIndex As Integer, Text As String, IncludeSubItemsInSearch As Boolean, IsPrefixSearch As Boolean) As Boolean
            Dim Item As ListViewItem = If(VirtualCache.ContainsKey(RowIndex), VirtualCache(RowIndex), GetVirtualItem(RowIndex))
            For SubItemIndex As Integer = 0 To Item.SubItems.Count - 1
                If Not IncludeSubItemsInSearch AndAlso SubItemIndex > 0 Then Return False
                If IsPrefixSearch Then
                    If Item.SubItems(SubItemIndex).Text.StartsWith(Text, StringComparison.CurrentCultureIgnoreCase) Then Return True
                Else
                    If String.Compare(Item.SubItems(SubItemIndex).Text, Text, True, CultureInfo.CurrentCulture) = 0 Then Return True
                End If
            Next
            Return False
        End Function

        ''' <summary>
        ''' Down and Right scan forward from StartIndex to the last row, and the other directions
        ''' scan back to row 0. The first match is stored in e.Index, which is left as it was when
        ''' nothing matches; searches that are not text searches are ignored.
        ''' </summary>
        Private Sub SearchVirtualitem(ByVal e As SearchForVirtualItemEventArgs)
            If VirtualData Is Nothing OrElse Not e.IsTextSearch Then Exit Sub
            If e.Direction = Windows.Forms.SearchDirectionHint.Down OrElse e.Direction = Windows.Forms.SearchDirectionHint.Right Then
                '/Search Down
                For i As Integer = e.StartIndex To VirtualData.Rows.Count - 1
                    If CheckVirtualItem(i, e.Text, e.IncludeSubItemsInSearch, e.IsPrefixSearch) Then
                        e.Index = i
                        Return
                    End If
                Next
            Else
                '/Search up
                For i As Integer = e.StartIndex To 0 Step -1
                    If CheckVirtualItem(i, e.Text, e.IncludeSubItemsInSearch, e.IsPrefixSearch) Then
                        e.Index = i
                        Return
                    End If
                Next
            End If
        End Sub

        Protected Overrides Sub OnSearchForVirtualItem(ByVal e As System.Windows.Forms.SearchForVirtualItemEventArgs)
            SearchVirtualitem(e)
            MyBase.OnSearchForVirtualItem(e)
        End Sub

        ''' <summary>
        ''' Turns grouping off: clears the group-by and header format, removes the groups, disables
        ''' group view and unregisters the owner-data callback with a zero pointer. VirtualSortBy is
        ''' kept, so Sort can enable grouping again with it.
        ''' </summary>
        Public Sub DisableVirtualGroups()
            If VirtualMode = False Then Throw New InvalidOperationException("Debe habilitar primero el modo virtual")
            Me.VirtualGroupBy = Nothing
            Me.VirtualHeaderFormat = Nothing
            ClearGroups(Me)
            SendMessage(Me.Handle, ListViewMessage.LVM_ENABLEGROUPVIEW, 0, 0)
            SendMessage(Me.Handle, ListViewMessage.LVM_SETOWNERDATACALLBACK, 0, 0)
        End Sub
        Public Sub EnableVirtualGroups(GroupBy As String, HeaderFormat As String)
            EnableVirtualGroups(GroupBy, HeaderFormat, Nothing)
        End Sub
        ''' <summary>
        ''' Stores the settings and rebuilds the groups; Sort reuses these settings when it rebuilds
        ''' the groups after reordering the table.
        ''' </summary>
        Public Sub EnableVirtualGroups(GroupBy As String, HeaderFormat As String, SortBy As String)
            VirtualGroupBy = GroupBy
            VirtualHeaderFormat = HeaderFormat
            VirtualSortBy = SortBy
            EnableVirtualGroups()
        End Sub

        ''' <summary>
        ''' Builds groups in the order in which each group-by value first appears: rows with keys A,
        ''' B, A make group A with ID 0 holding rows 0 and 2, and group B with ID 1 holding row 1. A
        ''' group's header is VirtualHeaderFormat filled with its first row's values, so "{1} ({0})"
        ''' shows that row's second and first columns. Throws outside virtual mode and expects
        ''' VirtualData to be set.
        ''' </summary>
        Private Sub EnableVirtualGroups()
            If VirtualMode = False Then Throw New InvalidOperationException("Debe establece el ListView en modo Virtual")
            ' Existing groups are cleared only when a callback object already exists, which means
            ' after an earlier enable.
            If ownerDataCallbackImpl IsNot Nothing Then ClearGroups(Me)
            _Grupos = New Dictionary(Of Object, VirtualGroup)
            _GroupKeys = New List(Of Object)
            _RowGroup = New Dictionary(Of DataRow, Integer)
            _RowIndices = New Dictionary(Of DataRow, Integer)
            For Index As Integer = 0 To VirtualData.Rows.Count - 1
                Dim Row As DataRow = VirtualData.Rows(Index)

                If Not _Grupos.ContainsKey(Row(VirtualGroupBy)) Then
                    Dim Header As String = String.Format(VirtualHeaderFormat, Row.ItemArray)
                    _Grupos(Row(VirtualGroupBy)) = New VirtualGroup(_Grupos.Keys.Count, Header)
                    _GroupKeys.Add(Row(VirtualGroupBy))
                End If
                _Grupos(Row(VirtualGroupBy)).Items.Add(Row)
                _RowGroup(Row) = _Grupos(Row(VirtualGroupBy)).ID
                _RowIndices(Row) = Index
            Next

            If ownerDataCallbackImpl Is Nothing Then ownerDataCallbackImpl = New DataCallBackImplementation(Me)

            ' The list receives the COM interface pointer, and Marshal.Release drops the reference
            ' GetComInterfaceForObject added for this call; ownerDataCallbackImpl keeps the
            ' managed object reachable.
            Dim ptrCOMInterface As IntPtr = System.Runtime.InteropServices.Marshal.GetComInterfaceForObject(ownerDataCallbackImpl, GetType(IOwnerDataCallback))
            SendMessage(Me.Handle, ListViewMessage.LVM_SETOWNERDATACALLBACK, ptrCOMInterface, 0)
            Marshal.Release(ptrCOMInterface)

            ' Group view is switched on before the groups are inserted, one for each key in ID
            ' order.
            SendMessage(Me.Handle, ListViewMessage.LVM_ENABLEGROUPVIEW, 1, 0)

            For Each GroupKey In _GroupKeys
                AddGroup(_Grupos(GroupKey))
            Next
        End Sub

        ''' <summary>
        ''' Returns the group-by value of the row at ItemIndex rather than the numeric group ID; the
        ''' result is valid only while the maps built by EnableVirtualGroups match the current
        ''' table.
        ''' </summary>
        Public Function GetVirtualGroupId(ItemIndex As Integer) As Object
            Dim RowData As DataRow = VirtualData.Rows(ItemIndex)
            Return _GroupKeys(_RowGroup(RowData))
        End Function

        ''' <summary>
        ''' Inserts one native group with its ID, header text and item count; the mask tells the
        ''' control which of the filled fields to read, and alignment and state are zeroed.
        ''' </summary>
        Private Sub AddGroup(Grp As VirtualGroup)
            Dim listGroup As New LVGROUP2
            listGroup.cbSize = System.Runtime.InteropServices.Marshal.SizeOf(GetType(LVGROUP2))
            listGroup.mask = 1 + 4 + 8 + &H4000 + &H10
            listGroup.iGroupId = Grp.ID
            listGroup.pszHeader = Grp.Header
            listGroup.uAlign = 0
            listGroup.stateMask = 0
            listGroup.state = 0
            listGroup.cItems = Grp.Items.Count
            InsertGroup(Me, listGroup)
        End Sub

        ''' <summary>
        ''' Read-only view over the live checked-index list, so it reflects later changes, listed in
        ''' the order the indices were added.
        ''' </summary>
        <Browsable(False)> <[ReadOnly](True)> Public ReadOnly Property VirtualCheckedIndices As ReadOnlyCollection(Of Integer)
            Get
                Return _CheckedItems.AsReadOnly
            End Get
        End Property

        ''' <summary>
        ''' Turning this on installs the internal check images as StateImageList, and turning it off
        ''' leaves them in place. Set it before SetVirtualData, which adds the "_CheckBox_" column
        ''' only when this is on.
        ''' </summary>
        <Description("Valor que indica si los checkboxes son visibles cuando el control se encuentra en VirtualMode. Debe usarse esta propiedad en lugar de checkboxes cuando el listview está en modo virtual.")> _
        <Category("Comportamiento"), DefaultValue(False)> _
        Public Property VirtualCheckBoxes() As Boolean
            Get
                Return _VirtualCheckBoxes
            End Get
            Set(ByVal value As Boolean)
                _VirtualCheckBoxes = value
                If value Then StateImageList = InternalStateImages
            End Set
        End Property

        ''' <summary>
        ''' Changes one virtual check. It returns False without raising anything when the item
        ''' already has the requested state, and False when an ItemStateChanging handler cancels.
        ''' Otherwise it updates _CheckedItems, the row's "_CheckBox_" value and the cached item,
        ''' then returns True; repainting and VirtualCheckChanged are left to the caller. Requires
        ''' the "_CheckBox_" column.
        ''' </summary>
        Public Function SetVirtualItemCheck(ByVal ItemIndex As Integer, ByVal Checked As Boolean) As Boolean
            Dim lvw As ListViewItem = GetVirtualItem(ItemIndex)
            If lvw.Checked = Checked Then Return False
            ' Unchecking is reported as Checked Or Default and checking as Checked alone, the same
            ' encoding WndProc uses for native changes.
            Dim Evento As New ItemStateChangingEventArgs(ItemIndex, ListViewItemStates.Checked Or If(Checked, 0, ListViewItemStates.Default))
            Me.OnItemStateChanging(Evento)
            If Evento.Cancel Then Return False
            If Checked Then
                _CheckedItems.Add(ItemIndex)
            Else
                _CheckedItems.Remove(ItemIndex)
            End If
            VirtualData.Rows(ItemIndex).Item("_CheckBox_") = Checked
            lvw.Checked = Checked
            Return True
        End Function

    End Class
End Namespace
