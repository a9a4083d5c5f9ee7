' Builds and writes the model 347 export as a fixed-width text file, and loads the invoices linked
' to a declaration, an operator or a property into list views. ExportAEAT writes a type 1 header
' record from TModelo347, then one type 2 record per row of DgvOperadores and one per row of
' DgvInmuebles. Each row's data is read into the shared TDetalleOperadores347 or
' TDetalleInmuebles347 records, so after any loop or load they hold the last row read. The
' remaining helpers check operation keys against the third-party type, colour operator rows and
' total their amounts.
Imports FENLEREN.Windows.Components
Imports FENLEREN.Data
Imports FENLEREN.Data.Extensions
Imports System.Windows.Forms
Imports System.IO
Imports System.Text
Imports Pribeza.WinForms
Imports FENLEREN.Data.Movimientos.Contabilidad
Imports FENLEREN.Data.GlobalCompoments

Namespace Movimientos.Contabilidad

Partial Public Class FrmMod347
   Inherits FENLEREN.Windows.Components.BaseWindow

#Region " Esportar "

      ' Genera y exporta el fichero a la manera de la AEAT
   Private Sub ExportAEAT(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnExport.Click

      If Not (AskForSave(BaseWindow.SaveReasons.SubDialog)) Then Return

      ' The header record below is built from TModelo347 after this dialog closes, so any change
      ' the dialog makes to it reaches the file; cancelling stops the export before any file is
      ' chosen.
      Using Dlg As New DlgDatos347(TModelo347)
         If Dlg.ShowDialog() = DialogResult.Cancel Then Return
      End Using

      Dim FilExp As String = String.Empty

      Using Chooser As New SaveFileDialog
         Chooser.Title = "Exportar modelo 347"
         Chooser.Filter = "Archivos de texto|*.txt|Todos los archivos|*.*"
         Chooser.CheckPathExists = True
         Chooser.InitialDirectory = Config.Config.PathExportacionModelosFiscales
         Chooser.OverwritePrompt = True
         Chooser.ValidateNames = True

         ' The suggested name is "347" followed by the exercise, so an Ejercicio of 1234 proposes
         ' "3471234".
         Chooser.FileName = "347" & CStr(TModelo347.Ejercicio)

         If Chooser.ShowDialog() = DialogResult.Cancel Then
            Return
         Else
            ' The chosen folder is saved to the configuration before the file is built, so it is
            ' remembered even if the write below fails.
            Config.Config.PathExportacionModelosFiscales = Path.GetDirectoryName(Chooser.FileName)
            Config.Config.Save()
            FilExp = Chooser.FileName
         End If
      End Using

      ' The surname is followed by a space and the first name only when a first name exists, so
      ' surname "A" and name "" give "A", while "A" and "B" give "A B".
      Dim Nombre As String = TModelo347.Apellidos

      If TModelo347.Nombre <> "" Then Nombre &= " " & TModelo347.Nombre

      Dim NomContact As String = TModelo347.ApellidosContacto

      If TModelo347.NombreContacto <> "" Then NomContact &= " " & TModelo347.NombreContacto

      ' A normal declaration uses thirteen zeros as the previous-declaration reference.
      Dim DeclAnt As String = "".PadLeft(13, "0")

      If TModelo347.TipoDeclaracion = TiposDeclaracionMod347.Complementaria Or TModelo347.TipoDeclaracion = TiposDeclaracionMod347.Sustitutiva Then
         ' Complementary and substitutive declarations use "347" plus IDAnt padded to ten, so
         ' IDAnt "55" gives "3470000000055". PadLeft only pads and never cuts, so the field stays
         ' 13 characters only while IDAnt has at most 10.
         DeclAnt = "347" & TModelo347.IDAnt.PadLeft(10, "0")
      End If

      ' The whole file is built in memory, and each record ends with AppendLine, which adds
      ' Environment.NewLine.
      Dim Stx = New StringBuilder

      ' A leading "1" marks the header record, and "347" plus the exercise follows it.
      Stx.Append("1347" & CStr(TModelo347.Ejercicio))
      Stx.Append(TModelo347.NIF.PadLeft(9, "0"))
      Stx.Append(Nombre.AdjustAeat(40).ToUpper)
      Stx.Append("T")
      Stx.Append(TModelo347.TelefonoContacto.AdjustAeat(9))
      Stx.Append(NomContact.AdjustAeat(40).ToUpper)
      Stx.Append("347" & TModelo347.ID.PadLeft(10, "0"))
      ' There are two one-character flags: "C" then blank for complementary, blank then "S" for
      ' substitutive, and two blanks for any other type.
      Stx.Append(CStr(IIf(TModelo347.TipoDeclaracion = TiposDeclaracionMod347.Complementaria, "C", " ")))
      Stx.Append(CStr(IIf(TModelo347.TipoDeclaracion = TiposDeclaracionMod347.Sustitutiva, "S", " ")))
      Stx.Append(DeclAnt.PadLeft(13, "0"))
      Stx.Append(TModelo347.NumeroOperadores.PadLeft(9, "0"))
      ' Amounts go through AdjustAeat347 with width 14 and 2 decimals, as the other amount fields
      ' in both record types do.
      Stx.Append(TModelo347.TotalOperaciones.AdjustAeat347(14, 2))
      Stx.Append(TModelo347.NumeroInmuebles.PadLeft(9, "0"))
      Stx.Append(TModelo347.TotalInmuebles.AdjustAeat347(14, 2))
      ' These blank runs pad the header after the last data field.
      Stx.Append("".PadLeft(204))
      Stx.Append("".PadLeft(9))
      Stx.Append("".PadLeft(88))
      Stx.Append("".PadLeft(14))
      Stx.AppendLine()

      ' Each operator row produces one type 2 record. The grid's placeholder new row has no record
      ' behind it and is skipped.
      For Each RwOp As DGVRow In DgvOperadores.Rows
         If RwOp.IsNewRow Then Continue For

         ' Read loads the row's operator into the shared TDetalleOperadores347, and every field of
         ' this record comes from it.
         TDetalleOperadores347.Read(RwOp.GetID)

         Dim NomOpe As String = TDetalleOperadores347.Apellidos

         If TDetalleOperadores347.Nombre <> "" Then NomOpe &= " " & TDetalleOperadores347.Nombre

         Dim NIFCee As String = ""
         ' The intra-community NIF is the country code plus the NIF padded right to 15, later
         ' fitted to 17, so "FR" and "123" become "FR123" followed by blanks. An empty
         ' NIFComunitario leaves the field blank.
         If TDetalleOperadores347.NIFComunitario <> "" Then
            NIFCee = TDetalleOperadores347.CodigoPais & TDetalleOperadores347.NIFComunitario.PadRight(15)
         End If

         Dim EjerMet As String

         EjerMet = "0000"
         ' The cash-payment year is written only when ImporteMetalico is positive, and
         ' EjercicioMetalico must then have a value because .Value is read. Otherwise "0000" goes
         ' out.
         If TDetalleOperadores347.ImporteMetalico > 0 Then EjerMet = CStr(TDetalleOperadores347.EjercicioMetalico.Value)

         If TDetalleOperadores347.CodigoProvincia = "" Or TDetalleOperadores347.CodigoProvincia = "00" Then
            ' An empty province or "00" becomes "99". It is assigned on the loaded record itself,
            ' not only on the text written.
            TDetalleOperadores347.CodigoProvincia = "99"
         End If

         Dim CdPais As String = TDetalleOperadores347.CodigoPais

         ' Spain ("ES") is written as two blanks, while any other country code is written as it
         ' stands.
         Select Case CdPais
            Case "ES"
               CdPais = "  "
         End Select

         Stx.Append("2347" & CStr(TModelo347.Ejercicio))
         Stx.Append(TModelo347.NIF.PadLeft(9, "0"))
         Stx.Append(TDetalleOperadores347.Numero.PadLeft(9, "0"))
         Stx.Append("".PadLeft(9))
         Stx.Append(NomOpe.AdjustAeat(40))
         ' "D" marks an operator record, while property records below use "I" at the same place.
         Stx.Append("D")
         Stx.Append(TDetalleOperadores347.CodigoProvincia.PadLeft(2, "0"))
         Stx.Append(CdPais.PadLeft(2))
         Stx.Append(" ")
         ' ToString on the enum writes the member name, so ClaveOperacionMod347.B writes "B".
         Stx.Append(TDetalleOperadores347.Clave.ToString)
         Stx.Append(TDetalleOperadores347.ImporteOperaciones.AdjustAeat347(14, 2))
         Stx.Append(CStr(IIf(TDetalleOperadores347.OperacionSeguro, "X", " ")))
         Stx.Append(CStr(IIf(TDetalleOperadores347.ArrendamientoLocalNegocio, "X", " ")))
         ' The cash amount uses AdjustAeat with width 13, not AdjustAeat347 with width 14 like the
         ' other amounts.
         Stx.Append(TDetalleOperadores347.ImporteMetalico.AdjustAeat(13, 2))
         Stx.Append(TDetalleOperadores347.ImporteInmueble.AdjustAeat347(14, 2))
         Stx.Append(EjerMet)
         ' Quarterly amounts follow in quarter order, with operations then property for each of 1T
         ' to 4T.
         Stx.Append(TDetalleOperadores347.ImporteOperaciones1T.AdjustAeat347(14, 2))
         Stx.Append(TDetalleOperadores347.ImporteInmueble1T.AdjustAeat347(14, 2))
         Stx.Append(TDetalleOperadores347.ImporteOperaciones2T.AdjustAeat347(14, 2))
         Stx.Append(TDetalleOperadores347.ImporteInmueble2T.AdjustAeat347(14, 2))
         Stx.Append(TDetalleOperadores347.ImporteOperaciones3T.AdjustAeat347(14, 2))
         Stx.Append(TDetalleOperadores347.ImporteInmueble3T.AdjustAeat347(14, 2))
         Stx.Append(TDetalleOperadores347.ImporteOperaciones4T.AdjustAeat347(14, 2))
         Stx.Append(TDetalleOperadores347.ImporteInmueble4T.AdjustAeat347(14, 2))
         Stx.Append(NIFCee.AdjustAeat(17))
         Stx.Append(CStr(IIf(TDetalleOperadores347.OpCriterioCaja, "X", " ")))
         Stx.Append(CStr(IIf(TDetalleOperadores347.OpInvSujPas, "X", " ")))
         Stx.Append(CStr(IIf(TDetalleOperadores347.OpRegDepositoAduanero, "X", " ")))
         Stx.Append(TDetalleOperadores347.ImporteCriterioCaja.AdjustAeat347(14, 2))
         ' Blank padding after the last operator field.
         Stx.Append("".PadLeft(201))
         Stx.AppendLine()

      Next

      ' Each property row produces one "I" record, read into the shared TDetalleInmuebles347.
      For Each RwInm As DGVRow In DgvInmuebles.Rows
         If RwInm.IsNewRow Then Continue For

         TDetalleInmuebles347.Read(RwInm.GetID)

         Dim NomOpe As String = TDetalleInmuebles347.Apellidos

         If TDetalleInmuebles347.Nombre <> "" Then NomOpe &= " " & TDetalleInmuebles347.Nombre

         Stx.Append("2347" & CStr(TModelo347.Ejercicio))
         Stx.Append(TModelo347.NIF.PadLeft(9, "0"))
         Stx.Append(TDetalleInmuebles347.NIFArrendatario.PadLeft(9, "0"))
         Stx.Append("".PadLeft(9))
         Stx.Append(NomOpe.AdjustAeat(40))
         Stx.Append("I")
         ' Blanks fill the span where operator records carry province, country, key and similar
         ' fields, so Importe lands at a fixed position.
         Stx.Append("".PadLeft(22, " "c))
         ' Importe.Value requires the property amount to be set, or reading it fails.
         Stx.Append(TDetalleInmuebles347.Importe.Value.AdjustAeat347(14, 2))
         ' CShort writes the numeric value of Situacion, not its name as Clave does above, and the
         ' number of digits decides how many characters are written.
         Stx.Append(CShort(TDetalleInmuebles347.Situacion))
         Stx.Append(TDetalleInmuebles347.RefCatastral.AdjustAeat(25).ToUpper)
         Stx.Append(TDetalleInmuebles347.TipoVia.AdjustAeat(5).ToUpper)
         Stx.Append(TDetalleInmuebles347.NombreVia.AdjustAeat(50))
         Stx.Append(TDetalleInmuebles347.TipoNum.AdjustAeat(3))
         Stx.Append(TDetalleInmuebles347.Numero.AdjustAeat(5))
         Stx.Append("   ")
         Stx.Append(TDetalleInmuebles347.Bloque.AdjustAeat(3).ToUpper)
         Stx.Append(TDetalleInmuebles347.Portal.AdjustAeat(3).ToUpper)
         Stx.Append(TDetalleInmuebles347.Escalera.AdjustAeat(3).ToUpper)
         Stx.Append(TDetalleInmuebles347.Planta.AdjustAeat(3).ToUpper)
         Stx.Append(TDetalleInmuebles347.Puerta.AdjustAeat(3).ToUpper)
         Stx.Append(TDetalleInmuebles347.Complemento.AdjustAeat(40).ToUpper)
         Stx.Append(TDetalleInmuebles347.Poblacion.AdjustAeat(30).ToUpper)
         Stx.Append(TDetalleInmuebles347.Municipio.AdjustAeat(30).ToUpper)
         Stx.Append(TDetalleInmuebles347.CodMunicipio.AdjustAeat(5).ToUpper)
         Stx.Append(TDetalleInmuebles347.CodProvincia.AdjustAeat(2).ToUpper)
         Stx.Append(TDetalleInmuebles347.CodPostal.AdjustAeat(5).ToUpper)
         ' This yields exactly 167 spaces as trailing padding.
         Stx.Append("".PadRight(167).Substring(0, 167).ToUpper) ' Espacios en blanco
         Stx.AppendLine()

      Next

      ' A single WriteAllText creates or overwrites the file. Overwriting was already confirmed by
      ' OverwritePrompt, and any exception is shown to the user instead of propagating.
      Try

         ' The file is written as ISO-8859-1, so every character takes exactly one byte and the
         ' fixed-width positions hold.
         System.IO.File.WriteAllText(FilExp, Stx.ToString, Encoding.GetEncoding("ISO-8859-1"))
         MessageBox.Show("El fichero se ha generado correctamente.", "Error al escribir a disco.", MessageBoxButtons.OK, MessageBoxIcon.Information)

      Catch ex As Exception
         MessageBox.Show("Ha ocurrido un error tratando de exportar el fichero:" & ControlChars.NewLine & ex.Message, "Error al escribir a disco.", MessageBoxButtons.OK, MessageBoxIcon.Warning)
      End Try

   End Sub

#End Region
#Region " LoadFra "


   ''' <summary>
   ''' Two queries return the invoices linked to the current declaration's operators. Issued
   ''' invoices are linked through IDFE and received ones through IDFR, and each query keeps only
   ''' links of its own kind. The schema name is formatted into the SQL, while ID and exercise go in
   ''' as parameters.
   ''' </summary>
   Private Sub LoadFras()
      Dim Sql As String
      Dim Params(1) As SqlClient.SqlParameter
      Dim Dt As DataTable

      Params(0) = New SqlClient.SqlParameter("@ID", TModelo347.ID)
      Params(1) = New SqlClient.SqlParameter("@Ejer", TModelo347.Ejercicio)

      ' LEFT JOIN keeps a link row even when its invoice is not found, and its invoice columns
      ' then come back null.
      Sql = String.Format("SELECT B.ID, B.Nfra, B.Fecha, B.FechaOperacion, B.Cliente, B.ClNombreFiscal, Main.GetRegimenName(B.TipoIva),
                                      Main.GetEmitidaName(B.Tipo340), B.ImporteBase, B.ImporteReq, B.ImporteIVA, B.ImporteTotal
                           FROM {0}.DetalleOperadores347 DO
            LEFT JOIN {1}.DetalleFacturas347 M ON DO.ID = M.DetMod347
                           LEFT JOIN {2}.FacturasEmitidas B ON B.ID = M.IDFE AND B.Ejercicio = M.EjercicioFE
                           WHERE DO.Ejercicio = @Ejer AND DO.Mod347 = @ID AND M.IDFE IS NOT NULL", Preferences.CurrentSchema, Preferences.CurrentSchema, Preferences.CurrentSchema)

      Dt = Preferences.CurrentConection.ExecuteReadToTable(Sql, Params)

      LstEmitidas.SetVirtualData(Dt)
      LstEmitidas.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
      LstEmitidas.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)

      ' The same Params array serves both queries, since both filter on @Ejer and @ID.
      Sql = String.Format("Select B.ID, B.Nfra, B.FechaFactura,B.FechaValor,B.FechaContable, IIF(B.EsAcreedor = 1,'Acreedor','Proveedor'), B.Proveedor, B.PrNombreFiscal, Main.GetRegimenName(B.TipoIva),
                                      Main.GetRecibidaName(B.TipoFactura), B.ImporteBase, B.ImporteReq, B.ImporteIVA, B.ImporteTotal
                           From {0}.DetalleOperadores347 DO
            Left Join {1}.DetalleFacturas347 M ON DO.ID = M.DetMod347
                              Left Join {2}.FacturasRecibidas B ON B.ID = M.IDFR And B.Ejercicio = M.EjercicioFR
                              WHERE DO.Ejercicio = @Ejer And DO.Mod347 = @ID AND M.IDFR IS NOT NULL", Preferences.CurrentSchema, Preferences.CurrentSchema, Preferences.CurrentSchema)

      Dt = Preferences.CurrentConection.ExecuteReadToTable(Sql, Params)

      LstRecibidas.SetVirtualData(Dt)
      LstRecibidas.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
      LstRecibidas.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)

   End Sub

   ''' <summary>
   ''' Loads the invoices of one operator into LstFacturasOperacion. Clients get issued invoices,
   ''' and every other third-party type gets received ones.
   ''' </summary>
   Private Sub LoadFrasOperación(ByVal CdOpe As String)
      Dim Sql As String
      Dim Params(0) As SqlClient.SqlParameter
      Dim Dt As DataTable

      TDetalleOperadores347.Read(CdOpe)

      ' The parameter takes the ID of the record just read, not CdOpe itself.
      Params(0) = New SqlClient.SqlParameter("@ID", TDetalleOperadores347.ID)

      If TDetalleOperadores347.TipoTercero = TipoTerceroMod347.Cliente Then

         ' FechaOperacion is selected twice and the constant 'Cliente' added, so this query
         ' returns 14 columns like the received-invoice query and both fit the same list columns.
         Sql = String.Format("SELECT B.ID, B.Nfra, B.Fecha, B.FechaOperacion, B.FechaOperacion, 'Cliente', B.Cliente, B.ClNombreFiscal, Main.GetRegimenName(B.TipoIva),
                                      Main.GetEmitidaName(B.Tipo340), B.ImporteBase, B.ImporteReq, B.ImporteIVA, B.ImporteTotal
            FROM {0}.DetalleFacturas347 M
                           LEFT JOIN {1}.FacturasEmitidas B ON B.ID = M.IDFE AND B.Ejercicio = M.EjercicioFE
                           WHERE M.DetMod347 = @ID AND M.IDFE IS NOT NULL", Preferences.CurrentSchema, Preferences.CurrentSchema)

      Else

         Sql = String.Format("Select B.ID, B.Nfra, B.FechaFactura,B.FechaValor,B.FechaContable, IIF(B.EsAcreedor = 1,'Acreedor','Proveedor'), B.Proveedor, B.PrNombreFiscal, Main.GetRegimenName(B.TipoIva),
                                      Main.GetRecibidaName(B.TipoFactura), B.ImporteBase, B.ImporteReq, B.ImporteIVA, B.ImporteTotal
            FROM {0}.DetalleFacturas347 M
                              Left Join {1}.FacturasRecibidas B ON B.ID = M.IDFR And B.Ejercicio = M.EjercicioFR
                              WHERE M.DetMod347 = @ID AND M.IDFR IS NOT NULL", Preferences.CurrentSchema, Preferences.CurrentSchema)

      End If


      Dt = Preferences.CurrentConection.ExecuteReadToTable(Sql, Params)

      LstFacturasOperacion.SetVirtualData(Dt)
      LstFacturasOperacion.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
      LstFacturasOperacion.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)

   End Sub

   ''' <summary>
   ''' Loads only received invoices linked to one property. A Nothing code returns before Read and
   ''' leaves the list and TDetalleInmuebles347 unchanged.
   ''' </summary>
   Private Sub LoadFrasInmuebles(ByVal CdInm As String)
      If CdInm Is Nothing Then Return
      Dim Sql As String
      Dim Params(0) As SqlClient.SqlParameter
      Dim Dt As DataTable

      TDetalleInmuebles347.Read(CdInm)

      Params(0) = New SqlClient.SqlParameter("@ID", TDetalleInmuebles347.ID)

      Sql = String.Format("Select B.ID, B.Nfra, B.FechaFactura,B.FechaValor,B.FechaContable, IIF(B.EsAcreedor = 1,'Acreedor','Proveedor'), B.Proveedor, B.PrNombreFiscal, Main.GetRegimenName(B.TipoIva),
                                      Main.GetRecibidaName(B.TipoFactura), B.ImporteBase, B.ImporteReq, B.ImporteIVA, B.ImporteTotal
                            FROM {0}.DetalleFacturasInmuebles347 M
                              Left Join {1}.FacturasRecibidas B ON B.ID = M.IDFR And B.Ejercicio = M.EjercicioFR
                              WHERE M.DetInmMod347 = @ID AND M.IDFR IS NOT NULL", Preferences.CurrentSchema, Preferences.CurrentSchema)

      Dt = Preferences.CurrentConection.ExecuteReadToTable(Sql, Params)

      LstFacturasInmueble.SetVirtualData(Dt)
      LstFacturasInmueble.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
      LstFacturasInmueble.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)

   End Sub

#End Region

   ''' <summary>
   ''' Clients are valid with keys B, C, E or F. Every other third-party type is valid with A, G or
   ''' D. For example, Cliente with A gives False, and any non-client type with B gives False.
   ''' </summary>
   Private Function CheckTipoSegunClave(ByVal Clave As FENLEREN.Data.Movimientos.Contabilidad.ClaveOperacionMod347,
                                        ByVal Tipo As TipoTerceroMod347) As Boolean

      Select Case Tipo

         Case TipoTerceroMod347.Cliente    ' = TipoMod349.Cliente

            If Clave = ClaveOperacionMod347.B Or
               Clave = ClaveOperacionMod347.C Or
               Clave = ClaveOperacionMod347.E Or
               Clave = ClaveOperacionMod347.F Then

               Return True

            Else

               Return False

            End If

         Case Else    ' = TipoMod349.Proveedor Or Clientes_Proveedores347.Acreedor

            If Clave = ClaveOperacionMod347.A Or
               Clave = ClaveOperacionMod347.G Or
               Clave = ClaveOperacionMod347.D Then

               Return True

            Else

               Return False

            End If

      End Select

   End Function

   ''' <summary>
   ''' Colours one operator row by the third-party type in ClEsAcreedor: clients are DarkSeaGreen
   ''' and every other value is Thistle. Only the five listed cells are coloured, and RowIndex is
   ''' read but never changed.
   ''' </summary>
   Private Sub PintaFilaDGV(ByRef RowIndex As Integer)
      Dim DgRow As DGVRow = DgvOperadores.Rows(RowIndex)
         Dim Color As Color

         Select Case CShort(DgRow.Cells(ClEsAcreedor.ColumnIndex).DataValue)
            Case TipoTerceroMod347.Cliente    ' Cliente
               Color = System.Drawing.Color.DarkSeaGreen
            Case Else
               Color = System.Drawing.Color.Thistle
         End Select

         DgRow.Cells(ClTercero.ColumnIndex).Style.BackColor = Color
         DgRow.Cells(ClNumero.ColumnIndex).Style.BackColor = Color
         DgRow.Cells(ClNombre.ColumnIndex).Style.BackColor = Color
         DgRow.Cells(ClCdPais.ColumnIndex).Style.BackColor = Color
         DgRow.Cells(ClImporte.ColumnIndex).Style.BackColor = Color
   End Sub

   ''' <summary>
   ''' Reapplies PintaFilaDGV to every data row, skipping the placeholder new row.
   ''' </summary>
   Private Sub RepintaDGV()

      For Each Row As DGVRow In DgvOperadores.Rows
         If Row.IsNewRow Then Continue For

         PintaFilaDGV(Row.RowIndex)

      Next

   End Sub

   ''' <summary>
   ''' TotalClientes sums client amounts and TotalProveedores sums all other rows. The total is TotalClientes + TotalProveedores.
   ''' </summary>
   Private Sub CalculaTotales()
      ' The text boxes are updated inside the loop, so they hold the complete sums only after the
      ' last row. With no rows at all, the loop body never runs and the boxes keep their previous
      ' values.
      Dim TotalClientes As Decimal = 0
      Dim TotalProveedores As Decimal = 0

      For Each Row As DGVRow In DgvOperadores.Rows
         If Row.Cells(ClEsAcreedor.ColumnIndex).DataValue = TipoTerceroMod347.Cliente Then ' Es un cliente.
            TotalClientes += Row.Cells(ClImporte.ColumnIndex).DataValue
         Else ' Un proveedor.
            TotalProveedores += Row.Cells(ClImporte.ColumnIndex).DataValue
         End If

         TxtTTTE.Value = TotalClientes
         TxtTTTA.Value = TotalProveedores
         TxtTotal.Value = TotalClientes + TotalProveedores

      Next

   End Sub

End Class

End Namespace
