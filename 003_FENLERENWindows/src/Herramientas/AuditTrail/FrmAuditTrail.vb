' Searches and purges audit-trail records in a Windows form. The constructor builds a report over
' the column-change table (C), joined to its table entries (B) and, through them, to the master
' entries (A), and defines the filters and the result columns. The search button runs that report
' into the virtual result list. Selecting a row loads the field changes of that table entry into
' the detail list. The delete button removes every master entry behind the listed rows, and F3 and
' F12 trigger search and delete from anywhere on the form.
Imports Pribeza.Data

Namespace Herramientas.AuditTrail

    <FENLEREN.Windows.Components.BlockableForm("Herramientas", "Audit Trail")>
    Public Class FrmAuditTrail

        Private RD As ReportDefinition

        Public Sub New()
            InitializeComponent()

            LstBusqueda.AllowRemove = True

            ' The report starts from the column table but shows only A and B columns, so Distinct
            ' collapses the one-row-per-changed-field join to one row per table entry.
            RD = New ReportDefinition(FENLEREN.Data.GlobalCompoments.Preferences.CurrentConection, "AuditTrail_Columns", "Main", "C") With {.Distinct = True}

            ' C joins to B many-to-one, and the nested relation carries the join on to the master
            ' table A, giving the aliases A, B and C that the filters and columns use.
            RD.AddRelation("Main", "AuditTrail_Tables", "Parent", "ID", RelationType.ManyToOne, "B",
                          New SearchRelation("Main", "AuditTrail", "Parent", "ID", RelationType.ManyToOne, "A"))

            RD.AddDatePickerFilter("Desde fecha", SearchCondition.MayorIgual, "A.Fecha")
            RD.AddDatePickerFilter("Hasta fecha", SearchCondition.MenorIgual, "A.Fecha")
            RD.AddNumericFilter("Main ID", SearchCondition.Equal, "A.ID")
            RD.AddTextFilter("Usuario", SearchCondition.Equal, "A.Usuario")
            RD.AddTextFilter("Equipo", SearchCondition.Contains, "A.Equipo")
            RD.AddTextFilter("Comentario", SearchCondition.Contains, "A.Comentario")
            RD.AddTextFilter("Esquema", SearchCondition.Equal, "B.Esquema")
            RD.AddTextFilter("Tabla", SearchCondition.Equal, "B.Tabla")
            RD.AddTextFilter("ID del Registro", SearchCondition.Equal, "B.IDX")
            ' The option order must stay in step with the codes decoded in TypeColumn: 0 is
            ' insertion, 1 is modification, and anything else is deletion.
            Dim X As SearchComboBoxField = RD.AddComboBoxFilter("Tipo de instrucción SQL", SearchCondition.Equal, New String() {"Inserción", "Modificación", "Borrado"}, "B.Tipo")
            X.ResultType = Pribeza.WinForms.DbContentType.Int
            X.CanDelete = True

            RD.AddTextFilter("Campo Modificado", SearchCondition.Contains, "C.FieldName")
            RD.AddTextFilter("Valor Anterior", SearchCondition.Contains, "C.OldValue")
            RD.AddTextFilter("Valor Posterior", SearchCondition.Contains, "C.NewValue")

            ' Any Tipo other than 0 or 1 is shown as Borrado.
            Dim TypeColumn As String = "CASE B.Tipo WHEN 0 THEN 'Inserción' WHEN 1 THEN 'Modificación' ELSE 'Borrado' END"

            RD.AddColumn("A.Fecha").Format.CustomFormat = "dd/MM/yyyy HH:mm:ss"
            ' MainID and TableID are read back from the list by the delete and selection handlers.
            RD.AddColumn("A.ID", "MainID")
            RD.AddColumn("B.ID", "TableID")
            RD.AddColumn("A.Usuario")
            RD.AddColumn("A.Equipo")
            RD.AddColumn("B.Esquema")
            RD.AddColumn("B.Tabla")
            RD.AddColumn(TypeColumn, "Tipo")
            RD.AddColumn("B.IDX")
            RD.AddColumn("A.Comentario")

        End Sub

        ''' <summary>
        ''' Handled at form level, so F3 and F12 work whichever control has focus; returning True
        ''' stops the key from going any further.
        ''' </summary>
        Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
            Dim KE As New KeyEventArgs(keyData)
            Select Case KE.KeyCode
                Case Keys.F3
                    TsBuscar.PerformClick()
                    Return True
                Case Keys.F12
                    TsBorrar.PerformClick()
                    Return True
                Case Else
                    Return MyBase.ProcessCmdKey(msg, keyData)
            End Select
        End Function

        Private Sub TsConfigurar_Click(sender As Object, e As EventArgs) Handles TsConfigurar.Click
            FENLEREN.Windows.Tools.Tools.ShowDialog(GetType(DlgConfigAudit))
        End Sub

        Private Sub TsBuscar_Click(sender As Object, e As EventArgs) Handles TsBuscar.Click
            ' Nothing signals a database failure, which is reported and leaves the current list
            ' untouched.
            Dim DT As System.Data.DataTable = RD.CreateDataTable(True, Me)
            If DT Is Nothing Then
                FENLEREN.Windows.Tools.Tools.ShowDbErrorMessage()
                Exit Sub
            End If
            LstBusqueda.BeginUpdate()
            Dim TSFormat As New SearchResult.ResultFormat With {.CustomFormat = "dd/MM/yyyy HH:mm:ss"}
            ' A single format is supplied, carrying the same timestamp pattern used for A.Fecha.
            LstBusqueda.SetVirtualData(DT, New SearchResult.ResultFormat() {TSFormat})
            LstBusqueda.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
            LstBusqueda.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
            LstBusqueda.EndUpdate()
        End Sub

        Private Sub LstBusqueda_SelectedIndexChanged(sender As Object, e As EventArgs) Handles LstBusqueda.SelectedIndexChanged
            ' With no selection the detail list is emptied, so it never shows changes of a row
            ' that is no longer selected.
            If LstBusqueda.SelectedIndices.Count = 0 Then
                LstDetalle.SetVirtualData(CType(Nothing, System.Data.DataTable))
                Exit Sub
            End If
            ' The table-entry ID is parsed from the TableID column text; because it becomes an
            ' Integer, only digits are concatenated into the query.
            Dim ID As Integer = CInt(LstBusqueda.GetVirtualItem(LstBusqueda.SelectedIndices(0)).SubItems(ClIDTabla.Index).Text)
            Dim CMD As String = "SELECT FieldName, OldValue, NewValue FROM Main.AuditTrail_Columns WHERE Parent = " & ID.ToString
            Dim DT As System.Data.DataTable = FENLEREN.Data.GlobalCompoments.Preferences.CurrentConection.ExecuteReadToTable(CMD)
            If DT Is Nothing Then
                FENLEREN.Windows.Tools.Tools.ShowDbErrorMessage()
                LstDetalle.SetVirtualData(CType(Nothing, System.Data.DataTable))
                Exit Sub
            End If
            LstDetalle.BeginUpdate()
            LstDetalle.SetVirtualData(DT)
            LstDetalle.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
            LstDetalle.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
            LstDetalle.EndUpdate()
        End Sub

        Private Sub TsBorrar_Click(sender As Object, e As EventArgs) Handles TsBorrar.Click

            ' An empty result list means there is nothing to delete.
            If LstBusqueda.VirtualListSize = 0 Then Exit Sub

            Dim QuestionTxt As String = "Se procederán a borrar todos los registros maestros contenidos en la lista," & vbCrLf &
                        "y en consecuencia todos los registros de tabla vinculados con estos, aún cuando no se muestren en la lista." & vbCrLf &
                            "¿Desea continuar de todos modos?"

            ' No is the default button, so pressing Enter does not delete anything.
            If MessageBox.Show(QuestionTxt, "¿Borrar Audit Trail?", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.No Then
                Exit Sub
            End If

            Dim MasterIDList As New List(Of String)

            ' Several table rows can share one master entry, so the IDs are deduplicated; rows
            ' with MainID 5, 5 and 7 yield "5, 7". The list is never empty here, because at least
            ' one row exists.
            For Cont As Integer = 0 To LstBusqueda.VirtualListSize - 1
                Dim MasterID As Integer = CInt(LstBusqueda.GetVirtualItem(Cont).SubItems(ClIDMaestro.Index).Text)
                If Not MasterIDList.Contains(CStr(MasterID)) Then
                    MasterIDList.Add(MasterID.ToString)
                End If
            Next

            ' Only the master table is targeted, and every master ID that appears in the listed
            ' rows is included.
            Dim TextCommand As String = String.Format("DELETE FROM Main.AuditTrail WHERE ID IN ({0})", String.Join(", ", MasterIDList.ToArray))

            If Not FENLEREN.Data.GlobalCompoments.Preferences.CurrentConection.ExecuteNonQuery(TextCommand) Then
                FENLEREN.Windows.Tools.Tools.ShowDbErrorMessage()
                Exit Sub
            End If
            ' The result list is cleared only after the delete succeeds, so its rows no longer
            ' point to master entries that have been removed.
            LstBusqueda.SetVirtualData(CType(Nothing, System.Data.DataTable))

        End Sub

    End Class
End Namespace
