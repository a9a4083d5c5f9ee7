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
        ' A code of nines has no next code of its length.
        id = "999"
        Assert.False(Pribeza.Data.DataTable.BuscaProx(id))
    End Sub

    <Fact>
    Public Sub UnTamañoDeLetraCeroNoRompeLasObservaciones()
        ' In a text box with a format bar (Traspasos de almacén, Observaciones) the user picks a font and types 0 as
        ' its size: the text keeps its font and the window goes on.
        Dim F = Programa.AbreVentana("MnuTraspasosAlmacen")
        Try
            Dim Rtb = Formularios.Ctl(Of Pribeza.WinForms.RichTextBox)(F, "RtbObservaciones")
            Dim Fuente = Formularios.Campo(Of System.Windows.Forms.ToolStripComboBox)(Rtb, "CmbFont")
            Dim Tamaño = Formularios.Campo(Of System.Windows.Forms.ToolStripComboBox)(Rtb, "CmbFontSize")
            Fuente.SelectedIndex = 0
            Tamaño.Text = "10"
            Dim Caja = Formularios.Campo(Of System.Windows.Forms.RichTextBox)(Rtb, "RtBox")
            Assert.Equal(10.0F, Caja.SelectionFont.Size)
            Tamaño.Text = "0"
            System.Windows.Forms.Application.DoEvents()
            Assert.Equal(10.0F, Caja.SelectionFont.Size)
        Finally
            Programa.Cierra(F)
        End Try
    End Sub

    ''' <summary>
    ''' A scan saved as PDF (FrmScanImage with two pages, or one page through Item.Transfer): each entry of the file's
    ''' cross-reference table gives where its object starts, as a PDF reader looks the objects up, and each image
    ''' object holds the image's JPEG.
    ''' </summary>
    <Fact>
    Public Sub CadaEntradaDelXrefDelPdfEscaneadoApuntaASuObjeto()
        Dim Pdfs = GetType(Pribeza.Devices.WIA.Item).GetMethods(Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).Where(Function(M) M.Name = "ImageToPDF")
        Assert.Equal(2, Pdfs.Count)
        For Each Pdf In Pdfs
            Using Pagina1 As New System.Drawing.Bitmap(100, 140), Pagina2 As New System.Drawing.Bitmap(140, 100), Fichero As New System.IO.MemoryStream
                If Pdf.GetParameters.Length = 2 Then
                    Pdf.Invoke(Nothing, New Object() {Fichero, New System.Drawing.Image() {Pagina1, Pagina2}})
                Else
                    Pdf.Invoke(Nothing, New Object() {Fichero, 595, 833, Pagina1})
                End If
                Dim Texto = System.Text.Encoding.GetEncoding(28591).GetString(Fichero.ToArray)
                Dim Inicio = CInt(Texto.Substring(Texto.LastIndexOf("startxref") + 10).Split(Chr(10))(0))
                Dim Lineas = Texto.Substring(Inicio).Split(Chr(10))
                Assert.Equal("xref", Lineas(0))
                Dim Objetos = CInt(Lineas(1).Split(" "c)(1))
                Assert.Equal(If(Pdf.GetParameters.Length = 2, 9, 6), Objetos)
                For N = 1 To Objetos - 1
                    Dim Desde = CInt(Lineas(N + 2).Substring(0, 10))
                    Assert.Equal(N & " 0 obj", Texto.Substring(Desde, (N & " 0 obj").Length))
                Next
                Assert.Equal("trailer", Lineas(Objetos + 2))
                ' Each image's stream holds its JPEG from the first byte (FF D8).
                Dim Marca = "/Type /XObject" & Chr(10) & ">>" & Chr(10) & "stream" & Chr(10)
                Assert.Equal(Chr(255) & Chr(216), Texto.Substring(Texto.IndexOf(Marca) + Marca.Length, 2))
            End Using
        Next
    End Sub

    ''' <summary>
    ''' A warehouse opened from a transfer's origin box (F2), given a new code and a name, then closed answering Cancel
    ''' to the save prompt: the warehouse stays open, the transfer's box keeps its value, and F2 again brings that same
    ''' warehouse window forward instead of opening another.
    ''' </summary>
    <Fact>
    Public Sub CancelarElCierreDeUnaFichaAbiertaDesdeUnaCajaDejaLaCajaComoEstaba()
        Dim F = Programa.AbreVentana("MnuTraspasosAlmacen")
        Dim Almacenes = Function() Application.OpenForms.OfType(Of FENLEREN.Windows.Maestros.Articulos.FrmAlmacenes).ToList
        Try
            Dim Origen = Formularios.Ctl(Of Pribeza.WinForms.TextBox)(F, "TxtAlmacenOrigen")
            Dim Antes = Origen.Text
            Dim F2 = Sub()
                         Origen.Focus()
                         GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Origen, New Object() {New KeyEventArgs(Keys.F2)})
                         Application.DoEvents()
                     End Sub
            Formularios.ConMensajes(F2)
            Dim Almacen = Almacenes().Single
            Formularios.Escribe(Almacen, Almacen.IDTextBox.Name, "P9")
            Formularios.Escribe(Almacen, "TxtNombre", "ALMACEN P9")
            Dim Vistos = Formularios.ConMensajes(Sub() Almacen.Close(), Boton:="Cancelar|Cancel")
            Assert.Equal(1, Vistos.Count)
            Assert.StartsWith("¿Guardar cambios?", Vistos(0))
            Assert.False(Almacen.IsDisposed)
            Assert.Equal(Antes, Origen.Text)
            Formularios.ConMensajes(F2)
            Assert.Equal({Almacen}, Almacenes().ToArray)
            Assert.Equal("P9", Almacen.IDTextBox.Text)
        Finally
            For Each Almacen In Almacenes()
                Formularios.Cerrar(Almacen)
            Next
            Formularios.Cerrar(F)
        End Try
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
            ' A clone keeps the connection's pool size and opens the same database.
            Cnn.MaxPoolSize = 7
            Using Copia = Cnn.Clone()
                Assert.Contains("Max Pool Size=7;", Copia.ConnectionString)
                Assert.Equal(Cnn.DataBase, Copia.DataBase)
            End Using
        End Using
    End Sub

