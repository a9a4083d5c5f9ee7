' Builds a fixed-width, tag-delimited text file for the 2022 layout of the AEAT model 303 and
' writes it to a file the user chooses. ExportAEAT_2022 first asks to save, then lets DlgDatos303
' work on TModelo303. It reads the selected bank into TBancos and its SWIFT record into TSwifts,
' and stops with a message if any of them is unusable. The record is assembled in one
' StringBuilder: an outer T3030 wrapper, an AUX block, page 01 with the declarant flags and
' casillas 01 to 46, and page 03 with result casillas and payment data. It is written in a single
' call at the end, so any early return leaves no file.
Imports System.Text
Imports Pribeza.WinForms
Imports FENLEREN.Data
Imports FENLEREN.Data.Extensions
Imports FENLEREN.Data.Movimientos.Contabilidad
Imports FENLEREN.Windows.Components

Namespace Movimientos.Contabilidad
Partial Public Class FrmMod303
    Inherits FENLEREN.Windows.Components.BaseWindow

#Region "Exportación AEAT"


    ''' <summary>
    ''' Every step that can cancel or fail validation returns before the file is written. The only
    ''' persistent side effect before writing is the saved export folder.
    ''' </summary>
    Private Sub ExportAEAT_2022()

        ' Returns as soon as AskForSave answers False, before any dialog opens or any bank is
        ' read.
        If Not AskForSave(BaseWindow.SaveReasons.SubDialog) Then Return

        ' Cancelling ends the export. Everything read from TModelo303 afterwards (bank, flags,
        ' justificante) is taken after this dialog closes.
        Using Dlg As New DlgDatos303(TModelo303)
            If Dlg.ShowDialog = DialogResult.Cancel Then Return
        End Using

        ' TSwifts is looked up with TBancos.Banco, so this order is required: the SWIFT read
        ' depends on the bank just read.
        TBancos.Read(TModelo303.Banco)
        TSwifts.Read(TBancos.Banco)

        ' These checks run for every declaration type, so an IBAN and a SWIFT code are required
        ' even when the type later writes them as blanks.
        If Not TBancos.Found Then MessageBox.Show("Error al leer el banco seleccionado") : Return
        If String.IsNullOrEmpty(TBancos.IBAN) Then MessageBox.Show("El banco seleccionado no dispone de una cuenta IBAN válida") : Return
        If Not TSwifts.Found OrElse String.IsNullOrEmpty(TSwifts.Swift) Then MessageBox.Show("El banco seleccionado no tiene un código SWIFT asignado") : Return

        ' The combo index is converted directly to the enum, so the combo items must stay in the
        ' same order as TiposDeclaracionMod303.
        Dim TipoIngreso As TiposDeclaracionMod303 = CmbTipoDeclaracion.SelectedIndex

        Dim NombreFichero As String = String.Empty

        Using Dlg As New SaveFileDialog
            With Dlg
                .Title = "Exportar modelo 303"
                .Filter = "Archivos de texto|*.txt|Todos los archivos|*.*"
                .CheckPathExists = True
                .InitialDirectory = Config.Config.PathExportacionModelosFiscales
                .OverwritePrompt = True
                .ValidateNames = True
                If .ShowDialog = DialogResult.Cancel Then Return
                ' The folder is stored and saved to configuration before the file is written, so
                ' it is remembered even if writing later fails.
                Config.Config.PathExportacionModelosFiscales = IO.Path.GetDirectoryName(.FileName)
                Config.Config.Save()
                NombreFichero = .FileName

            End With
        End Using

        Dim S As New StringBuilder

        ' The opening wrapper is "<T3030" + Ejercicio + PeriodoMod303 + "0000>". The closing tag
        ' at the end is built from the same values and must match it.
        S.Append("<T3030" & TModelo303.Ejercicio.ToString)
        S.Append(TModelo303.PeriodoMod303)
        S.Append("0000><AUX>" & Strings.Space(70))
        S.Append(Application.ProductVersion.Substring(0, 4).PadLeft(4, "0"c)) 'No consigo una versión propiamente dicha en VB
        S.Append(Strings.Space(4) + "B00000000")
        S.Append(Strings.Space(213) + "</AUX>")
        S.Append("<T30301000> ")
        S.Append(TModelo303.TipoDeclaracionAEAT)
        S.Append(TModelo303.NIF)
        ' Surname and name are joined with a space and trimmed, so a missing part leaves no stray
        ' blank. PadRight does not truncate, so the field is 80 characters only when the name
        ' fits.
        Dim NombreOrdenado As String = $"{TModelo303.Apellidos} {TModelo303.Nombre}".Trim.PadRight(80)
        S.Append(NombreOrdenado)
        S.Append(TModelo303.Ejercicio.ToString)
        S.Append(TModelo303.PeriodoMod303)
        S.Append("2")
        ' Yes/no flags in this block are coded "1" for yes and "2" for no.
        S.Append(If(TModelo303.DevolucionMensual, "1", "2"))
        S.Append(TModelo303.RegimenMod303)
        S.Append(If(TModelo303.Autoliquidacion, "1", "2"))
        S.Append(If(TModelo303.CriterioCaja, "1", "2"))
        S.Append(If(TModelo303.DestinatarioCaja, "1", "2"))
        ' For quarterly periods both prorrata fields are written as "2" whatever the stored flags
        ' say. Only other periods use OpcionProrrata and RevocacionProrrata.
        If TModelo303.Periodo = Periodos303.Trimestre OrElse TModelo303.Periodo = Periodos303.TrimestreSimplificado Then
            S.Append("2") ' Opción prórrata (La opción es de Mensual y anual)
            S.Append("2") 'Revocación prorrata
        Else
            S.Append(If(TModelo303.OpcionProrrata, "1", "2"))
            S.Append(If(TModelo303.RevocacionProrrata, "1", "2"))

        End If
        S.Append(If(TModelo303.Concurso, "1", "2"))
        ' The concurso field is always meant to be 9 characters: an 8-character ddMMyyyy date plus
        ' one digit TipoConsurso + 1 (0 gives "1"), or 9 blanks. It keeps that width only while
        ' the digit stays single.
        If TModelo303.Concurso Then
            S.Append(Format(TModelo303.FechaConcurso, "ddMMyyyy"))
            S.Append(CStr(TModelo303.TipoConsurso + 1))
        Else
            S.Append(Strings.Space(9))
        End If
        S.Append(If(TModelo303.LibrosAEAT, "1", "2"))
        ' Exonerado390 is written only for quarterly periods. Other periods write "0".
        If TModelo303.Periodo = Periodos303.Trimestre OrElse TModelo303.Periodo = Periodos303.TrimestreSimplificado Then
            S.Append(If(TModelo303.Exonerado390, "1", "2"))
        Else
            S.Append("0")
        End If
        ' VolumenAnual is written only when the declarant is exonerated and the period is
        ' quarterly. Otherwise "0" keeps the one-character width.
        If TModelo303.Exonerado390 AndAlso (TModelo303.Periodo = Periodos303.Trimestre OrElse TModelo303.Periodo = Periodos303.TrimestreSimplificado) Then
            S.Append(If(TModelo303.VolumenAnual, "1", "2"))
        Else
            S.Append("0")
        End If

        ' Casillas 02, 05, 08, 17, 20, 23 and 65 are formatted with AdjustAeat(3, 2) and all
        ' others with (15, 2). The order of these Append calls is the field order of the record.
        S.Append(TxtCasilla01.Value.Value.AdjustAeat(15, 2))
        S.Append(TxtCasilla02.Value.Value.AdjustAeat(3, 2))
        S.Append(TxtCasilla03.Value.Value.AdjustAeat(15, 2))
        S.Append(TxtCasilla04.Value.Value.AdjustAeat(15, 2))
        S.Append(TxtCasilla05.Value.Value.AdjustAeat(3, 2))
        S.Append(TxtCasilla06.Value.Value.AdjustAeat(15, 2))
        S.Append(TxtCasilla07.Value.Value.AdjustAeat(15, 2))
        S.Append(TxtCasilla08.Value.Value.AdjustAeat(3, 2))
        S.Append(TxtCasilla09.Value.Value.AdjustAeat(15, 2))
        S.Append(TxtCasilla10.Value.Value.AdjustAeat(15, 2))
        S.Append(TxtCasilla11.Value.Value.AdjustAeat(15, 2))

        S.Append(TxtCasilla12.Value.Value.AdjustAeat(15, 2))
        S.Append(TxtCasilla13.Value.Value.AdjustAeat(15, 2))
        S.Append(TxtCasilla14.Value.Value.AdjustAeat(15, 2))
        S.Append(TxtCasilla15.Value.Value.AdjustAeat(15, 2))

        S.Append(TxtCasilla16.Value.Value.AdjustAeat(15, 2))
        S.Append(TxtCasilla17.Value.Value.AdjustAeat(3, 2))
        S.Append(TxtCasilla18.Value.Value.AdjustAeat(15, 2))
        S.Append(TxtCasilla19.Value.Value.AdjustAeat(15, 2))
        S.Append(TxtCasilla20.Value.Value.AdjustAeat(3, 2))
        S.Append(TxtCasilla21.Value.Value.AdjustAeat(15, 2))
        S.Append(TxtCasilla22.Value.Value.AdjustAeat(15, 2))
        S.Append(TxtCasilla23.Value.Value.AdjustAeat(3, 2))
        S.Append(TxtCasilla24.Value.Value.AdjustAeat(15, 2))
        S.Append(TxtCasilla25.Value.Value.AdjustAeat(15, 2))
        S.Append(TxtCasilla26.Value.Value.AdjustAeat(15, 2))
        S.Append(TxtCasilla27.Value.Value.AdjustAeat(15, 2))
        S.Append(TxtCasilla28.Value.Value.AdjustAeat(15, 2))
        S.Append(TxtCasilla29.Value.Value.AdjustAeat(15, 2))
        S.Append(TxtCasilla30.Value.Value.AdjustAeat(15, 2))
        S.Append(TxtCasilla31.Value.Value.AdjustAeat(15, 2))
        S.Append(TxtCasilla32.Value.Value.AdjustAeat(15, 2))
        S.Append(TxtCasilla33.Value.Value.AdjustAeat(15, 2))
        S.Append(TxtCasilla34.Value.Value.AdjustAeat(15, 2))
        S.Append(TxtCasilla35.Value.Value.AdjustAeat(15, 2))
        S.Append(TxtCasilla36.Value.Value.AdjustAeat(15, 2))
        S.Append(TxtCasilla37.Value.Value.AdjustAeat(15, 2))
        S.Append(TxtCasilla38.Value.Value.AdjustAeat(15, 2))
        S.Append(TxtCasilla39.Value.Value.AdjustAeat(15, 2))
        S.Append(TxtCasilla40.Value.Value.AdjustAeat(15, 2))
        S.Append(TxtCasilla41.Value.Value.AdjustAeat(15, 2))
        S.Append(TxtCasilla42.Value.Value.AdjustAeat(15, 2))
        S.Append(TxtCasilla43.Value.Value.AdjustAeat(15, 2))
        S.Append(TxtCasilla44.Value.Value.AdjustAeat(15, 2))
        S.Append(TxtCasilla45.Value.Value.AdjustAeat(15, 2))
        S.Append(TxtCasilla46.Value.Value.AdjustAeat(15, 2))
        ' 613 blanks fill the rest of page 01 before its closing tag.
        S.Append(Strings.Space(600) + Strings.Space(13) + "</T30301000>")
        S.Append("<T30303000>")
        ' Page 03 casillas are not in numeric order (120 to 124 come before 62, 110 sits between
        ' 77 and 78). Reordering the calls would move fields in the file.
        S.Append(TxtCasilla59.Value.Value.AdjustAeat(15, 2))
        S.Append(TxtCasilla60.Value.Value.AdjustAeat(15, 2))
        S.Append(TxtCasilla120.Value.Value.AdjustAeat(15, 2))

        S.Append(TxtCasilla122.Value.Value.AdjustAeat(15, 2))
        S.Append(TxtCasilla123.Value.Value.AdjustAeat(15, 2))
        S.Append(TxtCasilla124.Value.Value.AdjustAeat(15, 2))

        S.Append(TxtCasilla62.Value.Value.AdjustAeat(15, 2))
        S.Append(TxtCasilla63.Value.Value.AdjustAeat(15, 2))
        S.Append(TxtCasilla74.Value.Value.AdjustAeat(15, 2))

        S.Append(TxtCasilla75.Value.Value.AdjustAeat(15, 2))
        S.Append(TxtCasilla76.Value.Value.AdjustAeat(15, 2))
        S.Append(TxtCasilla64.Value.Value.AdjustAeat(15, 2))

        S.Append(TxtCasilla65.Value.Value.AdjustAeat(3, 2))
        S.Append(TxtCasilla66.Value.Value.AdjustAeat(15, 2))
        S.Append(TxtCasilla77.Value.Value.AdjustAeat(15, 2))
        S.Append(TxtCasilla110.Value.Value.AdjustAeat(15, 2))
        S.Append(TxtCasilla78.Value.Value.AdjustAeat(15, 2))
        S.Append(TxtCasilla87.Value.Value.AdjustAeat(15, 2))

        S.Append(TxtCasilla68.Value.Value.AdjustAeat(15, 2))
        S.Append(TxtCasilla69.Value.Value.AdjustAeat(15, 2))
        S.Append(TxtCasilla70.Value.Value.AdjustAeat(15, 2))
        S.Append(TxtCasilla71.Value.Value.AdjustAeat(15, 2))
        ' Complementaria is marked with "X" or a blank. Justificante is padded to 13 characters
        ' but not cut if longer.
        S.Append(If(TModelo303.Complementaria, "X", " "))
        S.Append(TModelo303.Justificante.PadRight(13))
        S.Append(" ")
        ' SWIFT is written only for U (direct debit). IBAN is written for U and Devolucion. Blanks of 11 and 34
        ' characters keep the width for the other types.
        S.Append(If(TipoIngreso = TiposDeclaracionMod303.U,
            TSwifts.Swift.PadRight(11),
            Strings.Space(11)))

        If TipoIngreso = TiposDeclaracionMod303.U OrElse TipoIngreso = TiposDeclaracionMod303.Devolucion Then
            S.Append(TBancos.IBAN.PadRight(34))
        Else
            S.Append(Strings.Space(34))
        End If
        ' 17 blanks separate the IBAN from the bank details block.
        S.Append(Strings.Space(17))
        ' The blank branch writes 70 + 35 + 30 + 2 + 1 characters, the same as the U branch. That
        ' holds only while Pais is two characters.
        If TipoIngreso = TiposDeclaracionMod303.U Then
            S.Append(TBancos.Nombre.AdjustAeat(70))
            S.Append(TBancos.Domicilio.AdjustAeat(35))
            S.Append(TBancos.Poblacion.AdjustAeat(30))
            ' An empty Pais is written as "ES". A non-empty value is written as stored, with no
            ' padding or cutting.
            S.Append(If(TBancos.Pais = "", "ES", TBancos.Pais))
            S.Append("2")
        Else
            S.Append(Strings.Space(70))
            S.Append(Strings.Space(35))
            S.Append(Strings.Space(30))
            S.Append(Strings.Space(2))
            S.Append("0")
        End If
        ' 600 trailing blanks close page 03, then the wrapper is closed with the same year and
        ' period as the opening tag.
        S.Append(Strings.Space(600))
        S.Append("</T30303000>")
        S.Append($"</T3030{TModelo303.Ejercicio.ToString}{TModelo303.PeriodoMod303}0000>")
        Try
            ' The file is written in ISO-8859-1, so characters such as Ñ take one byte and byte
            ' offsets match character counts.
            IO.File.WriteAllText(NombreFichero, S.ToString, Encoding.GetEncoding("ISO-8859-1"))
            MessageBox.Show("El fichero se ha generado correctamente.", "Error al escribir a disco.", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception

            ' Any exception from the encoding lookup or the write is caught and shown. The export
            ' folder has already been saved by then.
            MessageBox.Show("Ha ocurrido un error tratando de exportar el fichero:" & vbNewLine & ex.Message, "Error al escribir a disco.", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub


#End Region


End Class
End Namespace
