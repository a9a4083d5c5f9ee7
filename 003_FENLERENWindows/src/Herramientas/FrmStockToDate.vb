' Records a stock checkpoint as of a value date and shows its saved detail lines grouped by
' warehouse in a read-only view. The generate button first has Articulos.RecalStock compute stock
' into a table whose name it returns. One transaction then saves the TStockToDate header and
' copies the nonzero rows into DetalleStockToDate under that header's ID. Finally the form is
' cleared and the new ID is validated in the code box to show the record. Save and modification
' tracking are overridden so the view never writes edits.
Imports FENLEREN.Windows.Components
Imports FENLEREN.Data.GlobalCompoments
Imports FENLEREN.Data.Methods
Imports FENLEREN.Windows.Tools
Imports Pribeza.Data
Imports System.Data.SqlClient
Imports System.Data.Common
Imports FENLEREN.Data.Maestros.Articulos

Namespace Herramientas
<BlockableForm("Herramientas","Checkpoint de existencias")> _
Public Class FrmStockToDate
    Inherits BaseWindow

    Public Sub New()
        InitializeComponent()

        ' Save is hidden because Save only returns True, and the secondary strip's items are
        ' merged into the main strip.
        CmdSave.Visible = False
        ToolStripManager.Merge(SecondaryStrip, MainStrip)
    End Sub

    Public Overrides Function Save() As Boolean
        Return True 'the subs are executed in read only mode, and no need to save any data

    End Function

    Protected Overrides Sub OnModifiedChanged(ByVal e As System.EventArgs)
        MyBase.Modified = False 'No altera el modo de lectura, ni permite grabar cambios en la vista
        MyBase.OnModifiedChanged(e)
    End Sub


    Protected Overrides Sub OnDBLoadFields(ByVal e As System.EventArgs)

        ' The same schema fills all five placeholders and rows are filtered by the current header
        ' ID. The left joins keep rows whose lookup names are missing, and the select order
        ' matters: Almacen is column 9 and NombreAlmacen column 10.
        Dim sql As String = String.Format("SELECT A.Articulo, C.Nombre AS NombreArticulo, ISNULL(A.Variante, '') AS Variante, ISNULL(D.Nombre, '') AS NombreVariante, 
		                                A.Ubicacion, A.Lote, A.Stock, A.PMP, E.Nombre AS UndMedida, A.Almacen, B.Nombre AS NombreAlmacen
	                                FROM {0}.DetalleStockToDate A
	                                LEFT JOIN {1}.Almacenes B ON B.ID = A.Almacen
	                                LEFT JOIN {2}.Articulos C ON C.ID = A.Articulo
	                                LEFT JOIN {3}.Variantes D ON D.ID = A.Variante AND D.Articulo = A.Articulo
	                                LEFT JOIN {4}.UnidMedidas E ON E.ID = C.UndMedida
	                                WHERE Parent = @ID", Preferences.CurrentSchema, Preferences.CurrentSchema, Preferences.CurrentSchema, Preferences.CurrentSchema, Preferences.CurrentSchema)
        Dim dt As System.Data.DataTable = Preferences.CurrentConection.ExecuteReadToTable(sql, New SqlParameter("@ID", TStockToDate.ID))
        LstExistencias.BeginUpdate()
        ' Grouping is switched off before the data is replaced, then rebuilt on Almacen with the
        ' header "{9}: {10}", which shows each warehouse's ID and name.
        LstExistencias.DisableVirtualGroups()
        LstExistencias.SetVirtualData(dt)
        LstExistencias.EnableVirtualGroups("Almacen", "{9}: {10}", "Almacen")

        LstExistencias.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
        LstExistencias.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
        LstExistencias.EndUpdate()
        MyBase.OnDBLoadFields(e)
    End Sub

    Protected Overrides Sub OnDBClearFields(ByVal e As System.EventArgs)
        ' Passing Nothing empties the list when the form is cleared.
        LstExistencias.SetVirtualData(Nothing)
        MyBase.OnDBClearFields(e)
    End Sub

    Private Sub TsNewStockDate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TsNewStockDate.Click
        'genera los registros de stocktodate y la tabla temporal donde guardar el resultado

        If TxtCodigo.Text <> "." OrElse TStockToDate.Found Then
            MessageBox.Show("Genere un nuevo registro antes de pulsar este botón", "Se requiere un registro nuevo", MessageBoxButtons.OK, MessageBoxIcon.Information) : Return
        End If
        If TxtFecha.DateValue.HasValue = False OrElse TxtFechaValor.DateValue.HasValue = False Then
            MessageBox.Show("Debe indicar una fecha válida", "Indicar fecha", MessageBoxButtons.OK, MessageBoxIcon.Information) : Return
        End If

        Dim tabla As String = String.Empty
        ' RecalStock returns the result table's name through tabla; if it fails, nothing has been
        ' written to the header yet.
        If Not Articulos.RecalStock(Preferences.CurrentConection, Preferences.CurrentSchema, TxtFechaValor.DateValue.Value, tabla) Then
            ShowDbErrorMessage() : Return
        End If

        'Proceso normal
        Dim resultado As String
        ' An early Return disposes tn without Commit, so the header and detail rows are both
        ' discarded.
        Using tn As SqlTransaction = Preferences.CurrentConection.NewTransaction
            TStockToDate.Clear()
            TStockToDate.Fecha = TxtFecha.DateValue.Value
            TStockToDate.FechaValor = TxtFechaValor.DateValue.Value
            TStockToDate.Comentario = TxtComentario.Text
            ' The ID read after Update becomes @Parent for the detail rows.
            If Not TStockToDate.Update(tn) Then ShowDbErrorMessage() : Return

            'Copiar el stock de stocktodate
            Dim csql As String = String.Format("INSERT INTO {0}.DetalleStockToDate(Parent, Articulo, Variante, Almacen, Ubicacion, Lote, Stock, PMP)
                                            SELECT @Parent, Articulo, Variante, Almacen, Ubicacion, Lote, Stock, PMP FROM {1}
                                            WHERE Stock <> 0", Preferences.CurrentSchema, tabla)
            ' Only rows with Stock <> 0 are copied.
            If Not Preferences.CurrentConection.ExecuteNonQuery(csql, tn, New SqlParameter("@Parent", TStockToDate.ID)) Then ShowDbErrorMessage() : Return
            tn.Commit()
        End Using

        Maestros.Articulos.FrmArticulos.RecalculaStock(False)
        ' The ID is saved before ClearForm, then written back and validated to reopen the new
        ' record.
        resultado = TStockToDate.ID
        Me.ClearForm()
        TxtCodigo.Text = resultado
        TxtCodigo.Validar()
    End Sub

End Class
End Namespace
