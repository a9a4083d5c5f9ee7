' Lets a user edit their own preferences separately for each company. Loading reads the company
' list, then creates and reads one UserPreferences record per company for this user, and selects
' the first company. Switching companies writes the textboxes back into the record of the company
' being left, then fills them from the newly selected one; Recorrer pairs controls and fields
' through each control's Tag. Text edits set Modified, and the validation handlers flag bad
' entries with ErrorProvider. Accept writes the screen back once more, then updates every record
' in one transaction.
Namespace Herramientas.Dialogos
Public Class DlgUserPreferences

#Region "Campos Privados"

    ''' <summary>
    ''' Passed to Read for every record; only the public constructor sets it.
    ''' </summary>
    Private UserId As String
    ''' <summary>
    ''' Key in Data of the company whose values are on screen; stays Nothing until a company is
    ''' first selected.
    ''' </summary>
    Private CurrentID As String = Nothing

#End Region '/CampoPrivados

#Region "Campos Protegidos"

    ''' <summary>
    ''' Set by any text change; Recorrer restores it so that filling controls from code does not
    ''' count as an edit.
    ''' </summary>
    Protected Modified As Boolean = False
    ''' <summary>
    ''' One preferences record per company, keyed by the company ID as a string.
    ''' </summary>
    Private Data As New Dictionary(Of String, FENLEREN.Data.MainTables.UserPreferences)
    ''' <summary>
    ''' Recorrer reads this non-public DbField member to get the text shown in each tagged control,
    ''' so the member must exist with this exact name.
    ''' </summary>
    Private Info As System.Reflection.FieldInfo = GetType(Pribeza.Data.DbField).GetField("Despues", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)

