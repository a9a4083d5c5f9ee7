Imports Xunit
Imports Pribeza.Data
Imports FENLEREN.Data

''' <summary>
''' The data layer against the SQL Server stand-in: the database is created by the program's own scripts, as
''' ConfigWizard's page 3 does (CnnSQLServer.CreateDataBase, then DataTools.CreateDataBaseMainTables).
''' </summary>
Public Class DataTests

    <Fact>
    Public Sub CreaLaBaseDeDatosConLosScriptsDelPrograma()
        Licencia.Activar()
        Using Cnn As CnnSQLServer = BaseDeDatos.NuevaBase("Fen")
            DataTools.DataTools.CreateDataBaseMainTables(Cnn, Nothing, Nothing)
            Assert.Equal(1.112D, CDec(Cnn.ExecuteScalar("SELECT Version FROM Main.DBV")))
            Assert.Equal(1, CInt(Cnn.ExecuteScalar("SELECT COUNT(*) FROM Main.Usuarios WHERE Nombre = 'Admin'")))
            Assert.True(CInt(Cnn.ExecuteScalar("SELECT COUNT(*) FROM Main.Paises")) > 1)
        End Using
    End Sub

End Class
