' Represents the chart of accounts stored in PGC under the current schema, with ids of variable
' length up to the company's PgcChars. The search dialog left-joins a per-account balance subquery
' over Saldos for one fiscal year. GetSaldo, FillAnalitica and both FillSaldos overloads read
' balances from Saldos as a scalar, a cost-centre breakdown or a month-by-month list.
' RecalcularSaldos rebuilds one year of Saldos from DetalleAsientos inside a transaction.
Imports Pribeza.Data
Namespace Maestros.Contabilidad
<FENLEREN.Data.Common.Auditable("Maestros de Contabilidad", "Plan General Contable", "PGC")> _
Public Class PGC
    Inherits FENLEREN.Data.Common.DataTable
    Sub New()
        ' Ids may be shorter than PgcChars, so short prefix accounts can exist beside full-length
        ' ones. RecalcularSaldos relies on this when it matches entry accounts by prefix.
        Me.FixedLenght = False
        Me.MaxIdLenght = GlobalCompoments.Preferences.CurrentEmpresa.PgcChars
        Me.Schema = GlobalCompoments.Preferences.CurrentSchema
        Me.TableName = "PGC"
        Me.FieldCollection.AddText("Nombre", 250)
        Me.FieldCollection.AddText("Observaciones", 200)
        Me.QuickSearchFields.Add("Nombre")
        Me.QuickSearchResults.Add(New SearchResult("Nombre"))
    End Sub

    <System.ComponentModel.Browsable(False)> <ComponentModel.ReadOnly(True)> _
    Public Property Nombre() As String
        Get
            Return Me("Nombre")
        End Get
        Set(ByVal value As String)
            Me("Nombre") = value
        End Set
    End Property
    <System.ComponentModel.Browsable(False)> <ComponentModel.ReadOnly(True)> _
    Public Property Observaciones() As String
        Get
            Return Me("Observaciones")
        End Get
        Set(ByVal value As String)
            Me("Observaciones") = value
        End Set
    End Property
    Protected Overrides Sub OnSearchBegin(e As SearchEventArgs)
        e.Title = "Búsqueda en el Plan General Contable"
        e.AddTextFilter("Nombre", SearchCondition.EqualTo, "Nombre")
        e.AddTextFilter("Observaciones", SearchCondition.EqualTo, "Observaciones")
        ' Account ranges compare PGC.ID as text, so '43' counts as at least '4' and at most '5'.
        e.AddTextFilter("Desde Número de Cuenta", SearchCondition.GreaterOrEqual, False, GlobalCompoments.Preferences.CurrentEmpresa.PgcChars, "PGC.ID")
        e.AddTextFilter("Hasta Número de Cuenta", SearchCondition.LessOrEqual, False, GlobalCompoments.Preferences.CurrentEmpresa.PgcChars, "PGC.ID")
        ' SD is the alias of the balance subquery, which is joined further down.
        e.AddNumericFilter("Desde Saldo", SearchCondition.GreaterOrEqual, 2, "SD.Saldo")
        e.AddNumericFilter("Hasta Saldo", SearchCondition.LessOrEqual, 2, "SD.Saldo")
        ' The digit filter on LEN(PGC.ID) starts at PgcChars and is limited to 1 through PgcChars.
        ' For example, with PgcChars 8 the dialog lists only 8-character accounts unless the user
        ' lowers the value.
        Dim lenField As SearchNumericField = e.AddNumericFilter("Dígitos", SearchCondition.EqualTo, 0, "LEN(PGC.ID)")
        lenField.Result = GlobalCompoments.Preferences.CurrentEmpresa.PgcChars
        lenField.MinValue = 1
        lenField.MaxValue = GlobalCompoments.Preferences.CurrentEmpresa.PgcChars
        ' A numeric SearchKey is taken as the fiscal year, and any other value falls back to the
        ' current year. The year is written straight into the subquery text.
        Dim year As String = If(IsNumeric(SearchKey), SearchKey, Today.Year.ToString)
        ' The year is fixed, so grouping by Ejercicio and Cuenta gives one Debe minus Haber row
        ' per account. The LEFT JOIN keeps accounts with no movements, and they show no Saldo.
        Dim subquery As String = String.Format("(SELECT Cuenta, SUM(Debe - Haber) AS Saldo FROM {0}.Saldos WHERE Ejercicio = {1} GROUP BY Ejercicio, Cuenta)", Schema, year)
        e.AddRelation(Nothing, subquery, "ID", "Cuenta", Pribeza.Data.RelationType.LeftJoin, "SD").IsSubQuery = True
        e.AddColumn("Nombre")
        e.AddColumn("Saldo").Align = HorizontalAlignment.Right
        e.AddColumn("Observaciones")
        MyBase.OnSearchBegin(e)
    End Sub
    ''' <summary>
    ''' Sums Debe minus Haber for an exact Cuenta and year, across all months and cost centres.
    ''' ISNULL turns a year with no rows into 0 instead of a null.
    ''' </summary>
    Public Function GetSaldo(ID As String, Ejercicio As Int16) As Decimal
        Dim sql As String = String.Format("SELECT ISNULL(SUM(Debe - Haber), 0) AS Saldo FROM {0}.Saldos WHERE Cuenta = @Cuenta AND Ejercicio = {1}", Schema, Ejercicio.ToString)
        Return ICONN.ExecuteScalar(sql, New SqlClient.SqlParameter("@Cuenta", ID))
    End Function

    ''' <summary>
    ''' Passing Nothing as the cost centre leaves out the cost-centre condition, so every cost
    ''' centre is summed.
    ''' </summary>
    Public Overloads Sub FillSaldos(Lista As ListView, Ejercicio As Short)
        Me.FillSaldos(Lista, Ejercicio, Nothing)
    End Sub
    ''' <summary>
    ''' Uses this record's own ID as the account for the shared overload.
    ''' </summary>
    Public Overloads Sub FillSaldos(Lista As ListView, Ejercicio As Short, CCoste As String)
        FillSaldos(Lista, Ejercicio, Me.ID, CCoste)
    End Sub
    ''' <summary>
    ''' Lists one row per cost centre for this account and year, showing the cost centre, its name,
    ''' Debe, Haber and Saldo. Rows without a matching CCoste record get a fixed label.
    ''' </summary>
    Public Sub FillAnalitica(Lista As ListView, Ejercicio As Short)
        Lista.Items.Clear()
        Dim sqlParam As New SqlClient.SqlParameter("@Cuenta", ID)
        Dim sql As String = String.Format("SELECT A.CCoste, B.Nombre, SUM(A.Debe) AS Debe, SUM(A.Haber) AS Haber, SUM(A.Saldo) AS Saldo
	                                FROM {0}.Saldos A LEFT JOIN {1}.CCoste B ON B.ID = A.CCoste
	                                WHERE Cuenta = @Cuenta AND A.Ejercicio = @Ejercicio GROUP BY CCoste, B.Nombre ORDER BY A.CCoste ASC", Schema, Schema)
        Using sdr As SqlClient.SqlDataReader = GlobalCompoments.Preferences.CurrentConection.ExecuteRead(sql, sqlParam, New SqlClient.SqlParameter("@Ejercicio", Ejercicio))
            ' The list has already been cleared, so a failed read leaves it empty.
            If sdr Is Nothing Then Exit Sub
            Lista.BeginUpdate()

            While sdr.Read
                Dim lvi As New ListViewItem
                If (Not IsDBNull(sdr("CCoste"))) Then lvi.Text = sdr("CCoste")
                lvi.SubItems.Add(If(IsDBNull(sdr("Nombre")), "Sin centro de coste asignado", sdr("Nombre")))
                lvi.SubItems.Add(FormatNumber(sdr("Debe"), 2, TriState.True, False))
                lvi.SubItems.Add(FormatNumber(sdr("Haber"), 2, TriState.True, False))
                lvi.SubItems.Add(FormatNumber(sdr("Saldo"), 2, TriState.True, False))
                Lista.Items.Add(lvi)
            End While
            Lista.EndUpdate()
        End Using
    End Sub
    ''' <summary>
    ''' Builds one row per Mes for the year. The account and cost-centre conditions are added only
    ''' when their arguments are not Nothing, so passing Nothing for both summarises the whole
    ''' ledger. A totals row is appended at the end.
    ''' </summary>
    Public Shared Overloads Sub FillSaldos(Lista As ListView, Ejercicio As Short, Cuenta As String, CCoste As String)
        Lista.Items.Clear()
        Dim lsParams As New List(Of SqlClient.SqlParameter)
        If Cuenta IsNot Nothing Then lsParams.Add(New SqlClient.SqlParameter("@Cuenta", Cuenta))
        If CCoste IsNot Nothing Then lsParams.Add(New SqlClient.SqlParameter("CCoste", CCoste))
        ' The window SUM gives each month a running total. For example, monthly Saldo values of
        ' 100, -30 and 50 give Acumulado 100, 70 and 120. ISNULL(CCoste, '') lets an empty string
        ' select movements that have no cost centre.
        Dim sql As String = String.Format("SELECT *, SUM(Saldo) OVER (ORDER BY Mes ASC ROWS UNBOUNDED PRECEDING) AS Acumulado FROM (
                                    SELECT Mes, SUM(Debe) AS Debe, SUM(Haber) AS Haber, SUM(Saldo) AS Saldo
                                        FROM {0}.Saldos WHERE Ejercicio = {1} 
                                        {2} {3}
	                                    GROUP BY Mes) AS X ORDER BY Mes ASC", GlobalCompoments.Preferences.CurrentSchema, Ejercicio,
                                            If(Cuenta Is Nothing, "", "AND Cuenta = @Cuenta"),
                                            If(CCoste Is Nothing, "", "AND ISNULL(CCoste, '') = @CCoste"))
        Dim totDebe As Decimal, totHaber As Decimal
        Using sdr As SqlClient.SqlDataReader = GlobalCompoments.Preferences.CurrentConection.ExecuteRead(sql, lsParams.ToArray)
            If sdr Is Nothing Then Exit Sub
            Lista.BeginUpdate()
            While sdr.Read
                Dim lvi As New ListViewItem
                ' Mes 0, 13 and 14 are shown as shaded opening, regularisation and closing rows.
                ' Values 1 to 12 index the culture's month names at Mes - 1, with the first letter
                ' upper-cased.
                Select Case sdr("Mes")
                    Case 0
                        lvi.Text = "Apertura"
                        lvi.BackColor = Color.LightGray
                    Case 13
                        lvi.Text = "Regularización"
                        lvi.BackColor = Color.LightGray
                    Case 14
                        lvi.Text = "Cierre"
                        lvi.BackColor = Color.LightGray
                    Case Else
                        lvi.Text = Globalization.CultureInfo.CurrentCulture.DateTimeFormat.MonthNames(sdr("Mes") - 1)
                        lvi.Text = lvi.Text.Substring(0, 1).ToUpper & lvi.Text.Substring(1)
                End Select
                lvi.SubItems.Add(FormatNumber(sdr("Debe"), 2, TriState.True, False))
                lvi.SubItems.Add(FormatNumber(sdr("Haber"), 2, TriState.True, False))
                lvi.SubItems.Add(FormatNumber(sdr("Saldo"), 2, TriState.True, False))
                lvi.SubItems.Add(FormatNumber(sdr("Acumulado"), 2, TriState.True, False))
                Lista.Items.Add(lvi)
                totDebe += sdr("Debe")
                totHaber += sdr("Haber")
            End While
            Dim lviTot As New ListViewItem("Totales")
            lviTot.BackColor = Color.MediumPurple
            lviTot.ForeColor = Color.White
            lviTot.Font = New Font(Lista.Font, FontStyle.Bold)
            lviTot.SubItems.Add(FormatNumber(totDebe, 2, TriState.True, False))
            lviTot.SubItems.Add(FormatNumber(totHaber, 2, TriState.True, False))
            ' The Saldo and Acumulado totals both use the summed Debe minus the summed Haber, not
            ' the Saldo column.
            lviTot.SubItems.Add(FormatNumber(totDebe - totHaber, 2, TriState.True, False))
            lviTot.SubItems.Add(FormatNumber(totDebe - totHaber, 2, TriState.True, False))
            Lista.Items.Add(lviTot)
            Lista.EndUpdate()
        End Using
    End Sub

    ''' <summary>
    ''' Deletes and re-inserts one year of Saldos from DetalleAsientos. An entry account is joined
    ''' to every PGC id that is a prefix of it, so an amount on '43000001' adds to '4', '43' and
    ''' '430' if those ids exist. Entries with no matching PGC id get a null Cuenta.
    ''' </summary>
    Public Shared Function RecalcularSaldos(Ejercicio As Short) As Boolean
        Dim sql As String = String.Format("INSERT INTO {0}.Saldos (Ejercicio, Mes, Cuenta, CCoste, Debe, Haber)
		                            SELECT Ejercicio, Mes, PGC.ID AS Cuenta, CCoste, SUM(Debe) AS Debe, SUM(Haber) AS Haber 
                                        FROM {1}.DetalleAsientos A
		                                LEFT JOIN {2}.PGC ON PGC.ID = LEFT(A.Cuenta, LEN(PGC.ID))
		                                WHERE A.Ejercicio = {3}
		                                GROUP BY Ejercicio, Mes, PGC.ID, CCoste
		                                ORDER BY Cuenta ASC", GlobalCompoments.Preferences.CurrentSchema,
                                            GlobalCompoments.Preferences.CurrentSchema,
                                            GlobalCompoments.Preferences.CurrentSchema, Ejercicio.ToString)
        Using stran As SqlClient.SqlTransaction = GlobalCompoments.Preferences.CurrentConection.NewTransaction
            ' The year is deleted first so the insert does not duplicate rows. Returning False
            ' before Commit lets the Using dispose the transaction, which rolls back both steps.
            If Not GlobalCompoments.Preferences.CurrentConection.ExecuteNonQuery(String.Format("DELETE FROM {0}.Saldos WHERE Ejercicio = {1}",
                                    GlobalCompoments.Preferences.CurrentSchema, Ejercicio.ToString), stran) Then Return False
            If Not GlobalCompoments.Preferences.CurrentConection.ExecuteNonQuery(sql, stran) Then Return False
            stran.Commit()
        End Using
        Return True
    End Function
End Class
End Namespace
