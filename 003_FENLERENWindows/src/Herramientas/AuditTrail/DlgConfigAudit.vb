Imports System.Data.Common
Imports System.Data.SqlClient
Imports FENLEREN.Data.Common
Imports FENLEREN.Data.GlobalCompoments
Imports AuditTrailDb = FENLEREN.Data.Common.AuditTrail.AuditTrail

Namespace Herramientas.AuditTrail

    ''' <summary>
    ''' Chooses what the audit trail records: for each table of the data layer marked Auditable,
    ''' under its group, whether inserts (Altas), updates (Modificaciones) and deletes (Bajas) are
    ''' logged and which columns are detailed. It opens with the triggers and the column list
    ''' (Main.AuditTrail_Config) the database holds, and on accept writes both back in one
    ''' transaction: a checked kind gets its trigger, an unchecked one loses it.
    ''' </summary>
    Public Class DlgConfigAudit
        Inherits Components.BaseDialog

        ''' <summary>
        ''' Holds every listed table under its group. LoadTables fills it, LoadConfig sets its
        ''' checks, SetNodes puts it into the tree, and CmdAceptar_Click reads it back through
        ''' TableList.
        ''' </summary>
        Private ReadOnly Grupos As New AuditGroup
        ''' <summary>Schema of each listed table, by table name.</summary>
        Private ReadOnly Esquemas As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)

        Friend WithEvents TvTablas As New TreeView
        Friend WithEvents CmdAceptar As New Button
        Friend WithEvents CmdCancelar As New Button
        Friend WithEvents PnlBotones As New FlowLayoutPanel

        Public Sub New()
            MyBase.New()

            Me.Text = "Configuración del Audit Trail"
            Me.ClientSize = New Size(480, 520)
            Me.FormBorderStyle = FormBorderStyle.Sizable
            Me.StartPosition = FormStartPosition.CenterParent
            Me.MinimizeBox = False
            Me.ShowInTaskbar = False

            CmdAceptar.Text = "&Aceptar"
            CmdCancelar.Text = "&Cancelar"
            CmdCancelar.DialogResult = System.Windows.Forms.DialogResult.Cancel
            PnlBotones.FlowDirection = FlowDirection.RightToLeft
            PnlBotones.Dock = DockStyle.Bottom
            PnlBotones.Height = 36
            ' With right-to-left flow the first control added sits at the right edge, so Cancelar
            ' ends up rightmost and Aceptar to its left.
            PnlBotones.Controls.AddRange(New Control() {CmdCancelar, CmdAceptar})

            TvTablas.CheckBoxes = True
            TvTablas.Dock = DockStyle.Fill
            TvTablas.Name = "TvTablas"

            Me.Controls.Add(TvTablas)
            Me.Controls.Add(PnlBotones)
            ' Enter runs CmdAceptar_Click, which sets OK only after the commit. Escape ends the
            ' dialog with Cancel through CmdCancelar and writes nothing.
            Me.AcceptButton = CmdAceptar
            Me.CancelButton = CmdCancelar

            ' Loading is skipped in the designer. LoadTables must run before LoadConfig, because
            ' FindTable only searches the tables and schemas that LoadTables registered.
            If System.ComponentModel.LicenseManager.UsageMode = System.ComponentModel.LicenseUsageMode.Runtime Then
                LoadTables()
                LoadConfig()
                Grupos.SetNodes(TvTablas)
                Grupos.ExpandNodes()
            End If
        End Sub

        ''' <summary>
        ''' Every public table class of the data layer that carries Auditable, built once to read
        ''' its table name, schema and fields.
        ''' </summary>
        Private Sub LoadTables()
            ' A type is kept only if it is concrete, derives from DataTable, carries
            ' AuditableAttribute and has a parameterless constructor. Activator.CreateInstance
            ' below needs that constructor.
            For Each Tipo As Type In GetType(AuditableAttribute).Assembly.GetExportedTypes()
                If Tipo.IsAbstract OrElse Not GetType(Pribeza.Data.DataTable).IsAssignableFrom(Tipo) Then Continue For
                Dim Atributos As Object() = Tipo.GetCustomAttributes(GetType(AuditableAttribute), False)
                If Atributos.Length = 0 OrElse Tipo.GetConstructor(Type.EmptyTypes) Is Nothing Then Continue For
                Dim Atributo As AuditableAttribute = DirectCast(Atributos(0), AuditableAttribute)

                Using Tabla As Pribeza.Data.DataTable = DirectCast(Activator.CreateInstance(Tipo), Pribeza.Data.DataTable)
                    ' Esquemas compares names ignoring case, so a second class whose table is
                    ' "CLIENTES" after "Clientes" is skipped. The first class found for a name is
                    ' kept.
                    If Esquemas.ContainsKey(Tabla.TableName) Then Continue For
                    Grupos.AddTable(Atributo.Grupo, Atributo.Descripcion, Tabla)
                    Esquemas(Tabla.TableName) = Tabla.Schema
                End Using
            Next
        End Sub

        Private Function FindTable(ByVal Esquema As String, ByVal Tabla As String) As AuditTable
            ' The server may give the names in another case than the table classes.
            For Each Item As AuditTable In Grupos.TableList
                If String.Equals(Item.Name, Tabla, StringComparison.OrdinalIgnoreCase) AndAlso String.Equals(Esquemas(Item.Name), Esquema, StringComparison.OrdinalIgnoreCase) Then Return Item
            Next
            Return Nothing
        End Function

        ''' <summary>
        ''' Checks what the database records now: a trigger named Tabla_AuditTrail_Tipo per kind,
        ''' and the configured columns.
        ''' </summary>
        Private Sub LoadConfig()
            Using DR As DbDataReader = AuditTrailDb.GetTriggers()
                ' When a reader is Nothing, the error is shown and LoadConfig stops there. The
                ' column query is then skipped too, and the tree opens with nothing from the
                ' database checked.
                If DR Is Nothing Then
                    FENLEREN.Windows.Tools.Tools.ShowDbErrorMessage()
                    Exit Sub
                End If
                While DR.Read
                    If IsDBNull(DR("Tabla")) Then Continue While
                    Dim Tabla As AuditTable = FindTable(DR("Esquema").ToString, DR("Tabla").ToString)
                    ' Triggers on tables that no listed class describes are ignored.
                    If Tabla Is Nothing Then Continue While
                    Dim Nombre As String = DR("Nombre").ToString
                    ' Each suffix is built from the enum member name. For example, a trigger named
                    ' "Clientes_AuditTrail_Insert" ends with "_AuditTrail_Insert" and marks Altas.
                    ' The match ignores case, and a name can match at most one of the three
                    ' suffixes.
                    If Nombre.EndsWith("_AuditTrail_" & AuditTrailDb.TriggerTypes.Insert.ToString, StringComparison.OrdinalIgnoreCase) Then Tabla.Altas = True
                    If Nombre.EndsWith("_AuditTrail_" & AuditTrailDb.TriggerTypes.Update.ToString, StringComparison.OrdinalIgnoreCase) Then Tabla.Modificaciones = True
                    If Nombre.EndsWith("_AuditTrail_" & AuditTrailDb.TriggerTypes.Delete.ToString, StringComparison.OrdinalIgnoreCase) Then Tabla.Bajas = True
                End While
            End Using

            Using DR As DbDataReader = AuditTrailDb.GetColumns()
                If DR Is Nothing Then
                    FENLEREN.Windows.Tools.Tools.ShowDbErrorMessage()
                    Exit Sub
                End If
                While DR.Read
                    Dim Tabla As AuditTable = FindTable(DR("Esquema").ToString, DR("Tabla").ToString)
                    ' A configured column that has no node in the tree is skipped rather than
                    ' added.
                    If Tabla Is Nothing OrElse Not Tabla.ColumnNodes.ContainsKey(DR("Columna").ToString) Then Continue While
                    Tabla(DR("Columna").ToString) = True
                End While
            End Using
        End Sub

        ''' <summary>
        ''' A checked or unchecked node passes its state down to the nodes under it.
        ''' </summary>
        Private Sub TvTablas_AfterCheck(ByVal sender As Object, ByVal e As TreeViewEventArgs) Handles TvTablas.AfterCheck
            ' Checks set by code arrive with Action Unknown, and that includes the assignments in
            ' SetChildren. Exiting on them keeps each child from restarting the cascade, so only a
            ' user click spreads its state down.
            If e.Action = TreeViewAction.Unknown Then Exit Sub
            SetChildren(e.Node, e.Node.Checked)
        End Sub

        Private Shared Sub SetChildren(ByVal Nodo As TreeNode, ByVal Valor As Boolean)
            For Each Hijo As TreeNode In Nodo.Nodes
                Hijo.Checked = Valor
                SetChildren(Hijo, Valor)
            Next
        End Sub

        Private Sub CmdAceptar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CmdAceptar.Click
            Me.Cursor = Cursors.WaitCursor
            Try
                ' All tables are written in one transaction. If any step fails, everything is
                ' rolled back, so the database keeps its previous configuration in full.
                Using TRS As SqlTransaction = DirectCast(Preferences.CurrentConection.NewTransaction, SqlTransaction)
                    For Each Tabla As AuditTable In Grupos.TableList
                        Dim Esquema As String = Esquemas(Tabla.Name)
                        Dim Columnas As New List(Of String)
                        For Each Columna As TreeNode In Tabla.ColumnNodes
                            If Columna.Checked Then Columnas.Add(Columna.Name)
                        Next

                        ' AndAlso stops at the first step that fails, so later triggers for that
                        ' table are not attempted. The column list is written first, and the same
                        ' checked columns are passed to every trigger. For example, with Altas
                        ' checked and Bajas unchecked, the Insert trigger is created and the
                        ' Delete trigger is dropped.
                        Dim Ok As Boolean = AuditTrailDb.UpdateColumns(TRS, Esquema, Tabla.Name, Columnas.ToArray) AndAlso
                            SetTrigger(TRS, Esquema, Tabla.Name, AuditTrailDb.TriggerTypes.Insert, Tabla.Altas, Columnas) AndAlso
                            SetTrigger(TRS, Esquema, Tabla.Name, AuditTrailDb.TriggerTypes.Update, Tabla.Modificaciones, Columnas) AndAlso
                            SetTrigger(TRS, Esquema, Tabla.Name, AuditTrailDb.TriggerTypes.Delete, Tabla.Bajas, Columnas)
                        If Not Ok Then
                            TRS.Rollback()
                            FENLEREN.Windows.Tools.Tools.ShowDbErrorMessage()
                            ' The Finally block still restores the cursor. DialogResult stays
                            ' unset, so the dialog remains open and the user can retry or cancel.
                            Exit Sub
                        End If
                    Next
                    TRS.Commit()
                End Using
            Finally
                Me.Cursor = Cursors.Default
            End Try

            ' This is reached only after a successful commit.
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()
        End Sub

        Private Shared Function SetTrigger(ByVal TRS As SqlTransaction, ByVal Esquema As String, ByVal Tabla As String, ByVal Tipo As AuditTrailDb.TriggerTypes, ByVal Activo As Boolean, ByVal Columnas As List(Of String)) As Boolean
            ' An active kind has its trigger created with the checked columns, and an inactive
            ' kind has its trigger dropped. Either call reports success as a Boolean, which feeds
            ' the AndAlso chain in CmdAceptar_Click.
            If Activo Then Return AuditTrailDb.CreateTrigger(TRS, Esquema, Tabla, Tipo, Columnas.ToArray)
            Return AuditTrailDb.DropTrigger(TRS, Esquema, Tabla, Tipo)
        End Function

    End Class

End Namespace
