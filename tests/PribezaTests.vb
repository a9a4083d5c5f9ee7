Imports Xunit
Imports Pribeza.Data
Imports Pribeza.Licensing

Public Class PribezaTests

    <Fact>
    Public Sub LaLicenciaRechazaLasTablasSinActivar()
        Licencia.Desactivar()
        Dim ex = Assert.Throws(Of ActivationException)(Function() New Pribeza.Data.DataTable(Nothing))
        Assert.Equal(ActivationException.ExceptionKinds.NotActivated, ex.Kind)
        Licencia.Activar()
        Assert.Throws(Of ArgumentException)(Function() New Pribeza.Data.DataTable(Nothing))
    End Sub

    <Fact>
    Public Sub BuscaProxAcarreaDigitosYParaTrasLaZ()
        Dim id As String = "A009"
        Assert.True(Pribeza.Data.DataTable.BuscaProx(id))
        Assert.Equal("A010", id)
        id = "AB"
        Assert.True(Pribeza.Data.DataTable.BuscaProx(id))
        Assert.Equal("AC", id)
        id = "9Z"
        Assert.False(Pribeza.Data.DataTable.BuscaProx(id))
    End Sub

End Class

Public Class CnnSQLServerTests

    <Fact>
    Public Sub AbreConLoginSqlYLaCadenaNoLlevaContraseñaVacia()
        Using Cnn As CnnSQLServer = BaseDeDatos.NuevaBase("Cnn")
            Assert.Contains("Data Source=" & BaseDeDatos.Instancia & ";", Cnn.ConnectionString)
            Assert.Contains("User ID=sa;", Cnn.ConnectionString)
            Assert.DoesNotContain("PassWord", Cnn.ConnectionString)
            Assert.Equal(1, CInt(Cnn.ExecuteScalar("SELECT 1")))
        End Using
    End Sub

End Class

Public Class SearchConditionTests

    <Fact>
    Public Sub CadaCondicionDaSuOperadorYSuValorSql()
        Dim Cnn As New CnnSQLServer(BaseDeDatos.Instancia, False)
        Dim Campo As New SearchTextField("Nombre", SearchCondition.Contains, "A.Nombre", "B.Alias") With {.Result = "O'Hara"}
        Assert.Equal("(A.Nombre LIKE '%O''Hara%' OR B.Alias LIKE '%O''Hara%')", Campo.ToSQLClausule(Cnn, Nothing))

        Campo = New SearchTextField("Nombre", SearchCondition.StartsWith, "Nombre") With {.Result = "Ma"}
        Assert.Equal("(Nombre LIKE 'Ma%')", Campo.ToSQLClausule(Cnn, Nothing))

        ' With a parameter list the value travels as a parameter, not as SQL text.
        Dim Params As New List(Of System.Data.Common.DbParameter)
        Campo = New SearchTextField("Nombre", SearchCondition.Contains, "Nombre") With {.Result = "O'Hara"}
        Assert.Equal("(Nombre LIKE @Param000000)", Campo.ToSQLClausule(Cnn, Nothing, Params))
        Assert.Equal("%O'Hara%", Params(0).Value)

        Campo = New SearchTextField("Código", SearchCondition.LessOrEqual, "ID") With {.Result = "000010"}
        Assert.Equal("(ID <= '000010')", Campo.ToSQLClausule(Cnn, Nothing))
        Campo = New SearchTextField("Baja", SearchCondition.IS, "FechaBaja") With {.Result = "NULL"}
        Assert.Equal("(FechaBaja  IS  NULL)", Campo.ToSQLClausule(Cnn, Nothing))

        ' An empty value adds no condition.
        Campo = New SearchTextField("Nombre", SearchCondition.Equal, "Nombre")
        Assert.Equal("", Campo.ToSQLClausule(Cnn, Nothing))
    End Sub

End Class
