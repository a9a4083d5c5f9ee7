' Fills the supplier fiscal fields of the received-invoice record TFacturasRecibidas before a
' purchase conformation is saved, and handles a few form events. When ChkDatosProveedor is ticked,
' the fields come from the supplier master record TProveedores. Otherwise they are gathered from
' every delivery note or return behind the rows of DgvDetalle, and all those documents must agree
' field by field. The document reads run inside the caller's SqlTransaction. The remaining
' handlers set or clear error text on the due-dates grid and rerun the search when the invoice
' type changes.
Imports Pribeza.WinForms
Imports FENLEREN.Data.Movimientos.Almacen
Imports FENLEREN.Data.Movimientos.Contabilidad
Imports FENLEREN.Data.Maestros.Clientes
Imports Pribeza.Data

Namespace Movimientos.Compras
    Partial Public Class FrmConformaCompras
        Inherits Components.BaseDialog

        ''' <summary>
        ''' Returns True once every supplier fiscal field of TFacturasRecibidas is assigned. Returns
        ''' False after showing a message if a document can't be read or the documents disagree. TRS
        ''' must be the open transaction the caller uses for the save, because every document is
        ''' read through it.
        ''' </summary>
        Private Function AsignaDatosFiscalesProveedor(ByRef TRS As SqlClient.SqlTransaction) As Boolean
            ' Ticked box: copy straight from the supplier already loaded in TProveedores, with no
            ' document reads and no consistency checks.
            If Me.ChkDatosProveedor.Checked Then
                Me.TFacturasRecibidas.Pais = Me.TProveedores.Pais
                Me.TFacturasRecibidas.PrApellido1 = Me.TProveedores.Apellido1
                Me.TFacturasRecibidas.PrApellido2 = Me.TProveedores.Apellido2
                Me.TFacturasRecibidas.PrCp = Me.TProveedores.CP
                Me.TFacturasRecibidas.PrDomicilio = Me.TProveedores.Domicilio
                Me.TFacturasRecibidas.PrNif = Me.TProveedores.NIF
                Me.TFacturasRecibidas.PrTipoNIF = Me.TProveedores.TipoNIF
                Me.TFacturasRecibidas.PrNombre = Me.TProveedores.Nombre
                Me.TFacturasRecibidas.PrNombreComercial = Me.TProveedores.NombreComercial
                Me.TFacturasRecibidas.PrNombreFiscal = Me.TProveedores.NombreFiscal
                ' The invoice's supplier code is the master record's ID, not a value taken from
                ' the documents.
                Me.TFacturasRecibidas.Proveedor = Me.TProveedores.ID
                Me.TFacturasRecibidas.PrPoblacion = Me.TProveedores.Poblacion
                Me.TFacturasRecibidas.PrProvincia = Me.TProveedores.Provincia
                Me.TFacturasRecibidas.PrTelefonos = Me.TProveedores.Tlfs
                Return True
            Else
                ' Collects each fiscal field under a fixed key as the documents are checked. The
                ' same key names are read back after the loops, so a key renamed here must be
                ' renamed there too.
                Dim DatosProveedor As New System.Collections.Generic.Dictionary(Of String, String)
                ' One reader of each kind is created and reused for every document. TDocumento
                ' merely points at whichever one matches the current document, and both are
                ' disposed when the loops end.
                Using TAlbaran As New AlbaranesCompra
                    Using TDevolucion As New DevolucionesCompra
                        Dim TDocumento As Pribeza.Data.DataTable
                        ' The dictionary is never reset between rows, so every document under
                        ' every detail row must carry the same supplier data, not just the
                        ' documents within one row.
                        For Each row As DGVRow In Me.DgvDetalle.Rows
                            ' The row's Tag lists its origin lines; each origin line's Tag is its document's item.
                            For Each Origen As DGVRow In CType(row.Tag, IEnumerable)
                                Dim ItemDocumento As System.Windows.Forms.ListViewItem = CType(Origen.Tag, System.Windows.Forms.ListViewItem)
                                ' The item's text "Alb" marks a delivery note; any other text is
                                ' read as a purchase return.
                                If ItemDocumento.Text = "Alb" Then
                                    TDocumento = TAlbaran
                                Else
                                    TDocumento = TDevolucion
                                End If
                                ' The document number is the item's subitem at ClNumDocumento's
                                ' column index, so that column's position in the list view decides
                                ' which number is read.
                                Dim NumDoc As String = ItemDocumento.SubItems(Me.ClNumDocumento.Index).Text
                                ' A failed read shows the generic database error and returns
                                ' False.
                                If Not TDocumento.Read(NumDoc, TRS) Then
                                    Tools.Tools.ShowDbErrorMessage()
                                    Return False
                                Else
                                    ' A read that finds no document rolls TRS back here before
                                    ' returning, so the caller gets False with the transaction
                                    ' already rolled back.
                                    If Not TDocumento.Found Then
                                        TRS.Rollback()
                                        MessageBox.Show("No se ha podido leer uno de los documentos seleccionados. Por favor, actualice el contenido de la pantalla e inténtelo de nuevo.", "Datos erróneos", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                        Return False
                                    End If
                                End If
                                ' Fields are checked in this fixed order, and the first False from
                                ' CompuAsigna stops the method with a message naming that field,
                                ' so later fields of that document are not checked. The supplier
                                ' code itself is checked first, before any fiscal detail.
                                If Not Me.CompuAsigna(DatosProveedor, "Proveedor", CStr(TDocumento("Proveedor")), TRS) Then
                                    MessageBox.Show("No es posible combinar los Albaranes seleccionados: El Código de proveedor es distinto en alguno de los documentos seleccionados", "Datos erróneos", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                    Return False
                                End If
                                ' Keys differ from column names: the PrNIF column is stored under
                                ' "Nif", which is what the assignment of PrNif reads later.
                                If Not Me.CompuAsigna(DatosProveedor, "Nif", CStr(TDocumento("PrNIF")), TRS) Then
                                    MessageBox.Show("No es posible combinar los Albaranes seleccionados: El NIF es distinto en alguno de los documentos seleccionados", "Datos erróneos", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                    Return False
                                End If
                                If Not Me.CompuAsigna(DatosProveedor, "TipoNif", CStr(TDocumento("PrTipoNIF")), TRS) Then
                                    MessageBox.Show("No es posible combinar los Albaranes seleccionados: El Tipo de NIF es distinto en alguno de los documentos seleccionados", "Datos erróneos", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                    Return False
                                End If
                                If Not Me.CompuAsigna(DatosProveedor, "Apellido1", CStr(TDocumento("PrApellido1")), TRS) Then
                                    MessageBox.Show("No es posible combinar los Albaranes seleccionados: Uno de los apellidos es distinto en alguno de los documentos seleccionados", "Datos erróneos", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                    Return False
                                End If
                                If Not Me.CompuAsigna(DatosProveedor, "Apellido2", CStr(TDocumento("PrApellido2")), TRS) Then
                                    MessageBox.Show("No es posible combinar los Albaranes seleccionados: Uno de los apellidos es distinto en alguno de los documentos seleccionados", "Datos erróneos", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                    Return False
                                End If
                                If Not Me.CompuAsigna(DatosProveedor, "NombreFiscal", CStr(TDocumento("PrNombreFiscal")), TRS) Then
                                    MessageBox.Show("No es posible combinar los Albaranes seleccionados: El Nombre Fiscal es distinto en alguno de los documentos seleccionados", "Datos erróneos", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                    Return False
                                End If
                                If Not Me.CompuAsigna(DatosProveedor, "NombreComercial", CStr(TDocumento("PrNombreComercial")), TRS) Then
                                    MessageBox.Show("No es posible combinar los Albaranes seleccionados: El Nombre Comercial es distinto en alguno de los documentos seleccionados", "Datos erróneos", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                    Return False
                                End If
                                If Not Me.CompuAsigna(DatosProveedor, "Nombre", CStr(TDocumento("PrNombre")), TRS) Then
                                    MessageBox.Show("No es posible combinar los Albaranes seleccionados: El Nombre de pila es distinto en alguno de los documentos seleccionados", "Datos erróneos", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                    Return False
                                End If
                                If Not Me.CompuAsigna(DatosProveedor, "Cp", CStr(TDocumento("PrCP")), TRS) Then
                                    MessageBox.Show("No es posible combinar los Albaranes seleccionados: El código postal es distinto en alguno de los documentos seleccionados", "Datos erróneos", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                    Return False
                                End If
                                If Not Me.CompuAsigna(DatosProveedor, "Domicilio", CStr(TDocumento("PrDomicilio")), TRS) Then
                                    MessageBox.Show("No es posible combinar los Albaranes seleccionados: El domicilio es distinto en alguno de los documentos seleccionados", "Datos erróneos", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                    Return False
                                End If
                                If Not Me.CompuAsigna(DatosProveedor, "Poblacion", CStr(TDocumento("PrPoblacion")), TRS) Then
                                    MessageBox.Show("No es posible combinar los Albaranes seleccionados: La población es distinta en alguno de los documentos seleccionados", "Datos erróneos", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                    Return False
                                End If
                                If Not Me.CompuAsigna(DatosProveedor, "Provincia", CStr(TDocumento("PrProvincia")), TRS) Then
                                    MessageBox.Show("No es posible combinar los Albaranes seleccionados: La provincia es distinto en alguno de los documentos seleccionados", "Datos erróneos", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                    Return False
                                End If
                                ' The country comes from the document's Pais column, unlike the
                                ' other fields, whose columns carry the Pr prefix.
                                If Not Me.CompuAsigna(DatosProveedor, "Pais", CStr(TDocumento("Pais")), TRS) Then
                                    MessageBox.Show("No es posible combinar los Albaranes seleccionados: El Código Pais es distinto en alguno de los documentos seleccionados.", "Datos erróneos", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                    Return False
                                End If
                                ' Telephones are not checked across documents. They always come
                                ' from the master record TProveedores, and this assignment repeats
                                ' the same value for every document.
                                Me.TFacturasRecibidas.PrTelefonos = Me.TProveedores.Tlfs
                            Next
                        Next
                    End Using
                End Using
                ' Needs at least one origin document. If DgvDetalle has no rows, or its rows list
                ' no origins, no key was ever added and Dictionary.Item throws
                ' KeyNotFoundException.
                Me.TFacturasRecibidas.Pais = DatosProveedor.Item("Pais")
                Me.TFacturasRecibidas.PrApellido1 = DatosProveedor.Item("Apellido1")
                Me.TFacturasRecibidas.PrApellido2 = DatosProveedor.Item("Apellido2")
                Me.TFacturasRecibidas.PrCp = DatosProveedor.Item("Cp")
                Me.TFacturasRecibidas.PrDomicilio = DatosProveedor.Item("Domicilio")
                Me.TFacturasRecibidas.PrNif = DatosProveedor.Item("Nif")
                ' The type is kept as text in the dictionary, so it is converted back through Byte
                ' to the enum. For example, "2" becomes byte 2 and then the TiposDeDocumentoIVA
                ' member with value 2. Non-numeric text throws InvalidCastException, and a number
                ' above 255 throws OverflowException.
                Me.TFacturasRecibidas.PrTipoNIF = CType(CByte(DatosProveedor.Item("TipoNif")), TiposDeDocumentoIVA)
                Me.TFacturasRecibidas.PrNombre = DatosProveedor.Item("Nombre")
                Me.TFacturasRecibidas.PrNombreComercial = DatosProveedor.Item("NombreComercial")
                Me.TFacturasRecibidas.PrNombreFiscal = DatosProveedor.Item("NombreFiscal")
                ' Unlike the ticked-box branch, the supplier code here comes from the documents'
                ' Proveedor column, which is a string in the dictionary.
                Me.TFacturasRecibidas.Proveedor = DatosProveedor.Item("Proveedor")
                Me.TFacturasRecibidas.PrPoblacion = DatosProveedor.Item("Poblacion")
                Me.TFacturasRecibidas.PrProvincia = DatosProveedor.Item("Provincia")
                Return True
            End If
        End Function

        ''' <summary>
        ''' Marks the rejected cell of the due-dates grid with a "field is required" message, which
        ''' the grid shows as its error indicator for that cell.
        ''' </summary>
        Private Sub DgvVencimientos_CellValidationFails(ByVal sender As Object, ByVal e As CellValidationFailsEventArgs) Handles DgvVencimientos.CellValidationFails
            Me.DgvVencimientos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "El campo es obligatorio"
        End Sub

        Private Sub DgvVencimientos_CellValidated(ByVal sender As Object, ByVal e As DGVCellEventArgs) Handles DgvVencimientos.CellValidated
            ' Clears that error text once the cell passes validation, so the indicator set by the
            ' handler above disappears after the user corrects the value.
            Me.DgvVencimientos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = Nothing
        End Sub

        Private Sub CmbTipoFactura_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbTipoFactura.SelectedIndexChanged
            ' Changing the invoice type reruns the search, but only while RD is not Nothing. Index
            ' changes made before RD is assigned do nothing.
            If Not Me.RD Is Nothing Then
                Me.DoSearch(False)
            End If
        End Sub

    End Class
End Namespace
