Imports System.Windows.Forms
Imports Xunit
Imports FENLEREN.Data
Imports FENLEREN.Windows.Components

''' <summary>
''' The company's stored procedures, each run by the program's own action on data the test made: the article
''' form's stock recalculation, change of code and move of movements, the customer form's change of seller, the
''' journal's renumbering and the copy of a balance guide. Codes made here start with "DT".
''' </summary>
Public Class ProcedimientosTests

    ''' <summary>An article of the test, made through Articulos.</summary>
    Private Shared Sub Articulo(Id As String)
        Using Art As New Maestros.Articulos.Articulos
            Art.Clear()
            Art.ID = Id
            Art.Item("Nombre") = "ARTICULO " & Id
            Assert.True(Art.Update(), Art.ICONN.LastErrorMsg?.Message)
        End Using
    End Sub

    ''' <summary>A delivery note from warehouse 01 with one line of the article, made through the program's classes.</summary>
    Private Shared Sub Albaran(Id As String, Articulo As String, Unidades As Decimal)
        Using Alb As New Movimientos.Almacen.AlbaranesVenta, Lin As New Movimientos.Almacen.LineasAlbaranesVenta
            Alb.Clear()
            Alb.ID = Id
            Alb.Item("Almacen") = "01"
            Alb.Item("Cliente") = "000001"
            Assert.True(Alb.Update(), Alb.ICONN.LastErrorMsg?.Message)
            Lin.Clear()
            Lin.ID = Id
            Lin.Item("Albaran") = Id
            Lin.Item("Articulo") = Articulo
            Lin.Item("Almacen") = "01"
            Lin.Item("Unidades") = Unidades
            Assert.True(Lin.Update(), Lin.ICONN.LastErrorMsg?.Message)
        End Using
    End Sub

    Private Shared Function Stock(Articulo As String) As Decimal
        Using Art As New Maestros.Articulos.Articulos
            Assert.True(Art.Read(Articulo))
            Return Art.GetStock("01")
        End Using
    End Function

    ''' <summary>The window the menu item opens, with the record of that code loaded as the user types it.</summary>
    Private Shared Function Ficha(Menu As String, Id As String) As BaseWindow
        Programa.VentanaPrincipal()
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("es-ES")
        Dim F = DirectCast(Programa.AbreVentana(Menu), BaseWindow)
        F.IDTextBox.Text = Id
        Assert.True(F.IDTextBox.Validar())
        Assert.True(F.DB.Found, Id)
        Return F
    End Function

    ''' <summary>Answers the program's input box with the text given.</summary>
    Private Shared Function Teclea(Texto As String) As Func(Of Form, Boolean)
        Return Function(Dlg)
                   If Dlg.GetType.Name <> "FrmInput" Then Return False
                   Campo(Of Control)(Dlg, "TextBox").Text = Texto
                   Campo(Of Button)(Dlg, "CmdOk").PerformClick()
                   Return True
               End Function
    End Function

    ''' <summary>
    ''' Recálculo de Stock of the article form (RecalStock into the company's Existencias): a stock gone wrong is
    ''' rebuilt from the document lines, after the user confirms with CONTINUAR.
    ''' </summary>
    <Fact>
    Public Sub DT_RecalculaElStockDesdeLaFichaDelArticulo()
        BaseDeDatos.EmpresaDePrueba()
        Articulo("DTR01")
        Albaran("DTR0000001", "DTR01", 3)
        Sql("UPDATE {E}.Existencias SET Stock = 99 WHERE Articulo = @p0", "DTR01")
        Assert.Equal(99D, Stock("DTR01"))
        Dim F = Ficha("MnuArticulos", "DTR01")
        Try
            Dim Vistos = ConMensajes(Sub() Campo(Of ToolStripItem)(F, "CmdRecalStock").PerformClick(), Responde:=Teclea("CONTINUAR"))
            Assert.Contains("Aviso: Proceso completado con éxito!", Vistos)
            Assert.Equal(-3D, Stock("DTR01"))
        Finally
            Cerrar(F)
        End Try
    End Sub

    ''' <summary>
    ''' Cambiar código of the article form (CambioIDArticulo): the article and its delivery-note line take the new
    ''' code, its stock goes with it, and the form shows the article under the new code.
    ''' </summary>
    <Fact>
    Public Sub DT_CambiaElCodigoDeUnArticuloConSusMovimientos()
        BaseDeDatos.EmpresaDePrueba()
        Articulo("DTC01")
        Albaran("DTC0000001", "DTC01", 2)
        Dim F = Ficha("MnuArticulos", "DTC01")
        Try
            Dim Vistos = ConMensajes(Sub() Campo(Of ToolStripItem)(F, "CmdCambiaCodigo").PerformClick(), Responde:=Teclea("DTC02"))
            Assert.True(Vistos.Any(Function(M) M.StartsWith("Cambio de artículo: Se ha cambiado el código")), String.Join(" | ", Vistos))
            Assert.Equal("DTC02", F.IDTextBox.Text)
            Assert.Equal("DTC02", CStr(Sql("SELECT Articulo FROM {E}.LineasAlbaranesVenta WHERE ID = @p0", "DTC0000001")))
            Assert.Equal(0, CInt(Sql("SELECT COUNT(*) FROM {E}.Articulos WHERE ID = @p0", "DTC01")))
            Assert.Equal(-2D, Stock("DTC02"))
        Finally
            Cerrar(F)
        End Try
    End Sub

    ''' <summary>
    ''' Pasar movimientos of the article form (DlgCambioMovArticulo, CambioMovArticulo): the delivery-note line and
    ''' its stock move to the other article; both articles stay.
    ''' </summary>
    <Fact>
    Public Sub DT_PasaLosMovimientosDeUnArticuloAOtro()
        BaseDeDatos.EmpresaDePrueba()
        Articulo("DTM01")
        Articulo("DTM02")
        Albaran("DTM0000001", "DTM01", 5)
        Dim F = Ficha("MnuArticulos", "DTM01")
        Try
            Dim Vistos = ConMensajes(Sub() Campo(Of ToolStripItem)(F, "tsPasarMovArti").PerformClick(),
                                     Responde:=Function(Dlg)
                                                   If Dlg.GetType.Name <> "DlgCambioMovArticulo" Then Return False
                                                   Ctl(Of Control)(Dlg, "txtCodArticulo").Text = "DTM02"
                                                   Campo(Of Button)(Dlg, "OK_Button").PerformClick()
                                                   Return True
                                               End Function)
            Assert.True(Vistos.Any(Function(M) M.StartsWith("Cambio de movimientos de un artículo: Se han cambiado")), String.Join(" | ", Vistos))
            Assert.Equal("DTM02", CStr(Sql("SELECT Articulo FROM {E}.LineasAlbaranesVenta WHERE ID = @p0", "DTM0000001")))
            Assert.Equal(0D, Stock("DTM01"))
            Assert.Equal(-5D, Stock("DTM02"))
        Finally
            Cerrar(F)
        End Try
    End Sub

    ''' <summary>
    ''' Cambio de vendedor of the customer form (DlgCambioVendedorCliente, CambioVendedorClientes): once confirmed,
    ''' the customers of the old seller belong to the new one.
    ''' </summary>
    <Fact>
    Public Sub DT_CambiaElVendedorDeLosClientes()
        BaseDeDatos.EmpresaDePrueba()
        For Each V In {"DT1", "DT2"}
            Using Ven As New Maestros.Otros.Vendedores
                Ven.Clear()
                Ven.ID = V
                Ven.Item("Nombre") = "VENDEDOR " & V
                Assert.True(Ven.Update(), Ven.ICONN.LastErrorMsg?.Message)
            End Using
        Next
        Using Cli As New Maestros.Clientes.Clientes
            Cli.Clear()
            Cli.ID = "DTV001"
            Cli.Item("Nombre") = "CLIENTE DTV001"
            Cli.Item("NombreFiscal") = "CLIENTE DTV001 SL"
            Cli.Item("Vendedor") = "DT1"
            Assert.True(Cli.Update(), Cli.ICONN.LastErrorMsg?.Message)
        End Using
        Dim F = Ficha("MnuClientes", "DTV001")
        Try
            Dim Vistos = ConMensajes(Sub() Campo(Of ToolStripItem)(F, "MnuCambioVendedor").PerformClick(),
                                     Responde:=Function(Dlg)
                                                   If Dlg.GetType.Name <> "DlgCambioVendedorCliente" Then Return False
                                                   Ctl(Of Control)(Dlg, "TxtCodVendedorViejo").Text = "DT1"
                                                   Ctl(Of Control)(Dlg, "TxtCodVendedorNuevo").Text = "DT2"
                                                   Campo(Of Button)(Dlg, "OK_Button").PerformClick()
                                                   Return True
                                               End Function, Boton:="Sí|Yes")
            Assert.True(Vistos.Any(Function(M) M.StartsWith("Cambio de Vendedor: Se ha cambiado")), String.Join(" | ", Vistos))
            Assert.Equal("DT2", CStr(Sql("SELECT Vendedor FROM {E}.Clientes WHERE ID = @p0", "DTV001")))
        Finally
            Cerrar(F)
        End Try
    End Sub

    ''' <summary>
    ''' Renumeración of the journal window (RenumeracionAsientos, after CONTINUAR): the year's entries are numbered
    ''' 1 to N in date order with no gaps, and the lines follow their entry.
    ''' </summary>
    <Fact>
    Public Sub DT_RenumeraLosAsientosDelEjercicio()
        BaseDeDatos.EmpresaDePrueba()
        Dim Ejercicio As Short = GlobalCompoments.Preferences.CurrentEjercicio
        For Each A In {({"900007", "DT renumera B"}), ({"900003", "DT renumera A"})}
            Using Asi As New Movimientos.Contabilidad.Asientos, Det As New Movimientos.Contabilidad.DetalleAsientos
                Asi.Clear()
                Asi.Ejercicio = Ejercicio
                Asi.ID = A(0)
                Asi.Item("Fecha") = New Date(Ejercicio, 12, 31)
                Assert.True(Asi.Update(), Asi.ICONN.LastErrorMsg?.Message)
                Det.Clear()
                Det.Item("Ejercicio") = Ejercicio
                Det.Item("Asiento") = A(0)
                Det.Item("Fecha") = New Date(Ejercicio, 12, 31)
                Det.Item("Cuenta") = "570000000"
                Det.Item("Comentario") = A(1)
                Det.Item("Debe") = 1D
                Assert.True(Det.Update(), Det.ICONN.LastErrorMsg?.Message)
            End Using
        Next
        Dim F = Programa.AbreVentana("MnuAsientosContables")
        Try
            Dim Vistos = ConMensajes(Sub() Campo(Of ToolStripItem)(F, "TsbRenumeracion").PerformClick(), Responde:=Teclea("continuar"))
            Assert.Contains("Renumeración de Asientos: Renumeración finalizada con Exito.", Vistos)
            Dim N = CInt(Sql("SELECT COUNT(*) FROM {E}.Asientos WHERE Ejercicio = @p0", Ejercicio))
            Assert.Equal(N, CInt(Sql("SELECT MAX(CAST(ID AS int)) FROM {E}.Asientos WHERE Ejercicio = @p0", Ejercicio)))
            Dim Numero = Function(Comentario As String) CInt(Sql("SELECT Asiento FROM {E}.DetalleAsientos WHERE Ejercicio = @p0 AND Comentario = @p1", Ejercicio, Comentario))
            Assert.Equal(N - 1, Numero("DT renumera A"))
            Assert.Equal(N, Numero("DT renumera B"))
        Finally
            Cerrar(F)
        End Try
    End Sub

    ''' <summary>
    ''' Duplicar Guía of the balance-guide window (CopiaGuiaBalance after the header's copy): the new guide gets
    ''' the lines, each child under the copy of its parent, and the formulas between them.
    ''' </summary>
    <Fact>
    Public Sub DT_DuplicaUnaGuiaDeBalanceConSusLineasYFormulas()
        BaseDeDatos.EmpresaDePrueba()
        Using Guia As New Maestros.Contabilidad.GuiaBalances
            Guia.Clear()
            Guia.ID = "DT1"
            Guia.Item("Nombre") = "GUIA DT1"
            Assert.True(Guia.Update(), Guia.ICONN.LastErrorMsg?.Message)
        End Using
        Dim Ids As New List(Of String)
        For Each L In {({"ACTIVO", ""}), ({"INMOVILIZADO", "P"})}
            Using Det As New Maestros.Contabilidad.DetalleGuiaBalances
                Det.Clear()
                Det.Item("Guia") = "DT1"
                Det.Item("Titulo") = L(0)
                ' A child one level below its parent, as the window saves it (it loads the levels in order).
                If L(1) = "P" Then
                    Det.Item("Parent") = Ids(0)
                    Det.Item("Nivel") = 1
                    Det.Item("Codigo") = "DTI"
                End If
                Assert.True(Det.Update(), Det.ICONN.LastErrorMsg?.Message)
                Ids.Add(Det.ID)
            End Using
        Next
        Using Fo As New Maestros.Contabilidad.FormulasGuiaBalances
            Fo.Clear()
            Fo.Item("Parent") = Ids(0)
            Fo.Item("Referenced") = Ids(1)
            Assert.True(Fo.Update(), Fo.ICONN.LastErrorMsg?.Message)
        End Using
        Dim F = Ficha("MnuGuiaBalances", "DT1")
        Try
            Dim Duplicar = F.MainStrip.Items.Cast(Of ToolStripItem).First(Function(I) I.Text = "Duplicar Guía")
            Dim Vistos = ConMensajes(Sub() Duplicar.PerformClick(), Responde:=Teclea("DT2"))
            Assert.True(Vistos.Any(Function(M) M.StartsWith("Copia completada:")), String.Join(" | ", Vistos))
            Dim Padre = CStr(Sql("SELECT ID FROM {E}.DetalleGuiaBalances WHERE Guia = 'DT2' AND Titulo = 'ACTIVO'"))
            Dim Hijo = CStr(Sql("SELECT ID FROM {E}.DetalleGuiaBalances WHERE Guia = 'DT2' AND Titulo = 'INMOVILIZADO'"))
            Assert.NotEqual(Ids(0), Padre)
            Assert.Equal(Padre, CStr(Sql("SELECT Parent FROM {E}.DetalleGuiaBalances WHERE ID = @p0", Hijo)))
            Assert.Equal(Hijo, CStr(Sql("SELECT Referenced FROM {E}.FormulasGuiaBalances WHERE Parent = @p0", Padre)))
        Finally
            Cerrar(F)
        End Try
    End Sub

End Class

''' <summary>
''' The company's foreign keys on masters in use, met through the forms: a family that an article names is not
''' deleted from FrmFamilias, which explains the refusal (error 547) with the table and the restriction.
''' </summary>
Public Class ClavesAjenasTests

    <Fact>
    Public Sub DT_UnaFamiliaEnUsoNoSeBorra()
        BaseDeDatos.EmpresaDePrueba()
        Using Fam As New Maestros.Articulos.Familias, Art As New Maestros.Articulos.Articulos
            Fam.Clear()
            Fam.ID = "DTF001"
            Fam.Item("Nombre") = "FAMILIA EN USO"
            Assert.True(Fam.Update(), Fam.ICONN.LastErrorMsg?.Message)
            Art.Clear()
            Art.ID = "DTF01"
            Art.Item("Nombre") = "ARTICULO DE FAMILIA"
            Art.Item("Familia") = "DTF001"
            Assert.True(Art.Update(), Art.ICONN.LastErrorMsg?.Message)
        End Using
        Programa.VentanaPrincipal()
        Dim F = DirectCast(Programa.AbreVentana("MnuFamilias"), BaseWindow)
        Try
            F.IDTextBox.Text = "DTF001"
            Assert.True(F.IDTextBox.Validar())
            Dim Vistos = ConMensajes(Sub() Pulsa(F, "CmdDelete"), Boton:="Sí|Yes")
            Dim Esquema = GlobalCompoments.Preferences.CurrentSchema
            Assert.Contains("Error en la base de datos: No se puede completar la operación: los datos están relacionados con la tabla " & Esquema & ".Articulos (restricción FK_Articulos_Familias).", Vistos)
            Assert.Equal(1, CInt(Sql("SELECT COUNT(*) FROM {E}.Familias WHERE ID = @p0", "DTF001")))
        Finally
            Cerrar(F)
        End Try
    End Sub

End Class
