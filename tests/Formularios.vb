Imports System.Windows.Forms
Imports Xunit
Imports Pribeza.WinForms
Imports FENLEREN.Data

''' <summary>
''' What the tests do on a window as the user does it: find a control, type into a box or a grid cell and leave it,
''' click a button, answer the message boxes and dialogs that an action opens, close the window.
''' </summary>
Friend Module Formularios

    Friend Function Ctl(Of T As Control)(F As Control, Nombre As String) As T
        Dim C = F.Controls.Find(Nombre, True)
        Assert.True(C.Length > 0, "No hay control " & Nombre)
        Return DirectCast(C(0), T)
    End Function

    ''' <summary>A designer field of the form (toolbar buttons, columns: what Controls.Find can't reach).</summary>
    Friend Function Campo(Of T)(F As Object, Nombre As String) As T
        Dim P = F.GetType.GetProperty(Nombre, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance)
        Assert.True(P IsNot Nothing, "No hay campo " & Nombre)
        Return DirectCast(P.GetValue(F), T)
    End Function

    ''' <summary>Clicks a button or toolbar button of the form.</summary>
    Friend Sub Pulsa(F As Object, Nombre As String)
        Dim B = Campo(Of Object)(F, Nombre)
        If TypeOf B Is ToolStripItem Then DirectCast(B, ToolStripItem).PerformClick() Else DirectCast(B, IButtonControl).PerformClick()
        Application.DoEvents()
    End Sub

    ''' <summary>Types a value into a box and leaves it, as the user tabs out: its Validating and Validated run.</summary>
    Friend Sub Escribe(F As Form, Nombre As String, Valor As String)
        Assert.True(Valida(Ctl(Of Control)(F, Nombre), Valor), "No se aceptó " & Nombre & " = " & Valor)
    End Sub

    Friend Function Valida(C As Control, Optional Valor As String = Nothing) As Boolean
        Const Protegido = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
        If Valor IsNot Nothing Then
            C.Focus()
            C.Text = Valor
        End If
        Dim Ce As New System.ComponentModel.CancelEventArgs
        GetType(Control).GetMethod("OnValidating", Protegido).Invoke(C, New Object() {Ce})
        If Ce.Cancel Then Return False
        GetType(Control).GetMethod("OnValidated", Protegido).Invoke(C, New Object() {EventArgs.Empty})
        Application.DoEvents()
        Return True
    End Function

    ''' <summary>Types a value into a grid cell through its editor and leaves it.</summary>
    Friend Function Celda(G As DGV, Fila As Integer, Columna As String, Valor As Object, Optional Exige As Boolean = True) As Boolean
        G.Focus()
        G.CurrentCell = G.Rows(Fila).Cells(Col(G, Columna))
        G.BeginEdit()
        G.EditorValue = Valor
        Dim Ok = Valida(G)
        If Not Ok AndAlso Exige Then
            Dim Errores = G.Rows.Cast(Of DGVRow).SelectMany(Function(R) R.Cells.Cast(Of DGVCell)).Where(Function(C) Not String.IsNullOrEmpty(C.ErrorText)).Select(Function(C) C.RowIndex & "/" & C.ColumnIndex & ": " & C.ErrorText)
            Assert.True(Ok, Columna & " = " & CStr(Valor) & " -> " & String.Join("; ", Errores))
        End If
        Return Ok
    End Function

    Friend Function Col(G As DGV, Nombre As String) As Integer
        Return G.Columns.Cast(Of DgvColumn).First(Function(C) C.Name = Nombre).ColumnIndex
    End Function

    ''' <summary>
    ''' Runs the action and answers each modal window it opens: a message box with its accept button (or the one named
    ''' in Boton, "Sí|Yes"), a dialog through Responde (closed when Responde is missing or gives False). Gives what was
    ''' seen: "title: text" of each message box, the type name of each dialog. Responde runs after the timer's tick
    ''' has returned: Mono fires no tick while one is running, so a box opened by Responde is still answered.
    ''' </summary>
    Friend Function ConMensajes(Accion As Action, Optional Textos As List(Of String) = Nothing, Optional Responde As Func(Of Form, Boolean) = Nothing, Optional Boton As String = Nothing) As List(Of String)
        If Textos Is Nothing Then Textos = New List(Of String)
        Dim T As New Timer With {.Interval = 300}
        Dim Vistos As New HashSet(Of Form)
        AddHandler T.Tick, Sub()
                               For Each Fo As Form In Application.OpenForms.Cast(Of Form).ToList
                                   If Not Fo.Modal OrElse Not Fo.Visible OrElse Vistos.Contains(Fo) OrElse Fo.GetType.Name.Contains("Progress") Then Continue For
                                   Vistos.Add(Fo)
                                   Dim Texto = Fo.GetType.GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)?.GetValue(Fo)
                                   If Texto IsNot Nothing Then
                                       Textos.Add(Fo.Text & ": " & CStr(Texto))
                                       Dim B = Fo.Controls.OfType(Of Button).FirstOrDefault(Function(X) Boton IsNot Nothing AndAlso Boton.Split("|"c).Contains(X.Text.Replace("&", "")))
                                       If B IsNot Nothing Then
                                           B.PerformClick()
                                       ElseIf Fo.AcceptButton IsNot Nothing Then
                                           Fo.AcceptButton.PerformClick()
                                       Else
                                           Fo.Close()
                                       End If
                                   Else
                                       Textos.Add(Fo.GetType.Name)
                                       Dim Dialogo = Fo
                                       Dialogo.BeginInvoke(New Action(Sub() If Responde Is Nothing OrElse Not Responde(Dialogo) Then Dialogo.Close()))
                                   End If
                               Next
                           End Sub
        T.Start()
        Try
            Accion()
        Finally
            T.Stop()
            T.Dispose()
        End Try
        Return Textos
    End Function

    ''' <summary>Closes the window dropping its changes, answering what it asks.</summary>
    Friend Sub Cerrar(F As Form)
        If TypeOf F Is DataForm Then DirectCast(F, DataForm).Modified = False
        ConMensajes(Sub() Cierra(F))
    End Sub

    ''' <summary>A scalar of the test company; {E} stands for its schema, @p0, @p1… for the values.</summary>
    Friend Function Sql(Texto As String, ParamArray Valores() As Object) As Object
        Dim Ps = Valores.Select(Function(v, i) New System.Data.SqlClient.SqlParameter("@p" & i, v)).ToArray
        Return GlobalCompoments.Preferences.CurrentConection.ExecuteScalar(Texto.Replace("{E}", GlobalCompoments.Preferences.CurrentSchema), Ps)
    End Function

End Module
