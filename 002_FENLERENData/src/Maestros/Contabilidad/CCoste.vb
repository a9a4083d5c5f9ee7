' Defines the cost-centre table and the views of its balances. The constructor fixes 4-character
' IDs and registers Nombre and Observaciones. OnSearchBegin builds a search whose Saldo column
' comes from a left-joined subquery over Saldos for one year. FillSaldos passes the filling of a
' ListView to PGC.FillSaldos with this centre's ID, while FillAnalitica runs its own grouped
' query, listing per-account debit, credit and balance totals for the current ID and a given year.
Imports System.ComponentModel
Imports FENLEREN.Data.MTLObjects
Namespace Maestros.Contabilidad
    <Common.Auditable("Maestros de Contabilidad", "Centos de coste", "CCoste")> _
    Public Class CCoste
        Inherits Common.DataTable
#Region "Overloading Constructors"
        Public Sub New()
            MyBase.New()
            FixedLenght = True
            MaxIdLenght = 4
            Schema = Preferences.CurrentSchema
            TableName = "CCoste"

            FieldCollection.AddText("Nombre", 40)
            FieldCollection.AddText("Observaciones", 200)

            QuickSearchFields.Add("Nombre")
            QuickSearchResults.Add(New Pribeza.Data.SearchResult("Nombre"))
        End Sub
#End Region

#Region "Properties"
        <Browsable(False)> _
        <[ReadOnly](True)> _
        Public Property Nombre() As String
            Get
                Return Item("Nombre")
            End Get
            Set(ByVal value As String)
                Item("Nombre") = value
            End Set
        End Property

        <Browsable(False)> _
        <[ReadOnly](True)> _
        Public Property Observaciones() As String
            Get
                Return Item("Observaciones")
            End Get
            Set(ByVal value As String)
                Item("Observaciones") = value
            End Set
        End Property
#End Region

#Region "Base Class Overrides"
        ''' <summary>
        ''' Agrega los filtros y las columnas a mostrar en la ventana de búsqueda
        ''' </summary>
        Protected Overrides Sub OnSearchBegin(ByVal e As Pribeza.Data.SearchEventArgs)
            e.Title = "Buscar Centros de coste"
            ' Criterios de búsqueda
            e.AddTextFilter("Nombre", Pribeza.Data.SearchCondition.Contains, "Nombre")
            e.AddTextFilter("Observaciones", Pribeza.Data.SearchCondition.Contains, "Observaciones")
            ' Desde and Hasta form an inclusive range on CCoste.ID; the 4 here equals MaxIdLenght.
            e.AddTextFilter("Desde Centro de Coste", Pribeza.Data.SearchCondition.GreaterThanOrEqual, True, 4, "CCoste.ID")
            e.AddTextFilter("Hasta Centro de Coste", Pribeza.Data.SearchCondition.LessThanOrEqual, True, 4, "CCoste.ID")

            ' SD is the alias given to the balance subquery joined below, so these filters act on
            ' the summed balance.
            e.AddNumericFilter("Desde Saldo", Pribeza.Data.SearchCondition.GreaterThanOrEqual, 2, "SD.Saldo")
            e.AddNumericFilter("Hasta Saldo", Pribeza.Data.SearchCondition.LessThanOrEqual, 2, "SD.Saldo")

            Dim sEjercicio As String

            ' The year is SearchKey when it is numeric, otherwise the current year; this string is
            ' placed directly into the subquery text.
            sEjercicio = CStr(If(IsNumeric(SearchKey), SearchKey, Today.Year))

            Dim sSubquery As String
            ' Sums Debe - Haber per centre for that year, counting only rows whose Cuenta length
            ' equals PgcChars. With PgcChars 8, for example, a row whose Cuenta has 3 characters
            ' is left out of the balance.
            sSubquery = String.Format("(SELECT CCoste, SUM(Debe - Haber) AS Saldo FROM {0}.Saldos WHERE Ejercicio = {1} AND LEN(Cuenta) = {2} GROUP BY Ejercicio, CCoste)",
                                    Schema, sEjercicio, Preferences.CurrentEmpresa.PgcChars)
            ' A left join on ID = CCoste keeps centres with no balance rows in the results, with
            ' an empty Saldo.
            e.AddRelation(String.Empty, sSubquery, "ID", "CCoste", Pribeza.Data.RelationType.LeftJoin, "SD").IsSubQuery = True
            ' Columnas a mostrar
            e.AddColumn("Nombre")
            e.AddColumn("Saldo").Align = HorizontalAlignment.Right

            e.AddColumn("Observaciones")

            MyBase.OnSearchBegin(e)
        End Sub

#End Region

        Public Overloads Sub FillSaldos(ByVal Lista As ListView, ByVal Ejercicio As Int16)
            ' Delegates with Cuenta = Nothing; what that means for the listing is left to
            ' PGC.FillSaldos.
            FillSaldos(Lista, Ejercicio, Nothing)
        End Sub
        Public Overloads Sub FillSaldos(ByVal Lista As ListView, ByVal Ejercicio As Int16, ByVal Cuenta As String)
            PGC.FillSaldos(Lista, Ejercicio, Cuenta, Me.ID)
        End Sub

        Public Sub FillAnalitica(ByVal Lista As ListView, ByVal Ejercicio As Short)
            ' Cleared first, so if the query returns no reader the list is left empty rather than
            ' still showing earlier rows.
            Lista.Items.Clear()
            Dim Parameters As SqlClient.SqlParameter = New SqlClient.SqlParameter("@CCoste", ID)
            ' The LEFT JOIN keeps accounts missing from PGC; their Nombre is DBNull and shows as
            ' an empty string. Saldo here is the stored column summed, not Debe minus Haber.
            Dim SQL As String = String.Format("SELECT A.Cuenta, B.Nombre, SUM(A.Debe) AS Debe, SUM(A.Haber) AS Haber, SUM(A.Saldo) AS Saldo
	                                FROM {0}.Saldos A LEFT JOIN {1}.PGC B ON B.ID = A.Cuenta
	                                WHERE CCoste = @CCoste AND A.Ejercicio = @Ejercicio GROUP BY Cuenta, B.Nombre ORDER BY A.Cuenta ASC", Schema, Schema)

            Using oReader As SqlClient.SqlDataReader = CType(Preferences.CurrentConection, Pribeza.Data.IConn).ExecuteRead(SQL, Parameters, New SqlClient.SqlParameter("@Ejercicio", Ejercicio))
                If oReader Is Nothing Then Exit Sub
                Lista.BeginUpdate()
                Do While oReader.Read
                    Dim LstItem As New ListViewItem(oReader.Item("Cuenta").ToString)
                    LstItem.SubItems.Add(oReader.Item("Nombre").ToString)
                    ' The arguments mean two decimals, a leading zero, a minus sign rather than
                    ' parentheses, and digit grouping: 1234.5 shows as 1,234.50 in a culture that
                    ' groups with commas.
                    LstItem.SubItems.Add(FormatNumber(oReader.Item("Debe"), 2, TriState.True, TriState.False, TriState.True))
                    LstItem.SubItems.Add(FormatNumber(oReader.Item("Haber"), 2, TriState.True, TriState.False, TriState.True))
                    LstItem.SubItems.Add(FormatNumber(oReader.Item("Saldo"), 2, TriState.True, TriState.False, TriState.True))

                    Lista.Items.Add(LstItem)
                Loop
                Lista.EndUpdate()
            End Using
        End Sub
    End Class
End Namespace
