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
