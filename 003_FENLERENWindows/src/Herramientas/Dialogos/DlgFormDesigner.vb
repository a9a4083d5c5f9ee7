' Shows a permissions designer for one form type. The form is resolved through dependency
' injection, kept hidden, drawn into a bitmap and used as the background of PcbWindow. Its
' controls, tool strip items and grid columns are listed in CmbSelectedItem. The user picks an
' entry by clicking the image or the combo, and that entry's ReadOnly, Enabled and Visible rows
' are rebuilt in DgvPropiedades. Editing a row saves or deletes a record through TPermisos and
' updates the Permisos cache. PcbWindow_Paint then redraws an icon over every restricted control,
' so the constructor must create HiddenForm and Permisos before any painting or selection happens.
Imports Pribeza
Imports Pribeza.Data
Imports FENLEREN.Windows.BaseControls
Imports Pribeza.WinForms

Namespace Herramientas.Dialogos

    Public Class DlgFormDesigner(Of FormType)

#Region "Variables Privadas"
        ''' <summary>
        ''' Full type name of the hidden form. It is the object key for every Permisos lookup and
        ''' for every TPermisos record written by this dialog.
        ''' </summary>
        Private ObjectName As String
        ''' <summary>
        ''' Form instance that is never shown. It is rendered into PcbWindow and walked to fill
        ''' CmbSelectedItem, and its TabControls are switched by EnsureVisible.
        ''' </summary>
        Private HiddenForm As Form
        ''' <summary>
        ''' Built at the end of the constructor for the group, user and company given. It is read by
        ''' the row builders and by Paint, and is updated after each save or delete so the icons
        ''' match the stored data.
        ''' </summary>
        Private Permisos As FENLEREN.Data.Common.Permisos
#End Region

        Public Sub New(ByVal GroupID As String, ByVal GroupName As String, ByVal UserId As String, ByVal UserName As String, ByVal CompanyID As String, ByVal CompanyName As String)
            InitializeComponent()
            Me.Icon = My.Resources.Design

            ' Creamos el formulario en modo oculto para poder pintarlo
            HiddenForm = DirectCast(CObj(Pribeza.Injection.Injection.Resolve(Of FormType)()), Form)
            ' The resolved object must be a Form or the DirectCast above throws. FillComboBox
            ' needs this instance, so it can only run after it exists.
            ObjectName = HiddenForm.GetType.FullName
            FillComboBox(HiddenForm)

            ' These labels also store the IDs: CellValueChanged reads LblGroupID, LblUserID and
            ' LblCompanyID back when it writes a record. They keep their text even when hidden
            ' below.
            LblGroupID.Text = GroupID
            LblGroupName.Text = GroupName
            LblUserID.Text = UserId
            LblUserName.Text = UserName
            LblCompanyID.Text = CompanyID
            LblCompanyName.Text = CompanyName

            If String.IsNullOrEmpty(GroupID) Then
                LblGroupID.Visible = False
                LblGroupName.Visible = False
                LblGroupLabel.Visible = False
                ' With the group section hidden, the user label is drawn without borders.
                LblUserLabel.BorderSides = ToolStripStatusLabelBorderSides.None
            End If

            If String.IsNullOrEmpty(UserId) Then
                LblUserLabel.Visible = False
                LblUserID.Visible = False
                LblUserName.Visible = False
            End If

            If String.IsNullOrEmpty(CompanyID) Then
                LblCompanyLabel.Visible = False
                LblCompanyID.Visible = False
                LblCompanyName.Visible = False
            End If

            ' Created last because it needs ObjectName. Empty IDs are passed on unchanged.
            Permisos = New FENLEREN.Data.Common.Permisos(FENLEREN.Data.GlobalCompoments.Preferences.CurrentConection, GroupID, UserId, CompanyID, ObjectName, Nothing)
        End Sub

        ''' <summary>
        ''' Wraps one combo entry, which can be a Control, a ToolStripItem or a DgvColumn. The entry
        ''' knows its name and can map itself to rectangles measured from the hidden form's outer
        ''' top-left corner, which is also the bitmap's origin.
        ''' </summary>
        Private Class ControlItem
            Private _Name As String
            Private _Item As Object

            Public Sub New(ByVal Name As String, ByVal Item As Object)
                _Name = Name
                _Item = Item
            End Sub

            Public ReadOnly Property Name() As String
                Get
                    Return _Name
                End Get
            End Property

            Public ReadOnly Property Item() As Object
                Get
                    Return _Item
                End Get
            End Property

            ''' <summary>
            ''' Area used for the permission icons and the selection frame. GetLocation gives the
            ''' screen point of the item's origin, and subtracting the form's Left and Top makes it
            ''' window-relative. For example, with the form at (100,50), a client origin at screen
            ''' (108,81) and a control at (10,20), the result is (18,51). A column spans the full
            ''' grid height; a grid skips its header. Any other type gives an empty rectangle.
            ''' </summary>
            Public ReadOnly Property DrawingBounds() As Rectangle
                Get
                    If GetType(TabPage).IsAssignableFrom(Me.Item.GetType) Then
                        Dim TabPage As TabPage = Me.Item
                        Dim TabControl As TabControl = TabPage.Parent
                        Dim HostForm As Form = TabControl.FindForm
                        Dim TabBounds As Rectangle = TabControl.GetTabRect(TabControl.TabPages.IndexOf(TabPage))
                        Dim ScreenLocation As Point = GetLocation(TabControl)
                        ScreenLocation.Offset(TabBounds.Location)
                        ScreenLocation.Offset(HostForm.Left * -1, HostForm.Top * -1)
                        Return New Rectangle(ScreenLocation, TabBounds.Size)
                    ElseIf GetType(DgvColumn).IsAssignableFrom(Me.Item.GetType) Then
                        Dim Column As DgvColumn = Me.Item
                        Dim Grid As DGV = Column.DataGrid
                        Dim HostForm As Form = Grid.FindForm
                        Dim ColumnBounds As Rectangle = Column.ClientRectangle
                        Dim ScreenLocation As Point = GetLocation(Grid)
                        ScreenLocation.Offset(ColumnBounds.Location)
                        ScreenLocation.Offset(HostForm.Left * -1, HostForm.Top * -1)
                        Return New Rectangle(ScreenLocation, New Size(ColumnBounds.Width, Grid.Height))
                    ElseIf GetType(DGV).IsAssignableFrom(Me.Item.GetType) Then
                        Dim Grid As DGV = Me.Item
                        Dim HostForm As Form = DirectCast(Grid, Control).FindForm
                        Dim ScreenLocation As Point = GetLocation(Grid)
                        ScreenLocation.Offset(HostForm.Left * -1, HostForm.Top * -1)
                        ' The grid's own rectangle starts below the header row, leaving the header
                        ' strip to its columns.
                        ScreenLocation.Offset(0, Grid.HeaderHeight)
                        Return New Rectangle(ScreenLocation, New Size(Grid.Width, Grid.Height - Grid.HeaderHeight))
                    ElseIf GetType(ToolStripItem).IsAssignableFrom(Me.Item.GetType) Then
                        Dim Item As ToolStripItem = Me.Item
                        Dim HostForm As Form = Item.GetCurrentParent.FindForm
                        Dim ItemBounds As Rectangle = Item.Bounds
                        Dim ScreenLocation As Point = GetLocation(Item.GetCurrentParent)
                        ScreenLocation.Offset(ItemBounds.Location)
                        ScreenLocation.Offset(HostForm.Left * -1, HostForm.Top * -1)
                        Return New Rectangle(ScreenLocation, ItemBounds.Size)
                    ElseIf GetType(Control).IsAssignableFrom(Me.Item.GetType) Then
                        Dim HostForm As Form = DirectCast(Me.Item, Control).FindForm
                        Dim ScreenLocation As Point = GetLocation(Me.Item)
                        ScreenLocation.Offset(HostForm.Left * -1, HostForm.Top * -1)
                        Return New Rectangle(ScreenLocation, DirectCast(Me.Item, Control).Size)
                    Else
                        Return New Rectangle(0, 0, 0, 0)
                    End If
                End Get
            End Property

            ''' <summary>
            ''' Area that accepts clicks. It matches DrawingBounds, except that a column only covers
            ''' the header height. A grid has no branch of its own, so it uses the general Control
            ''' branch and covers its whole size, header included.
            ''' </summary>
            Public ReadOnly Property SelectionBounds() As Rectangle
                Get
                    If GetType(TabPage).IsAssignableFrom(Me.Item.GetType) Then
                        Dim TabPage As TabPage = Me.Item
                        Dim TabControl As TabControl = TabPage.Parent
                        Dim HostForm As Form = TabControl.FindForm
                        Dim TabBounds As Rectangle = TabControl.GetTabRect(TabControl.TabPages.IndexOf(TabPage))
                        Dim ScreenLocation As Point = GetLocation(TabControl)
                        ScreenLocation.Offset(TabBounds.Location)
                        ScreenLocation.Offset(HostForm.Left * -1, HostForm.Top * -1)
                        Return New Rectangle(ScreenLocation, TabBounds.Size)
                    ElseIf GetType(DgvColumn).IsAssignableFrom(Me.Item.GetType) Then
                        Dim Column As DgvColumn = Me.Item
                        Dim Grid As DGV = Column.DataGrid
                        Dim HostForm As Form = Grid.FindForm
                        Dim ColumnBounds As Rectangle = Column.ClientRectangle
                        Dim ScreenLocation As Point = GetLocation(Grid)
                        ScreenLocation.Offset(ColumnBounds.Location)
                        ScreenLocation.Offset(HostForm.Left * -1, HostForm.Top * -1)
                        Return New Rectangle(ScreenLocation, New Size(ColumnBounds.Width, Grid.HeaderHeight))
                    ElseIf GetType(ToolStripItem).IsAssignableFrom(Me.Item.GetType) Then
                        Dim Item As ToolStripItem = Me.Item
                        Dim HostForm As Form = Item.GetCurrentParent.FindForm
                        Dim ItemBounds As Rectangle = Item.Bounds
                        Dim ScreenLocation As Point = GetLocation(Item.GetCurrentParent)
                        ScreenLocation.Offset(ItemBounds.Location)
                        ScreenLocation.Offset(HostForm.Left * -1, HostForm.Top * -1)
                        Return New Rectangle(ScreenLocation, ItemBounds.Size)
                    ElseIf GetType(Control).IsAssignableFrom(Me.Item.GetType) Then
                        Dim HostForm As Form = DirectCast(Me.Item, Control).FindForm
                        Dim ScreenLocation As Point = GetLocation(Me.Item)
                        ScreenLocation.Offset(HostForm.Left * -1, HostForm.Top * -1)
                        Return New Rectangle(ScreenLocation, DirectCast(Me.Item, Control).Size)
                    Else
                        Return New Rectangle(0, 0, 0, 0)
                    End If
                End Get
            End Property

            ''' <summary>
            ''' Adds each Location while climbing to the top-level parent, then converts that sum
            ''' from the top control's client coordinates to screen coordinates. The top control's
            ''' own Location is never added.
            ''' </summary>
            Private Shared Function GetLocation(ByVal Item As Control) As Point
                Dim Location As New Point(0, 0)
                While Item.Parent IsNot Nothing
                    Location.Offset(Item.Location)
                    Item = Item.Parent
                End While
                Return Item.PointToScreen(Location)
            End Function

            ''' <summary>
            ''' An item counts as shown unless some TabControl above it has a different tab
            ''' selected. For a TabPage the walk starts at its TabControl, so an unselected tab's
            ''' header still counts as visible. The Visible flag itself is not checked here, and
            ''' types other than the four handled return False.
            ''' </summary>
            Public ReadOnly Property IsVisible() As Boolean
                Get
                    Dim Current As Control = Nothing

                    If GetType(TabPage).IsAssignableFrom(Item.GetType) Then
                        Current = Item.Parent
                    ElseIf GetType(DgvColumn).IsAssignableFrom(Item.GetType) Then
                        Current = Item.DataGrid
                    ElseIf GetType(ToolStripItem).IsAssignableFrom(Item.GetType) Then
                        Current = Item.GetCurrentParent
                    ElseIf GetType(Control).IsAssignableFrom(Item.GetType) Then
                        Current = DirectCast(Item, Control)
                    Else
                        Return False
                    End If

                    Do While Current.Parent IsNot Nothing
                        If GetType(TabControl).IsAssignableFrom(Current.Parent.GetType) Then
                            If DirectCast(Current.Parent, TabControl).SelectedTab IsNot Current Then Return False
                        End If
                        Current = Current.Parent
                    Loop

                    Return True
                End Get
            End Property

            Public Overrides Function ToString() As String
                ' Combo text such as "Button: BtnSave".
                Return Item.GetType.Name & ": " & Name
            End Function
        End Class

#Region "Pintado del contenedor"

        Private Function IsVisible(ByVal Control As Control) As Boolean
            ' The hidden form is never shown, so the public Visible property would report False
            ' for every control on it. This reads an internal state flag of the control through
            ' reflection instead. The Object result is converted to Boolean implicitly. Mono's
            ' Control has no GetState and keeps the same flag in its is_visible field.
            Dim GetState As Reflection.MethodInfo = GetType(Control).GetMethod("GetState", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
            If GetState Is Nothing Then Return GetType(Control).GetField("is_visible", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(Control)
            Return GetState.Invoke(Control, New Object() {2})
        End Function

        ''' <summary>
        ''' Coordinates is the bitmap position of Origen's client origin. Each child is drawn at
        ''' that point plus its Location, and then its own children are drawn with the offset grown
        ''' by the same amount. Children hidden by their internal state flag are skipped together
        ''' with their whole subtree, and zero-sized controls are not drawn but are still descended
        ''' into.
        ''' </summary>
        Private Sub RecursivePaint(ByVal Origen As Control, ByVal image As Bitmap, ByVal Coordinates As Point)
            For Each Hijo As Control In Origen.Controls
                ' Evitamos pintar las descargas de tipo VScrollBar y HScrollBar
                If TypeOf Hijo Is VScrollBar OrElse TypeOf Hijo Is HScrollBar Then Continue For

                ' Si el control actual es una TabPage y no es la que está seleccionada no se pinta.
                If TypeOf Hijo Is TabPage AndAlso CType(CType(Hijo, TabPage).Parent, TabControl).SelectedTab IsNot Hijo Then Continue For

                If IsVisible(Hijo) Then
                    ' Dibujamos el contenido en la imágen
                    If Hijo.Height > 0 AndAlso Hijo.Width > 0 Then
                        Hijo.DrawToBitmap(image, New Rectangle(Coordinates + Hijo.Location, Hijo.Size))
                    End If

                    ' Llamada recursiva
                    RecursivePaint(Hijo, image, Coordinates + Hijo.Location)
                End If
            Next
        End Sub

        Private Sub DrawToPictureBox()
            If HiddenForm Is Nothing Then Exit Sub

            ' The hidden form takes the picture box size so the bitmap fills it; this also
            ' relayouts the form's anchored and docked children.
            HiddenForm.Size = PcbWindow.Size

            ' Creamos la Imágen
            Dim MyBitmap As New Bitmap(HiddenForm.Width, HiddenForm.Height, System.Drawing.Imaging.PixelFormat.Format32bppPArgb)
            ' Draws the whole window, frame included, which is why every offset in this dialog is
            ' measured from the window corner and not from the client area.
            HiddenForm.DrawToBitmap(MyBitmap, New Rectangle(0, 0, MyBitmap.Width, MyBitmap.Height))

            ' Pintamos el contenedor
            Dim Coordinates As Point = HiddenForm.PointToScreen(New Point(0, 0)) - HiddenForm.Location
            RecursivePaint(HiddenForm, MyBitmap, Coordinates)

            ' Guardamos la imágen en la picturebox
            Dim OldImage As Image = PcbWindow.BackgroundImage
            PcbWindow.BackgroundImage = MyBitmap
            ' The old image is disposed only after the new one is assigned, so the picture box
            ' never holds a disposed bitmap.
            If OldImage IsNot Nothing Then OldImage.Dispose()
        End Sub

