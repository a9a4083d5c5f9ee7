Imports Xunit
Imports Pribeza.Data
Imports FENLEREN.Data

''' <summary>
''' The data layer against the SQL Server stand-in, with the database the program's own scripts create.
''' </summary>
Public Class DataTests

    <Fact>
    Public Sub CreaLaBaseDeDatosConLosScriptsDelPrograma()
        Licencia.Activar()
        Using Cnn As CnnSQLServer = BaseDeDatos.NuevaBase("Fen")
            DataTools.DataTools.CreateDataBaseMainTables(Cnn, Nothing, Nothing)
            Assert.Equal(1.112D, CDec(Cnn.ExecuteScalar("SELECT Version FROM Main.DBV")))
            Assert.Equal(1, CInt(Cnn.ExecuteScalar("SELECT COUNT(*) FROM Main.Usuarios WHERE ID = 'Admin'")))
            Assert.True(CInt(Cnn.ExecuteScalar("SELECT COUNT(*) FROM Main.Paises")) > 1)
        End Using
    End Sub

    <Fact>
    Public Sub UnaEmpresaNuevaTieneSuEsquemaYQuedaSeleccionada()
        Dim Id As String = BaseDeDatos.EmpresaDePrueba()
        Dim P = GlobalCompoments.Preferences
        Assert.Equal("EMP" & Id, P.CurrentSchema)
        Assert.Equal(Id, P.CurrentEmpresa.ID)
        Assert.Equal(Id, P.CurrentUser.Empresa)
        Assert.True(CInt(P.CurrentConection.ExecuteScalar("SELECT COUNT(*) FROM " & P.CurrentSchema & ".Almacenes")) >= 1)
        ' A company that does not exist is refused with the program's own message.
        Assert.False(P.SetCompany("999"))
        Assert.Contains("999", P.CurrentConection.LastErrorMsg.Message)
        ' An unknown user is refused; the Admin user takes its company back.
        Assert.False(P.SetUser("NADIE", False))
        Assert.True(P.SetUser("Admin", False))
        Assert.Equal(Id, P.CurrentEmpresa.ID)
    End Sub

End Class

Public Class DbConfigTests

    <Fact>
    Public Sub UnPerfilExportadoSeImportaIgualYSoloConSuClave()
        Dim Perfil As New Common.DbConfig With {.Name = "Pruebas", .InstanceName = "127.0.0.1,14330", .DbName = "FENLEREN",
                                                .AuthSQL = True, .DbUserName = "sa", .DbPassword = "secreta", .LicenseServerPort = 1234}
        Dim Importado = Common.DbConfig.LoadFromBase64(Perfil.ToBase64(""), "")
        Assert.Equal(Perfil.ID, Importado.ID)
        Assert.Equal("127.0.0.1,14330", Importado.InstanceName)
        Assert.Equal("FENLEREN", Importado.DbName)
        Assert.True(Importado.AuthSQL)
        Assert.Equal("secreta", Importado.DbPassword)
        Assert.Equal(1234, Importado.LicenseServerPort)
        ' The default export password is the one the default import uses, and no other opens it.
        Assert.Equal("Pruebas", Common.DbConfig.LoadFromBase64(Perfil.ToBase64()).Name)
        Assert.ThrowsAny(Of Exception)(Function() Common.DbConfig.LoadFromBase64(Perfil.ToBase64("otra"), ""))
        ' A missing port reads as the licence server's default.
        Assert.Equal(55442, New Common.DbConfig().LicenseServerPort)
    End Sub

End Class

''' <summary>
''' A data class (Main.Usuarios) written and read back through Pribeza's DataTable: each field kind converts to
''' and from the database, a stale row version is refused, and a delete removes the row.
''' </summary>
Public Class DataTableTests

    <Fact>
    Public Sub EscribeLeeActualizaYBorraUnRegistro()
        BaseDeDatos.BaseConectada()
        Dim Fecha As New Date(2026, 12, 14, 10, 30, 0)
        Using Nuevo As New MainTables.Usuarios
            ' A new record starts from the field defaults, as the forms' "new" does.
            Nuevo.Clear()
            Nuevo.ID = "PRUEBA"
            Nuevo.Item("Nombre") = "Usuario de prueba"
            Nuevo.Item("Bloqueado") = True
            Nuevo.Item("LastConnectionDate") = Fecha
            Nuevo.Item("ChartYears") = 3
            Nuevo.Item("CustomColors") = New Byte() {1, 2, 3}
            Assert.True(Nuevo.Update(), Nuevo.ICONN.LastErrorMsg?.Message)
        End Using

        Using Leido As New MainTables.Usuarios, Otro As New MainTables.Usuarios
            Assert.True(Leido.Read("PRUEBA"))
            Assert.True(Leido.Found)
            Assert.Equal("Usuario de prueba", Leido.Item("Nombre"))
            Assert.Equal(True, Leido.Item("Bloqueado"))
            Assert.Equal(Fecha, CDate(Leido.Item("LastConnectionDate")))
            Assert.Equal(3, CInt(Leido.Item("ChartYears")))
            Assert.Equal(New Byte() {1, 2, 3}, CType(Leido.Item("CustomColors"), Byte()))
            Assert.Equal(True, Leido.Item("SelectEmpresa"))

            ' Another copy saves first; the one still holding the old version is refused.
            Assert.True(Otro.Read("PRUEBA"))
            Otro.Item("Nombre") = "Cambiado"
            Assert.True(Otro.Update())
            Leido.Item("Nombre") = "Tarde"
            Assert.False(Leido.Update())
            Assert.IsType(Of Pribeza.Data.Exceptions.RowVersionException)(Leido.ICONN.LastErrorMsg)

            Assert.True(Otro.Delete())
            Assert.True(Leido.Read("PRUEBA"))
            Assert.False(Leido.Found)
        End Using
    End Sub

    <Fact>
    Public Sub UnRegistroConOtroCodigoSeGrabaConElCodigoNuevo()
        BaseDeDatos.BaseConectada()
        Using Nuevo As New MainTables.Usuarios
            Nuevo.Clear()
            Nuevo.ID = "RENOMBRA1"
            Nuevo.Item("Nombre") = "Antes"
            Assert.True(Nuevo.Update(), Nuevo.ICONN.LastErrorMsg?.Message)
        End Using
        Using Leido As New MainTables.Usuarios
            Assert.True(Leido.Read("RENOMBRA1"))
            Leido.ID = "RENOMBRA2"
            Leido.Item("Nombre") = "Despues"
            Assert.True(Leido.Update(), Leido.ICONN.LastErrorMsg?.Message)
            Assert.Equal("RENOMBRA2", Leido.ID)
        End Using
        Using Leido As New MainTables.Usuarios
            Assert.True(Leido.Read("RENOMBRA1"))
            Assert.False(Leido.Found)
            Assert.True(Leido.Read("RENOMBRA2"))
            Assert.True(Leido.Found)
            Assert.Equal("Despues", Leido.Item("Nombre"))
            Assert.True(Leido.Delete())
        End Using
    End Sub

    <Fact>
    Public Sub UnFalloTrasUnPuntoDeGuardadoSoloDeshaceLoPosterior()
        BaseDeDatos.BaseConectada()
        Using Nuevo As New MainTables.Usuarios
            Nuevo.Clear()
            Nuevo.ID = "PUNTO1"
            Nuevo.Item("Nombre") = "Punto"
            Assert.True(Nuevo.Update(), Nuevo.ICONN.LastErrorMsg?.Message)
        End Using
        Using Leido As New MainTables.Usuarios, Otro As New MainTables.Usuarios, Previo As New MainTables.Usuarios
            Assert.True(Leido.Read("PUNTO1"))
            Assert.True(Otro.Read("PUNTO1"))
            Otro.Item("Nombre") = "Otro antes"
            Assert.True(Otro.Update())
            ' As FrmSII does: work before the save point stays when a later save in the same transaction fails.
            Dim Tr = CType(Leido.ICONN.NewTransaction, System.Data.SqlClient.SqlTransaction)
            Previo.Clear()
            Previo.ID = "PUNTO2"
            Previo.Item("Nombre") = "Antes del punto"
            Assert.True(Previo.Update(Tr), Previo.ICONN.LastErrorMsg?.Message)
            Tr.Save("Punto")
            Leido.Item("Nombre") = "Tarde"
            Assert.False(Leido.Update(Tr, "Punto"))
            Tr.Commit()
        End Using
        Using Leido As New MainTables.Usuarios
            Assert.True(Leido.Read("PUNTO2"))
            Assert.True(Leido.Found)
            Assert.True(Leido.Delete())
            Assert.True(Leido.Read("PUNTO1"))
            Assert.Equal("Otro antes", Leido.Item("Nombre"))
            Assert.True(Leido.Delete())
        End Using
    End Sub

    <Fact>
    Public Sub UnaTransaccionDeshechaNoDejaNada()
        BaseDeDatos.BaseConectada()
        Using Nuevo As New MainTables.Usuarios
            Nuevo.Clear()
            Nuevo.ID = "DESHECHO"
            Nuevo.Item("Nombre") = "No queda"
            Dim Tr = Nuevo.ICONN.NewTransaction
            Assert.True(Nuevo.Update(Tr), Nuevo.ICONN.LastErrorMsg?.ToString)
            Tr.Rollback()
        End Using
        Using Leido As New MainTables.Usuarios
            Assert.True(Leido.Read("DESHECHO"))
            Assert.False(Leido.Found)
        End Using
    End Sub

End Class

Public Class EmpresaTests

    <Fact>
    Public Sub UnaLineaSinCabeceraLlegaComoError547YSeInterpreta()
        BaseDeDatos.EmpresaDePrueba()
        Using Linea As New Movimientos.Almacen.LineasAlbaranesVenta
            Linea.Clear()
            Linea.ID = "DT00000547"
            Linea.Item("Albaran") = "NOEXISTE"
            Linea.Item("Articulo") = "ART"
            Assert.False(Linea.Update())
            Dim Ex = Assert.IsType(Of System.Data.SqlClient.SqlException)(Linea.ICONN.LastErrorMsg)
            Assert.Equal(547, Ex.Number)
            Assert.True(FKErrorParser.FKErrorParser.ParseMessage(Ex))
            Assert.Equal("FK_LineasAlbaranesVenta_AlbaranesVenta", FKErrorParser.FKErrorParser.NombreRestriccion)
            Assert.Equal("AlbaranesVenta", FKErrorParser.FKErrorParser.DataTable)
        End Using
    End Sub

End Class

Public Class FacturacionTests

    ''' <summary>
    ''' A delivery note invoiced through AlbaranesVenta.Facturar: the company's Facturacion procedure, called with an
    ''' input-output invoice number and the table-valued list of notes, creates the invoice with the note's lines and
    ''' marks the note; a second try is refused by the procedure's own RAISERROR.
    ''' </summary>
    <Fact>
    Public Sub FacturaUnAlbaranYNoLoFacturaDosVeces()
        BaseDeDatos.EmpresaDePrueba()
        Using Alb As New Movimientos.Almacen.AlbaranesVenta, Lin As New Movimientos.Almacen.LineasAlbaranesVenta
            Alb.Clear()
            Alb.ID = "DTA0000001"
            Alb.Item("Fecha") = New Date(2026, 12, 1)
            Alb.Item("Almacen") = "01"
            Alb.Item("Cliente") = "000001"
            Alb.Item("ClNombre") = "CLIENTE DE PRUEBA"
            Assert.True(Alb.Update(), Alb.ICONN.LastErrorMsg?.Message)
            Lin.Clear()
            Lin.ID = "DT00000001"
            Lin.Item("Albaran") = "DTA0000001"
            Lin.Item("Articulo") = "ART1"
            Lin.Item("Descripcion") = "Artículo de prueba"
            Lin.Item("Unidades") = 2
            Lin.Item("Precio") = 10
            Assert.True(Lin.Update(), Lin.ICONN.LastErrorMsg?.Message)
            ' Its base, as the note's form saves it: the invoice's row in the issued-invoice register is made from it.
            Sql("INSERT INTO {E}.BasesAlbaranesVenta (Albaran, IDIVA, Bruto, Neto) VALUES ('DTA0000001', '01', 20, 20)")

            Assert.True(Alb.Read("DTA0000001"))
            Dim Factura As String = ""
            Assert.True(Alb.Facturar(Factura, New Date(2026, 12, 2), "", False), Alb.ICONN.LastErrorMsg?.Message)
            Assert.False(String.IsNullOrWhiteSpace(Factura))
            Dim Cnn = GlobalCompoments.Preferences.CurrentConection
            Dim Esquema = GlobalCompoments.Preferences.CurrentSchema
            Assert.Equal(Factura.Trim, CStr(Cnn.ExecuteScalar("SELECT Factura FROM " & Esquema & ".AlbaranesVenta WHERE ID = 'DTA0000001'")).Trim)
            Assert.Equal(1, CInt(Cnn.ExecuteScalar("SELECT COUNT(*) FROM " & Esquema & ".FacturasVenta WHERE ID = @F", New System.Data.SqlClient.SqlParameter("@F", Factura))))

            Assert.True(Alb.Read("DTA0000001"))
            Dim Otra As String = ""
            Assert.False(Alb.Facturar(Otra, New Date(2026, 12, 2), "", False))
            Assert.Contains("ya está facturado", Alb.ICONN.LastErrorMsg.Message)
        End Using
    End Sub

    ''' <summary>
    ''' A quote turned into a customer order through Presupuestos.CreatePedido (the PresupuestoToPedido procedure): the
    ''' order gets the quote's lines and the quote records the order; a second try is refused.
    ''' </summary>
    <Fact>
    Public Sub PasaUnPresupuestoAPedido()
        BaseDeDatos.EmpresaDePrueba()
        Using Pre As New Movimientos.Almacen.Presupuestos, Lin As New Movimientos.Almacen.LPresupuestos
            Pre.Clear()
            Pre.ID = "DTP0000001"
            Pre.Item("Fecha") = New Date(2026, 12, 1)
            Pre.Item("Almacen") = "01"
            Pre.Item("Cliente") = "000001"
            Assert.True(Pre.Update(), Pre.ICONN.LastErrorMsg?.Message)
            Lin.Clear()
            Lin.ID = "DT00000501"
            Lin.Item("Presupuesto") = "DTP0000001"
            Lin.Item("Articulo") = "ART1"
            Lin.Item("Unidades") = 3
            Assert.True(Lin.Update(), Lin.ICONN.LastErrorMsg?.Message)

            Assert.True(Pre.Read("DTP0000001"))
            Dim Pedido As String = "DTD0000001"
            Assert.True(Pre.CreatePedido(Pedido, New Date(2026, 12, 3), Nothing), Pre.ICONN.LastErrorMsg?.Message)
            Dim Cnn = GlobalCompoments.Preferences.CurrentConection
            Dim Esquema = GlobalCompoments.Preferences.CurrentSchema
            Assert.Equal("DTD0000001", CStr(Cnn.ExecuteScalar("SELECT Pedido FROM " & Esquema & ".Presupuestos WHERE ID = 'DTP0000001'")).Trim)
            Assert.Equal(3D, CDec(Cnn.ExecuteScalar("SELECT SUM(Unidades) FROM " & Esquema & ".LineasPedCli WHERE Pedido = 'DTD0000001'")))

            Assert.False(Pre.CreatePedido("DTD0000002", New Date(2026, 12, 3), Nothing))
            Assert.Contains("ya ha sido pasado a pedido", Pre.ICONN.LastErrorMsg.Message)
        End Using
    End Sub


    ''' <summary>
    ''' Stock moves: a delivery note's line takes its units out of the warehouse's stock (the company's triggers), and
    ''' deleting the line puts them back, as Articulos.GetStock reads it.
    ''' </summary>
    <Fact>
    Public Sub UnaLineaDeAlbaranMueveElStock()
        BaseDeDatos.EmpresaDePrueba()
        Using Art As New Maestros.Articulos.Articulos, Alb As New Movimientos.Almacen.AlbaranesVenta, Lin As New Movimientos.Almacen.LineasAlbaranesVenta
            Art.Clear()
            Art.ID = "STK01"
            Art.Item("Nombre") = "Artículo con stock"
            Assert.True(Art.Update(), Art.ICONN.LastErrorMsg?.Message)
            Alb.Clear()
            Alb.ID = "DTA0000077"
            Alb.Item("Almacen") = "01"
            Alb.Item("Cliente") = "000001"
            Assert.True(Alb.Update(), Alb.ICONN.LastErrorMsg?.Message)
            Lin.Clear()
            Lin.ID = "DT00000777"
            Lin.Item("Albaran") = "DTA0000077"
            Lin.Item("Articulo") = "STK01"
            Lin.Item("Almacen") = "01"
            Lin.Item("Unidades") = 4
            Assert.True(Lin.Update(), Lin.ICONN.LastErrorMsg?.Message)

            Assert.True(Art.Read("STK01"))
            Assert.Equal(-4D, Art.GetStock("01"))
            Assert.True(Lin.Delete(), Lin.ICONN.LastErrorMsg?.Message)
            Assert.Equal(0D, Art.GetStock("01"))
        End Using
    End Sub

End Class
