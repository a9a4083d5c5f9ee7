' Holds a remittance row (Fecha, Banco, Fichero, Importe, Ejercicio, Asiento) and turns it, with
' its detail lines, into an ISO 20022 pain.008.001.02 direct-debit XML document for the bank. The
' constructor registers the columns that the typed properties read and write through the base
' indexer. OnSearchBegin builds the search screen, which filters pending remittances by whether
' Asiento is null. ExportSepa first checks the issuing company and its bank, then loads the detail
' lines through GetRecibos, validates every line and groups them by due date before writing any
' XML, using Modelo97_10 and MakeAdrLine as helpers. Every failure returns Nothing with ErrMessage
' and ErrTitle filled in.
Imports System.Xml
Imports FENLEREN.Data.Maestros.Tesoreria
Imports FENLEREN.Data.Validations.Validations
Imports System.Text.RegularExpressions
Imports Pribeza.Data
Imports GlobalCompoments

Namespace Movimientos.Tesoreria

    <Common.Auditable("Movimiento de Tesorería", "Gestión de Remesas", NameOf(Remesas))>
    Public Class Remesas
        Inherits Common.DataTable

        ''' <summary>
        ''' Negated character class, so a match is a character outside the set; inside the brackets
        ''' "/-?" is read as a range from '/' to '?', which also takes in ':', ';', '&lt;', '=',
        ''' '&gt;' and '?'.
        ''' </summary>
        Private Const SepaPattern = "[^a-zA-Z0-9 /-?:().,'+]"

        Public Sub New()
            MaxIdLenght = 8
            TableName = NameOf(Remesas)
            [Schema] = Preferences.CurrentSchema

            ' Fecha is the only field given a default here: new rows take Preferences.WorkDate
            ' through DefaultFunction.
            FieldCollection.AddDate(NameOf(Fecha), False, False).DefaultFunction = Function() Preferences.WorkDate
            ' Banco holds up to 4 characters and is the key that ExportSepa passes to
            ' NuestrosBancos.Read and that OnSearchBegin joins to Bancos.ID.
            FieldCollection.AddText(NameOf(Banco), 4)
            ' Fichero is kept as a number: the property writes the TipoFichero value as a byte,
            ' and the search grid shows 'NO' for 0 and 'SI' for any other value.
            FieldCollection.AddNumeric(NameOf(Fichero))
            ' Importe keeps 2 decimals and is written unchanged as the header CtrlSum of the
            ' exported file.
            FieldCollection.AddNumeric(NameOf(Importe), 2)
            FieldCollection.AddNumeric(NameOf(Ejercicio), 0, True)
            ' A null Asiento is what the search filter reports as pending ('SI'); any value counts
            ' as posted ('NO').
            FieldCollection.AddText(NameOf(Asiento), 6, True)
        End Sub

        ''' <summary>
        ''' Browsable(False) and ReadOnly(True) keep these properties out of property grids and stop
        ''' editing there, so values are changed only from code.
        ''' </summary>
        <ComponentModel.Browsable(False), ComponentModel.ReadOnly(True)>
        Public Property Fecha As Date
            Get
                Return CDate(Me(NameOf(Fecha)))
            End Get
            Set(value As Date)
                Me(NameOf(Fecha)) = value
            End Set
        End Property

        <ComponentModel.Browsable(False), ComponentModel.ReadOnly(True)>
        Public Property Banco As String
            Get
                Return Me(NameOf(Banco))
            End Get
            Set(value As String)
                Me(NameOf(Banco)) = value
            End Set
        End Property

        <ComponentModel.Browsable(False), ComponentModel.ReadOnly(True)>
        Public Property Fichero As TipoFichero
            Get
                Return Me(NameOf(Fichero))
            End Get
            Set(value As TipoFichero)
                ' CByte throws OverflowException for a value outside 0 to 255, so any TipoFichero
                ' value or flag combination stored here must fit in a byte.
                Me(NameOf(Fichero)) = CByte(value)
            End Set
        End Property

        <ComponentModel.Browsable(False), ComponentModel.ReadOnly(True)>
        Public Property Importe As Decimal
            Get
                Return Me(NameOf(Importe))
            End Get
            Set(value As Decimal)
                Me(NameOf(Importe)) = value
            End Set
        End Property

        <ComponentModel.Browsable(False), ComponentModel.ReadOnly(True)>
        Public Property Ejercicio As Short?
            Get
                Return Me(NameOf(Ejercicio))
            End Get
            Set(value As Short?)
                Me(NameOf(Ejercicio)) = value
            End Set
        End Property

        <ComponentModel.Browsable(False), ComponentModel.ReadOnly(True)>
        Public Property Asiento As String
            Get
                Return Me(NameOf(Asiento))
            End Get
            Set(value As String)
                Me(NameOf(Asiento)) = value
            End Set
        End Property

        ''' <summary>
        ''' Añadir los filtros necesarios para implementar la búsqueda personalizada en todas las propiedades existentes en la clase, permitiendo hacerlo sobre su valor real o por uno asignado.
        ''' </summary>
        ''' <param name="e">Argumentos de búsqueda a implementar.</param>
        Protected Overrides Sub OnSearchBegin(e As SearchEventArgs)
            ' Filters and columns are set on e before MyBase.OnSearchBegin runs, so the base
            ' handler receives the finished configuration.
            With e
                .Title = "Búsqueda de Remesas"
                ' B.Nombre refers to the alias given to Bancos in the AddRelation call below.
                .AddTextFilter("Nombre del Banco", SearchCondition.BeginWith, {"B.Nombre"})
                ' Both date bounds are inclusive; with the same date in both, only that day's
                ' remittances match.
                .AddDatePickerFilter("Desde Fecha", SearchCondition.EqualOrGreater, {NameOf(Fecha)})
                .AddDatePickerFilter("Hasta Fecha", SearchCondition.EqualOrLess, {NameOf(Fecha)})
                ' The combo values are compared with the CASE text below: 'SI' means Asiento is
                ' null (pending) and 'NO' means it has a value.
                Dim Items() As Pribeza.WinForms.ExtendedComboItem = {New Pribeza.WinForms.ExtendedComboItem("Remesas Pendientes de Contabilizar", "SI"),
                                                                  New Pribeza.WinForms.ExtendedComboItem("Remesas Contabilizadas", "NO")}
                Dim FldSql As String = "CASE WHEN Asiento IS NULL THEN 'SI' ELSE 'NO' END"
                Dim cmb = .AddComboBoxFilter("¿Pendientes de Contabilizar?", SearchCondition.Equal, Items, {FldSql})
                cmb.CanDelete = True
                cmb.ResultType = Pribeza.WinForms.DbContentType.AnyValue
                ' Index 0 preselects the pending option, so the search opens showing only
                ' remittances without Asiento until the user changes it.
                cmb.SelectedIndex = 0

                ' Inner join on Remesas.Banco = Bancos.ID, so a remittance whose Banco has no row
                ' in Bancos is left out of the results.
                .AddRelation(Preferences.CurrentSchema, NameOf(Bancos), NameOf(Banco), "ID", RelationType.Inner, "B")
                .AddColumn("Remesas.Fecha")
                .AddColumn("Remesas.Banco")
                .AddColumn("B.Nombre")
                .AddColumn("Remesas.Importe")
                .AddColumn(NameOf(Fichero), "CASE Fichero WHEN 0 THEN 'NO' ELSE 'SI' END")

            End With
            MyBase.OnSearchBegin(e)
        End Sub

        ''' <summary>
        ''' The LEFT JOINs keep a detail line even when its receipt or customer is missing. Such
        ''' lines come back with null columns. A missing receipt fails the IBAN check, and a null
        ''' B2B flag counts as not set. ISNULL turns a
        ''' missing SWIFT into "" and a missing country into "ES", so later comparisons never meet
        ''' DBNull.
        ''' </summary>
        Private Function GetRecibos(TRS As System.Data.Common.DbTransaction) As System.Data.DataTable
            ' Only lines of this remittance are read, through @Remesa bound to ID. SWIFT comes
            ' from the bank on each receipt (B.Banco), so it is the debtor's BIC, not the
            ' issuer's.
            Dim Sql As String = $"SELECT A.ID, A.Recibo, A.Importe, ISNULL(X.SWIFT, '') AS SWIFT, B.IBAN, B.FechaEmision, B.FechaVcto, C.NombreFiscal, 
                                         ISNULL(C.Pais, 'ES') AS Pais, C.Poblacion, C.Domicilio, C.Cp, C.Provincia, C.NIF, C.FirmaB2B, B.Concepto, B.Cliente
                                    FROM {[Schema]}.DetalleRemesas A 
	                                LEFT JOIN {[Schema]}.RecibosCobro B ON B.ID = A.Recibo 
	                                LEFT JOIN {[Schema]}.Clientes C ON C.ID = B.Cliente
	                                LEFT JOIN Main.Bancos X ON X.ID = B.Banco
	                                WHERE A.Remesa = @Remesa"
            ' ExportSepa treats a Nothing result as a read failure and reports ICONN.LastErrorMsg.
            Return ICONN.ExecuteReadToTable(Sql, TRS, New SqlClient.SqlParameter("@Remesa", ID))
        End Function

        ''' <summary>
        ''' Computes MOD 97-10 check digits: digits are kept, letters become two-digit numbers
        ''' through Asc - 55 (A=10 up to Z=35), and any other character is dropped.
        ''' </summary>
        Private Function Modelo97_10(Value As String) As String
            Dim sb As New Text.StringBuilder
            Dim ValUP As String = Value.ToUpper
            For Each chr As Char In ValUP
                If Char.IsDigit(chr) Then sb.Append(chr)
                If Char.IsLetter(chr) Then sb.Append((Asc(chr) - 55).ToString)
            Next
            ' Mod binds tighter than subtraction, so this is 98 - (n Mod 97), a value from 1 to 98
            ' padded to two digits. Example: "12345678ZES00" becomes 1234567835142800, which
            ' leaves 40, giving "58". An input with no letters or digits leaves an empty string,
            ' which CDec cannot convert, and a digit string beyond Decimal's range overflows.
            Return (98 - CDec(sb.ToString) Mod 97).ToString("00")
        End Function

        ''' <summary>
        ''' Builds "Domicilio, CP Poblacion (Provincia)" from the cleaned parts. Empty parts keep
        ''' their separators: with only Domicilio set, the result is "Domicilio,  ()".
        ''' </summary>
        Private Function MakeAdrLine(Domicilio As String, Poblacion As String, CP As String, Provincia As String) As String
            Domicilio = ToSepaText(Domicilio)
            Poblacion = ToSepaText(Poblacion)
            Provincia = ToSepaText(Provincia)
            CP = ToSepaText(CP)
            Dim Txt As String = $"{Domicilio}, {CP} {Poblacion} ({Provincia})"
            ' The cut comes after cleaning, so the 70-character limit applies to the text that is
            ' written, and it may fall inside the bracketed province.
            If Txt.Length > 70 Then Txt = Txt.Substring(0, 70)
            Return Txt
        End Function

        ''' <summary>
        ''' Exporta la información de remesas para ser enviada al Banco, tal como lo dictaminan las reglas de SEPA.
        ''' </summary>
        ''' <param name="FileType">Tipo de fichero a generar.</param>
        ''' <param name="ErrMessage">Mensaje de error en caso necesario.</param>
        ''' <returns>Fichero XML generado.</returns>
        Public Function ExportSepa(FileType As TipoFichero, ByRef ErrMessage As String, ByRef ErrTitle As String) As XmlDocument
            ' Forwards Nothing as the transaction, which GetRecibos passes on to
            ' ICONN.ExecuteReadToTable.
            Return ExportSepa(FileType, ErrMessage, ErrTitle, Nothing)
        End Function

        ''' <summary>
        ''' Exporta la información de remesas para ser enviada al Banco, tal como lo dictaminan las reglas de SEPA.
        ''' </summary>
        ''' <param name="FileType">Tipo de fichero a generar.</param>
        ''' <param name="ErrMessage">Mensaje de error en caso necesario.</param>
        ''' <param name="TRS">Transacción asociada.</param>
        ''' <returns>Fichero XML generado.</returns>
        Public Function ExportSepa(FileType As TipoFichero, ByRef ErrMessage As String, ByRef ErrTitle As String, TRS As System.Data.Common.DbTransaction) As XmlDocument
            ' The emptiness checks below run on the text after ToSepaText, not on the stored
            ' company values.
            Dim NombreFiscal As String = ToSepaText(Preferences.CurrentEmpresa.NombreFiscal)
            Dim Poblacion As String = ToSepaText(Preferences.CurrentEmpresa.Poblacion)
            ' Keeps only A-Z and 0-9 after trimming and upper-casing, e.g. "b-1234 5678" becomes
            ' "B12345678".
            Dim NIF As String = Regex.Replace(Preferences.CurrentEmpresa.NIF.Trim.ToUpper, "[^A-Z0-9]", "")
            ' Each check fills ErrMessage and ErrTitle and returns Nothing, and the first failing
            ' check wins, so callers must test the result for Nothing before using it.
            If NombreFiscal.Trim = String.Empty Then
                ErrMessage = "No se ha encontrado un nombre fiscal disponible en la definición de la empresa actual. Corrija el problema e inténtelo de nuevo."
                ErrTitle = "Falta nombre fiscal del emisor"
                Return Nothing
            ElseIf Poblacion.Trim = String.Empty Then
                ErrMessage = "No se ha encontrado una población disponible en la definición de la empresa actual. Corrija el problema e inténtelo de nuevo."
                ErrTitle = "Falta población del emisor"
                Return Nothing
            ElseIf NIF = String.Empty Then
                ErrMessage = "No se ha encontrado un NIF disponible en la definición de la empresa actual. Corrija el problema e inténtelo de nuevo."
                ErrTitle = "Falta NIF del emisor"
                Return Nothing
            Else
                ' Using disposes both bank readers on every way out of this block, including the
                ' early returns inside it.
                Using NBancos As New NuestrosBancos
                    Using Bco As New Bancos
                        ' Found() is checked first, and its failure is reported as a missing
                        ' remittance before any bank data is read.
                        If Not Found() Then
                            ErrMessage = "No se ha encontrado la remesa solicitada. Asegurese de que no exista otro usuario modificando la información"
                            ErrTitle = "Remesa inexistente"
                            Return Nothing
                        ElseIf Not NBancos.Read(Banco) Then
                            ErrMessage = "No se ha podido leer el archivo de Banco: " & vbCrLf & NBancos.ICONN.LastErrorMsg.Message
                            ErrTitle = "Error de lectura"
                            Return Nothing
                        ElseIf NBancos.IBAN.Trim = String.Empty Then
                            ErrMessage = "El banco del emisor carece de una número de cuenta."
                            ErrTitle = "Faltan datos"
                            Return Nothing
                        ElseIf NBancos.Banco = String.Empty Then
                            ErrMessage = "El banco del emisor carece de un número BIC/SWIFT asociado."
                            ErrTitle = "Faltan datos"
                            Return Nothing
                        ElseIf Not Bco.Read(NBancos.Banco) Then
                            ErrMessage = "No se ha podido leer el archivo de Banco/SWIFT: " & vbCrLf & NBancos.ICONN.LastErrorMsg.Message
                            ErrTitle = "Error de lectura"
                            Return Nothing
                        ElseIf Bco.Swift.Trim = String.Empty Then
                            ErrMessage = "El banco del emisor carece de un número BIC/SWIFT asociado."
                            ErrTitle = "Faltan datos"
                            Return Nothing
                        Else
                            ' Rewrites NIF as the creditor identifier: "ES", then check digits
                            ' over NIF & "ES00", then the NuestrosBancos suffix padded to 3
                            ' digits, then the NIF. For NIF "12345678Z" and suffix "1" this gives
                            ' "ES5800112345678Z". From here on, NIF holds this identifier for both
                            ' InitgPty and CdtrSchmeId.
                            NIF = "ES" & Modelo97_10(NIF & "ES00") & NBancos.Sufijo.PadLeft(3, "0"c) & NIF
                            Using dt As System.Data.DataTable = GetRecibos(TRS)
                                If dt Is Nothing Then
                                    ErrMessage = "No se ha podido leer el archivo de remesas: " & vbCrLf & ICONN.LastErrorMsg.Message
                                    ErrTitle = "Error de lectura"
                                    Return Nothing
                                Else
                                    'El archivo SEPA se agrupa por fechas de capitalización. Tendremos que prepararlo.
                                    Dim dicRows As New Dictionary(Of Date, List(Of DataRow))
                                    ' dicRows and dicSum get their keys together, so every due
                                    ' date has both a row list and a running total for its PmtInf
                                    ' block.
                                    Dim dicSum As New Dictionary(Of Date, Decimal)

                                    'Validar los datos antes de continuar. Asegurarnos de que disponemos de cuenta e importe.
                                    For Each dwRec As DataRow In dt.Rows
                                        If dwRec("IBAN").ToString.Trim = String.Empty Then
                                            ErrMessage = $"El recibo {dwRec("Recibo")} del cliente ""{dwRec("NombreFiscal")}"" no tiene asignado un número de cuenta IBAN"
                                            ErrTitle = "Faltan datos"
                                            Return Nothing
                                        ElseIf dwRec("SWIFT") = String.Empty Then
                                            ErrMessage = $"El recibo {dwRec("Recibo")} del cliente ""{dwRec("NombreFiscal")}"" no tiene asignado un número de SWIFT/BIC"
                                            ErrTitle = "Faltan datos"
                                            Return Nothing
                                        ElseIf dwRec("Importe") <= 0 Then
                                            ErrMessage = $"El recibo {dwRec("Recibo")} del cliente ""{dwRec("NombreFiscal")}"" tiene asignado un importe negativo"
                                            ErrTitle = "Faltan datos"
                                            Return Nothing
                                        ElseIf (FileType And TipoFichero.B2B) = TipoFichero.B2B AndAlso (IsDBNull(dwRec("FirmaB2B")) OrElse Not CBool(dwRec("FirmaB2B"))) Then
                                            ErrMessage = $"El cliente {dwRec("Cliente")}: ""{dwRec("NombreFiscal")}"" no tiene activada la opción B2B en su ficha."
                                            ErrTitle = "Cliente sin B2B"
                                            Return Nothing
                                        End If

                                        'Preparar los datos en diccionario.
                                        If Not dicRows.ContainsKey(CDate(dwRec("FechaVcto"))) Then
                                            dicRows(CDate(dwRec("FechaVcto"))) = New List(Of DataRow)
                                            dicSum(CDate(dwRec("FechaVcto"))) = 0
                                        End If
                                        dicRows(CDate(dwRec("FechaVcto"))).Add(dwRec)
                                        dicSum(CDate(dwRec("FechaVcto"))) += dwRec("Importe")
                                    Next

                                    'Empezamos a crear el documento.
                                    Dim Doc As New XmlDocument
                                    Dim ND As XmlNode
                                    Dim NP As XmlNode
                                    Dim NC As XmlNode
                                    Dim nIdent As String

                                    ' UTF-8 declaration, followed by a root Document that declares
                                    ' the pain.008.001.02 namespace of ISO 20022 customer direct
                                    ' debit initiation.
                                    Doc.AppendChild(Doc.CreateXmlDeclaration("1.0", "UTF-8", Nothing))
                                    NP = Doc.AppendChild(Doc.CreateElement("Document"))
                                    NP.Attributes.Append(Doc.CreateAttribute("xmlns:xsi")).Value = "http://www.w3.org/2001/XMLSchema-instance"
                                    NP.Attributes.Append(Doc.CreateAttribute("xmlns:xsd")).Value = "http://www.w3.org/2001/XMLSchema"
                                    NP.Attributes.Append(Doc.CreateAttribute("xmlns")).Value = "urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"

                                    'Creación del nodo "GroupHeader"
                                    NP = NP.AppendChild(Doc.CreateElement("CstmrDrctDbtInitn"))
                                    NC = NP.AppendChild(Doc.CreateElement("GrpHdr"))
                                    ' MsgId starts with FSDD when the Anticipo flag is in FileType
                                    ' and CORE01 otherwise, followed by company ID, year of Fecha
                                    ' and remittance ID, as in FSDD/<empresa>/<año>/<ID>.
                                    nIdent = If((FileType And TipoFichero.Anticipo) = TipoFichero.Anticipo, "FSDD", "CORE01")
                                    nIdent = $"{nIdent}/{Preferences.CurrentEmpresa.ID}/{Format(Fecha, "yyyy")}/{ID}"
                                    NC.AppendChild(Doc.CreateElement("MsgId")).InnerText = nIdent
                                    NC.AppendChild(Doc.CreateElement("CreDtTm")).InnerText = Format(Fecha, "yyyy-MM-ddTHH:mm:ss")
                                    ' dt.Rows.Count equals the total of all group counts, because
                                    ' any row that fails validation ends the export before this
                                    ' point.
                                    NC.AppendChild(Doc.CreateElement("NbOfTxs")).InnerText = dt.Rows.Count.ToString
                                    ' The header sum uses the stored Importe, while the per-date
                                    ' CtrlSum values come from the detail rows, so the two agree
                                    ' only when Importe equals the sum of the detail amounts.
                                    NC.AppendChild(Doc.CreateElement("CtrlSum")).InnerText = DbFieldNumeric.ToSqlString(Importe, 2)
                                    ND = NC.AppendChild(Doc.CreateElement("InitgPty"))
                                    ND.AppendChild(Doc.CreateElement("Nm")).InnerText = NombreFiscal
                                    ND = ND.AppendChild(Doc.CreateElement("Id"))
                                    ND = ND.AppendChild(Doc.CreateElement("OrgId"))
                                    ND = ND.AppendChild(Doc.CreateElement("Othr"))
                                    ND.AppendChild(Doc.CreateElement("Id")).InnerText = NIF
                                    ND = ND.AppendChild(Doc.CreateElement("SchmeNm"))
                                    ND.AppendChild(Doc.CreateElement("Prtry")).InnerText = "SEPA"

                                    'Creación del nodo de información de remesa
                                    For Each fVcto In dicRows.Keys
                                        NC = NP.AppendChild(Doc.CreateElement("PmtInf"))
                                        NC.AppendChild(Doc.CreateElement("PmtInfId")).InnerText = $"{Preferences.CurrentEmpresa.ID}/{ID}/{Format(fVcto, "yyyy-MM-dd")}"
                                        NC.AppendChild(Doc.CreateElement("PmtMtd")).InnerText = "DD"
                                        NC.AppendChild(Doc.CreateElement("BtchBookg")).InnerText = "false"
                                        NC.AppendChild(Doc.CreateElement("NbOfTxs")).InnerText = dicRows(fVcto).Count.ToString
                                        NC.AppendChild(Doc.CreateElement("CtrlSum")).InnerText = DbFieldNumeric.ToSqlString(dicSum(fVcto), 2)

                                        'Tipo de adeudo
                                        Dim NT As XmlNode = NC.AppendChild(Doc.CreateElement("PmtTpInf"))
                                        ND = NT.AppendChild(Doc.CreateElement("SvcLvl"))
                                        ND.AppendChild(Doc.CreateElement("Cd")).InnerText = "SEPA"
                                        ND = NT.AppendChild(Doc.CreateElement("LclInstrm"))
                                        'CORE - Esquema básico de adeudo
                                        'COR1 - Esquema básico de adeudo con período reducido de prenotificación
                                        'B2B - Esquema de adeudo interempresas corporativas
                                        If (FileType And TipoFichero.B2B) = TipoFichero.B2B Then
                                            ND.AppendChild(Doc.CreateElement("Cd")).InnerText = "B2B"
                                        Else
                                            ND.AppendChild(Doc.CreateElement("Cd")).InnerText = "CORE"
                                        End If
                                        ' SeqTp is always RCUR and CtgyPurp always CASH, whatever
                                        ' FileType holds.
                                        NT.AppendChild(Doc.CreateElement("SeqTp")).InnerText = "RCUR"
                                        ND = NT.AppendChild(Doc.CreateElement("CtgyPurp"))
                                        ND.AppendChild(Doc.CreateElement("Cd")).InnerText = "CASH"

                                        ' The requested collection date is the due date that keys
                                        ' this group.
                                        NC.AppendChild(Doc.CreateElement("ReqdColltnDt")).InnerText = Format(fVcto, "yyyy-MM-dd")
                                        ND = NC.AppendChild(Doc.CreateElement("Cdtr"))
                                        ND.AppendChild(Doc.CreateElement("Nm")).InnerText = If(NombreFiscal.Length > 70, NombreFiscal.Substring(0, 70), NombreFiscal)
                                        ND = ND.AppendChild(Doc.CreateElement("PstlAdr"))                      'Dirección
                                        ' Creditor country is fixed to ES, while each debtor takes
                                        ' Pais from its customer row, where a missing value has
                                        ' already become ES.
                                        ND.AppendChild(Doc.CreateElement("Ctry")).InnerText = "ES"
                                        ND.AppendChild(Doc.CreateElement("AdrLine")).InnerText = MakeAdrLine(Preferences.CurrentEmpresa.Domicilio, Preferences.CurrentEmpresa.Poblacion, Preferences.CurrentEmpresa.CP, Preferences.CurrentEmpresa.Provincia)

                                        ND = NC.AppendChild(Doc.CreateElement("CdtrAcct"))                     'Cuenta de acreedor
                                        ND = ND.AppendChild(Doc.CreateElement("Id"))
                                        ND.AppendChild(Doc.CreateElement("IBAN")).InnerText = NBancos.IBAN

                                        ND = NC.AppendChild(Doc.CreateElement("CdtrAgt"))                      'Entidad bancaria
                                        ND = ND.AppendChild(Doc.CreateElement("FinInstnId"))
                                        ND.AppendChild(Doc.CreateElement("BIC")).InnerText = Bco.Swift

                                        NC.AppendChild(Doc.CreateElement("ChrgBr")).InnerText = "SLEV"

                                        ND = NC.AppendChild(Doc.CreateElement("CdtrSchmeId"))                  'Identificador de Acreedor
                                        ND = ND.AppendChild(Doc.CreateElement("Id"))
                                        ND = ND.AppendChild(Doc.CreateElement("PrvtId"))
                                        ND = ND.AppendChild(Doc.CreateElement("Othr"))
                                        ND.AppendChild(Doc.CreateElement("Id")).InnerText = NIF
                                        ND = ND.AppendChild(Doc.CreateElement("SchmeNm"))
                                        ND.AppendChild(Doc.CreateElement("Prtry")).InnerText = "SEPA"

                                        ' Rows are written in the order they were added to the
                                        ' group list, which is the order of dt.Rows.
                                        For Each rRcb In dicRows(fVcto)
                                            Dim NTx As XmlNode = NC.AppendChild(Doc.CreateElement("DrctDbtTxInf"))

                                            ND = NTx.AppendChild(Doc.CreateElement("PmtId"))
                                            ' InstrId is the detail line ID; EndToEndId and MndtId
                                            ' below are also built from it, so every reference in
                                            ' a transaction comes from the DetalleRemesas row.
                                            ND.AppendChild(Doc.CreateElement("InstrId")).InnerText = CStr(rRcb("ID"))         'Referencia única de transacción
                                            ND.AppendChild(Doc.CreateElement("EndToEndId")).InnerText = CStr(rRcb("ID") + "-1") 'Referencia interna del adeudo. Tendremos que generarla específicamente en un futuro.

                                            ND = NTx.AppendChild(Doc.CreateElement("InstdAmt"))
                                            ND.Attributes.Append(Doc.CreateAttribute("Ccy")).Value = "EUR"
                                            ND.InnerText = DbFieldNumeric.ToSqlString(CDec(rRcb("Importe")), 2)

                                            ND = NTx.AppendChild(Doc.CreateElement("DrctDbtTx"))
                                            ND = ND.AppendChild(Doc.CreateElement("MndtRltdInf"))
                                            ND.AppendChild(Doc.CreateElement("MndtId")).InnerText = rRcb("ID") + "-" + rRcb("Recibo")  'Referencia externa del adeudo. Sería más interesante hacerlo con el recibo.
                                            ' The receipt's FechaEmision is written as the mandate
                                            ' signature date.
                                            ND.AppendChild(Doc.CreateElement("DtOfSgntr")).InnerText = Format(rRcb("FechaEmision"), "yyyy-MM-dd")
                                            ND.AppendChild(Doc.CreateElement("AmdmntInd")).InnerText = "false"

                                            ND = NTx.AppendChild(Doc.CreateElement("DbtrAgt"))                  'Entidad bancaria del deudor
                                            ND = ND.AppendChild(Doc.CreateElement("FinInstnId"))
                                            ' Debtor BIC is the SWIFT of the bank on the receipt,
                                            ' already checked to be non-empty.
                                            ND.AppendChild(Doc.CreateElement("BIC")).InnerText = rRcb("SWIFT")

                                            Dim NDbtr As XmlNode = NTx.AppendChild(Doc.CreateElement("Dbtr"))   'Datos del Deudor
                                            NDbtr.AppendChild(Doc.CreateElement("Nm")).InnerText = ToSepaText(rRcb("NombreFiscal"))
                                            ' NDbtr("Nm") returns the child element just added.
                                            ' The name is cut after cleaning, so the limit counts
                                            ' the final characters.
                                            If NDbtr("Nm").InnerText.Length > 70 Then NDbtr("Nm").InnerText = NDbtr("Nm").InnerText.Substring(0, 70)
                                            ND = NDbtr.AppendChild(Doc.CreateElement("PstlAdr"))                'Domicilio del deudor
                                            ND.AppendChild(Doc.CreateElement("Ctry")).InnerText = rRcb("Pais")
                                            ND.AppendChild(Doc.CreateElement("AdrLine")).InnerText = MakeAdrLine(rRcb("Domicilio"), rRcb("Poblacion"), rRcb("Cp"), rRcb("Provincia"))
                                            ND = NDbtr.AppendChild(Doc.CreateElement("Id"))
                                            ND = ND.AppendChild(Doc.CreateElement("PrvtId"))
                                            ND = ND.AppendChild(Doc.CreateElement("Othr"))
                                            ' Same normalisation as the issuer NIF at the start,
                                            ' but without the creditor-identifier prefix.
                                            ND.AppendChild(Doc.CreateElement("Id")).InnerText = Regex.Replace(rRcb("NIF").Trim.ToUpper, "[^A-Z0-9]", "")

                                            ND = NTx.AppendChild(Doc.CreateElement("DbtrAcct"))                 'Cuenta del deudor
                                            ND = ND.AppendChild(Doc.CreateElement("Id"))
                                            ND.AppendChild(Doc.CreateElement("IBAN")).InnerText = GetIBAN(rRcb("IBAN"))

                                            ND = NTx.AppendChild(Doc.CreateElement("RmtInf"))                   'Concepto del recibo
                                            ND.AppendChild(Doc.CreateElement("Ustrd")).InnerText = ToSepaText(rRcb("Concepto"))
                                            ' The remittance text may run to 140 characters, twice
                                            ' the limit used for names and address lines.
                                            If ND("Ustrd").InnerText.Length > 140 Then ND("Ustrd").InnerText = ND("Ustrd").InnerText.Substring(0, 140)
                                        Next
                                    Next

                                    ' The document is returned only after every group is written.
                                    ' Disposing dt afterwards does not touch it, because all
                                    ' values were copied into InnerText strings.
                                    Return Doc
                                End If
                            End Using
                        End If

                    End Using
                End Using
            End If
        End Function

    End Class

End Namespace
