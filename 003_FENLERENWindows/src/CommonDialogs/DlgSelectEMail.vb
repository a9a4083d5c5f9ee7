' Lets the user pick e-mail recipients for a customer or supplier from a checkable contact list
' and returns them as MAPI Recipient objects. ShowClientes and ShowProveedores each fill the list
' through their loader, skip the dialog when there are zero or one usable addresses, and otherwise
' show it modally and collect the checked rows. Every row holds name, address, source note and a
' running counter, and the Recipient is built from the first two. OK is enabled only while at
' least one row is checked, and F5 acts as OK.
Imports Pribeza.IO.MAPI

Namespace CommonDialogs
Public Class DlgSelectEMail

    Private Sub CmdCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdCancel.Click
        DialogResult = DialogResult.Cancel
        Close()
    End Sub

    Private Sub CmdOk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdOk.Click
        DialogResult = DialogResult.OK
        Close()
    End Sub

    Private Sub CmdSelectAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdSelectAll.Click
        LstContactos.CheckAllItems()
    End Sub

    ''' <summary>
    ''' Also fires when the loaders check a default row, so OK is already enabled when the dialog
    ''' opens with a preselection.
    ''' </summary>
    Private Sub LstContactos_ItemChecked(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckedEventArgs) Handles LstContactos.ItemChecked
        Try
            CmdOk.Enabled = LstContactos.CheckedItems.Count > 0
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' F5 is matched on the key code alone, so Shift+F5 or Ctrl+F5 also confirm. True is returned
    ''' even when OK is disabled, so F5 never reaches the controls.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        Dim EventArgs As New PreviewKeyDownEventArgs(keyData)
        Select Case EventArgs.KeyCode
            Case Keys.F5
                If CmdOk.Enabled Then CmdOk.PerformClick()
            Case Else
                Return MyBase.ProcessCmdKey(msg, keyData)
        End Select
        Return True
    End Function

    ''' <summary>
    ''' Nothing means a load failure or cancellation, while an empty array means no row had a valid
    ''' address. A single valid address is returned without showing the dialog, whether or not it
    ''' matches a default. Default lists addresses to pre-check.
    ''' </summary>
    Public Function ShowClientes(ByVal ID As String, ByVal Delegacion As String, ByVal ParamArray [Default] As String()) As Recipient()
        Dim ReturnValue As New List(Of Recipient)
        If LoadClientes(ID, Delegacion, [Default]) = False Then Return Nothing
        If LstContactos.Items.Count = 0 Then Return ReturnValue.ToArray
        If LstContactos.Items.Count = 1 Then
            ReturnValue.Add(New Recipient(LstContactos.Items.Item(0).SubItems(0).Text, LstContactos.Items.Item(0).SubItems(1).Text))
            Return ReturnValue.ToArray
        End If
        ' Closing the window without OK also yields Cancel, so it returns Nothing as well.
        If ShowDialog() = System.Windows.Forms.DialogResult.Cancel Then
            Return Nothing
        End If
        For Each LI As ListViewItem In LstContactos.CheckedItems
            ReturnValue.Add(New Recipient(LI.SubItems(0).Text, LI.SubItems(1).Text))
        Next
        Return ReturnValue.ToArray
    End Function

    ''' <summary>
    ''' Follows the same return rules as ShowClientes, but the preselection is simply the first row
    ''' after sorting.
    ''' </summary>
    Public Function ShowProveedores(ByVal ID As String) As Recipient()
        Dim ReturnValue As New List(Of Recipient)
        If LoadProveedores(ID) = False Then Return Nothing
        If LstContactos.Items.Count = 0 Then Return ReturnValue.ToArray
        If LstContactos.Items.Count = 1 Then
            ReturnValue.Add(New Recipient(LstContactos.Items.Item(0).SubItems(0).Text, LstContactos.Items.Item(0).SubItems(1).Text))
            Return ReturnValue.ToArray
        End If
        If ShowDialog() = System.Windows.Forms.DialogResult.Cancel Then
            Return Nothing
        End If
        For Each LI As ListViewItem In LstContactos.CheckedItems
            ReturnValue.Add(New Recipient(LI.SubItems(0).Text, LI.SubItems(1).Text))
        Next
        Return ReturnValue.ToArray
    End Function

    ''' <summary>
    ''' Queries five sources in order: the branch record, the customer's main and invoicing
    ''' addresses, branch contacts, and contacts with no branch. Only rows with a valid address are
    ''' added.
    ''' </summary>
    Private Function LoadClientes(ByVal ID As String, ByVal Delegacion As String, ByVal ParamArray [Default] As String()) As Boolean
        Dim sSQL As String
        ' The explicit collation on the first branch takes precedence over the column collations
        ' of the later branches, giving the unioned name column one collation. The literals in the
        ' third column label where each address came from.
        sSQL = String.Format("SELECT Nombre COLLATE Modern_Spanish_CI_AI AS Nombre, email, 'Delegación' AS Notas FROM {0}.Delegaciones 
                                    WHERE Cliente = @ID AND ID = @Delegacion
                                  UNION ALL
                                  SELECT NombreFiscal, email, 'Principal' FROM {1}.Clientes WHERE ID = @ID
                                  UNION ALL
                                  SELECT NombreFiscal, EmailFacturas, 'Facturación' FROM {2}.Clientes WHERE ID = @ID
                                  UNION ALL
                                  SELECT Nombre, email, Notas FROM {3}.Contactos WHERE Cliente = @ID AND Delegacion = @Delegacion
                                  UNION ALL 
                                  SELECT Nombre, email, Notas FROM {4}.Contactos WHERE Cliente = @ID AND Delegacion IS NULL", _
                              FENLEREN.Data.GlobalCompoments.Preferences.CurrentSchema, _
                              FENLEREN.Data.GlobalCompoments.Preferences.CurrentSchema, _
                              FENLEREN.Data.GlobalCompoments.Preferences.CurrentSchema, _
                              FENLEREN.Data.GlobalCompoments.Preferences.CurrentSchema, _
                              FENLEREN.Data.GlobalCompoments.Preferences.CurrentSchema)
        Using Reader As System.Data.Common.DbDataReader = Pribeza.Data.IConn.DefaultConnection.ExecuteRead(sSQL, _
                                                                                                         New System.Data.SqlClient.SqlParameter("@ID", ID), _
                                                                                                         New System.Data.SqlClient.SqlParameter("@Delegacion", Delegacion))
            ' A Nothing reader is the connection's failure signal, and the message is taken from
            ' its last error. Returning False makes the Show method return Nothing.
            If Reader Is Nothing Then
                MessageBox.Show("Se ha producido un error al leer de la base de datos:" & vbCrLf & _
                                Pribeza.Data.IConn.DefaultConnection.LastErrorMsg.Message, "Error en la Base de datos", _
                                MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If
            ' Counts only accepted rows. Its value goes into the fourth column, so with rows A, B
            ' (no address) and C the counters are 1 for A and 2 for C.
            Dim ItemIndex As Integer = 0
            Do While Reader.Read
                ' The DBNull test must run first, because CStr of DBNull throws. AndAlso stops
                ' evaluation before the conversion.
                If IsDBNull(Reader.Item("email")) = False AndAlso String.IsNullOrEmpty(CStr(Reader.Item("email"))) = False AndAlso FENLEREN.Data.Validations.Validations.ValidateEmail(CStr(Reader.Item("email"))) Then
                    Dim MyItem As New ListViewItem(Reader.Item("Nombre").ToString)
                    MyItem.SubItems.Add(Reader.Item("email"))
                    MyItem.SubItems.Add(Reader.Item("Notas"))
                    ItemIndex += 1
                    MyItem.SubItems.Add(ItemIndex.ToString)
                    LstContactos.Items.Add(MyItem)
                    ' Defaults are tried only while nothing is checked yet, so at most one row is
                    ' preselected: the first row whose address equals any non-empty default.
                    If LstContactos.CheckedIndices.Count = 0 Then
                        For Each D As String In [Default]
                            If Not String.IsNullOrEmpty(D) Then
                                If Reader.Item("Email") = D Then
                                    MyItem.Checked = True
                                    ' Stops scanning the defaults once this row is checked.
                                    Exit For
                                End If
                            End If
                        Next
                    End If
                End If
            Loop
            ' Sizing to content and then to header leaves each column wide enough for its header
            ' text.
            LstContactos.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
            LstContactos.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
            ' Index 3 is the counter column, so sorting on it ascending follows the order in which
            ' rows were read.
            LstContactos.Sort(3, SortOrder.Ascending)
        End Using
        Return True
    End Function

    ''' <summary>
    ''' Reads the supplier's main address and its contacts. Both parts are limited to records where
    ''' EsAcreedor is 0.
    ''' </summary>
    Private Function LoadProveedores(ByVal ID As String) As Boolean
        Dim sSQL As String
        sSQL = String.Format("SELECT NombreFiscal AS Nombre, email, 'Principal' AS Notas FROM {0}.Proveedores 
                                    WHERE ID = @ID AND EsAcreedor = 0
                                  UNION ALL 
                                  SELECT Nombre, email, Notas FROM {1}.Contactos 
                                    WHERE Proveedor = @ID AND EsAcreedor = 0", _
                              FENLEREN.Data.GlobalCompoments.Preferences.CurrentSchema, _
                              FENLEREN.Data.GlobalCompoments.Preferences.CurrentSchema)
        Using Reader As System.Data.Common.DbDataReader = Pribeza.Data.IConn.DefaultConnection.ExecuteRead(sSQL, _
                                                                                                         New System.Data.SqlClient.SqlParameter("@ID", ID))
            If Reader Is Nothing Then
                MessageBox.Show("Se ha producido un error al leer de la base de datos:" & vbCrLf & _
                                Pribeza.Data.IConn.DefaultConnection.LastErrorMsg.Message, "Error en la Base de datos", _
                                MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If
            Dim ItemIndex As Integer = 0
            Do While Reader.Read
                ' The same address filter as for customers applies. The DBNull test must come
                ' before CStr.
                If IsDBNull(Reader.Item("email")) = False AndAlso String.IsNullOrEmpty(CStr(Reader.Item("email"))) = False AndAlso FENLEREN.Data.Validations.Validations.ValidateEmail(CStr(Reader.Item("email"))) Then
                    Dim MyItem As New ListViewItem(Reader.Item("Nombre").ToString)
                    MyItem.SubItems.Add(Reader.Item("email"))
                    MyItem.SubItems.Add(Reader.Item("Notas"))
                    ItemIndex += 1
                    MyItem.SubItems.Add(ItemIndex.ToString)
                    LstContactos.Items.Add(MyItem)
                End If
            Loop
            LstContactos.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
            LstContactos.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
            LstContactos.Sort(3, SortOrder.Ascending)
            ' Runs after the sort, so the row checked is the first one in display order. Checking
            ' it raises ItemChecked, which enables OK.
            If LstContactos.Items.Count > 0 Then LstContactos.Items.Item(0).Checked = True
        End Using
        Return True
    End Function
End Class
End Namespace
