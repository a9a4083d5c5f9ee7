Imports System.Xml
Imports System.Text.RegularExpressions
Imports FENLEREN.Data.Maestros.Tesoreria
Imports FENLEREN.Data.Validations.Validations
Imports Pribeza.Data

Namespace Movimientos.Tesoreria

    ''' <summary>
    ''' Batches of outgoing transfers sent to one of our banks. The lines are in
    ''' DetalleTransferencias and the paid receipts in DetallePagos.
    ''' </summary>
    <Common.Auditable("Movimiento de Tesorería", "Gestión de Transferencias", "Transferencias")>
    Public Class Transferencias
        Inherits Common.DataTable

        ''' <summary>
        ''' Columns of a transfer batch, with 8-character IDs in the current schema. Fecha defaults
        ''' to the working date through a lambda. TipoOperacion, Gastos and Concepto hold enum
        ''' values as numbers, and Importe is the batch amount with two decimals. Ejercicio and
        ''' Asiento are declared with the trailing True, as in DetallePagos.
        ''' </summary>
        Public Sub New()
            MaxIdLenght = 8
            TableName = "Transferencias"
            [Schema] = GlobalCompoments.Preferences.CurrentSchema

            FieldCollection.AddDate("Fecha", False, False).DefaultFunction = Function() GlobalCompoments.Preferences.WorkDate
            FieldCollection.AddText("Descripcion", 250)
            ' The code of one of our banks. ExportSEPA reads it in NuestrosBancos to get the
            ' debtor IBAN and Sufijo, and then, through Bancos, the BIC.
            FieldCollection.AddText("Banco", 4)
            FieldCollection.AddNumeric("TipoOperacion")
            FieldCollection.AddNumeric("Gastos")
            FieldCollection.AddNumeric("Concepto")
            ' True once a SEPA file has been exported for the batch.
            FieldCollection.AddBoolean("Fichero")
            FieldCollection.AddNumeric("Importe", 2)
            FieldCollection.AddNumeric("Ejercicio", 0, True)
            FieldCollection.AddText("Asiento", 6, True)
        End Sub

        ''' <summary>
        ''' ExportSEPA takes three things from Fecha: the year in MsgId, the CreDtTm value and the
        ''' requested execution date.
        ''' </summary>
        <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
        Public Property Fecha As Date
            Get
                Return Me.Item("Fecha")
            End Get
            Set(ByVal value As Date)
                Me.Item("Fecha") = value
            End Set
        End Property

        <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
        Public Property Descripcion As String
            Get
                Return Me.Item("Descripcion")
            End Get
            Set(ByVal value As String)
                Me.Item("Descripcion") = value
            End Set
        End Property

        <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
        Public Property Banco As String
            Get
                Return Me.Item("Banco")
            End Get
            Set(ByVal value As String)
                Me.Item("Banco") = value
            End Set
        End Property

        <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
        Public Property Fichero As Boolean
            Get
                Return Me.Item("Fichero")
            End Get
            Set(ByVal value As Boolean)
                Me.Item("Fichero") = value
            End Set
        End Property

        <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
        Public Property Importe As Decimal
            Get
                Return Me.Item("Importe")
            End Get
            Set(ByVal value As Decimal)
                Me.Item("Importe") = value
            End Set
        End Property

        <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
        Public Property Ejercicio As Short?
            Get
                Return Me.Item("Ejercicio")
            End Get
            Set(ByVal value As Short?)
                Me.Item("Ejercicio") = value
            End Set
        End Property

        <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
        Public Property Asiento As String
            Get
                Return Me.Item("Asiento")
            End Get
            Set(ByVal value As String)
                Me.Item("Asiento") = value
            End Set
        End Property

        ''' <summary>
        ''' Stored as a Byte. The getter relies on an implicit conversion from the stored number
        ''' back to the enum.
        ''' </summary>
        <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
        Public Property TipoOperacion As TipoOperacion
            Get
                Return Me.Item("TipoOperacion")
            End Get
            Set(ByVal value As TipoOperacion)
                Me.Item("TipoOperacion") = CByte(value)
            End Set
        End Property

        ''' <summary>
        ''' In ExportSEPA only CuentaBeneficiario changes the file, writing CRED; every other value
        ''' writes DEBT.
        ''' </summary>
        <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
        Public Property Gastos As TipoGastos
            Get
                Return Me.Item("Gastos")
            End Get
            Set(ByVal value As TipoGastos)
                Me.Item("Gastos") = CByte(value)
            End Set
        End Property

        <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
        Public Property Concepto As TipoConceptoTransferencia
            Get
                Return Me.Item("Concepto")
            End Get
            Set(ByVal value As TipoConceptoTransferencia)
                Me.Item("Concepto") = CByte(value)
            End Set
        End Property

        ''' <summary>
        ''' Search dialog with a date range on Fecha and a substring filter on the description. It
        ''' lists date, description, bank and the right-aligned amount, and calls the base handler
        ''' last.
        ''' </summary>
        Protected Overrides Sub OnSearchBegin(e As SearchEventArgs)
            e.Title = "Búsqueda de Transferencias"
            e.AddDatePickerFilter("Desde Fecha", SearchCondition.MoreOrEqual, "Fecha")
            e.AddDatePickerFilter("Hasta Fecha", SearchCondition.LessOrEqual, "Fecha")
            e.AddTextFilter("Descripción", SearchCondition.Contains, "Descripcion")
            e.AddColumn("Fecha", "Fecha")
            e.AddColumn("Descripción", "Descripcion")
            e.AddColumn("Banco", "Banco")
            e.AddColumn("Importe", "Importe", HorizontalAlignment.Right)
            MyBase.OnSearchBegin(e)
        End Sub

        ''' <summary>
        ''' Builds the SEPA credit transfer file (ISO 20022 pain.001.001.03) of the loaded batch,
        ''' from our bank, its BIC and the batch lines. Missing data raises an exception whose message
        ''' tells the user what to correct.
        ''' </summary>
        Public Function ExportSEPA() As String
            ' Runs without a transaction: the overload passes Nothing as TRS to every read.
            Return ExportSEPA(Nothing)
        End Function

        ''' <summary>
        ''' Works in three stages: it checks the company, the loaded batch and our bank; it reads
        ''' the lines, checks them and totals them; only then does it build the XML. Every check
        ''' throws before the XmlDocument is created, so a failure never returns a partial file. TRS
        ''' is passed to each bank read and to the line query, so they run inside the caller's
        ''' transaction when one is given.
        ''' </summary>
        Public Function ExportSEPA(ByVal TRS As System.Data.Common.DbTransaction) As String
            Dim Empresa = GlobalCompoments.Preferences.CurrentEmpresa
            ' ToSepaText is applied to the fiscal name. The NIF is trimmed, upper-cased and
            ' stripped of anything outside A-Z and 0-9, so "a-12.34" becomes "A1234".
            Dim NombreFiscal As String = ToSepaText(Empresa.NombreFiscal)
            Dim NIF As String = Regex.Replace(Empresa.NIF.Trim.ToUpper, "[^A-Z0-9]", "")

            ' A batch must have been loaded (Found) before exporting, and this is checked before
            ' the company name and NIF.
            If Not Found() Then Throw New InvalidOperationException("No se ha encontrado la transferencia solicitada.")
            If NombreFiscal.Trim = String.Empty Then Throw New InvalidOperationException("No se ha encontrado un nombre fiscal disponible en la definición de la empresa actual.")
            If NIF = String.Empty Then Throw New InvalidOperationException("No se ha encontrado un NIF disponible en la definición de la empresa actual.")

            ' Both bank objects stay alive until the XML is finished, because NBancos.IBAN,
            ' NBancos.Sufijo and Bco.Swift are read while the document is being built.
            Using NBancos As New NuestrosBancos, Bco As New Bancos
                ' A failed read throws the connection's last error. A read that succeeds but finds
                ' nothing is caught by the next check.
                If Not NBancos.Read(Banco, TRS) Then Throw NBancos.ICONN.LastErrorMsg
                If Not NBancos.Found OrElse NBancos.IBAN.Trim = String.Empty Then Throw New InvalidOperationException("El banco del ordenante carece de una número de cuenta.")
                ' OrElse short-circuits: Bco.Read runs only when our bank names a Bancos code, and
                ' Swift is checked only when that read succeeded. Each of these failures gives the
                ' same message.
                If NBancos.Banco = String.Empty OrElse Not Bco.Read(NBancos.Banco, TRS) OrElse Bco.Swift.Trim = String.Empty Then
                    Throw New InvalidOperationException("El banco del ordenante carece de un número BIC/SWIFT asociado.")
                End If

                ' The lines come in SortIndex, then ID order. The LEFT JOIN keeps lines whose bank
                ' is missing or unknown, with SWIFT as empty text. The schema is inserted into the
                ' text, while the batch ID goes in as a parameter.
                Dim Sql As String = String.Format("SELECT A.ID, A.Referencia, A.Nombre, A.Nif, A.Iban, ISNULL(X.SWIFT, '') AS SWIFT, A.Importe, A.Concepto
                                        FROM {0}.DetalleTransferencias A
                                        LEFT JOIN Main.Bancos X ON X.ID = A.Banco
                                        WHERE A.Transferencia = @Transferencia ORDER BY A.SortIndex, A.ID", [Schema])
                ' A Nothing table means the query failed, and the connection's last error is
                ' thrown.
                Using dt As System.Data.DataTable = ICONN.ExecuteReadToTable(Sql, TRS, New SqlClient.SqlParameter("@Transferencia", ID))
                    If dt Is Nothing Then Throw ICONN.LastErrorMsg
                    ' An empty batch is refused here, before any XML is built.
                    If dt.Rows.Count = 0 Then Throw New InvalidOperationException("La transferencia no tiene líneas.")

                    ' The first pass checks every line before the document is started and sums the
                    ' amounts. For example, lines of 100.50 and 20.25 give a Total of 120.75 and
                    ' an NbOfTxs of 2, and the same pair of values is written in both the group
                    ' header and the payment block.
                    Dim Total As Decimal = 0
                    For Each Linea As DataRow In dt.Rows
                        ' A blank IBAN or a zero or negative amount on any line stops the whole
                        ' export. The message names that line's Referencia and Nombre.
                        If Linea("Iban").ToString.Trim = String.Empty Then Throw New InvalidOperationException($"La línea {Linea("Referencia")} de ""{Linea("Nombre")}"" no tiene asignado un número de cuenta IBAN")
                        If CDec(Linea("Importe")) <= 0 Then Throw New InvalidOperationException($"La línea {Linea("Referencia")} de ""{Linea("Nombre")}"" no tiene un importe positivo")
                        Total += CDec(Linea("Importe"))
                    Next

                    Dim Doc As New XmlDocument
                    Doc.AppendChild(Doc.CreateXmlDeclaration("1.0", "UTF-8", Nothing))
                    Dim NP As XmlNode = Doc.AppendChild(Doc.CreateElement("Document"))
                    NP.Attributes.Append(Doc.CreateAttribute("xmlns:xsi")).Value = "http://www.w3.org/2001/XMLSchema-instance"
                    NP.Attributes.Append(Doc.CreateAttribute("xmlns")).Value = "urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"
                    NP = NP.AppendChild(Doc.CreateElement("CstmrCdtTrfInitn"))

                    Dim NC As XmlNode = NP.AppendChild(Doc.CreateElement("GrpHdr"))
                    ' MsgId joins the company ID, the year of Fecha and the batch ID with slashes.
                    ' CreDtTm comes from Fecha, not from the clock, so a Fecha without a time part
                    ' writes 00:00:00.
                    NC.AppendChild(Doc.CreateElement("MsgId")).InnerText = $"TRF/{Empresa.ID}/{Format(Fecha, "yyyy")}/{ID}"
                    NC.AppendChild(Doc.CreateElement("CreDtTm")).InnerText = Format(Fecha, "yyyy-MM-ddTHH:mm:ss")
                    NC.AppendChild(Doc.CreateElement("NbOfTxs")).InnerText = dt.Rows.Count.ToString
                    NC.AppendChild(Doc.CreateElement("CtrlSum")).InnerText = DbFieldNumeric.ToSqlString(Total, 2)
                    Dim ND As XmlNode = NC.AppendChild(Doc.CreateElement("InitgPty"))
                    ND.AppendChild(Doc.CreateElement("Nm")).InnerText = NombreFiscal
                    ND = ND.AppendChild(Doc.CreateElement("Id")).AppendChild(Doc.CreateElement("OrgId")).AppendChild(Doc.CreateElement("Othr"))
                    ' The initiating party ID is the cleaned NIF followed by our bank's Sufijo,
                    ' padded with zeros to three characters, so a suffix of "1" adds "001".
                    ' PadLeft does not shorten a longer suffix.
                    ND.AppendChild(Doc.CreateElement("Id")).InnerText = NIF & NBancos.Sufijo.PadLeft(3, "0"c)

                    NC = NP.AppendChild(Doc.CreateElement("PmtInf"))
                    ' A single PmtInf block holds every line, which is why NbOfTxs and CtrlSum
                    ' repeat the group header values.
                    NC.AppendChild(Doc.CreateElement("PmtInfId")).InnerText = $"{Empresa.ID}/{ID}"
                    ' A cheque or payroll batch is still a transfer in the file; the purpose code
                    ' below tells the bank what it pays.
                    NC.AppendChild(Doc.CreateElement("PmtMtd")).InnerText = "TRF"
                    ' With BtchBookg set to false, the bank is asked to book each transfer
                    ' separately rather than as one debit.
                    NC.AppendChild(Doc.CreateElement("BtchBookg")).InnerText = "false"
                    NC.AppendChild(Doc.CreateElement("NbOfTxs")).InnerText = dt.Rows.Count.ToString
                    NC.AppendChild(Doc.CreateElement("CtrlSum")).InnerText = DbFieldNumeric.ToSqlString(Total, 2)
                    Dim NT As XmlNode = NC.AppendChild(Doc.CreateElement("PmtTpInf"))
                    NT.AppendChild(Doc.CreateElement("SvcLvl")).AppendChild(Doc.CreateElement("Cd")).InnerText = "SEPA"
                    ' PagoNomina becomes SALA, PagoPensiones becomes PENS, and any other concept
                    ' becomes SUPP.
                    NT.AppendChild(Doc.CreateElement("CtgyPurp")).AppendChild(Doc.CreateElement("Cd")).InnerText = If(Concepto = TipoConceptoTransferencia.PagoNomina, "SALA", If(Concepto = TipoConceptoTransferencia.PagoPensiones, "PENS", "SUPP"))
                    ' The requested execution date is the batch date, so Fecha must be set to when
                    ' the bank should pay.
                    NC.AppendChild(Doc.CreateElement("ReqdExctnDt")).InnerText = Format(Fecha, "yyyy-MM-dd")
                    ND = NC.AppendChild(Doc.CreateElement("Dbtr"))
                    ND.AppendChild(Doc.CreateElement("Nm")).InnerText = NombreFiscal
                    ' The debtor country is fixed to ES, whatever the company data says.
                    ND.AppendChild(Doc.CreateElement("PstlAdr")).AppendChild(Doc.CreateElement("Ctry")).InnerText = "ES"
                    ' GetIBAN is applied both to our IBAN here and to each line's IBAN below
                    ' before they are written.
                    NC.AppendChild(Doc.CreateElement("DbtrAcct")).AppendChild(Doc.CreateElement("Id")).AppendChild(Doc.CreateElement("IBAN")).InnerText = GetIBAN(NBancos.IBAN)
                    NC.AppendChild(Doc.CreateElement("DbtrAgt")).AppendChild(Doc.CreateElement("FinInstnId")).AppendChild(Doc.CreateElement("BIC")).InnerText = Bco.Swift
                    ' Who bears the bank charges: the ordering party (DEBT) or the beneficiary (CRED).
                    NC.AppendChild(Doc.CreateElement("ChrgBr")).InnerText = If(Gastos = TipoGastos.CuentaBeneficiario, "CRED", "DEBT")

                    ' The second pass goes over the same rows in query order and writes one
                    ' CdtTrfTxInf per line.
                    For Each Linea As DataRow In dt.Rows
                        Dim NTx As XmlNode = NC.AppendChild(Doc.CreateElement("CdtTrfTxInf"))
                        ND = NTx.AppendChild(Doc.CreateElement("PmtId"))
                        ' InstrId is the line's own ID, and EndToEndId falls back to it when
                        ' Referencia is blank.
                        ND.AppendChild(Doc.CreateElement("InstrId")).InnerText = CStr(Linea("ID")).Trim
                        ND.AppendChild(Doc.CreateElement("EndToEndId")).InnerText = If(Linea("Referencia").ToString.Trim = String.Empty, CStr(Linea("ID")).Trim, ToSepaText(Linea("Referencia").ToString.Trim))
                        ND = NTx.AppendChild(Doc.CreateElement("Amt")).AppendChild(Doc.CreateElement("InstdAmt"))
                        ND.Attributes.Append(Doc.CreateAttribute("Ccy")).Value = "EUR"
                        ' The currency is always EUR; the amounts are written as stored, with two
                        ' decimals.
                        ND.InnerText = DbFieldNumeric.ToSqlString(CDec(Linea("Importe")), 2)
                        ' The creditor agent BIC is written only when the line's bank had a SWIFT;
                        ' the LEFT JOIN turns a missing one into empty text.
                        If Linea("SWIFT").ToString.Trim <> String.Empty Then
                            NTx.AppendChild(Doc.CreateElement("CdtrAgt")).AppendChild(Doc.CreateElement("FinInstnId")).AppendChild(Doc.CreateElement("BIC")).InnerText = Linea("SWIFT").ToString.Trim
                        End If
                        ND = NTx.AppendChild(Doc.CreateElement("Cdtr"))
                        Dim Nombre As String = ToSepaText(Linea("Nombre").ToString)
                        ' The name is cut after ToSepaText, so a cleaned name of 75 characters
                        ' keeps its first 70.
                        ND.AppendChild(Doc.CreateElement("Nm")).InnerText = If(Nombre.Length > 70, Nombre.Substring(0, 70), Nombre)
                        ' Lines without a NIF get no creditor Id block. When a NIF is present, it
                        ' is cleaned the same way as the company NIF.
                        If Linea("Nif").ToString.Trim <> String.Empty Then
                            ND = ND.AppendChild(Doc.CreateElement("Id")).AppendChild(Doc.CreateElement("OrgId")).AppendChild(Doc.CreateElement("Othr"))
                            ND.AppendChild(Doc.CreateElement("Id")).InnerText = Regex.Replace(Linea("Nif").ToString.Trim.ToUpper, "[^A-Z0-9]", "")
                        End If
                        NTx.AppendChild(Doc.CreateElement("CdtrAcct")).AppendChild(Doc.CreateElement("Id")).AppendChild(Doc.CreateElement("IBAN")).InnerText = GetIBAN(Linea("Iban").ToString)
                        Dim Texto As String = ToSepaText(Linea("Concepto").ToString)
                        ' The remittance text is cut to 140 characters after ToSepaText has been
                        ' applied.
                        NTx.AppendChild(Doc.CreateElement("RmtInf")).AppendChild(Doc.CreateElement("Ustrd")).InnerText = If(Texto.Length > 140, Texto.Substring(0, 140), Texto)
                    Next

                    ' OuterXml keeps the UTF-8 declaration; the caller writes the text as UTF-8.
                    Return Doc.OuterXml
                End Using
            End Using
        End Function

    End Class

End Namespace
