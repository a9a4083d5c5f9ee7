' Edits the lock permissions of one group or one user: which companies they can open, and the
' access level and password for each blockable form or report in the selected company. The company
' list on the left is filled once from Main.Empresas. Selecting a company refreshes the company
' menu state and reloads the grid through LoadTypes. The grid is filled by LoadForms or
' LoadReports, depending on whether TsVentanas or TsInformes is checked. Every edit is saved at
' once through the shared TPermisos record, either one cell at a time in CellValidating or a whole
' group at a time in UpdateAllRows.
Imports Pribeza.Data
Imports Pribeza.WinForms
Imports FENLEREN.Data
Imports FENLEREN.Data.Common
Imports FENLEREN.Data.GlobalCompoments
Imports FENLEREN.Data.MainTables
Imports FENLEREN.Windows.Tools
Imports System.Data.Common
Imports System.Data.SqlClient
Imports System.Linq
Imports System.Reflection
Imports System.Windows.Forms

Namespace Herramientas.Dialogos
Public Class FrmBloqueos

#Region " Constructors "

    ''' <summary>
    ''' An empty GroupID or UserId hides the matching labels. LoadEmpresas runs last because it
    ''' selects the first list item, which fires SelectedIndexChanged and so loads the grid while
    ''' the form is still being built.
    ''' </summary>
    Sub New(ByVal GroupID As String, ByVal GroupName As String, ByVal UserId As String, ByVal UserName As String)
        InitializeComponent()
        Me.DgvBloqueos.RowsEditingCellStyle.BorderStyle = Preferences.CurrentUser.EditRowBorderStyle
        Me.LblGroupID.Text = GroupID
        Me.LblGroupName.Text = GroupName
        Me.LblUserID.Text = UserId
        Me.LblUserName.Text = UserName

        If String.IsNullOrEmpty(GroupID) Then
            Me.LblGroupID.Visible = False
            Me.LblGroupName.Visible = False
            Me.LblGroupLabel.Visible = False
            ' With the group labels hidden, the user label is now the first visible item and needs
            ' no separating border.
            Me.LblUserLabel.BorderSides = ToolStripStatusLabelBorderSides.None
        End If

        If String.IsNullOrEmpty(UserId) Then
            Me.LblUserLabel.Visible = False
            Me.LblUserID.Visible = False
            Me.LblUserName.Visible = False
        End If

        LoadEmpresas()
    End Sub

#End Region

#Region " Empresas "

    ''' <summary>
    ''' Each list item keeps six subitems in a fixed order: ID, NombreFiscal, user access, user
    ''' permission ID, group access, group permission ID. SetPermisoEmpresa and
    ''' LstEmpresas_SelectedIndexChanged read and write them by these indices. The ISNULL defaults
    ''' give companies with no permission row an access of 0 and an empty ID.
    ''' </summary>
    Sub LoadEmpresas()

        Dim Sql As String = "SELECT A.ID, A.NombreFiscal, ISNULL(B.Denegar, 0) AS DenegarUsuario, ISNULL(B.ID, '') AS IDUsuario, 
                                                              ISNULL(C.Denegar, 0) AS DenegarGrupo, ISNULL(C.ID, '') AS IDGrupo
	                                FROM Main.Empresas A
	                                LEFT JOIN Main.Permisos B ON B.Usuario = @UserID AND B.Empresa = A.ID AND B.Tipo = 3
	                                LEFT JOIN Main.Permisos C ON C.Grupo = @GroupID AND C.Empresa = A.ID AND C.Tipo = 3"

        ' Text is coalesced to an empty string so the parameter never carries Nothing when the
        ' user label is unset.
        Dim Param1 As New SqlParameter("@UserID", If(Me.LblUserID.Text, String.Empty))
        Dim Param2 As New SqlParameter("@GroupID", Me.LblGroupID.Text)

        Me.LstEmpresas.BeginUpdate()
        ' This synthetic first row has an empty ID, so the selected company text becomes empty and
        ' the permissions apply to every company. Its empty text also keeps the company menu
        ' disabled for it.
        Me.LstEmpresas.Items.Add(New ListViewItem(New String() {String.Empty, "Todas las Empresas", "0", String.Empty, "0", String.Empty}))
        Me.LstEmpresas.Items(0).ToolTipText = "Los bloqueos afectarán a todas las empresas"

        Using Reader As DbDataReader = DirectCast(Preferences.CurrentConection, IConn).ExecuteRead(Sql, Param1, Param2)
            While Reader IsNot Nothing AndAlso Reader.Read
                Dim NewItem As New ListViewItem(New String() {CStr(Reader.Item("ID")), CStr(Reader.Item("NombreFiscal")), Reader.Item("DenegarUsuario").ToString, CStr(Reader.Item("IdUsuario")), Reader.Item("DenegarGrupo").ToString, CStr(Reader.Item("IdGrupo"))})
                ' The user's own setting wins, and the group setting is used only when the user's
                ' is SinAsignar. For example, user SinAsignar with group Denegar gives a dark red
                ' item. Any other level leaves the default colour.
                Dim Access As TiposDeAcceso = CType(Reader.Item("DenegarUsuario"), Byte)
                If Access = Common.TiposDeAcceso.SinAsignar Then Access = CType(Reader.Item("DenegarGrupo"), Byte)
                If Access = Common.TiposDeAcceso.Denegar Then
                    NewItem.ForeColor = Color.DarkRed
                End If
                If Access = Common.TiposDeAcceso.Permitir Then
                    NewItem.ForeColor = Color.DarkGreen
                End If
                Me.LstEmpresas.Items.Add(NewItem)
            End While
        End Using

        Me.LstEmpresas.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
        Me.LstEmpresas.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
        Me.LstEmpresas.EndUpdate()

        'Selecciona la primera empresa
        Me.LstEmpresas.Items(0).Selected = True
    End Sub

    ''' <summary>
    ''' Always clears the grid first, so with no company selected it is simply left empty.
    ''' </summary>
    Sub LoadTypes()
        Me.DgvBloqueos.Rows.Clear()

        If Me.LstEmpresas.SelectedIndices.Count = 0 Then Return

        If TsInformes.Checked Then
            LoadReports()
        Else
            LoadForms()
        End If
    End Sub

