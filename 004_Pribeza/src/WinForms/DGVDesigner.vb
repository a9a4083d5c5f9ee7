' Gives the grid a design-time experience. Users drag column borders on the design surface to
' resize columns, and each width change is reported through the component change notifications.
' Two smart-tag lists are offered: one opens the Columns collection editor, the other toggles grid
' properties inside undoable transactions. When the grid is removed from the designer, its columns
' are destroyed along with it. A resize spans three mouse messages that share DownColumn,
' InitValue and LastLocation. Left button down sets the state to ResizeColumn and clips the
' cursor, each move repaints, and left button up applies the new width and reports it.
Imports System.Drawing.Design
Imports System.ComponentModel.Design
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms
Imports System.Windows.Forms.Design

Namespace WinForms

    Friend Class DGVDesigner
        Inherits ControlDesigner

        ''' <summary>
        ''' Win32 mouse message identifiers compared with m.Msg in WndProc; that Select Case has
        ''' branches only for move, left button down and left button up.
        ''' </summary>
        Protected Const WM_MOUSEMOVE = &H200
        Protected Const WM_LBUTTONDOWN = &H201
        Protected Const WM_LBUTTONUP = &H202
        Protected Const WM_LBUTTONDBLCLK = &H203
        Protected Const WM_RBUTTONDOWN = &H204
        Protected Const WM_RBUTTONUP = &H205
        Protected Const WM_RBUTTONDBLCLK = &H206

        ''' <summary>
        ''' Filled on first read of ActionLists and then returned unchanged on every later read.
        ''' </summary>
        Private m_actionLists As DesignerActionListCollection
        ''' <summary>
        ''' Index of the column being resized, taken from the hit test on left button down and used
        ''' on left button up to find the column again.
        ''' </summary>
        Private DownColumn As Integer = -1
        ''' <summary>
        ''' Column width at the moment the drag started, passed as the old value to
        ''' RaiseComponentChanged on button up.
        ''' </summary>
        Private InitValue As Integer = 0
        ''' <summary>
        ''' Cursor position in grid client coordinates, stored at button down and at every move
        ''' while the grid is in the ResizeColumn state.
        ''' </summary>
        Private LastLocation As Point
        ''' <summary>
        ''' Kept in a field so Dispose can pass RemoveHandler the same delegate instance that
        ''' Initialize added.
        ''' </summary>
        Private componentRemovingHandler As ComponentEventHandler

        ''' <summary>
        ''' Subscribes to ComponentRemoving before base initialization so that removing this grid
        ''' also tears down its columns; if the component has no site or the service is absent,
        ''' nothing is subscribed.
        ''' </summary>
        Public Overrides Sub Initialize(ByVal component As System.ComponentModel.IComponent)
            If component.Site IsNot Nothing Then
                ' Hook up to events so we will know when underlying dataset changes.
                Dim changeService As IComponentChangeService = CType(component.Site.GetService(GetType(IComponentChangeService)), IComponentChangeService)

                If changeService IsNot Nothing Then
                    componentRemovingHandler = New ComponentEventHandler(AddressOf Me.ComponentRemoving)
                    AddHandler changeService.ComponentRemoving, componentRemovingHandler
                End If
            End If
            MyBase.Initialize(component)
        End Sub

        ''' <summary>
        ''' Mirrors Initialize: the handler is detached only on an explicit dispose and only while
        ''' the component is still sited.
        ''' </summary>
        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then
                If Me.Component.Site IsNot Nothing Then
                    Dim changeService As IComponentChangeService = CType(Me.Component.Site.GetService(GetType(IComponentChangeService)), IComponentChangeService)
                    If changeService IsNot Nothing Then
                        RemoveHandler changeService.ComponentRemoving, componentRemovingHandler
                    End If
                End If
            End If
            MyBase.Dispose(disposing)
        End Sub

        ''' <summary>
        ''' Runs for every component removed from the design surface but acts only when the removed
        ''' one is this grid. The columns are copied out first because Clear empties the collection
        ''' that would otherwise be enumerated.
        ''' </summary>
        Private Sub ComponentRemoving(ByVal sender As Object, ByVal e As ComponentEventArgs)
            If e.Component.Equals(Me.Component) Then
                Dim dgv = CType(Me.Component, DGV)
                If dgv.IsDisposed OrElse dgv.Columns Is Nothing Then Return

                ' The upper bound is Count - 1, so with zero columns the array is empty and the
                ' loop below does nothing.
                Dim temp(dgv.Columns.Count - 1) As DgvColumn
                dgv.Columns.CopyTo(temp, 0)
                ' Clearing first detaches every column from the grid before any of them is
                ' destroyed.
                dgv.Columns.Clear()
                For Each column In temp
                    ' Serialización en el designer delega la responsabilidad de la disposición al documento de diseñador. Primero debe eliminar los componentes del sistema de diseño y, a continuación, proceder a deshacerse de estos
                    Dim comp As System.ComponentModel.IComponent = Nothing
                    Dim disp As System.IDisposable = Nothing

                    ' The assignment converts the column at run time; if that conversion throws,
                    ' the exception is swallowed and comp stays Nothing, so the IDisposable branch
                    ' is tried next.
                    Try
                        comp = column
                    Catch ex As Exception
                    End Try

                    Try
                        disp = column
                    Catch ex As Exception
                    End Try

                    ' IComponent wins over IDisposable: DestroyComponent removes the column from
                    ' the designer container and disposes it. Without a host it is only disposed,
                    ' and a column that is neither interface is left as it is.
                    If comp IsNot Nothing Then
                        ' This GetService is the designer's own lookup, which goes through the
                        ' grid's site.
                        Dim designerHost As IDesignerHost = GetService(GetType(IDesignerHost))
                        If designerHost IsNot Nothing Then
                            designerHost.DestroyComponent(comp)
                        Else
                            comp.Dispose()
                        End If
                    ElseIf disp IsNot Nothing Then
                        disp.Dispose()
                    End If
                Next
            End If
        End Sub

        ''' <summary>
        ''' The cursor position is read from Cursor.Position and converted to grid client
        ''' coordinates rather than taken from the message parameters. Every message except a mouse
        ''' move during a resize falls through to MyBase.WndProc at the end.
        ''' </summary>
        Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
            Dim dgv = CType(Control, DGV)
            Dim p = Control.PointToClient(Cursor.Position)

            Select Case m.Msg
                Case WM_MOUSEMOVE
                    'Si se está cambiando el tamaño de una columna
                    If dgv.State = GridStates.ResizeColumn Then
                        LastLocation = p
                        dgv.Invalidate()
                        Return
                    Else
                        ' Outside a drag, the hit test only chooses the cursor shape: SizeWE over
                        ' a sizing border, VSplit over a recovering column, the default arrow
                        ' elsewhere.
                        Dim hi = dgv.HitTest(p.X, p.Y)
                        If hi.SizingColumn >= 0 Then
                            Cursor.Current = Cursors.SizeWE
                        ElseIf hi.RecoveringColumn >= 0 Then
                            Cursor.Current = Cursors.VSplit
                        Else
                            Cursor.Current = Cursors.Default
                        End If
                    End If

                Case WM_LBUTTONDOWN
                    ' A left press on either kind of border starts a drag. The two branches differ
                    ' only in where the clip rectangle starts.
                    Dim hi = dgv.HitTest(p.X, p.Y)
                    If hi.SizingColumn >= 0 Then
                        LastLocation = p
                        DownColumn = hi.SizingColumn
                        Dim cR = dgv.Columns(hi.SizingColumn).ClientRectangle
                        ' The cursor may range from the column's left edge plus its MinimumWidth
                        ' to the grid's right edge. Example: Left 40, MinimumWidth 20, grid width
                        ' 300 gives X 60 and width 240. The width then shrinks by the scroll bar
                        ' size when a bar is visible.
                        Dim r As New Rectangle(cR.Left + dgv.Columns(hi.SizingColumn).MinimumWidth, 0, dgv.Width - cR.Left - dgv.Columns(hi.SizingColumn).MinimumWidth, dgv.Height)

                        dgv.State = GridStates.ResizeColumn
                        InitValue = cR.Width
                        If dgv.HBar.Visible Then r.Height -= dgv.HBar.Height
                        If dgv.VBar.Visible Then r.Width -= dgv.VBar.Width
                        ' Cursor.Clip expects screen coordinates, hence RectangleToScreen. The
                        ' cursor stays confined until button up sets Clip to Nothing.
                        Cursor.Clip = dgv.RectangleToScreen(r)

                        Dim pds = System.ComponentModel.TypeDescriptor.GetProperties(dgv.Columns(hi.SizingColumn))
                        ' Announces the coming change to the column's Width property before
                        ' anything is modified, matching the RaiseComponentChanged sent on button
                        ' up.
                        RaiseComponentChanging(pds.Find("Width", True))

                    ElseIf hi.RecoveringColumn >= 0 Then
                        LastLocation = p
                        DownColumn = hi.RecoveringColumn
                        Dim cR = dgv.Columns(hi.RecoveringColumn).ClientRectangle
                        Dim r As New Rectangle(cR.Left, 0, dgv.Width - cR.Left, dgv.Height)

                        dgv.State = GridStates.ResizeColumn
                        InitValue = cR.Width
                        If dgv.HBar.Visible Then r.Height -= dgv.HBar.Height
                        If dgv.VBar.Visible Then r.Width -= dgv.VBar.Width
                        Cursor.Clip = dgv.RectangleToScreen(r)

                        Dim pds = System.ComponentModel.TypeDescriptor.GetProperties(dgv.Columns(hi.RecoveringColumn))
                        RaiseComponentChanging(pds.Find("Width", True))

                    End If

                Case WM_LBUTTONUP
                    ' Acts only if a left press started a drag; otherwise the release passes
                    ' straight to the base designer.
                    If dgv.State = GridStates.ResizeColumn Then
                        Try
                            'Se asigna el nuevo ancho a la columna, NO minimumWidth
                            Dim cL = p.X - dgv.Columns(DownColumn).Left
                            dgv.Columns(DownColumn).Width = cL

                            ' The clip and the grid state are reset before the change is reported,
                            ' which releases the cursor for normal use.
                            Cursor.Current = Cursors.Default
                            Cursor.Clip = Nothing
                            dgv.State = GridStates.Normal
                            Dim pds = System.ComponentModel.TypeDescriptor.GetProperties(dgv.Columns(DownColumn))
                            ' Reports the change with the width from button down as the old value
                            ' and the assigned width as the new one.
                            RaiseComponentChanged(pds.Find("Width", True), InitValue, dgv.Columns(DownColumn).Width)
                        Catch ex As Exception
                        End Try
                    End If
            End Select

            MyBase.WndProc(m)
        End Sub

        ''' <summary>
        ''' Smart-tag list with a single command that runs the Columns property's UITypeEditor. The
        ''' list acts as that editor's type descriptor context and as its editor service, so the
        ''' editor can run outside the property grid.
        ''' </summary>
        Private Class DGVDesignerActionList
            Inherits DesignerActionList
            Implements ITypeDescriptorContext, IWindowsFormsEditorService

            Private hostSvc As IDesignerHost
            Private compSvc As IComponentChangeService
            Private columnsPD As PropertyDescriptor

            ''' <summary>
            ''' Captures the host, the change service and the Columns descriptor once; the component
            ''' must already be sited or these lookups fail.
            ''' </summary>
            Public Sub New(ByVal Component As IComponent)
                MyBase.New(Component)
                hostSvc = CType(Component.Site.GetService(GetType(IDesignerHost)), IDesignerHost)
                compSvc = CType(Component.Site.GetService(GetType(IComponentChangeService)), IComponentChangeService)
                columnsPD = TypeDescriptor.GetProperties(Component)("Columns")
            End Sub

            Public Sub EditColumns()
                'This is where we implement editing of columns.
                Dim editor As UITypeEditor = CType(columnsPD.GetEditor(GetType(UITypeEditor)), UITypeEditor)

                editor.EditValue(Me, Me, CType(Component, Pribeza.WinForms.DGV).Columns)
            End Sub

            Public Overrides Function GetSortedActionItems() As DesignerActionItemCollection
                Dim items As New DesignerActionItemCollection

                ' The final True also publishes the command as a designer verb.
                items.Add(New DesignerActionMethodItem(Me, "EditColumns", "Editar Columnas...", True))

                Return items
            End Function


            Public ReadOnly Property Container() As System.ComponentModel.IContainer Implements System.ComponentModel.ITypeDescriptorContext.Container
                Get
                    Return Me.Component.Site.Container
                End Get
            End Property

            Public ReadOnly Property Instance() As Object Implements System.ComponentModel.ITypeDescriptorContext.Instance
                Get
                    Return Me.Component
                End Get
            End Property

            ''' <summary>
            ''' The collection is edited in place, so the same object is given as both old and new
            ''' value.
            ''' </summary>
            Public Sub OnComponentChanged() Implements System.ComponentModel.ITypeDescriptorContext.OnComponentChanged
                Dim value = CType(Component, Pribeza.WinForms.DGV).Columns
                compSvc.OnComponentChanged(Component, columnsPD, value, value)
            End Sub

            ''' <summary>
            ''' Always returns True, so the editor is never told the change is refused.
            ''' </summary>
            Public Function OnComponentChanging() As Boolean Implements System.ComponentModel.ITypeDescriptorContext.OnComponentChanging
                compSvc.OnComponentChanging(Component, columnsPD)
                Return True
            End Function

            Public ReadOnly Property PropertyDescriptor() As System.ComponentModel.PropertyDescriptor Implements System.ComponentModel.ITypeDescriptorContext.PropertyDescriptor
                Get
                    Return columnsPD
                End Get
            End Property

            ''' <summary>
            ''' The editor service request is answered with this object, which routes dialogs
            ''' through the ShowDialog below; every other service comes from the designer host.
            ''' </summary>
            Public Function GetService(ByVal serviceType As System.Type) As Object Implements System.IServiceProvider.GetService
                If serviceType.Equals(GetType(IWindowsFormsEditorService)) Then
                    Return Me
                End If
                Return hostSvc.GetService(serviceType)
            End Function

            Public Sub CloseDropDown() Implements System.Windows.Forms.Design.IWindowsFormsEditorService.CloseDropDown
                Throw New NotImplementedException
            End Sub

            Public Sub DropDownControl(ByVal control As System.Windows.Forms.Control) Implements System.Windows.Forms.Design.IWindowsFormsEditorService.DropDownControl
                Throw New NotImplementedException
            End Sub

            ''' <summary>
            ''' Shows the editor's form modally without an owner window.
            ''' </summary>
            Public Function ShowDialog(ByVal dialog As System.Windows.Forms.Form) As System.Windows.Forms.DialogResult Implements System.Windows.Forms.Design.IWindowsFormsEditorService.ShowDialog
                Return dialog.ShowDialog
            End Function
        End Class

        ''' <summary>
        ''' Smart-tag property list. Each DesignerActionPropertyItem is bound by name to a
        ''' same-named property of this class, and those properties forward to the grid through
        ''' SetProperty.
        ''' </summary>
        Private Class DGVPropertyList
            Inherits DesignerActionList

            Private m_owner As DGVDesigner

            Public Sub New(ByVal owner As DGVDesigner)
                MyBase.New(owner.Component)
                m_owner = owner
            End Sub

            Public Overrides Function GetSortedActionItems() As DesignerActionItemCollection
                Dim items As New DesignerActionItemCollection
                items.Add(New DesignerActionPropertyItem("Dock", "Acoplar al contenedor Primario"))
                items.Add(New DesignerActionPropertyItem("AllowUserToAddRows", "Permitir agregar filas"))
                items.Add(New DesignerActionPropertyItem("AllowUserToDeleteRows", "Permitir eliminar filas"))
                items.Add(New DesignerActionPropertyItem("AllowUserToResizeColumns", "Permite redimensionar las columnas"))
                items.Add(New DesignerActionPropertyItem("AllowUserToSort", "Permitir reordenar las filas"))
                items.Add(New DesignerActionPropertyItem("DataTable", "Base de datos asociada"))
                Return items
            End Function

            ''' <summary>
            ''' t is set to Nothing right after Commit, so the Finally block cancels the transaction
            ''' only when something before the commit threw. OnComponentChanged gets Nothing for
            ''' both old and new values.
            ''' </summary>
            Sub SetProperty(ByVal propertyName As String, ByVal transactionName As String, ByVal value As Object)
                'This sub uses 4 not-so-simple-to-write lines of code to change a control's property (thereby causing a redraw)
                'While properly supporting Undo/Redo and dirtying the designer.
                Dim t As DesignerTransaction = CType(m_owner.Component.Site.GetService(GetType(IDesignerHost)), IDesignerHost).CreateTransaction(transactionName)

                Try
                    Dim componentService As IComponentChangeService = CType(m_owner.Component.Site.GetService(GetType(IComponentChangeService)), IComponentChangeService)
                    Dim prop As PropertyDescriptor = TypeDescriptor.GetProperties(m_owner.Component)(propertyName)

                    componentService.OnComponentChanging(m_owner.Component, prop)
                    prop.SetValue(m_owner.Component, value)
                    componentService.OnComponentChanged(m_owner.Component, prop, Nothing, Nothing)

                    t.Commit()
                    t = Nothing
                Finally
                    If t IsNot Nothing Then
                        t.Cancel()
                    End If
                End Try
            End Sub

            Public Property AllowUserToAddRows() As Boolean
                Get
                    Return CType(m_owner.Component, DGV).AllowUserToAddRows
                End Get
                Set(ByVal value As Boolean)
                    If value <> Me.AllowUserToAddRows Then
                        ' Setting the current value again does nothing, so no empty transaction is
                        ' created. Enabling builds names such as DGVEnableAddingTransactionString;
                        ' the three setters below follow the same pattern.
                        Dim transactionName As String = String.Format("DGV{0}AddingTransactionString", CType(IIf(value, "Enable", "Diable"), String))
                        SetProperty("AllowUserToAddRows", transactionName, value)
                    End If
                End Set
            End Property

            Public Property AllowUserToDeleteRows() As Boolean
                Get
                    Return CType(m_owner.Component, DGV).AllowUserToDeleteRows
                End Get
                Set(ByVal value As Boolean)
                    If value <> Me.AllowUserToDeleteRows Then
                        Dim transactionName As String = String.Format("DGV{0}DeletingTransactionString", CType(IIf(value, "Enable", "Diable"), String))
                        SetProperty("AllowUserToDeleteRows", transactionName, value)
                    End If
                End Set
            End Property

            Public Property AllowUserToSort() As Boolean
                Get
                    Return CType(m_owner.Component, DGV).AllowUserToSort
                End Get
                Set(ByVal value As Boolean)
                    If value <> Me.AllowUserToSort Then
                        Dim transactionName As String = String.Format("DGV{0}SortingTransactionString", CType(IIf(value, "Enable", "Diable"), String))
                        SetProperty("AllowUserToSort", transactionName, value)
                    End If
                End Set
            End Property

            Public Property AllowUserToResizeColumns() As Boolean
                Get
                    Return CType(m_owner.Component, DGV).AllowUserToResizeColumns
                End Get
                Set(ByVal value As Boolean)
                    If value <> Me.AllowUserToResizeColumns Then
                        Dim transactionName As String = String.Format("DGV{0}ResizingTransactionString", CType(IIf(value, "Enable", "Diable"), String))
                        SetProperty("AllowUserToResizeColumns", transactionName, value)
                    End If
                End Set
            End Property

            Public Property Dock() As Boolean
                Get
                    ' Reads True only for DockStyle.Fill. A grid docked Left reads False, so
                    ' unchecking it changes nothing, while checking it writes Fill; unchecking a
                    ' Fill grid writes None.
                    Return CType(m_owner.Component, DGV).Dock = DockStyle.Fill
                End Get
                Set(ByVal value As Boolean)
                    If value <> Me.Dock Then
                        Dim transactionName As String = String.Format("DGV{0}DockingTransactionString", CType(IIf(value, "Enable", "Diable"), String))
                        SetProperty("Dock", transactionName, IIf(value, DockStyle.Fill, DockStyle.None))
                    End If
                End Set
            End Property

            Public Property DataTable() As Pribeza.Data.DataTable
                Get
                    Return CType(m_owner.Component, DGV).DataTable
                End Get
                Set(ByVal value As Pribeza.Data.DataTable)
                    ' Shared Equals copes with Nothing on either side. A table named Clientes
                    ' yields DGVClientesDataTableTransactionString, while clearing the table keeps
                    ' the literal {0} text unformatted.
                    If Not Equals(value, Me.DataTable) Then
                        Dim transactionName As String = "DGV{0}DataTableTransactionString"
                        If value IsNot Nothing Then
                            transactionName = "DGV" & value.TableName & "DataTableTransactionString"
                        End If
                        SetProperty("DataTable", transactionName, value)
                    End If
                End Set
            End Property

        End Class

        ''' <summary>
        ''' Built on first request, so one pair of lists serves the designer for its whole life.
        ''' </summary>
        Public Overrides ReadOnly Property ActionLists() As DesignerActionListCollection
            Get
                If m_actionLists Is Nothing Then
                    BuildActionLists()
                End If
                Return m_actionLists
            End Get
        End Property

        ''' <summary>
        ''' Returns the grid's columns so the designer treats them together with the grid in
        ''' operations such as copy; a new collection is built on each read.
        ''' </summary>
        Public Overrides ReadOnly Property AssociatedComponents() As System.Collections.ICollection
            Get
                Dim dgv = CType(Me.Component, DGV)
                Dim components As New Collection
                For Each column As DgvColumn In dgv.Columns
                    components.Add(column)
                Next
                Return components

            End Get
        End Property

        ''' <summary>
        ''' The column editor list is added before the property list, which fixes their order in the
        ''' collection.
        ''' </summary>
        Private Sub BuildActionLists()
            m_actionLists = New DesignerActionListCollection From {
                New DGVDesignerActionList(Me.Component),
                New DGVPropertyList(Me)
            }
        End Sub

        ''' <summary>
        ''' Prefers the designer's IUIService so the dialog is parented by the design environment;
        ''' without that service the grid itself is used as the owner window.
        ''' </summary>
        Private Function ShowDialog(ByVal dialog As Form) As DialogResult
            Dim svc As IUIService = CType(Me.Component.Site.GetService(GetType(IUIService)), IUIService)
            Dim result As DialogResult
            If svc IsNot Nothing Then
                result = svc.ShowDialog(dialog)
            Else
                result = dialog.ShowDialog(CType(Me.Component, IWin32Window))
            End If
            Return result
        End Function

    End Class

End Namespace