#End Region '/CampoProtegidos

    ''' <summary>
    ''' Leaves UserId unset, so Read receives Nothing if this constructor is used.
    ''' </summary>
    Protected Sub New()
        MyBase.New()

        'Llamada necesaria para el Diseñador.
        InitializeComponent()

    End Sub

    Public Sub New(ByVal UserId As String)
        MyBase.New()

        'Llamada necesaria para el Diseñador.
        InitializeComponent()
        Me.UserId = UserId
    End Sub

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        ' No database query runs when the form is opened in a designer.
        If Not (System.ComponentModel.LicenseManager.UsageMode = System.ComponentModel.LicenseUsageMode.Designtime) Then LoadEmpresas()
        MyBase.OnLoad(e)
    End Sub

    ''' <summary>
    ''' Validated is raised only when Validating was not cancelled, so this clears any icon left by
    ''' CheckSeries or ValidationFails.
    ''' </summary>
    Private Sub FieldValidated(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtAlmacen.Validated, _
                                                                                            TxtCaja.Validated, _
                                                                                            TxtVendedor.Validated, _
                                                                                            TxtSeriePedidoVenta.Validated, _
                                                                                            TxtSerieAlbVenta.Validated, _
                                                                                            TxtSerieFactVenta.Validated, _
                                                                                            TxtSeriePresupVenta.Validated, _
                                                                                            TxtSerieDevCompra.Validated, _
                                                                                            TxtSeriePedCompra.Validated, _
                                                                                            TxtSerieAlbCompra.Validated, _
                                                                                            TxtSerieTickets.Validated, _
                                                                                            TxtSerieDevCompra.Validated

        ErrorProvider.SetError(CType(sender, Control), Nothing)
    End Sub

    ''' <summary>
    ''' ValidateSerie fills ErrorDesc on failure; cancelling the event keeps focus in the box until
    ''' the series is valid.
    ''' </summary>
    Private Sub CheckSeries(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TxtSerieDevCompra.Validating, _
                                                                                                              TxtSeriePedCompra.Validating, _
                                                                                                              TxtSerieAlbCompra.Validating, _
                                                                                                              TxtSeriePresupVenta.Validating, _
                                                                                                              TxtSeriePedidoVenta.Validating, _
                                                                                                              TxtSerieAlbVenta.Validating, _
                                                                                                              TxtSerieFactVenta.Validating, _
                                                                                                              TxtSerieTickets.Validating, _
                                                                                                              TxtSerieDevCompra.Validating
        Dim ErrorDesc As String = String.Empty
        If Not FENLEREN.Data.Validations.Validations.ValidateSerie(CStr(sender.Text), ErrorDesc) Then
            ErrorProvider.SetError(CType(sender, Control), "Error de validación de la fórmula: " & vbCrLf & ErrorDesc)
            ' A negative padding draws the icon overlapping the textbox's right edge instead of
            ' beside it.
            ErrorProvider.SetIconPadding(CType(sender, Control), -20)
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' Only marks the box and does not cancel, so the user can still leave a lookup box holding an
    ''' unknown code.
    ''' </summary>
    Private Sub ValidationFails(ByVal sender As Object, ByVal e As Pribeza.WinForms.ValidationFailsEventArgs) Handles TxtAlmacen.ValidationFails, _
                                                                           TxtCaja.ValidationFails, _
                                                                           TxtVendedor.ValidationFails
        ErrorProvider.SetIconPadding(CType(sender, Control), -20)
        ErrorProvider.SetError(CType(sender, Control), "El código que ha indicado no existe en la base de datos asociada")
    End Sub

    Private Sub CmdCancelar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdCancelar.Click
        ' The dialog closes when nothing changed or the answer is anything but No; No is the
        ' default button.
        If Not Modified OrElse (MessageBox.Show("Ha realizado cambios que todavía no se han guardado." & vbCrLf & "¿Desea salir de todos modos?", "¿Salir sin guardar?", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> System.Windows.Forms.DialogResult.No) Then
            Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
            Me.Close()
        End If
    End Sub

    Private Sub CmdAceptar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdAceptar.Click
        ' Copies the on-screen values into the current record, so edits made since the last
        ' company switch are saved too.
        If CurrentID IsNot Nothing Then Recorrer(Me, Data(CurrentID), False)
        ' All updates share one transaction; on the first failure Exit Sub leaves the Using block
        ' without Commit, and the dialog stays open with Modified untouched.
        Using Transaction As System.Data.Common.DbTransaction = FENLEREN.Data.GlobalCompoments.Preferences.CurrentConection.NewTransaction()
            ' Every company's record is written, including ones the user never opened.
            For Each key As String In Data.Keys
                If Not Data(key).Update(Transaction) Then
                    MessageBox.Show("Se ha producido un error al grabar en la base de datos:" & vbCrLf & FENLEREN.Data.GlobalCompoments.Preferences.CurrentConection.LastErrorMsg.Message, "ERROR!", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
            Next key
            Transaction.Commit()
        End Using
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Modified = False
        Me.Close()
    End Sub

    Private Sub LstEmpresas_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LstEmpresas.SelectedIndexChanged
        ' CurrentID still names the company being left here, so its values are captured before the
        ' fields are overwritten.
        If CurrentID IsNot Nothing Then Recorrer(Me, Data(CurrentID), False)
        ' With no selection, editing is disabled but CurrentID keeps the last company.
        If LstEmpresas.SelectedItems.Count = 0 Then
            MainLayout.Enabled = False
            Exit Sub
        End If
        CurrentID = CType(LstEmpresas.SelectedItems(0).Tag, String)
        ' Each company has its own schema, e.g. ID "3" gives "EMP3"; the three lookup tables are
        ' pointed at it so codes are checked against that company.
        Dim CurrentSchema As String = "EMP" & CurrentID
        TAlmacenes.Schema = CurrentSchema
        TCajas.Schema = CurrentSchema
        TVendedores.Schema = CurrentSchema
        ' Records normally exist already from LoadEmpresas; this creates and reads one for any ID
        ' not yet in Data.
        If Not Data.ContainsKey(CurrentID) Then
            Data(CurrentID) = New FENLEREN.Data.MainTables.UserPreferences(FENLEREN.Data.GlobalCompoments.Preferences)
            Data(CurrentID).Schema = CurrentSchema
            Data(CurrentID).Read(UserId)
        End If
        Recorrer(Me, Data(CurrentID), True)
        MainLayout.Enabled = True
    End Sub

    ''' <summary>
    ''' Walks the control tree depth first, children before siblings. A non-empty Tag names a field:
    ''' Load True copies the field into Text, False copies Text into the record. Setting Text raises
    ''' TextChanged, so Modified is saved here and restored at the end.
    ''' </summary>
    Private Sub Recorrer(ByVal Control As Control, ByVal Data As FENLEREN.Data.MainTables.UserPreferences, ByVal Load As Boolean)
        Dim CurrentModified As Boolean = Modified
        For Each ctrl As Control In Control.Controls
            Recorrer(ctrl, Data, Load)
            ' Controls without a Tag, such as containers, are only recursed into.
            If Not String.IsNullOrEmpty(CStr(ctrl.Tag)) Then
                If Load Then
                    ctrl.Text = CStr(Info.GetValue(Data.FieldCollection(CStr(ctrl.Tag))))
                Else
                    Data(CStr(ctrl.Tag)) = ctrl.Text
                End If
            End If
        Next
        Modified = CurrentModified
    End Sub

    ''' <summary>
    ''' Also fires for text set by Recorrer; that is why Recorrer puts Modified back.
    ''' </summary>
    Private Sub SetModified(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtCaja.TextChanged, _
                                                                                         TxtVendedor.TextChanged, _
                                                                                         TxtAlmacen.TextChanged, _
                                                                                         TxtSerieTickets.TextChanged, _
                                                                                         TxtSeriePedidoVenta.TextChanged, _
                                                                                         TxtSerieAlbVenta.TextChanged, _
                                                                                         TxtSerieFactVenta.TextChanged, _
                                                                                         TxtSeriePresupVenta.TextChanged, _
                                                                                         TxtSerieDevCompra.TextChanged, _
                                                                                         TxtSeriePedCompra.TextChanged, _
                                                                                         TxtSerieAlbCompra.TextChanged
        Modified = True
    End Sub

    Public Sub LoadEmpresas()
        ' If the query returns Nothing the list stays empty and no company is selected.
        Using Empresas As System.Data.DataTable = FENLEREN.Data.GlobalCompoments.Preferences.CurrentConection.ExecuteReadToTable("SELECT ID, NombreFiscal FROM Main.Empresas")
            If Empresas Is Nothing Then Exit Sub
            LstEmpresas.BeginUpdate()
            For Each row As DataRow In Empresas.Rows
                ' Items.Add returns the new item, so its Tag receives the ID that the selection
                ' handler later reads back.
                LstEmpresas.Items.Add(row("NombreFiscal")).Tag = row("ID")
                Data(CStr(row("ID"))) = New FENLEREN.Data.MainTables.UserPreferences(FENLEREN.Data.GlobalCompoments.Preferences)
                Data(CStr(row("ID"))).Schema = CStr("EMP" + row("ID"))
                ' Every company is read up front so that Accept can update all of them.
                Data(CStr(row("ID"))).Read(UserId)
            Next
        End Using
        LstEmpresas.EndUpdate()
        ' Selecting the first item raises SelectedIndexChanged, which loads its values and enables
        ' MainLayout.
        If LstEmpresas.Items.Count > 0 Then LstEmpresas.Items(0).Selected = True
    End Sub

End Class
End Namespace
