' Loads the lines of one ticket into a checkable list, lets the user pick some, and turns the
' picked lines into an SQL filter. SelectLines must run first: it fills LstLineas, checks every
' row and stores each row's ID in its Tag. IDArray then reads the checked rows to build the WHERE
' clause.
Imports Pribeza.Data
Imports FENLEREN.Data
Namespace Movimientos.TPV
Public Class DlgLineasRegalos

    Public Function SelectLines(ByVal ID As String) As DialogResult
        ' The ticket ID is passed through ToSqlString before being inserted, and rows keep their
        ' SortIndex order.
        Dim SQL As String = String.Format("SELECT ID, Articulo, Descripcion, Unidades FROM {0}.LineasTickets WHERE Ticket={1} ORDER BY SortIndex", _
                                          Preferences.CurrentSchema, _
                                          Pribeza.Data.DbFieldText.ToSqlString(ID))

        Using rdLineas As System.Data.Common.DbDataReader = Preferences.CurrentConection.ExecuteRead(SQL)
            While Not rdLineas Is Nothing AndAlso rdLineas.Read()
                Dim Item As New ListViewItem(rdLineas.Item("Articulo").ToString)
                Item.SubItems.Add(rdLineas.Item("Descripcion").ToString)
                ' Decimals come from the company setting; the TriState arguments keep a leading
                ' zero, use no parentheses for negatives and group digits.
                Dim Cantidad As String = FormatNumber(rdLineas.Item("Unidades"), Preferences.CurrentEmpresa.DecimalesUnidades, TriState.True, TriState.False, TriState.True)
                Item.SubItems.Add(Cantidad)
                Me.LstLineas.Items.Add(Item)
                ' Every line starts checked, so accepting without changes selects all of them.
                Item.Checked = True
                Item.Tag = rdLineas.Item("ID")
            End While
        End Using

        Me.LstLineas.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
        Me.LstLineas.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
        ' The description column takes the leftover width. For example, a list 500 wide with
        ' columns of 80 and 60 gives 360.
        Me.ClNombre.Width = Me.LstLineas.Width - (Me.ClArticulo.Width + Me.ClCantidad.Width)

        ' With exactly one line the form is never shown, and IDArray returns that line's ID
        ' because it is already checked. With zero lines the dialog is still shown.
        If Me.LstLineas.Items.Count = 1 Then
            'Si sólo hay una línea se sale con OK
            Return System.Windows.Forms.DialogResult.OK
        Else
            Return ShowDialog()
        End If
    End Function
    ''' <summary>
    ''' Devuelve la condición para recuperar las lineas que se van a utilizar 
    ''' </summary>
    Public ReadOnly Property IDArray() As String
        Get
            Dim ItemsIDs As New List(Of String)
            For Each Item As ListViewItem In LstLineas.CheckedItems
                If Not Item.Tag Is Nothing Then
                    ItemsIDs.Add(DbFieldText.ToSqlString(Item.Tag))
                End If
            Next
            If ItemsIDs.Count = 0 Then
                Return String.Empty
            Else
                ' Two checked rows give " WHERE ID IN (a, b)", with each ID quoted by ToSqlString.
                Return " WHERE ID IN (" & String.Join(", ", ItemsIDs.ToArray) & ")"
            End If
        End Get
    End Property

    Private Sub CmdCheckAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdCheckAll.Click
        For Each Item As ListViewItem In LstLineas.Items
            Item.Checked = True
        Next
    End Sub
    Private Sub CmdUnchekAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdUnchekAll.Click
        For Each Item As ListViewItem In LstLineas.Items
            Item.Checked = False
        Next
    End Sub
    Private Sub CmdCancelar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdCancelar.Click
        DialogResult = System.Windows.Forms.DialogResult.Cancel
        Close()
    End Sub
    Private Sub CmdImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdImprimir.Click
        ' OK from this button therefore always comes with at least one checked line.
        If Me.LstLineas.CheckedItems.Count = 0 Then
            MessageBox.Show("No ha seleccionado ninguna linea para imprimir!", "Datos Requeridos", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If
        DialogResult = System.Windows.Forms.DialogResult.OK
        Close()
    End Sub

End Class
End Namespace