#End Region

#Region "Métodos Privados"

        ''' <summary>
        ''' Fills the combo in depth-first order, so children are always added before their parent.
        ''' For example, Form &gt; TabControl &gt; TabPage "Datos" &gt; TextBox "TxtNombre" lists
        ''' TxtNombre and then Datos, while the form and the TabControl are left out. A leaf control
        ''' whose internal visible flag is off is never listed. A hidden container with children is
        ''' still walked.
        ''' </summary>
        Private Sub FillComboBox(Origen As Control)
            If Origen.Controls.Count = 0 AndAlso Not IsVisible(Origen) Then Return

            ' Verificamos primero los tipos especiales que se comportan de modo especial en la gestión de permisos
            If GetType(ToolStrip).IsAssignableFrom(Origen.GetType) Then
                ' Only the top-level Items are listed, whatever their visibility, and the strip
                ' itself comes after them.
                For Each Item As ToolStripItem In DirectCast(Origen, ToolStrip).Items
                    CmbSelectedItem.Items.Add(New ControlItem(Item.Name, Item))
                Next
                CmbSelectedItem.Items.Add(New ControlItem(Origen.Name, Origen))
                Return
            ElseIf GetType(DGV).IsAssignableFrom(Origen.GetType) Then
                For Each column As DgvColumn In DirectCast(Origen, DGV).Columns
                    ' Hidden or zero-width columns would have no area to draw or click, so they
                    ' are skipped.
                    If column.Visible AndAlso column.Width <> 0 Then
                        CmbSelectedItem.Items.Add(New ControlItem(column.Name, column))
                    End If
                Next
                CmbSelectedItem.Items.Add(New ControlItem(Origen.Name, Origen))
                Return
            ElseIf GetType(DocumentControl).IsAssignableFrom(Origen.GetType) Then
                ' These composite controls are listed as one entry; their inner child controls are
                ' never visited.
                CmbSelectedItem.Items.Add(New ControlItem(Origen.Name, Origen))
                Return
            ElseIf GetType(Pribeza.WinForms.RichTextBox).IsAssignableFrom(Origen.GetType) Then
                CmbSelectedItem.Items.Add(New ControlItem(Origen.Name, Origen))
                Return
            ElseIf GetType(RadioBoxGroup).IsAssignableFrom(Origen.GetType) Then
                CmbSelectedItem.Items.Add(New ControlItem(Origen.Name, Origen))
                Return
            End If

            ' Verificamos los controles contenidos dentro del control como un recorrido en profundidad
            ' La idea principal es que las propiedades se asignen de "Dentro a Fuera"
            For Each Hijo As Control In Origen.Controls
                FillComboBox(Hijo)
            Next

            ' Siguientes tipos deshechados:
            If GetType(TabControl).IsAssignableFrom(Origen.GetType) Then Return
            If GetType(Form).IsAssignableFrom(Origen.GetType) Then Return
            If GetType(FlowLayoutPanel).IsAssignableFrom(Origen.GetType) Then Return
            If GetType(TableLayoutPanel).IsAssignableFrom(Origen.GetType) Then Return
            ' TabPage inherits from Panel, so it is excluded from this rule and ends up listed,
            ' which lets a tab be selected by its header.
            If GetType(Panel).IsAssignableFrom(Origen.GetType) AndAlso Not GetType(TabPage).IsAssignableFrom(Origen.GetType) Then Return
            If GetType(GroupBox).IsAssignableFrom(Origen.GetType) Then Return

            ' Añadimos una nueva entrada al combo
            CmbSelectedItem.Items.Add(New ControlItem(Origen.Name, Origen))
        End Sub

        ''' <summary>
        ''' Selects every unselected TabPage on the path up to the form. The bitmap is redrawn after
        ''' each switch, so the chosen item appears in the picture and passes the IsVisible checks
        ''' used by Paint and MouseClick.
        ''' </summary>
        Private Sub EnsureVisible(ByVal Control As Control)
            While Control IsNot Nothing
                If GetType(TabPage).IsAssignableFrom(Control.GetType) AndAlso CType(Control.Parent, TabControl).SelectedTab IsNot Control Then
                    CType(Control.Parent, TabControl).SelectedTab = Control
                    DrawToPictureBox()
                End If
                Control = Control.Parent
            End While
        End Sub

        ''' <summary>
        ''' Adds the "Solo Lectura" row, only for a TextBox or a DgvColumn that is not already
        ''' ReadOnly. The property and Name are read by late binding at run time. The middle cell is
        ''' a read-only combo from GetParentValue (passed 0 here). The last cell is the editable
        ''' value from GetValue (passed -1).
        ''' </summary>
        Private Sub GeneraReadOnly()
            If CmbSelectedItem.SelectedItem Is Nothing Then Return

            Dim Destino As Object = DirectCast(CmbSelectedItem.SelectedItem, ControlItem).Item

            ' Solo utilizaremos las propiedades "ReadOnly" si es contenedor es del tipo TextBox o DgvColumn
            If Not GetType(System.Windows.Forms.TextBox).IsAssignableFrom(Destino.GetType) AndAlso Not GetType(DgvColumn).IsAssignableFrom(Destino.GetType) Then Return

            ' Si el control ya es ReadOnly, no se asigna el sistema de permisos para la propiedad ReadOnly
            If Destino.ReadOnly Then Return

            Dim MyRow As New DGVRow

            ' Añadimos una fila de valor ReadOnly con el primer valor posible
            MyRow.Cells.Add(New DGVTextBoxCell)
            MyRow.Cells.Add(New DGVComboBoxCell)
            MyRow.Cells.Add(New DGVComboBoxCell)

            MyRow.Cells.Item(0).Value = "Solo Lectura"
            MyRow.Cells.Item(0).ReadOnly = True

            With DirectCast(MyRow.Cells.Item(1), DGVComboBoxCell)
                .ContentType = DbContentType.YesNoSelection
                .UsePersonilizedItems = True
                .Items.AddRange(New String() {"NO", "SI"})
                .ReadOnly = True
                .DataValue = Permisos.GetParentValue(ObjectName, Destino.Name, "ReadOnly", 0)
            End With

            With DirectCast(MyRow.Cells.Item(2), DGVComboBoxCell)
                .ContentType = DbContentType.YesNoSelection
                .UsePersonilizedItems = True
                .Items.AddRange(New String() {"NO", "SI"})
                .CanDelete = True
                .DataValue = Permisos.GetValue(ObjectName, Destino.Name, "ReadOnly", -1)
            End With

            MyRow.Tag = "Establecer esta propiedad en SI, indica que el usuario podrá ver el valor del campo, pero no modificarlo." & vbNewLine &
                "El usuario podrá acceder a un campo Inactivo para copiar el contenido del mismo, pero no podrá modificar su contenido."

            ' Cell tags drive CellValueChanged. Tag 0 holds -1, and a value equal to it means
            ' "delete the stored record". Tag 1 holds the property name to save. Tag 2 holds the
            ' record ID from GetID, which is used to reload that record before it is changed.
            MyRow.Cells.Item(0).Tag = -1
            MyRow.Cells.Item(1).Tag = "ReadOnly"
            MyRow.Cells.Item(2).Tag = Permisos.GetID(ObjectName, Destino.Name, "ReadOnly")

            DgvPropiedades.Rows.Add(MyRow)
        End Sub

        ''' <summary>
        ''' Same row layout as GeneraReadOnly, for Enabled. It is built for a Control or a
        ''' ToolStripItem, but not for a TabPage and not when the item is already disabled.
        ''' GetParentValue is passed 1 here.
        ''' </summary>
        Private Sub GeneraEnabled()
            If CmbSelectedItem.SelectedItem Is Nothing Then Return

            Dim Destino As Object = DirectCast(CmbSelectedItem.SelectedItem, ControlItem).Item

            ' Solo utilizaremos las propiedades "Enabled" si es contenedor es de tipo Control o ToolStripItem
            If Not GetType(Control).IsAssignableFrom(Destino.GetType) AndAlso Not GetType(ToolStripItem).IsAssignableFrom(Destino.GetType) Then Return

            ' Si el control es del tipo TabPage no lo tratamos
            If GetType(TabPage).IsAssignableFrom(Destino.GetType) Then Return

            ' Si el control no está permitido, no se añade la propiedad
            If Not Destino.Enabled Then Return

            Dim MyRow As New DGVRow

            ' Añadimos una fila de valor Enabled con el primer valor posible
            MyRow.Cells.Add(New DGVTextBoxCell)
            MyRow.Cells.Add(New DGVComboBoxCell)
            MyRow.Cells.Add(New DGVComboBoxCell)

            MyRow.Cells.Item(0).Value = "Activo"
            MyRow.Cells.Item(0).ReadOnly = True

            With DirectCast(MyRow.Cells.Item(1), DGVComboBoxCell)
                .ContentType = DbContentType.YesNoSelection
                .UsePersonilizedItems = True
                .Items.AddRange(New String() {"NO", "SI"})
                .ReadOnly = True
                .DataValue = Permisos.GetParentValue(ObjectName, Destino.Name, "Enabled", 1)
            End With

            With DirectCast(MyRow.Cells.Item(2), DGVComboBoxCell)
                .ContentType = DbContentType.YesNoSelection
                .UsePersonilizedItems = True
                .Items.AddRange(New String() {"NO", "SI"})
                .CanDelete = True
                .DataValue = Permisos.GetValue(ObjectName, Destino.Name, "Enabled", -1)
            End With

            MyRow.Tag = "Establecer esta propiedad en NO, indica que el usuario podrá ver el valor del campo, pero no modificarlo." & vbNewLine &
            "El usuario no podrá acceder a un campo Inactivo para copiar el contenido del mismo, ni responderá a eventos de teclado o ratón."

            MyRow.Cells.Item(0).Tag = -1
            MyRow.Cells.Item(1).Tag = "Enabled"
            MyRow.Cells.Item(2).Tag = Permisos.GetID(ObjectName, Destino.Name, "Enabled")

            DgvPropiedades.Rows.Add(MyRow)
        End Sub

        ''' <summary>
        ''' Same row layout for Visible. It applies to a Control, a ToolStripItem or a DgvColumn,
        ''' and unlike the other two rows it does not look at the item's current value.
        ''' GetParentValue is passed 1.
        ''' </summary>
        Private Sub GeneraVisible()
            If CmbSelectedItem.SelectedItem Is Nothing Then Return

            Dim Destino As Object = DirectCast(CmbSelectedItem.SelectedItem, ControlItem).Item

            ' Solo utilizaremos las propiedades "Visible" si es contenedor es de tipo Control, ToolStripItem o DgvColumn
            If Not GetType(Control).IsAssignableFrom(Destino.GetType) AndAlso Not GetType(ToolStripItem).IsAssignableFrom(Destino.GetType) AndAlso Not GetType(DgvColumn).IsAssignableFrom(Destino.GetType) Then Return

            Dim MyRow As New DGVRow

            ' Añadimos una fila de valor Visible con el primer valor posible
            MyRow.Cells.Add(New DGVTextBoxCell)
            MyRow.Cells.Add(New DGVComboBoxCell)
            MyRow.Cells.Add(New DGVComboBoxCell)

            MyRow.Cells.Item(0).Value = "Visible"
            MyRow.Cells.Item(0).ReadOnly = True

            With DirectCast(MyRow.Cells.Item(1), DGVComboBoxCell)
                .ContentType = DbContentType.YesNoSelection
                .UsePersonilizedItems = True
                .Items.AddRange(New String() {"NO", "SI"})
                .ReadOnly = True
                .DataValue = Permisos.GetParentValue(ObjectName, Destino.Name, "Visible", 1)
            End With

            With DirectCast(MyRow.Cells.Item(2), DGVComboBoxCell)
                .ContentType = DbContentType.YesNoSelection
                .UsePersonilizedItems = True
                .Items.AddRange(New String() {"NO", "SI"})
                .CanDelete = True
                .DataValue = Permisos.GetValue(ObjectName, Destino.Name, "Visible", -1)
            End With

            MyRow.Tag = "Establecer esta propiedad en NO, indica que el usuario no podrá ver el campo, y por supuesto tampoco modificarlo." & vbNewLine &
            "Si se establecen como invisibles todos los campos de una columna, la aplicación reaprovechara el espacio para otros controles."

            MyRow.Cells.Item(0).Tag = -1
            MyRow.Cells.Item(1).Tag = "Visible"
            MyRow.Cells.Item(2).Tag = Permisos.GetID(ObjectName, Destino.Name, "Visible")

            DgvPropiedades.Rows.Add(MyRow)
        End Sub

