' Builds and saves the Modelo 303 export file, and loads and classifies the invoice lines tied to
' the model. ExportAEAT_2021 runs its checks in order: the save prompt, the data dialog, the bank
' record and its IBAN, then the SWIFT code. Only after these pass does it ask for a file path and
' write the fixed-position records in one pass. The record content comes from TModelo303, the bank
' readers TBancos and TSwifts, and the TxtCasilla boxes. SetTipoDeclaracion sets
' CmbTipoDeclaracion, and the export then reads that combo back as its declaration type.
Imports System.Text
Imports FENLEREN.Windows.Movimientos.Contabilidad.ReportFiles
Imports FENLEREN.Data.Movimientos.Contabilidad
Imports FENLEREN.Data.Extensions

Namespace Movimientos.Contabilidad

Partial Public Class FrmMod303
    Inherits Components.BaseWindow

    Private Sub ExportAEAT_2021()

        ' The export goes on only when AskForSave returns True. Any other answer ends it before
        ' any dialog opens.
        If AskForSave(SaveReasons.SubDialog) = False Then Exit Sub

        ' The dialog edits TModelo303, which the export reads afterwards. Using disposes the
        ' dialog even on the early Exit Sub for Cancel.
        Using Dlg As New DlgDatos303(TModelo303)

            If Dlg.ShowDialog = DialogResult.Cancel Then Exit Sub

        End Using

        ' The SWIFT lookup is keyed by TBancos.Banco, so the bank must be read first. The Found
        ' checks below then confirm that both reads succeeded.
        TBancos.Read(TModelo303.Banco)
        TSwifts.Read(TBancos.Banco)

        If TBancos.Found = False Then
            MessageBox.Show("Error al leer el banco seleccionado")
            Exit Sub
        End If

        If String.IsNullOrEmpty(TBancos.IBAN) Then
            MessageBox.Show("El banco seleccionado no dispone de una cuenta IBAN válida")
            Exit Sub
        End If

        If TSwifts.Found = False OrElse String.IsNullOrEmpty(TSwifts.Swift) Then
            MessageBox.Show("El banco seleccionado no tiene un código SWIFT asignado")
            Exit Sub
        End If

        ' The combo index is cast straight to the enum, so the combo's items must stay in the same
        ' order as TiposDeclaracionMod303.
        Dim TipoDeclaracion As TiposDeclaracionMod303 = CmbTipoDeclaracion.SelectedIndex

        Dim Fichero As String = String.Empty

        Using AbreFichero As New SaveFileDialog

            AbreFichero.Title = "Exportar modelo 303"
            AbreFichero.Filter = "Archivos de texto|*.txt|Todos los archivos|*.*"
            AbreFichero.CheckPathExists = True
            AbreFichero.InitialDirectory = Config.Config.PathExportacionModelosFiscales
            AbreFichero.OverwritePrompt = True
            AbreFichero.ValidateNames = True

            If AbreFichero.ShowDialog = DialogResult.Cancel Then Exit Sub

            ' The chosen folder is saved as the next starting folder before the file is written,
            ' so it is kept even if the write later fails.
            Config.Config.PathExportacionModelosFiscales = System.IO.Path.GetDirectoryName(AbreFichero.FileName)
            Config.Config.Save()

            Fichero = AbreFichero.FileName

        End Using

        ' Each Append sets a fixed position, so inserting, removing or resizing any piece shifts
        ' every later field.
        Dim StrFichero As New StringBuilder

        'Impropio del modelo pero necesario para poder tener correctamente el modelo
        StrFichero.Append("<T3030" & TModelo303.Ejercicio.ToString)
        ' The opening tag holds the year and the period. The closing tag written at the end must
        ' repeat the same two values.
        StrFichero.Append(TModelo303.PeriodoMod303)
        StrFichero.Append("0000><AUX>" & Space(70))
        StrFichero.Append(Application.ProductVersion.Substring(0, 4).PadLeft(4, "0"))
        StrFichero.Append(Space(4) & "B00000000")
        StrFichero.Append(Space(213) & "</AUX>")

        StrFichero.Append("<T30301000> ")
        StrFichero.Append(TModelo303.TipoDeclaracionAEAT)
        StrFichero.Append(TModelo303.NIF)

        ' Surname and name are trimmed so a missing part leaves no stray space. The result is
        ' padded and cut to exactly 80 characters so every later field keeps its position.
        Dim Nombre As String = String.Format("{0} {1}", TModelo303.Apellidos, TModelo303.Nombre).Trim.PadRight(80).Substring(0, 80)

        StrFichero.Append(Nombre)
        StrFichero.Append(TModelo303.Ejercicio.ToString)
        StrFichero.Append(TModelo303.PeriodoMod303)
        StrFichero.Append("2") 'Ordinaria
        ' Every yes/no flag in this block writes "1" for True and "2" for False.
        StrFichero.Append(If(TModelo303.DevolucionMensual, "1", "2"))
        StrFichero.Append(TModelo303.RegimenMod303)
        StrFichero.Append(If(TModelo303.Autoliquidacion, "1", "2"))
        StrFichero.Append(If(TModelo303.CriterioCaja, "1", "2"))
        StrFichero.Append(If(TModelo303.DestinatarioCaja, "1", "2"))
        StrFichero.Append(If(TModelo303.OpcionProrrata, "1", "2"))
        StrFichero.Append(If(TModelo303.RevocacionProrrata, "1", "2"))
        StrFichero.Append(If(TModelo303.Concurso, "1", "2"))

        ' In both branches the block is nine characters wide. That is eight for the ddMMyyyy date
        ' plus one digit for TipoConsurso+1, which turns a zero-based index into a one-based code.
        If TModelo303.Concurso Then
            StrFichero.Append(Format(TModelo303.FechaConcurso, "ddMMyyyy"))
            StrFichero.Append(CStr(TModelo303.TipoConsurso + 1))
        Else
            StrFichero.Append(Space(9))
        End If

        StrFichero.Append(If(TModelo303.LibrosAEAT, "1", "2"))

        ' The Exonerado390 flag is written only for the ReturFinAno and TrimestralTresMeses
        ' periods; any other period gets "0".
        If TModelo303.Periodo <> Periodos303.ReturFinAno AndAlso TModelo303.Periodo <> Periodos303.TrimestralTresMeses Then
            StrFichero.Append("0")
        Else
            StrFichero.Append(If(TModelo303.Exonerado390, "1", "2"))
        End If

        ' VolumenAnual depends on both conditions. Exonerated in TrimestralTresMeses writes "1" or
        ' "2"; exonerated in any other period, or not exonerated, writes "0".
        If TModelo303.Exonerado390 AndAlso (TModelo303.Periodo = Periodos303.ReturFinAno OrElse TModelo303.Periodo = Periodos303.TrimestralTresMeses) Then
            StrFichero.Append(If(TModelo303.VolumenAnual, "1", "2"))
        Else
            StrFichero.Append("0")
        End If

        ' The boxes are appended in the record's layout order, not their numeric order. Each call
        ' passes the sizes for its own field.
        StrFichero.Append(TxtCasilla01.Value.Value.AdjustAeat(15, 2))
        StrFichero.Append(TxtCasilla02.Value.Value.AdjustAeat(3, 2))
        StrFichero.Append(TxtCasilla03.Value.Value.AdjustAeat(15, 2))
        StrFichero.Append(TxtCasilla04.Value.Value.AdjustAeat(15, 2))
        StrFichero.Append(TxtCasilla05.Value.Value.AdjustAeat(3, 2))
        StrFichero.Append(TxtCasilla06.Value.Value.AdjustAeat(15, 2))
        StrFichero.Append(TxtCasilla07.Value.Value.AdjustAeat(15, 2))
        StrFichero.Append(TxtCasilla08.Value.Value.AdjustAeat(3, 2))
        StrFichero.Append(TxtCasilla09.Value.Value.AdjustAeat(15, 2))
        StrFichero.Append(TxtCasilla10.Value.Value.AdjustAeat(15, 2))
        StrFichero.Append(TxtCasilla11.Value.Value.AdjustAeat(15, 2))
        StrFichero.Append(TxtCasilla12.Value.Value.AdjustAeat(15, 2))
        StrFichero.Append(TxtCasilla13.Value.Value.AdjustAeat(15, 2))
        StrFichero.Append(TxtCasilla14.Value.Value.AdjustAeat(15, 2))
        StrFichero.Append(TxtCasilla15.Value.Value.AdjustAeat(15, 2))
        StrFichero.Append(TxtCasilla16.Value.Value.AdjustAeat(15, 2))
        StrFichero.Append(TxtCasilla17.Value.Value.AdjustAeat(3, 2))
        StrFichero.Append(TxtCasilla18.Value.Value.AdjustAeat(15, 2))
        StrFichero.Append(TxtCasilla19.Value.Value.AdjustAeat(15, 2))
        StrFichero.Append(TxtCasilla20.Value.Value.AdjustAeat(3, 2))
        StrFichero.Append(TxtCasilla21.Value.Value.AdjustAeat(15, 2))
        StrFichero.Append(TxtCasilla22.Value.Value.AdjustAeat(15, 2))
        StrFichero.Append(TxtCasilla23.Value.Value.AdjustAeat(3, 2))
        StrFichero.Append(TxtCasilla24.Value.Value.AdjustAeat(15, 2))
        StrFichero.Append(TxtCasilla25.Value.Value.AdjustAeat(15, 2))
        StrFichero.Append(TxtCasilla26.Value.Value.AdjustAeat(15, 2))
        StrFichero.Append(TxtCasilla27.Value.Value.AdjustAeat(15, 2))
        StrFichero.Append(TxtCasilla28.Value.Value.AdjustAeat(15, 2))
        StrFichero.Append(TxtCasilla29.Value.Value.AdjustAeat(15, 2))
        StrFichero.Append(TxtCasilla30.Value.Value.AdjustAeat(15, 2))
        StrFichero.Append(TxtCasilla31.Value.Value.AdjustAeat(15, 2))
        StrFichero.Append(TxtCasilla32.Value.Value.AdjustAeat(15, 2))
        StrFichero.Append(TxtCasilla33.Value.Value.AdjustAeat(15, 2))
        StrFichero.Append(TxtCasilla34.Value.Value.AdjustAeat(15, 2))
        StrFichero.Append(TxtCasilla35.Value.Value.AdjustAeat(15, 2))
        StrFichero.Append(TxtCasilla36.Value.Value.AdjustAeat(15, 2))
        StrFichero.Append(TxtCasilla37.Value.Value.AdjustAeat(15, 2))
        StrFichero.Append(TxtCasilla38.Value.Value.AdjustAeat(15, 2))
        StrFichero.Append(TxtCasilla39.Value.Value.AdjustAeat(15, 2))
        StrFichero.Append(TxtCasilla40.Value.Value.AdjustAeat(15, 2))
        StrFichero.Append(TxtCasilla41.Value.Value.AdjustAeat(15, 2))
        StrFichero.Append(TxtCasilla42.Value.Value.AdjustAeat(15, 2))
        StrFichero.Append(TxtCasilla43.Value.Value.AdjustAeat(15, 2))
        StrFichero.Append(TxtCasilla44.Value.Value.AdjustAeat(15, 2))
        StrFichero.Append(TxtCasilla45.Value.Value.AdjustAeat(15, 2))
        StrFichero.Append(TxtCasilla46.Value.Value.AdjustAeat(15, 2))
        ' The 613 blanks fill the rest of this record before its closing tag.
        StrFichero.Append(Space(600))
        StrFichero.Append(Space(13))
        StrFichero.Append("</T30301000>")

        ' The second record again takes boxes out of numeric order, for example 120 to 124 before
        ' 62. The zero-filled blocks below hold places for amounts this program does not compute.
        StrFichero.Append("<T30303000>")
        StrFichero.Append(TxtCasilla59.Value.Value.AdjustAeat(15, 2))
        StrFichero.Append(TxtCasilla60.Value.Value.AdjustAeat(15, 2))
        StrFichero.Append(StrDup(17, "0"))  'Estas 17 posiciones son las relativas al importe de los sujetos pasivos acogidos al régimen especial del grupo de entidades del IVA
        StrFichero.Append(TxtCasilla120.Value.Value.AdjustAeat(15, 2))
        StrFichero.Append(StrDup(17, "0"))  'Estas 17 posiciones son las relativas al importe de las cuotas soportadas por rectificaciones derivadas del Real Decreto 1358/1999, de 3 de agosto.,
        StrFichero.Append(TxtCasilla122.Value.Value.AdjustAeat(15, 2))
        StrFichero.Append(TxtCasilla123.Value.Value.AdjustAeat(15, 2))
        StrFichero.Append(TxtCasilla124.Value.Value.AdjustAeat(15, 2))
        StrFichero.Append(TxtCasilla62.Value.Value.AdjustAeat(15, 2))
        StrFichero.Append(TxtCasilla63.Value.Value.AdjustAeat(15, 2))
        StrFichero.Append(TxtCasilla74.Value.Value.AdjustAeat(15, 2))
        StrFichero.Append(TxtCasilla75.Value.Value.AdjustAeat(15, 2))
        StrFichero.Append(TxtCasilla76.Value.Value.AdjustAeat(15, 2))
        StrFichero.Append(TxtCasilla64.Value.Value.AdjustAeat(15, 2))
        StrFichero.Append(TxtCasilla65.Value.Value.AdjustAeat(3, 2))
        StrFichero.Append(TxtCasilla66.Value.Value.AdjustAeat(15, 2))
        StrFichero.Append(TxtCasilla77.Value.Value.AdjustAeat(15, 2))
        StrFichero.Append(TxtCasilla110.Value.Value.AdjustAeat(15, 2))
        StrFichero.Append(TxtCasilla78.Value.Value.AdjustAeat(15, 2))
        StrFichero.Append(TxtCasilla87.Value.Value.AdjustAeat(15, 2))
        StrFichero.Append(TxtCasilla68.Value.Value.AdjustAeat(15, 2))
        StrFichero.Append(TxtCasilla69.Value.Value.AdjustAeat(15, 2))
        StrFichero.Append(TxtCasilla70.Value.Value.AdjustAeat(15, 2))
        StrFichero.Append(TxtCasilla71.Value.Value.AdjustAeat(15, 2))
        ' "X" marks a complementary declaration; otherwise the position holds a blank.
        StrFichero.Append(If(TModelo303.Complementaria, "X", " "))
        'Justificante
        StrFichero.Append(TModelo303.Justificante.PadRight(13)) 'Campo -> J5010
        StrFichero.Append(" ") 'Campo -> J5020
        ' The SWIFT code is written only for type U; every other type gets 11 blanks of the same
        ' width.
        StrFichero.Append(If(TipoDeclaracion = TiposDeclaracionMod303.U, TSwifts.Swift.PadRight(11), Space(11)))
        'IBAN de la cuenta que designe, de conformidad con el artículo 115.f) del Reglamento general
        If TipoDeclaracion = TiposDeclaracionMod303.U OrElse
           TipoDeclaracion = TiposDeclaracionMod303.Devolucion Then
            StrFichero.Append(TBancos.IBAN.PadRight(34))
        Else
            StrFichero.Append(Space(34))
        End If
        StrFichero.Append(Space(17))

        ' The bank's name, address, town and country go in only for type U. The Else branch writes
        ' blanks of the same widths (70, 35, 30, 2) and "0" as the currency, so the record length
        ' stays the same.
        If TipoDeclaracion = TiposDeclaracionMod303.U Then
            StrFichero.Append(TBancos.Nombre.AdjustAeat(70))
            StrFichero.Append(TBancos.Domicilio.AdjustAeat(35))
            StrFichero.Append(TBancos.Poblacion.AdjustAeat(30))
            ' The country value is written unpadded, so a stored country must be two characters.
            ' When it is empty, "ES" is written instead.
            StrFichero.Append(If(TBancos.Pais = "", "ES", TBancos.Pais))
            StrFichero.Append("2") 'Tipo de la moneda, siendo: '1' = Franco belga '2' = Euro
        Else
            StrFichero.Append(Space(70))
            StrFichero.Append(Space(35))
            StrFichero.Append(Space(30))
            StrFichero.Append(Space(2))
            StrFichero.Append("0")
        End If

        ' The 445 blanks pad the second record before its closing tag.
        StrFichero.Append(Space(445))

        StrFichero.Append("</T30303000>")
        StrFichero.Append(String.Format("</T3030{0}{1}0000>", TModelo303.Ejercicio.ToString, TModelo303.PeriodoMod303))

        Try

            ' Written with a single-byte encoding so an accented character takes one byte and
            ' keeps byte positions after it.
            System.IO.File.WriteAllText(Fichero, StrFichero.ToString, Encoding.GetEncoding("ISO-8859-1"))

            MessageBox.Show("El fichero se ha generado correctamente.", "Exportar modelo 303", MessageBoxButtons.OK, MessageBoxIcon.Information)

        Catch ex As Exception

            ' Only the message is shown on failure. The folder already saved to Config stays
            ' changed.
            MessageBox.Show("Ha ocurrido un error tratando de exportar el fichero:" & vbNewLine & ex.Message, "Error al escribir a disco.", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        End Try


    End Sub

    ''' <summary>
    ''' Two queries fill the issued and received invoice lines assigned to this model, matched by
    ''' the year in TxtEjercicio and by TModelo303.ID. Each line gets the VAT rate that was in force
    ''' on its date. The WHERE tests columns of B, so a detail row with no invoice header is
    ''' excluded despite the LEFT JOIN.
    ''' </summary>
    Private Sub LoadFras()

        ' CROSS APPLY takes the latest rate dated on or before the operation date. A line with
        ' no such rate is left out of the list entirely.
        Dim SqlStr As String = String.Format("SELECT A.FacturaEmitida, B.Nfra, B.Fecha, B.FechaOperacion, B.Cliente, B.ClNombreFiscal, Main.GetRegimenName(B.TipoIva),
                                Main.GetEmitidaName(B.Tipo340), A.BaseImponible, C.IVA, A.ImpIVA
	                    FROM {0}.DetalleFacturasEmitidas A
	                    LEFT JOIN {1}.FacturasEmitidas B ON B.ID = A.FacturaEmitida
	                    CROSS APPLY (SELECT TOP(1) IVA, Req FROM {2}.DetalleImpuestos WHERE Impuesto = A.IDIVA AND Fecha <= B.FechaOperacion ORDER BY Fecha DESC) C
	                    WHERE B.EjModelo303 = @Ej AND B.IdModelo303 = @ID", Data.GlobalCompoments.Preferences.CurrentSchema,
                                                                       Data.GlobalCompoments.Preferences.CurrentSchema, Data.GlobalCompoments.Preferences.CurrentSchema)

        ' Only the schema name is formatted into the SQL text; the year and ID are passed as
        ' parameters.
        Dim Prm As New System.Data.SqlClient.SqlParameter("@ID", TModelo303.ID)
        Dim PrmEj As New System.Data.SqlClient.SqlParameter("@Ej", TxtEjercicio.Value)

        Dim DtEmi As DataTable = Data.GlobalCompoments.Preferences.CurrentConection.ExecuteReadToTable(SqlStr, {Prm, PrmEj})

        LstEmitidas.SetVirtualData(DtEmi)

        LstEmitidas.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
        LstEmitidas.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)

        ' Received lines take their rate by FechaValor instead of the operation date. They also
        ' carry the supplier/creditor label and the non-deductible amount.
        SqlStr = String.Format("SELECT A.FacturaRecibida, B.Nfra, B.FechaFactura, B.FechaValor, B.FechaContable,  CASE B.EsAcreedor WHEN 0 THEN 'Proveedor' ELSE 'Acreedor' END AS Tercero, 
		                B.Proveedor, B.PrNombreFiscal, Main.GetRegimenName(B.TipoIva), Main.GetRecibidaName(B.TipoFactura), A.BaseImponible, C.IVA, A.ImpIVA, A.NoDeducible
	                    FROM {0}.DetalleFacturasRecibidas A
	                    LEFT JOIN {1}.FacturasRecibidas B ON B.ID = A.FacturaRecibida
	                    CROSS APPLY (SELECT TOP(1) IVA, Req FROM {2}.DetalleImpuestos WHERE Impuesto = A.IDIVA AND Fecha <= B.FechaValor ORDER BY Fecha DESC) C
	                    WHERE B.EjModelo303 = @Ej AND B.IdModelo303 = @ID", Data.GlobalCompoments.Preferences.CurrentSchema,
                                                                       Data.GlobalCompoments.Preferences.CurrentSchema, Data.GlobalCompoments.Preferences.CurrentSchema)

        Dim DtRec As DataTable = Data.GlobalCompoments.Preferences.CurrentConection.ExecuteReadToTable(SqlStr, {Prm, PrmEj})

        LstRecibidas.SetVirtualData(DtRec)

        LstRecibidas.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
        LstRecibidas.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)

    End Sub

    ''' <summary>
    ''' Sets the declaration type from the sign of box 71 and the selected period. For example, with
    ''' -150, the TrimestralTresMeses period gives Devolucion and any other period gives
    ''' Compensacion. A value of 0 gives N, and +150 gives Ingreso.
    ''' </summary>
    Public Sub SetTipoDeclaracion()

        ' The combo index is cast directly, so the CmbPeriodo items must follow the order of
        ' Periodos303.
        Dim Periodo As Periodos303 = CmbPeriodo.SelectedIndex

        If TxtCasilla71.Value = 0 Then
            'Todo a cero
            CmbTipoDeclaracion.SelectedIndex = TiposDeclaracionMod303.N

        ElseIf TxtCasilla71.Value < 0 AndAlso
           (Periodo = Periodos303.ReturFinAno OrElse Periodo = Periodos303.TrimestralTresMeses) Then

            ' This branch must come before the general negative check, or a refund in these
            ' periods would fall into Compensacion.
            CmbTipoDeclaracion.SelectedIndex = TiposDeclaracionMod303.Devolucion

        ElseIf TxtCasilla71.Value < 0 Then
            'solicita devolucion,a compensar o a devolver
            CmbTipoDeclaracion.SelectedIndex = TiposDeclaracionMod303.Compensacion
        Else
            CmbTipoDeclaracion.SelectedIndex = TiposDeclaracionMod303.Ingreso
        End If

    End Sub

End Class
End Namespace