#End Region

#Region " Forms "

    ''' <summary>
    ''' Looks only at types named exactly "Reports" in the executing assembly. Each public method
    ''' carrying BlockableReportAttribute becomes a row. Its object key is
    ''' "TypeFullName:MethodName", for example "App.Reports:Ventas". Report rows get no Tag on the
    ''' object cell, so TsDiseñar has nothing to open for them.
    ''' </summary>
    Private Sub LoadReports()
        Dim SelectedCompany As String = Me.LstEmpresas.SelectedItems(0).Text
        Dim Perms As New FENLEREN.Data.Common.Permisos(DirectCast(Preferences.CurrentConection, IConn), Me.LblGroupID.Text, Me.LblUserID.Text, SelectedCompany, Common.TiposDePermiso.Informes, Nothing)

        'Buscamos en los informes
        For Each Type As Type In System.Reflection.Assembly.GetExecutingAssembly.GetTypes()
            If Type.Name = "Reports" Then
                For Each Method As MethodInfo In Type.GetMethods
                    Dim Attributes As FENLEREN.Windows.Components.BlockableReportAttribute() = CType(Method.GetCustomAttributes(GetType(FENLEREN.Windows.Components.BlockableReportAttribute), True), FENLEREN.Windows.Components.BlockableReportAttribute())
                    If Attributes.Length = 0 Then Continue For                   'No es un informe bloqueable.
                    Dim FormName As String = Type.FullName & ":" & Method.Name
                    Dim NewRow As DGVRow = Me.DgvBloqueos.Rows.Add()
                    NewRow.Cells(0).Value = Attributes(0).Grupo
                    NewRow.Cells(1).Value = Attributes(0).Descripcion
                    ' Cell 2 shows the inherited (parent) access and cell 3 the access set
                    ' directly for this group or user.
                    NewRow.Cells(2).DataValue = CInt(Perms.GetParentAccess(FormName))
                    NewRow.Cells(3).DataValue = CInt(Perms.GetAccess(FormName))
                    NewRow.Cells(4).Value = Perms.GetPassword(FormName)
                    NewRow.Cells(5).Value = FormName
                    ' The row Tag holds the existing permission record ID. When it is empty, the
                    ' next save creates a new record instead of reading one.
                    NewRow.Tag = Perms.GetID(FormName)
                Next
            End If
        Next

    End Sub

    ''' <summary>
    ''' Scans the exported types of every loaded assembly for BlockableFormAttribute and uses the
    ''' type's FullName as the object key. If GetExportedTypes throws for an assembly, the Catch
    ''' drops that assembly's remaining types and the loop moves on to the next one.
    ''' </summary>
    Private Sub LoadForms()

        Dim SelectedCompany As String = Me.LstEmpresas.SelectedItems(0).Text
        Dim Perms As New FENLEREN.Data.Common.Permisos(DirectCast(Preferences.CurrentConection, IConn), Me.LblGroupID.Text, Me.LblUserID.Text, SelectedCompany, Common.TiposDePermiso.Forms, Nothing)

        'Buscamos en los formularios
        For Each Assembly As [Assembly] In AppDomain.CurrentDomain.GetAssemblies()
            Try
                For Each Type As Type In Assembly.GetExportedTypes()
                    Dim Attributes As FENLEREN.Windows.Components.BlockableFormAttribute() = CType(Type.GetCustomAttributes(GetType(FENLEREN.Windows.Components.BlockableFormAttribute), True), FENLEREN.Windows.Components.BlockableFormAttribute())
                    If Attributes.Length = 0 Then Continue For                   'No es un formulario bloqueable.
                    ' Types registered with Pribeza.Injection are skipped and get no row.
                    If Pribeza.Injection.Injection.IsTypeRegistered(Type) Then Continue For

                    Dim NewRow As DGVRow = Me.DgvBloqueos.Rows.Add()
                    NewRow.Cells(0).Value = Attributes(0).Grupo
                    NewRow.Cells(1).Value = Attributes(0).Descripcion
                    NewRow.Cells(2).DataValue = CInt(Perms.GetParentAccess(Type.FullName))
                    NewRow.Cells(3).DataValue = CInt(Perms.GetAccess(Type.FullName))
                    NewRow.Cells(4).Value = Perms.GetPassword(Type.FullName)
                    NewRow.Cells(5).Value = Type.FullName
                    ' The assembly-qualified name is kept so TsDiseñar can resolve the type with
                    ' Type.GetType from any assembly.
                    NewRow.Cells(5).Tag = Type.AssemblyQualifiedName
                    NewRow.Tag = Perms.GetID(Type.FullName)
                Next
            Catch ex As Exception

            End Try

        Next
    End Sub

#End Region

#Region " Separador derecho "

    ''' <summary>
    ''' Applies one access level to every grid row that shares the current row's group, inside a
    ''' single transaction. A row with no Tag is cleared and inserted as new, and one with a Tag is
    ''' read and overwritten. The password and object key come from the row.
    ''' </summary>
    Private Sub UpdateAllRows(ByVal Permiso As TiposDeAcceso)
        'Vamos a guardar todas las ventanas o informes.
        Dim SelectedGroup As String = CStr(Me.DgvBloqueos.CurrentRow.Cells(ClGrupo).Value)
        Dim SelectedCompany As String = Me.LstEmpresas.SelectedItems(0).Text

        'Vamos a guardar primero los registros nuevos (los que nunca se han introducido antes en la base de datos).
        Using Transaction As SqlTransaction = DirectCast(Preferences.CurrentConection.NewTransaction(), SqlTransaction)
            ' New IDs are parked in the group cell's Tag during the first pass and copied to
            ' Row.Tag only after Commit. If an update fails and the Sub exits, the rows keep their
            ' previous Tags.
            For Each Row As DGVRow In Me.DgvBloqueos.Rows
                'Sólo actualizamos los cambios de la misma categoría.
                If Row.Cells(Me.ClGrupo).Value <> SelectedGroup Then Continue For

                'Ponemos los permisos de cada objeto que está dentro del grupo.
                If String.IsNullOrEmpty(CStr(Row.Tag)) Then Me.TPermisos.Clear() Else Me.TPermisos.Read(CStr(Row.Tag))
                Me.TPermisos.Grupo = Me.LblGroupID.Text
                Me.TPermisos.Usuario = Me.LblUserID.Text
                Me.TPermisos.Empresa = SelectedCompany

                If Me.TsVentanas.Checked Then
                    Me.TPermisos.Tipo = Common.TiposDePermiso.Forms
                Else
                    Me.TPermisos.Tipo = Common.TiposDePermiso.Informes
                End If

                Me.TPermisos.NivelAcceso = Permiso
                Me.TPermisos.Clave = CStr(Row.Cells(Me.ClClave).DataValue)
                Me.TPermisos.Objeto = CStr(Row.Cells(Me.ClObjectName).DataValue)
                If Not Me.TPermisos.Update(Transaction) Then
                    FENLEREN.Windows.Tools.Tools.ShowDbErrorMessage()
                    Exit Sub
                End If
                Row.Cells(Me.ClGrupo).Tag = Me.TPermisos.ID
            Next
            Transaction.Commit()

            'Actualizamos el ID a los nuevos registros creados.
            For Each Row As DGVRow In Me.DgvBloqueos.Rows
                'Sólo actualizamos los cambios de la misma categoría.
                If Row.Cells(Me.ClGrupo).Value <> SelectedGroup Then Continue For

                'Actualizamos el ID a los nuevos registros creados.
                Row.Cells(Me.ClPermiso).DataValue = CInt(Permiso)
                Row.Tag = Row.Cells(Me.ClGrupo).Tag
            Next
        End Using
    End Sub

    ''' <summary>
    ''' Writes the company-type permission for the selected list item. When there is no user, the
    ''' group's record ID (subitem 5) and group columns are used. Otherwise the user's record ID
    ''' (subitem 3) and user columns are used. An empty ID means Perms starts as a new record.
    ''' </summary>
    Private Sub SetPermisoEmpresa(ByVal Permiso As FENLEREN.Data.Common.TiposDeAcceso)
        Dim Item As ListViewItem = Me.LstEmpresas.SelectedItems(0)
        Dim ID As String = If(String.IsNullOrEmpty(Me.LblUserID.Text), Item.SubItems(5).Text, Item.SubItems(3).Text)
        Using Perms As New FENLEREN.Data.MainTables.Permisos
            If Not String.IsNullOrEmpty(ID) Then Perms.Read(ID)
            Perms.Grupo = Me.LblGroupID.Text
            Perms.Usuario = Me.LblUserID.Text
            Perms.Empresa = Item.Text
            Perms.NivelAcceso = Permiso
            Perms.Tipo = Common.TiposDePermiso.Empresas

            If Not Perms.Update Then
                FENLEREN.Windows.Tools.Tools.ShowDbErrorMessage()
                Exit Sub
            End If

            If String.IsNullOrEmpty(Me.LblUserID.Text) Then
                Item.SubItems(4).Text = CInt(Permiso).ToString
                Item.SubItems(5).Text = Perms.ID
            Else
                Item.SubItems(2).Text = CInt(Permiso).ToString
                Item.SubItems(3).Text = Perms.ID
            End If
        End Using
        ' Recomputes the item colour with the same user-then-group fallback as LoadEmpresas.
        ' Calling the selection handler afterwards refreshes the menu checks and reloads the grid.
        Permiso = CType(Item.SubItems(2).Text, Common.TiposDeAcceso)
        If Permiso = Common.TiposDeAcceso.SinAsignar Then Permiso = CType(Item.SubItems(4).Text, Common.TiposDeAcceso)
        If Permiso = Common.TiposDeAcceso.SinAsignar Then Item.ForeColor = SystemColors.ControlText
        If Permiso = Common.TiposDeAcceso.Denegar Then Item.ForeColor = Color.DarkRed
        If Permiso = Common.TiposDeAcceso.Permitir Then Item.ForeColor = Color.DarkGreen
        LstEmpresas_SelectedIndexChanged(Me.LstEmpresas, EventArgs.Empty)
    End Sub

    Private Sub LstEmpresas_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles LstEmpresas.SelectedIndexChanged
        ' The menu is disabled for the "all companies" row, whose text is empty, and for multiple
        ' or no selection. LoadTypes still runs in every case.
        If Me.LstEmpresas.SelectedItems.Count = 1 AndAlso Not String.IsNullOrEmpty(Me.LstEmpresas.SelectedItems(0).Text) Then
            Dim Item As ListViewItem = Me.LstEmpresas.SelectedItems(0)
            Dim AccessIsUser As TiposDeAcceso = Common.TiposDeAcceso.SinAsignar
            Dim AccessIsGroup As TiposDeAcceso = Common.TiposDeAcceso.SinAsignar
            ' For a user, the checks show the user's own level and blue text marks the level
            ' inherited from the group. Without a user, the group's level drives the checks and
            ' AccessIsGroup stays SinAsignar, so only the "not assigned" entry turns blue.
            If Not String.IsNullOrEmpty(Me.LblUserID.Text) Then
                AccessIsUser = CType(Item.SubItems(2).Text, Common.TiposDeAcceso)
                AccessIsGroup = CType(Item.SubItems(4).Text, Common.TiposDeAcceso)
            Else
                AccessIsUser = CType(Item.SubItems(4).Text, Common.TiposDeAcceso)
            End If
            Me.TsEmpresaNoAsignar.Checked = AccessIsUser = Common.TiposDeAcceso.SinAsignar
            Me.TsEmpresaDenegar.Checked = AccessIsUser = Common.TiposDeAcceso.Denegar
            Me.TsEmpresaPermitir.Checked = AccessIsUser = Common.TiposDeAcceso.Permitir
            Me.TsEmpresaNoAsignar.ForeColor = If(AccessIsGroup = Common.TiposDeAcceso.SinAsignar, Color.Blue, SystemColors.MenuText)
            Me.TsEmpresaDenegar.ForeColor = If(AccessIsGroup = Common.TiposDeAcceso.Denegar, Color.Blue, SystemColors.MenuText)
            Me.TsEmpresaPermitir.ForeColor = If(AccessIsGroup = Common.TiposDeAcceso.Permitir, Color.Blue, SystemColors.MenuText)
            Me.TsEmpresa.Enabled = True
        Else
            Me.TsEmpresa.Enabled = False
        End If
        LoadTypes()
    End Sub

    ''' <summary>
    ''' Saves the edited cell immediately. Any column other than the permission column is treated as
    ''' the password. Setting e.Cancel on a failed update keeps the cell in edit mode, with the
    ''' database error shown on the cell.
    ''' </summary>
    Private Sub DgvBloqueos_CellValidating(ByVal sender As Object, ByVal e As DGVCellValidatingEventArgs) Handles DgvBloqueos.CellValidating
        Dim Row As DGVRow = Me.DgvBloqueos.Rows(e.RowIndex)
        Dim SelectedCompany As String = Me.LstEmpresas.SelectedItems(0).Text

        If String.IsNullOrEmpty(CStr(Row.Tag)) Then Me.TPermisos.Clear() Else Me.TPermisos.Read(CStr(Row.Tag))
        Me.TPermisos.Grupo = Me.LblGroupID.Text
        Me.TPermisos.Usuario = Me.LblUserID.Text
        Me.TPermisos.Empresa = SelectedCompany

        If TsVentanas.Checked Then
            Me.TPermisos.Tipo = Common.TiposDePermiso.Forms
        Else
            Me.TPermisos.Tipo = Common.TiposDePermiso.Informes
        End If

        If e.ColumnIndex = Me.ClPermiso.ColumnIndex Then
            ' The access level is the position of the chosen text in the combo's item list. For
            ' example, picking the third item stores the level whose byte value is 2, so the item
            ' order must follow the enum values.
            Me.TPermisos.NivelAcceso = CType(CByte(Me.ClPermiso.Items.IndexOf(e.NewValue)), Common.TiposDeAcceso)
            Me.TPermisos.Clave = CStr(Row.Cells(Me.ClClave).DataValue)
        Else
            Me.TPermisos.NivelAcceso = CType(CByte(Row.Cells(Me.ClPermiso).DataValue), Common.TiposDeAcceso)
            Me.TPermisos.Clave = CStr(e.NewValue)
        End If
        Me.TPermisos.Objeto = CStr(Row.Cells(Me.ClObjectName).DataValue)

        If Not Me.TPermisos.Update() Then
            Row.Cells(e.ColumnIndex).ErrorText = Me.TPermisos.ICONN.LastErrorMsg.Message
            e.Cancel = True
            Exit Sub
        End If

        'El DataTable genera automáticamente un nuevo GUID para las nuevas filas, por lo que lo actualizamos.
        Row.Tag = Me.TPermisos.ID
    End Sub

    ''' <summary>
    ''' Colours the whole row from the direct permission. SinAsignar falls back to the colour of the
    ''' inherited-access cell, so an unassigned row shows what it inherits. The inherited cell's own
    ''' colour is set in the second block.
    ''' </summary>
    Private Sub DgvBloqueos_CellValueChanged(ByVal sender As Object, ByVal e As DGVCellEventArgs) Handles DgvBloqueos.CellValueChanged
        If e.ColumnIndex = Me.ClPermiso.ColumnIndex Then
            Select Case CType(Me.DgvBloqueos.Rows(e.RowIndex).Cells(e.ColumnIndex).DataValue, Common.TiposDeAcceso)
                Case Common.TiposDeAcceso.Denegar
                    Me.DgvBloqueos.Rows(e.RowIndex).DefaultCellStyle.BackColor = Color.IndianRed
                Case Common.TiposDeAcceso.PedirClave
                    Me.DgvBloqueos.Rows(e.RowIndex).DefaultCellStyle.BackColor = Color.Orange
                Case Common.TiposDeAcceso.Permitir
                    Me.DgvBloqueos.Rows(e.RowIndex).DefaultCellStyle.BackColor = Color.LightGreen
                Case Common.TiposDeAcceso.SinAsignar
                    Me.DgvBloqueos.Rows(e.RowIndex).DefaultCellStyle.BackColor = Me.DgvBloqueos.Rows(e.RowIndex).Cells(Me.ClPrevio).Style.ReadonlyBackColor
            End Select
            Exit Sub
        End If

        If e.ColumnIndex = Me.ClPrevio.ColumnIndex Then
            Select Case CType(Me.DgvBloqueos.Rows(e.RowIndex).Cells(e.ColumnIndex).DataValue, Common.TiposDeAcceso)
                Case Common.TiposDeAcceso.Denegar
                    Me.DgvBloqueos.Rows(e.RowIndex).Cells(e.ColumnIndex).Style.ReadonlyBackColor = Color.Empty
                    Me.DgvBloqueos.Rows(e.RowIndex).Cells(e.ColumnIndex).Style.ReadonlyBackColor = Color.IndianRed
                Case Common.TiposDeAcceso.PedirClave
                    Me.DgvBloqueos.Rows(e.RowIndex).Cells(e.ColumnIndex).Style.ReadonlyBackColor = Color.Orange
                Case Common.TiposDeAcceso.Permitir
                    Me.DgvBloqueos.Rows(e.RowIndex).Cells(e.ColumnIndex).Style.ReadonlyBackColor = Color.LightGreen
                Case Common.TiposDeAcceso.SinAsignar
                    Me.DgvBloqueos.Rows(e.RowIndex).Cells(e.ColumnIndex).Style.ReadonlyBackColor = Color.Empty
            End Select
        End If

    End Sub

#End Region

#Region "Separador superior"

    ''' <summary>
    ''' ValidateChildren forces any pending cell edit through CellValidating, so it is saved before
    ''' CleanEmptys runs and the form closes.
    ''' </summary>
    Private Sub TsCerrar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles TsCerrar.Click
        If Me.ValidateChildren Then
            Me.TPermisos.CleanEmptys()
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Clicking the mode that is already active does nothing. Validation runs before switching so a
    ''' pending edit is saved under the current mode's Tipo before the grid is reloaded. Designing
    ''' is only offered for forms.
    ''' </summary>
    Private Sub TsVentanas_Click(ByVal sender As Object, ByVal e As EventArgs) Handles TsVentanas.Click
        If Me.TsVentanas.Checked Then Exit Sub

        If Me.ValidateChildren Then
            Me.TsDiseñar.Enabled = True
            Me.TsInformes.Checked = False
            Me.TsVentanas.Checked = True
            LoadTypes()
        End If
    End Sub

    ''' <summary>
    ''' Mirror of TsVentanas_Click. Design is disabled because report rows carry no type to open.
    ''' </summary>
    Private Sub TsInformes_Click(ByVal sender As Object, ByVal e As EventArgs) Handles TsInformes.Click
        If Me.TsInformes.Checked Then Exit Sub

        If Me.ValidateChildren Then
            Me.TsDiseñar.Enabled = False
            Me.TsInformes.Checked = True
            Me.TsVentanas.Checked = False
            LoadTypes()
        End If
    End Sub

    ''' <summary>
    ''' The four group buttons apply one level to all rows in the current row's group through
    ''' UpdateAllRows.
    ''' </summary>
    Private Sub TsGrupoSinAsignar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles TsGrupoSinAsignar.Click
        UpdateAllRows(FENLEREN.Data.Common.TiposDeAcceso.SinAsignar)
    End Sub

    Private Sub TsGrupoPermitir_Click(ByVal sender As Object, ByVal e As EventArgs) Handles TsGrupoPermitir.Click
        UpdateAllRows(FENLEREN.Data.Common.TiposDeAcceso.Permitir)
    End Sub

    Private Sub TsGrupoDenegar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles TsGrupoDenegar.Click
        UpdateAllRows(FENLEREN.Data.Common.TiposDeAcceso.Denegar)
    End Sub

    Private Sub TsGrupoClave_Click(ByVal sender As Object, ByVal e As EventArgs) Handles TsGrupoClave.Click
        UpdateAllRows(FENLEREN.Data.Common.TiposDeAcceso.PedirClave)
    End Sub

    ''' <summary>
    ''' Opens DlgFormDesigner closed over the current row's form type, which is resolved from the
    ''' assembly-qualified name stored by LoadForms. The last constructor argument is the company
    ''' item's second subitem, which LoadEmpresas fills with NombreFiscal.
    ''' </summary>
    Private Sub TsDiseñar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles TsDiseñar.Click
        If Me.LstEmpresas.SelectedItems.Count = 0 Then Exit Sub

        Dim Empresa As String = Me.LstEmpresas.SelectedItems(0).Text
        Dim ID As String = Me.LstEmpresas.SelectedItems(0).SubItems(1).Text
        Dim Objeto As String = CStr(Me.DgvBloqueos.CurrentRow.Cells(Me.ClObjectName).Tag)

        If String.IsNullOrEmpty(Objeto) Then Exit Sub
        Dim Type As Type = System.Type.GetType(Objeto)

        If Type Is Nothing Then
            MessageBox.Show("No se ha encontrado el tipo " & Objeto, "Error de acceso", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        Try
            Dim Window As Form
            ' MakeGenericType is needed because the form type is known only at run time. Any
            ' constructor or display exception is shown in the message box below.
            Window = DirectCast(System.Activator.CreateInstance(GetType(DlgFormDesigner(Of )).MakeGenericType(Type),
                New Object() {Me.LblGroupID.Text, Me.LblGroupName.Text, Me.LblUserID.Text, Me.LblUserName.Text, Empresa, ID}), Form)
            Window.ShowDialog()
        Catch ex As Exception
            MessageBox.Show("Error al mostrar el formulario:" & vbNewLine & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Clears the error text that a failed CellValidating left on the cell once it validates.
    ''' </summary>
    Private Sub DgvBloqueos_CellValidated(ByVal sender As Object, ByVal e As DGVCellEventArgs) Handles DgvBloqueos.CellValidated
        Me.DgvBloqueos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = Nothing
    End Sub

    ''' <summary>
    ''' The three company buttons store a company-level access for the selected item through
    ''' SetPermisoEmpresa.
    ''' </summary>
    Private Sub TsEmpresaNoAsignar_Click(sender As Object, e As EventArgs) Handles TsEmpresaNoAsignar.Click
        SetPermisoEmpresa(Common.TiposDeAcceso.SinAsignar)
    End Sub

    Private Sub TsEmpresaPermitir_Click(sender As Object, e As EventArgs) Handles TsEmpresaPermitir.Click
        SetPermisoEmpresa(Common.TiposDeAcceso.Permitir)
    End Sub

    Private Sub TsEmpresaDenegar_Click(sender As Object, e As EventArgs) Handles TsEmpresaDenegar.Click
        SetPermisoEmpresa(Common.TiposDeAcceso.Denegar)
    End Sub

#End Region

End Class
End Namespace
