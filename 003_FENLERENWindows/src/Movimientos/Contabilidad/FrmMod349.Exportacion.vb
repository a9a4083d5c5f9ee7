' Builds the fixed-width text file for form 349 and fills the form's invoice and operator views.
' ExportAEAT writes one type-1 header line from TModelo349, then one type-2 line for each grid
' row, reloading the shared TDetalleOperadores349 record for that row. LoadFras and
' LoadFrasOperación run schema-qualified queries and bind the results to list views. The other
' helpers compute period date ranges, check a key against the party type, colour and lock grid
' rows, total the grid, and load query rows into a dictionary keyed by KeyDC through AddData.
Imports System.ComponentModel
Imports System.Text
Imports System.Data.SqlClient
Imports Pribeza.WinForms
Imports FENLEREN.Data
Imports FENLEREN.Data.Extensions
Imports FENLEREN.Data.Movimientos.Contabilidad
Imports FENLEREN.Windows.Components

Namespace Movimientos.Contabilidad
Partial Public Class FrmMod349
    Inherits BaseWindow

    Private Sub ExportAEAT(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Unsaved changes must be settled first, because the export reads the saved TModelo349
        ' values rather than the screen.
        If Not AskForSave(BaseWindow.SaveReasons.SubDialog) Then
            Exit Sub
        End If
        ' The dialog edits TModelo349 directly; cancelling it stops the export before any file is
        ' chosen.
        Using dlg As New DlgDatos349((TModelo349))
            If dlg.ShowDialog() = DialogResult.Cancel Then Exit Sub
        End Using
        Dim sPath As String = String.Empty
        Using sfd As New SaveFileDialog
            sfd.Title = "Exportar modelo 349"
            sfd.Filter = "Archivos de texto|*.txt|Todos los archivos|*.*"
            sfd.CheckPathExists = True
            sfd.InitialDirectory = Config.Config.PathExportacionModelosFiscales
            sfd.OverwritePrompt = True
            sfd.ValidateNames = True
            sfd.FileName = "349" & TModelo349.Ejercicio & TModelo349.PeriodoMod349
            If sfd.ShowDialog() = DialogResult.Cancel Then Exit Sub
            ' The chosen folder is stored and saved before the file is written, so it is
            ' remembered even if the write below fails.
            Config.Config.PathExportacionModelosFiscales = IO.Path.GetDirectoryName(sfd.FileName)
            Config.Config.Save()
            sPath = sfd.FileName

        End Using

        Dim Empresa As String
        Dim Contacto As String
        Empresa = TModelo349.Apellidos
        If TModelo349.Nombre <> "" Then Empresa &= " " & TModelo349.Nombre
        Contacto = TModelo349.ApellidosContacto
        If TModelo349.NombreContacto <> "" Then Contacto &= " " & TModelo349.NombreContacto

        ' Thirteen zeros mean "no previous declaration". They are replaced only for complementary
        ' or substitutive returns.
        Dim IDAnt As String = "".PadLeft(13, "0"c)
        If ((TModelo349.TipoDeclaracion = TiposDeclaracionMod349.Complementaria) Or (TModelo349.TipoDeclaracion = TiposDeclaracionMod349.Sustitutiva)) Then
            ' Example: a four-digit Ejercicio followed by IDAnt 17 gives six digits, padded to
            ' 0000xxxx17, and the 349 prefix brings it to 13 characters.
            IDAnt = "349" & (TModelo349.Ejercicio & TModelo349.IDAnt).PadLeft(10, "0"c)
        End If

        Dim sExportacion As New System.Text.StringBuilder
        ' Header record: type 1, form 349 and the year open the line, and each later Append adds a
        ' field at a fixed position. Padding and truncation matter because any change in width
        ' shifts every field after it.
        sExportacion.Append("1349" & TModelo349.Ejercicio.ToString)
        sExportacion.Append(TModelo349.NIF.FixedLenght(9, "0"c))
        sExportacion.Append(Empresa.PadRight(40))
        sExportacion.Append(" ")
        sExportacion.Append(TModelo349.TelefonoContacto.PadRight(9))
        sExportacion.Append(Contacto.PadRight(40))
        sExportacion.Append("349" & (TModelo349.Ejercicio & TModelo349.ID).PadLeft(10, "0"c))
        ' At most one of the C and S flags can be set; a normal return leaves both blank.
        sExportacion.Append(IIf((TModelo349.TipoDeclaracion = TiposDeclaracionMod349.Complementaria), "C", " "))
        sExportacion.Append(IIf((TModelo349.TipoDeclaracion = TiposDeclaracionMod349.Sustitutiva), "S", " "))
        sExportacion.Append(IDAnt.PadLeft(13, "0"c))
        sExportacion.Append(TModelo349.PeriodoMod349)
        sExportacion.Append(TModelo349.NumeroOperadores.PadLeft(9, "0"c))
        sExportacion.Append(TModelo349.TotalOperaciones.AdjustAeat(13, 2))
        sExportacion.Append(TModelo349.NumeroOperadoresRect.PadLeft(9, "0"c))
        sExportacion.Append(TModelo349.TotalOperacionesRect.AdjustAeat(13, 2))
        ' Any non-empty CambioPeriodo marks the change flag with X.
        sExportacion.Append(If(Not String.IsNullOrEmpty(TModelo349.CambioPeriodo), "X", " "))
        ' Trailing blanks fill the rest of the header record.
        sExportacion.Append(Space(204))
        sExportacion.Append(Space(9))
        sExportacion.Append(Space(101))

        ' The placeholder new row is skipped, and each other row is reloaded by its ID, so
        ' TDetalleOperadores349 keeps the last exported operator afterwards.
        For Each row As DGVRow In DgvOperadores.Rows
            If Not row.IsNewRow Then
                TDetalleOperadores349.Read(row.GetID)

                ' The line break comes before each detail record, so the file has no trailing
                ' newline.
                sExportacion.AppendLine()
                sExportacion.Append("2349" & TModelo349.Ejercicio.ToString)
                sExportacion.Append(TModelo349.NIF.PadLeft(9, "0"c))
                sExportacion.Append("".PadLeft(58, " "c))
                ' If the VAT number already starts with the country code, it is written as one
                ' 17-character field. Example: country FR with number FR123 writes FR123 padded;
                ' number 123 writes FR and then 123 padded to 15.
                If TDetalleOperadores349.Numero.Length >= 2 AndAlso TDetalleOperadores349.Numero.Substring(0, 2) = TDetalleOperadores349.CodigoPais Then
                    sExportacion.Append(TDetalleOperadores349.Numero.FixedLenght(17))
                Else
                    sExportacion.Append(TDetalleOperadores349.CodigoPais.FixedLenght(2))
                    sExportacion.Append(TDetalleOperadores349.Numero.FixedLenght(15))
                End If
                sExportacion.Append(TDetalleOperadores349.Nombre.FixedLenght(40))
                sExportacion.Append(TDetalleOperadores349.Clave.ToString)

                ' Normal lines carry only the current base and blank out the rectification fields.
                ' Rectification lines blank the leading area and then write the rectified year,
                ' the period, the new base and the previous base.
                If TDetalleOperadores349.TipoRec = TipoRecMod349.Normal Then
                    sExportacion.Append(TDetalleOperadores349.BaseImponible.GetValueOrDefault().AdjustAeat(11, 2))
                    sExportacion.Append(Space(32))
                Else
                    sExportacion.Append(Space(13))
                    sExportacion.Append(TDetalleOperadores349.EjercicioRec.ToString.PadLeft(4, "0"c))
                    sExportacion.Append(TDetalleOperadores349.PeriodoRecMod349)
                    sExportacion.Append(TDetalleOperadores349.BaseImponible.GetValueOrDefault().AdjustAeat(11, 2))
                    ' A missing previous base is exported as 0.
                    sExportacion.Append(CDec(IIf(TDetalleOperadores349.BaseImponibleAnt Is Nothing, 0, TDetalleOperadores349.BaseImponibleAnt)).AdjustAeat(11, 2))
                End If

                ' These third-party fields are right-aligned with spaces, not zero-filled.
                sExportacion.Append(TDetalleOperadores349.CodigoPaisEF.PadLeft(2, " "c))
                sExportacion.Append(TDetalleOperadores349.NumeroEF.PadLeft(15, " "c))
                sExportacion.Append((TDetalleOperadores349.NombreEF.FixedLenght(40)))
                sExportacion.Append(Space(265))
            End If
        Next

        Try
            ' Written in a single-byte encoding, so an accented letter takes exactly one byte and
            ' every fixed-width field keeps its position.
            IO.File.WriteAllText(sPath, sExportacion.ToString, Encoding.GetEncoding("ISO-8859-1"))
            MessageBox.Show("El fichero se ha generado correctamente.", "Exportar modelo 349", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            ' A write failure is reported to the user and not rethrown, so the method simply
            ' returns.
            MessageBox.Show("Ha ocurrido un error tratando de exportar el fichero:" & vbCrLf & ex.Message, "Error al escribir a disco.", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    Private Sub LoadFras()
        Dim Sql As String
        ' Both queries below reuse the same two parameters, so the lists show only invoices of
        ' this declaration and year.
        Dim pID As New SqlClient.SqlParameter("@ID", TModelo349.ID)
        Dim pEjer As New SqlClient.SqlParameter("@Ejer", TModelo349.Ejercicio)
        Dim dt As DataTable

        ' Issued invoices reach the declaration through the link table. The IDFE IS NOT NULL
        ' filter drops link rows that belong to received invoices.
        Sql = String.Format("SELECT B.ID, B.Nfra, B.Fecha, B.FechaOperacion, B.Cliente, B.ClNombreFiscal, Main.GetRegimenName(B.TipoIva),
                                Main.GetEmitidaName(B.Tipo340), B.ImporteBase, B.ImporteReq, B.ImporteIVA, B.ImporteTotal
	                    FROM {0}.DetalleOperadores349 DO
						LEFT JOIN {1}.DetalleFacturas349 M ON DO.ID = M.DetMod349
	                    LEFT JOIN {2}.FacturasEmitidas B ON B.ID = M.IDFE AND B.Ejercicio = M.EjercicioFE
	                    WHERE DO.Ejercicio = @Ejer AND DO.Mod349 = @ID AND M.IDFE IS NOT NULL",
                            GlobalCompoments.Preferences.CurrentSchema,
                            GlobalCompoments.Preferences.CurrentSchema,
                            GlobalCompoments.Preferences.CurrentSchema)
        ' The same schema name fills all three placeholders, while the values travel as SQL
        ' parameters.
        dt = GlobalCompoments.Preferences.CurrentConection.ExecuteReadToTable(Sql, pID, pEjer)
        LstEmitidas.SetVirtualData(dt)
        ' Columns are sized to their content first, then to their headers.
        LstEmitidas.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
        LstEmitidas.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)

        ' Same join for received invoices, filtered on IDFR so issued-invoice links are excluded.
        Sql = String.Format("Select B.ID, B.Nfra, B.FechaFactura,B.FechaValor,B.FechaContable, IIF(B.EsAcreedor = 1,'Acreedor','Proveedor'), B.Proveedor, B.PrNombreFiscal, Main.GetRegimenName(B.TipoIva),
                                Main.GetRecibidaName(B.TipoFactura), B.ImporteBase, B.ImporteReq, B.ImporteIVA, B.ImporteTotal
	                    From {0}.DetalleOperadores349 DO
						Left Join {1}.DetalleFacturas349 M ON DO.ID = M.DetMod349
                        Left Join {2}.FacturasRecibidas B ON B.ID = M.IDFR And B.Ejercicio = M.EjercicioFR
                        WHERE DO.Ejercicio = @Ejer And DO.Mod349 = @ID AND M.IDFR IS NOT NULL",
           GlobalCompoments.Preferences.CurrentSchema,
           GlobalCompoments.Preferences.CurrentSchema,
           GlobalCompoments.Preferences.CurrentSchema)
        dt = GlobalCompoments.Preferences.CurrentConection.ExecuteReadToTable(Sql, pID, pEjer)
        LstRecibidas.SetVirtualData(dt)
        LstRecibidas.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
        LstRecibidas.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
    End Sub

    ''' <summary>
    ''' Loads one operator line into the shared TDetalleOperadores349 record, then lists its
    ''' invoices in one view, whichever kind they are.
    ''' </summary>
    Private Sub LoadFrasOperación(ByVal CdOpe As String)
        TDetalleOperadores349.Read(CdOpe)

        Dim Sql As String
        Dim dt As DataTable
        Dim pID As New SqlClient.SqlParameter("@ID", TDetalleOperadores349.ID)

        ' Clients get issued invoices and every other party type gets received ones. The client
        ' query repeats FechaOperacion and adds a literal type column so that both queries return
        ' the same 14 columns in the same order.
        If TDetalleOperadores349.TipoTercero = TipoMod349.Cliente Then
            Sql = String.Format("SELECT B.ID, B.Nfra, B.Fecha, B.FechaOperacion, B.FechaOperacion, 'Cliente', B.Cliente, B.ClNombreFiscal, Main.GetRegimenName(B.TipoIva),
                                Main.GetEmitidaName(B.Tipo340), B.ImporteBase, B.ImporteReq, B.ImporteIVA, B.ImporteTotal
						FROM {0}.DetalleFacturas349 M
	                    LEFT JOIN {1}.FacturasEmitidas B ON B.ID = M.IDFE AND B.Ejercicio = M.EjercicioFE
	                    WHERE M.DetMod349 = @ID AND M.IDFE IS NOT NULL",
                    GlobalCompoments.Preferences.CurrentSchema,
                    GlobalCompoments.Preferences.CurrentSchema)
        Else
            Sql = String.Format("Select B.ID, B.Nfra, B.FechaFactura,B.FechaValor,B.FechaContable, IIF(B.EsAcreedor = 1,'Acreedor','Proveedor'), B.Proveedor, B.PrNombreFiscal, Main.GetRegimenName(B.TipoIva),
                                Main.GetRecibidaName(B.TipoFactura), B.ImporteBase, B.ImporteReq, B.ImporteIVA, B.ImporteTotal
						FROM {0}.DetalleFacturas349 M
                        Left Join {1}.FacturasRecibidas B ON B.ID = M.IDFR And B.Ejercicio = M.EjercicioFR
                        WHERE M.DetMod349 = @ID AND M.IDFR IS NOT NULL",
           GlobalCompoments.Preferences.CurrentSchema,
           GlobalCompoments.Preferences.CurrentSchema)
        End If
        dt = GlobalCompoments.Preferences.CurrentConection.ExecuteReadToTable(Sql, pID)
        LstFacturasOperacion.SetVirtualData(dt)
        LstFacturasOperacion.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
        LstFacturasOperacion.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
    End Sub

#Region "DetectaCambios"
    ''' <summary>
    ''' Accumulates one operator's amounts and the invoices that make them up.
    ''' </summary>
    Private Class Operacion
        Public Property Tercero As String
        Public Property Nombre As String
        Public Property ImporteRect As Decimal = 0
        Public Property Importe As Decimal = 0
        Public Property Documentos As New List(Of CdFactura)

        ''' <summary>
        ''' Linear scan; two invoices count as the same when their Ejercicio and Numero are equal,
        ''' whatever their other fields.
        ''' </summary>
        Public Function ContainsDocument(ByVal Doc As CdFactura) As Boolean
            For Each fra As CdFactura In Me.Documentos
                If fra.Ejercicio = Doc.Ejercicio AndAlso fra.Numero = Doc.Numero Then
                    Return True
                End If

            Next
            Return False
        End Function
    End Class

#End Region
#Region "Acciones GUI"

    ''' <summary>
    ''' Returns the date range of a period through Desde and Hasta. Quarters span three months, and
    ''' NoAplica returns both as Nothing without computing anything.
    ''' </summary>
    Private Sub CalcuDesdeHasta(ByVal Periodo As FENLEREN.Data.Movimientos.Contabilidad.Periodos349, ByVal Ejercicio As Integer, ByRef Desde As Date, ByRef Hasta As Date)
        Dim MesDesd As Integer = 1
        Dim MesHast As Integer = 12
        Select Case Periodo
            Case Periodos349.Primero
                MesDesd = 1
                MesHast = 3
            Case Periodos349.Segundo
                MesDesd = 4
                MesHast = 6
            Case Periodos349.Tercero
                MesDesd = 7
                MesHast = 9
            Case Periodos349.Cuarto
                MesDesd = 10
                MesHast = 12
            Case Periodos349.NoAplica
                Desde = Nothing
                Hasta = Nothing
                Exit Sub
            ' Other period values map to a single month whose number is the value minus 3.
            ' Example: a value of 5 gives month 2, from the first to the last day of February, 28
            ' or 29 in the given Ejercicio.
            Case Else
                MesDesd = Periodo - 3
                MesHast = Periodo - 3
        End Select
        Desde = New Date(Ejercicio, MesDesd, 1)
        Hasta = New Date(Ejercicio, MesHast, Date.DaysInMonth(Ejercicio, MesHast))

    End Sub
    Private Function CheckTipoSegunClave(ByVal Clave As ClaveOperacionMod349, Tipo As TipoMod349) As Boolean
        Select Case Tipo
            Case TipoMod349.Cliente
                If Clave = ClaveOperacionMod349.I Or Clave = ClaveOperacionMod349.A Then
                    Return False
                End If
                Return True
            Case TipoMod349.Proveedor
                If Clave = ClaveOperacionMod349.I Or Clave = ClaveOperacionMod349.A Then
                    Return True
                End If
                Return False
            Case TipoMod349.Proveedor
                If Clave = ClaveOperacionMod349.I Or Clave = ClaveOperacionMod349.A Then
                    Return True
                End If
                Return False
            Case Else : Return False
        End Select
    End Function
    Private Sub PintaFilaDGV(ByRef RowIndex As Integer)
            Dim row As DGVRow = DgvOperadores.Rows.Item(RowIndex)
            Dim cTercero As DGVCell = row.Cells.Item(ClTercero.ColumnIndex)
            Dim cNumero As DGVCell = row.Cells.Item(ClNumero.ColumnIndex)
            Dim cNombre As DGVCell = row.Cells.Item(ClNombre.ColumnIndex)
            Dim cCdPais As DGVCell = row.Cells.Item(ClCdPais.ColumnIndex)
            Dim cImporte As DGVCell = row.Cells.Item(ClImporte.ColumnIndex)
            Dim cEsAcreedor As DGVCell = row.Cells.Item(ClEsAcreedor.ColumnIndex)
            Dim cTipoRec As DGVCell = row.Cells.Item(ClTipoRec.ColumnIndex)

            Dim NewColor As Color
            ' Rectification colouring wins over party colouring; of the other rows, clients are
            ' green and everything else is thistle.
            If CShort(cTipoRec.DataValue) = TipoRecMod349.Rectificativa Then
                NewColor = Color.DarkGray
            ElseIf CShort(cEsAcreedor.DataValue) = TipoMod349.Cliente Then
                NewColor = Color.DarkSeaGreen
            Else
                NewColor = Color.Thistle
            End If

            ' Only these five cells are coloured; the remaining columns keep their style.
            cTercero.Style.BackColor = NewColor
            cNumero.Style.BackColor = NewColor
            cNombre.Style.BackColor = NewColor
            cCdPais.Style.BackColor = NewColor
            cImporte.Style.BackColor = NewColor
    End Sub
    ''' <summary>
    ''' Rectification year, period and amount can be edited only on rectification rows; each row is
    ''' then recoloured to match.
    ''' </summary>
    Private Sub RepintaDGV()
        For Each row As DGVRow In DgvOperadores.Rows
            If Not row.IsNewRow Then
                Dim cTipoRec As DGVCell = row.Cells.Item(ClTipoRec.ColumnIndex)
                Dim cEjerRect As DGVCell = row.Cells.Item(ClEjercicioRec.ColumnIndex)
                Dim cPeriodoRec As DGVCell = row.Cells.Item(ClPeriodoRec.ColumnIndex)
                Dim cImporteRec As DGVCell = row.Cells.Item(ClImporteRec.ColumnIndex)

                Dim TipoRec As TipoRecMod349 = CShort(cTipoRec.DataValue)

                cEjerRect.ReadOnly = TipoRec <> TipoRecMod349.Rectificativa
                cPeriodoRec.ReadOnly = TipoRec <> TipoRecMod349.Rectificativa
                cImporteRec.ReadOnly = TipoRec <> TipoRecMod349.Rectificativa
                PintaFilaDGV(row.RowIndex)
            End If
        Next
    End Sub

    Private Sub CalculaTotales()
        Dim Importe349E As Decimal = 0
        Dim Importe349A As Decimal = 0

        For Each row As DGVRow In DgvOperadores.Rows
            ' Client amounts add to the E total and all others to the A total, and the net is E
            ' minus A. Example: clients 1000 and suppliers 400 give a total of 600.
            If row.Cells.Item(ClEsAcreedor.ColumnIndex).DataValue = TipoMod349.Cliente Then
                Importe349E += row.Cells.Item(ClImporte.ColumnIndex).DataValue
            Else
                Importe349A += row.Cells.Item(ClImporte.ColumnIndex).DataValue
            End If
            TxtTTTE.Value = Importe349E
            TxtTTTA.Value = Importe349A
            TxtTotal.Value = Importe349E - Importe349A
        Next
    End Sub

    ''' <summary>
    ''' Converts each result row into a keyed operation through AddData. Columns are read by
    ''' position, so the query must return these 12 columns in this order, without NULLs, or the
    ''' conversions fail.
    ''' </summary>
    Private Sub CargaDc(ByRef DIC As Dictionary(Of KeyDC, Operacion), ByVal SQL As String, ByVal TRS As SqlTransaction, ByVal ParamArray params() As SqlClient.SqlParameter)
        Using dt As DataTable = GlobalCompoments.Preferences.CurrentConection.ExecuteReadToTable(SQL, TRS, params)
            ' When the query returns nothing, an error message is shown and the dictionary is left
            ' as it was.
            If dt Is Nothing Then Tools.Tools.ShowDbErrorMessage() : Exit Sub
            For Cont As Integer = 0 To dt.Rows.Count - 1
                Dim row As DataRow = dt.Rows(Cont)
                Dim TipoDoc As String = row.Item(0)
                Dim Ejercicio As Integer = row.Item(1)
                Dim CdFactura As String = row.Item(2)
                Dim FechaOperacion As Date = row.Item(3)
                Dim Nfra As String = row.Item(4)
                Dim Importe As Decimal = row.Item(5)
                Dim TipoIva As Integer = row.Item(6)
                Dim CdTercero As String = row.Item(7)
                Dim NumeroOperador As String = row.Item(8)
                Dim NombreFiscal As String = row.Item(9)
                Dim CdPais As String = row.Item(10)
                Dim EsAcreedor As Boolean = row.Item(11)

                Dim Clave As ClaveOperacionMod349
                Dim TipoRec As TipoRecMod349 = TipoRecMod349.Normal
                Dim TipoTerc As TipoMod349
                ' FE rows are sales with key E. All other rows are key A purchases from a supplier,
                ' creditors (EsAcreedor) too.
                If TipoDoc = "FE" Then
                    Clave = ClaveOperacionMod349.E
                    TipoTerc = TipoMod349.Cliente
                Else
                    Clave = ClaveOperacionMod349.A
                    TipoTerc = TipoMod349.Proveedor
                    If EsAcreedor Then _
                        TipoTerc = TipoMod349.Proveedor
                End If
                'Load pre procecesado.
                AddData(DIC, Clave, TipoRec, TipoTerc, NumeroOperador, CdPais, 0, -1, CdTercero, NombreFiscal, 0, Importe, Ejercicio, CdFactura)
            Next
        End Using


    End Sub
#End Region

End Class
End Namespace