End Class

Public Class SearchConditionTests

    <Fact>
    Public Sub CadaCondicionDaSuOperadorYSuValorSql()
        Dim Cnn As New CnnSQLServer(BaseDeDatos.Instancia, False)
        ' "&" joins terms that must all hold and "?" joins alternatives; each term is tried on every field.
        Dim Campo As New SearchTextField("Nombre", SearchCondition.Equal, New String() {"F1", "F2"}) With {.Result = "ab & cd ? ef"}
        Assert.Equal("(((F1 = 'ab' OR F2 = 'ab') AND (F1 = 'cd' OR F2 = 'cd')) OR ((F1 = 'ef' OR F2 = 'ef')))", Campo.ToSQLClausule(Cnn, Nothing))

        Campo = New SearchTextField("Nombre", SearchCondition.Contains, New String() {"Nombre"}) With {.Result = "O'Hara"}
        Assert.Equal("(((Nombre LIKE '%O''Hara%')))", Campo.ToSQLClausule(Cnn, Nothing))
        Campo = New SearchTextField("Nombre", SearchCondition.StartsWith, New String() {"Nombre"}) With {.Result = "Ma"}
        Assert.Equal("(((Nombre LIKE 'Ma%')))", Campo.ToSQLClausule(Cnn, Nothing))
        Campo = New SearchTextField("Baja", SearchCondition.IS, New String() {"FechaBaja"}) With {.Result = "NULL"}
        Assert.Equal("(((FechaBaja  IS  NULL)))", Campo.ToSQLClausule(Cnn, Nothing))

        ' With a parameter list the value travels as a parameter, not as SQL text.
        Dim Params As New List(Of System.Data.Common.DbParameter)
        Campo = New SearchTextField("Nombre", SearchCondition.Contains, New String() {"Nombre"}) With {.Result = "O'Hara"}
        Assert.Equal("(((Nombre LIKE @Param000000)))", Campo.ToSQLClausule(Cnn, Nothing, Params))
        Assert.Equal("%O'Hara%", Params(0).Value)

        ' A combo the user can type into, under IS: only an IS keyword is written as SQL; other typed text travels as
        ' a parameter (quoted without a parameter list), as in the text field.
        Dim Combo As New SearchComboBoxField("Remesa", SearchCondition.IS, New String() {}, "Remesa") With {.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown, .Resultado = "TRUE"}
        Params.Clear()
        Assert.Equal("(Remesa  IS  TRUE)", Combo.ToSQLClausule(Cnn, Nothing, Params))
        Combo.Resultado = "pendiente"
        Assert.Equal("(Remesa  IS  @Param000000)", Combo.ToSQLClausule(Cnn, Nothing, Params))
        Assert.Equal("pendiente", Params(0).Value)
        Assert.Equal("(Remesa  IS  'pendiente')", Combo.ToSQLClausule(Cnn, Nothing))

        ' An empty value, or only separators, adds no condition.
        Campo = New SearchTextField("Nombre", SearchCondition.Equal, New String() {"Nombre"}) With {.Result = " ? & "}
        Assert.Equal("", Campo.ToSQLClausule(Cnn, Nothing))

        ' A report's text filter added with a default value starts with that value.
        Licencia.Activar()
        Using R As New ReportDefinition(Cnn, "T")
            Assert.Equal("(((T.ID = 'A1')))", R.AddTextFilter("Código", "A1", SearchCondition.Equal, False, 10, "T.ID").ToSQLClausule(Cnn, Nothing))
        End Using
    End Sub

End Class