#End Region

#Region "Pintado del Rectángulo"
        ''' <summary>
        ''' Every layout pass, resizes included, resizes the hidden form and rebuilds the background
        ''' bitmap.
        ''' </summary>
        Private Sub PcbWindow_Layout(ByVal sender As Object, ByVal e As LayoutEventArgs) Handles PcbWindow.Layout
            DrawToPictureBox()
        End Sub

        Private Sub PcbWindow_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PcbWindow.MouseClick
            ' Scans from the last entry back to the first, so where SelectionBounds overlap, the
            ' entry added later to the combo wins. A click that hits nothing clears the selection,
            ' which also empties the property grid.
            For i As Integer = CmbSelectedItem.Items.Count - 1 To 0 Step -1
                Dim Item As ControlItem = CmbSelectedItem.Items(i)
                If Item.IsVisible Then
                    If Item.SelectionBounds.Contains(e.Location) Then
                        CmbSelectedItem.SelectedItem = Item
                        Return
                    End If
                End If
            Next
            CmbSelectedItem.SelectedItem = Nothing
        End Sub

        Private Sub PcbWindow_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PcbWindow.Paint
            For Each MyControl As ControlItem In CmbSelectedItem.Items
                If Not MyControl.IsVisible Then Continue For
                Dim DibujaleLeft As Integer = -1
                Dim DibujaleTop As Integer = -1
                Dim Bounds As Rectangle
                ' Icons are laid out in a grid starting 2 pixels inside DrawingBounds. The bounds
                ' are only computed once the control turns out to have at least one active
                ' property.
                For Each PermisoBase As FENLEREN.Data.Common.PermissionInfo In Permisos.GetActiveProperties(ObjectName, MyControl.Item.Name)
                    ' Selección del punto de inicio
                    If DibujaleLeft < 0 Then
                        Bounds = MyControl.DrawingBounds
                        DibujaleLeft = Bounds.Left + 2
                        DibujaleTop = Bounds.Top + 2
                    End If

                    ' Pintado de la propiedad
                    Select Case PermisoBase.Propiedad
                        Case "ReadOnly"
                            ' Imagen de solo lectura es un lápis verde
                            If PermisoBase.ValorAplicable = "0" OrElse PermisoBase.ValorAplicable = String.Empty Then Continue For
                            e.Graphics.FillRectangle(Brushes.White, DibujaleLeft, DibujaleTop, 14, 14)
                            e.Graphics.DrawImage(My.Resources.Permisos_Edit, DibujaleLeft, DibujaleTop, 14, 14)
                        Case "Enabled"
                            ' Imagen de control inactivado es un tilde rojo
                            If PermisoBase.ValorAplicable = "1" OrElse PermisoBase.ValorAplicable = String.Empty Then Continue For
                            e.Graphics.FillRectangle(Brushes.White, DibujaleLeft, DibujaleTop, 14, 14)
                            e.Graphics.DrawImage(My.Resources.Permisos_Locked, DibujaleLeft, DibujaleTop, 14, 14)
                        Case "Visible"
                            ' Imagen de control oculto un ojo
                            If PermisoBase.ValorAplicable = "1" OrElse PermisoBase.ValorAplicable = String.Empty Then Continue For
                            e.Graphics.FillRectangle(Brushes.White, DibujaleLeft, DibujaleTop, 14, 14)
                            e.Graphics.DrawImage(My.Resources.Permisos_Visible, DibujaleLeft, DibujaleTop, 14, 14)
                    End Select

                    ' Nuevas coordenadas donde pintar el icono actual
                    DibujaleLeft += 16
                    If DibujaleLeft + 14 + 2 > Bounds.Right AndAlso DibujaleTop + 14 + 2 < Bounds.Bottom Then
                        DibujaleLeft = Bounds.Left + 1
                        DibujaleTop += 16
                    End If
                Next
            Next

            Dim SelectedControl As ControlItem = CmbSelectedItem.SelectedItem
            ' A zero width means the item type has no drawable area, so no frame is drawn.
            If SelectedControl IsNot Nothing AndAlso SelectedControl.DrawingBounds.Width <> 0 Then
                ' Dibujamos el borde de selección del control
                Using MyPen As New Pen(Color.Black, 1) With {.DashStyle = Drawing2D.DashStyle.Dot}
                    ' Two dotted rectangles, the bounds and a 1-pixel inset, make a double-width
                    ' frame.
                    e.Graphics.DrawRectangle(MyPen, Rectangle.Inflate(SelectedControl.DrawingBounds, -1, -1))
                    e.Graphics.DrawRectangle(MyPen, SelectedControl.DrawingBounds)
                End Using
            End If
        End Sub

        Private Sub CmbSelectedItem_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbSelectedItem.SelectedIndexChanged
            ' Forzamos el pintado de la PictureBox
            PcbWindow.Invalidate()

            ' Forzamos la visibilidad del control
            Dim SelectedControl As ControlItem = CmbSelectedItem.SelectedItem
            ' With nothing selected, the property rows are cleared.
            If SelectedControl Is Nothing Then
                DgvPropiedades.Rows.Clear()
                Exit Sub
            End If
            ' A tool strip item or a column is brought into view through the control that hosts
            ' it, since EnsureVisible walks Control parents.
            If GetType(ToolStripItem).IsAssignableFrom(SelectedControl.Item.GetType) Then
                EnsureVisible(DirectCast(SelectedControl.Item, ToolStripItem).GetCurrentParent)
            ElseIf GetType(DgvColumn).IsAssignableFrom(SelectedControl.Item.GetType) Then
                EnsureVisible(DirectCast(SelectedControl.Item, DgvColumn).DataGrid)
            Else
                EnsureVisible(SelectedControl.Item)
            End If

            ' Regeneramos los permisos del nuevo elemento seleccionado
            DgvPropiedades.Rows.Clear()
            GeneraReadOnly()
            GeneraEnabled()
            GeneraVisible()

            ' Ponemos en la caja de descripcíon el contenido correspondiente de la primera propiedad
            If DgvPropiedades.Rows.Count <> 0 Then TxtFieldData.Text = DgvPropiedades.Rows(0).Tag
        End Sub

        Private Sub DgvPropiedades_RowEnter(ByVal sender As Object, ByVal e As Pribeza.WinForms.DGVCellEventArgs) Handles DgvPropiedades.RowEnter
            TxtFieldData.Text = DgvPropiedades.Rows(e.RowIndex).Tag
        End Sub

        ''' <summary>
        ''' Runs for any cell change in a row and always saves the value in cell 2. The record is
        ''' reloaded by the ID in that cell's Tag, or cleared when there is none. If the value
        ''' equals cell 0's Tag (-1), the record is deleted and the ID Tag emptied. Otherwise all
        ''' fields are written and the new ID is kept in the Tag, so the next edit updates the same
        ''' record. On a failed Delete or Update, the edited cell shows the error, and neither the
        ''' Tag nor the Permisos cache changes.
        ''' </summary>
        Private Sub DgvPropiedades_CellValueChanged(ByVal sender As Object, ByVal e As Pribeza.WinForms.DGVCellEventArgs) Handles DgvPropiedades.CellValueChanged
            If CmbSelectedItem.SelectedItem Is Nothing Then Return
            Dim Destino As Object = DirectCast(CmbSelectedItem.SelectedItem, ControlItem).Item
            Dim MyRow As DGVRow = DgvPropiedades.Rows(e.RowIndex)

            Dim Campo As String = Destino.Name
            Dim Propiedad As String = MyRow.Cells(1).Tag
            Dim ValueID As String = MyRow.Cells(2).Tag
            Dim Value As String = MyRow.Cells(2).DataValue.ToString

            If String.IsNullOrEmpty(ValueID) Then
                TPermisos.Clear()
            Else
                TPermisos.Read(ValueID)
            End If

            If MyRow.Cells(2).DataValue = MyRow.Cells(0).Tag Then
                ' Borrar Valor
                If Not TPermisos.Delete Then
                    MyRow.Cells(e.ColumnIndex).ErrorText = TPermisos.ICONN.LastErrorMsg.Message
                    Exit Sub
                End If

                MyRow.Cells(e.ColumnIndex).ErrorText = Nothing
                MyRow.Cells(2).Tag = String.Empty
                ' Clearing the cached value makes Paint drop this property's icon at the next
                ' repaint.
                Permisos.SetValue(ObjectName, Campo, Propiedad, String.Empty, String.Empty)

                ' Repintamos el control
                PcbWindow.Invalidate()
            Else
                TPermisos.Grupo = LblGroupID.Text
                TPermisos.Usuario = LblUserID.Text
                TPermisos.Empresa = LblCompanyID.Text
                TPermisos.Tipo = FENLEREN.Data.Common.TiposDePermiso.Objetos
                TPermisos.Objeto = ObjectName
                TPermisos.Campo = Campo
                TPermisos.Propiedad = Propiedad
                TPermisos.Valor = Value

                If Not TPermisos.Update Then
                    MyRow.Cells(e.ColumnIndex).ErrorText = TPermisos.ICONN.LastErrorMsg.Message
                    Exit Sub
                End If

                MyRow.Cells(e.ColumnIndex).ErrorText = Nothing
                MyRow.Cells(2).Tag = TPermisos.ID
                ' Cache updated with the saved ID and value so Paint and later row rebuilds match
                ' the database without re-reading it.
                Permisos.SetValue(ObjectName, Campo, Propiedad, TPermisos.ID, Value)

                ' Repintamos el control
                PcbWindow.Invalidate()
            End If
        End Sub
#End Region

        Private Sub LblClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblClose.Click
            Me.Close()
        End Sub
    End Class
End Namespace
