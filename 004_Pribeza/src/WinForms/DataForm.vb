' A Windows Forms base form that binds its controls to the current row of one data table, keyed by
' the text in an ID box. Loading copies row values into controls; saving copies them back and
' writes the row inside a transaction. Grids write their child rows through a callback. Recorrer
' walks the control tree in both directions. During a save it gathers grids into TMPGrid, which
' UpdateGrids or CloneGrids then visit, and FinalizeData runs once the write succeeds. Navigation,
' clearing and closing all pass through Validar first, so handlers can save, discard or keep
' pending changes.
Namespace WinForms
<System.ComponentModel.Description("Clase Myform. Extiende las propiedades y el " &
  "comportamiento del formulrio estandar para automatizar la comunicación con " &
  "las bases de datos a traves de la clase tablas.")>
Public Class DataForm
  Inherits Pribeza.Language.LanguageForm

  Public Sub New()
    Pribeza.Licensing.Licensing.VerifyActivation()
  End Sub

  ''' <summary>
  ''' True from the start of Save or CopyTo until it returns; every exit path, successful or not,
  ''' resets it. Exposed through IsSaving.
  ''' </summary>
  Private Grabando As Boolean
  ''' <summary>
  ''' Starts True so the form counts as loading until OnLoad finishes. While loading, Validar
  ''' returns True without raising DBClearValidating.
  ''' </summary>
  Private Cargando As Boolean = True

  ''' <summary>
  ''' Grids found by the latest save-mode Recorrer pass. It is cleared before each pass, read by
  ''' UpdateGrids or CloneGrids during the write, then each grid gets FinalizeData.
  ''' </summary>
  Private TMPGrid As New ObjectModel.Collection(Of IDbGrid)

  ''' <summary>
  ''' Nothing until the first load or save. It holds DB.GetData() from the last load, save or copy,
  ''' is handed back through DB.SetData before each write, and is emptied by ClearForm and
  ''' ClearCache.
  ''' </summary>
  Private Cache As Dictionary(Of String, Object)

#Region "Eventos del DataBase"
  Public Event DBLoadFields As DBLoadFieldsEventHandler
  Public Event DBBeforeSave As DBBeforeSaveEventHandler
  Public Event DBSaveFields As DBSaveFieldsEventHandler
  Public Event DBAfterSave As DBAfterSaveEventHandler
  Public Event DBSaveCompleted As DBSaveCompletedEventHandler
  Public Event DBClearFields As DBClearFieldsEventHandler
  Public Event DBClearValidating As DBClearValidatingEventHandler
  Public Event DBDeleting As DBDeletingEventHandler
  Public Event DBDeleted As DBDeletedEventHandler
  Public Event DBError As DBErrorEventHandler
  Public Event DBSearch As DBSearchEventHandler
  Public Event DBCopyRow As DBCopyRowEventHandler
#End Region

#Region "Funciones del DataBase"
  Public Overridable Function CopyTo(ID As String,
                                     ParamArray ExcludeGrids() As IDbGrid) As Boolean
    ' Copying needs an ID and no unsaved edits, so control values pushed by Recorrer below match
    ' the loaded row.
    If IDTextBox.Text = String.Empty Then Return False
    If Modified Then Return False

    Grabando = True

    ' The ID box leaves the tab order for the whole operation; each exit path puts it back.
    IDTextBox.TabStop = False

    DB.SetData(Cache)

    TMPGrid.Clear()

    ' Save mode copies control values into DB fields and refills TMPGrid with every grid on the
    ' form.
    Recorrer(Controls, True)

    ' Removal happens after Recorrer, so excluded grids skip both CloneData and FinalizeData.
    For Each G As IDbGrid In ExcludeGrids
      If TMPGrid.Contains(G) Then TMPGrid.Remove(G)
    Next

    ' Taken before the copy, so DBCopyRow gets the ID as it was before DB.CopyTo and DB.ID as it
    ' is afterwards.
    Dim SourceID As String = DB.ID

    Using TRS As System.Data.Common.DbTransaction = DB.ICONN.NewTransaction()

      ' On failure or cancel, the Using block disposes the uncommitted transaction without an
      ' explicit Rollback.
      If Not DB.CopyTo(ID, TRS, True, AddressOf CloneGrids) Then
        OnDBError(New DBErrorEventArgs(DB.ICONN.LastErrorMsg))
        IDTextBox.TabStop = True
        Grabando = False
        Return False
      End If

      Dim E As New DBCopyEventArgs(TRS, SourceID, DB.ID)

      OnDBCopyRow(E)

      If E.Cancel Then
        IDTextBox.TabStop = True
        Grabando = False
        Return False
      End If

      TRS.Commit()

    End Using

    Cache = DB.GetData()

    For Each Control As IDbGrid In TMPGrid
      Control.FinalizeData()
    Next

    IDTextBox.Text = DB.ID
    IDTextBox.TabStop = True

    Grabando = False

    ' Called only after Grabando is False again, so IsSaving reads False while it runs.
    IDTextBox.Validar()

    Return True

  End Function
  ''' <summary>
  ''' Graba los datos introducidos en el formulario en la base de datos teniendo
  ''' en cuenta los controles que implementan la interfaz IdbControl o Idbgrid.
  ''' </summary>
  ''' <returns></returns>
  Public Overridable Function Save() As Boolean
    Return Save(Nothing)
  End Function
  ''' <summary>
  ''' Graba los datos introducidos en el formulario en la base de datos usando
  ''' la transaccin suministrada teniendo en cuenta los controles que implementan
  ''' la interfaz IdbControl o Idbgrid
  ''' </summary>
  ''' <param name="TRS"></param>
  ''' <returns></returns>
  ''' <remarks></remarks>
  Public Overridable Function Save(ByVal TRS As System.Data.Common.DbTransaction) As Boolean

    If IDTextBox.Text = String.Empty Then Return False

    Grabando = True

    ' ValidateChildren below uses the TabStop constraint, which skips controls whose TabStop is
    ' False, so the ID box itself is left out of validation.
    IDTextBox.TabStop = False

    If DB Is Nothing OrElse Not ValidateChildren(
      Windows.Forms.ValidationConstraints.TabStop) Then
      Grabando = False
      IDTextBox.TabStop = True
      Return False
    End If

    DB.SetData(Cache)

    ' With no caller transaction, Save opens one after DBBeforeSave and commits it. A caller's
    ' transaction is never committed here, only rolled back on cancel or failure.
    Dim MyOwnTrans As Boolean = (TRS Is Nothing)
    ' DBBeforeSave sees the caller's transaction, which may be Nothing. Later events get new args
    ' holding the transaction actually used.
    Dim DBE As New Data.DBSaveEventArgs(TRS)

    OnDBBeforeSave(DBE)

    If DBE.Cancel Then
      ' Connection is Nothing once a DbTransaction has completed, so only a live transaction is
      ' rolled back.
      If TRS IsNot Nothing AndAlso TRS.Connection IsNot Nothing Then TRS.Rollback()
      Grabando = False
      IDTextBox.TabStop = True
      Return False
    End If

    ' The transaction is opened only after DBBeforeSave has passed, so cancelling there opens
    ' nothing.
    If TRS Is Nothing Then TRS = DB.ICONN.NewTransaction()
    DBE = New Data.DBSaveEventArgs(TRS)

    OnDBSaveFields(DBE)

    If DBE.Cancel Then
      If TRS.Connection IsNot Nothing Then TRS.Rollback()
      Grabando = False
      IDTextBox.TabStop = True
      Return False
    End If

    TMPGrid.Clear()

    ' Pushes bound control values into DB and collects grids. DB.Update then calls UpdateGrids
    ' with the same transaction.
    Recorrer(Controls, True)

    If Not DB.Update(TRS, AddressOf UpdateGrids) Then
      If TRS.Connection IsNot Nothing Then TRS.Rollback()
      OnDBError(New DBErrorEventArgs(DB.ICONN.LastErrorMsg))
      IDTextBox.TabStop = True
      Grabando = False
      Return False
    End If

    ' Still inside the transaction, so cancelling here undoes both the row and the grid writes.
    OnDBAfterSave(DBE)

    If DBE.Cancel Then
      If TRS.Connection IsNot Nothing Then TRS.Rollback()
      Grabando = False
      IDTextBox.TabStop = True
      Return False
    End If

    If MyOwnTrans Then TRS.Commit()

    ' After success the cache is refreshed, the grids are finalized and the ID box shows DB.ID.
    ' Modified is reset before DBSaveCompleted is raised.
    Cache = DB.GetData()

    For Each Control As IDbGrid In TMPGrid
      Control.FinalizeData()
    Next

    IDTextBox.Text = DB.ID
    IDTextBox.TabStop = True

    Grabando = False

    Modified = False

    OnDBSaveCompleted(EventArgs.Empty)

    Return True

  End Function
  ''' <summary>
  ''' Carga los datos de la fila activa de la base de datos en los controles
  ''' enlazados del formulario
  ''' </summary>
  Public Sub LoadDBRow()

    ' Unlike Save, missing IDTextBox or DB raises an explicit exception here rather than
    ' returning.
    If Me.IDTextBox Is Nothing Then
      Throw New System.NullReferenceException("No ha establecido la propiedad " &
        "IDTextBox del Formulario")
    End If

    If DB Is Nothing Then
      Throw New System.NullReferenceException("No ha establecido la propiedad " &
        "DataBase del Formulario")
    End If

    Cargando = True

    IDTextBox.Text = DB.ID

    Try
      ' On any exception DBError is raised. Modified is set False first so ClearForm's Validar
      ' does not prompt to save half-loaded data.
      Recorrer(Controls, False)
    Catch ex As Exception
      OnDBError(New DBErrorEventArgs(ex))
      Cargando = False
      Modified = False
      ClearForm()
      Exit Sub
    End Try

    ' The snapshot is taken after the controls are filled; UltimoValor records the ID that was
    ' loaded.
    Cache = DB.GetData()

    OnDBLoadFields(EventArgs.Empty)

    Modified = False
    Cargando = False

    IDTextBox.UltimoValor = DB.ID

  End Sub
  ''' <summary>
  ''' Limpia los campos del formulario, se mueve al siguiente registro de la tabla
  ''' activa y a continuacin carga los campos de la fila activa en los controles
  ''' enlazados
  ''' </summary>
  Public Overridable Sub MoveNext()
    ' If Validar fails, the form stays on the current record. If the move fails, DBError carries
    ' LastErrorMsg and the controls keep showing the old row.
    If Not Validar() Then Exit Sub
    If DB.MoveNext() Then
      LoadDBRow()
    Else
      OnDBError(New DBErrorEventArgs(DB.ICONN.LastErrorMsg))
    End If
  End Sub
  ''' <summary>
  ''' Limpia los campos del formulario, se mueve al primer registro de la tabla
  ''' activa y a continuacin carga los campos de la fila activa en los controles
  ''' enlazados
  ''' </summary>
  Public Overridable Sub MoveFirst()
    ' Same pattern as MoveNext: validate, move, then reload or report the error.
    If Not Validar() Then Exit Sub
    If DB.MoveFirst() Then
      LoadDBRow()
    Else
      OnDBError(New DBErrorEventArgs(DB.ICONN.LastErrorMsg))
    End If
  End Sub
  ''' <summary>
  ''' Limpia los campos del formulario, se mueve al ltimo registro de la tabla
  ''' activa y a continuacin carga los campos de la fila activa en los controles
  ''' enlazados
  ''' </summary>
  Public Overridable Sub MoveLast()
    If Not Validar() Then Exit Sub
    If DB.MoveLast() Then
      LoadDBRow()
    Else
      OnDBError(New DBErrorEventArgs(DB.ICONN.LastErrorMsg))
    End If
  End Sub
  ''' <summary>
  ''' Limpia los campos del formulario, se mueve al registro anterior de la tabla
  ''' activa y a continuacin carga los campos de la fila activa en los controles
  ''' enlazados
  ''' </summary>
  Public Overridable Sub MovePrevious()
    If Not Validar() Then Exit Sub
    If DB.MovePrevious() Then
      LoadDBRow()
    Else
      OnDBError(New DBErrorEventArgs(DB.ICONN.LastErrorMsg))
    End If
  End Sub

  Public Overridable Function Delete() As Boolean

    ' Deletes only the loaded record. For example, if the box holds "15" while DB.ID is "14", it
    ' returns False without raising DBDeleting.
    If IDTextBox.Text <> DB.ID OrElse
       IDTextBox.Text.EndsWith(".") OrElse
       Not DB.Found() Then Return False

    Dim E As New System.ComponentModel.CancelEventArgs()

    OnDBDeleting(E)
    If E.Cancel Then Return False

    If DB.Delete() Then
      ' Reset before ClearForm so its Validar does not offer to save a row that no longer exists.
      Modified = False
      ClearForm()
      OnDBDeleted(EventArgs.Empty)
      Return True
    Else
      OnDBError(New DBErrorEventArgs(DB.ICONN.LastErrorMsg))
      Return False
    End If

  End Function

  Public Overridable Sub Search()
    ' A handler that sets Handled replaces the default DB.Search lookup.
    Dim E As New System.ComponentModel.HandledEventArgs()
    OnDBSearch(E)
    If E.Handled Then Exit Sub
    DB.Search(IDTextBox)
  End Sub

  Public Overridable Sub ClearForm()

    ' Pending edits are settled first; if Validar returns False, nothing is cleared.
    If Not Validar() Then Exit Sub

    If Cache IsNot Nothing Then Cache.Clear()

    DB.Clear()

    ' Validation is off while controls are emptied, then set to EnablePreventFocusChange whatever
    ' the earlier setting was.
    AutoValidate = System.Windows.Forms.AutoValidate.Disable
    Limpiar(Me)

    IDTextBox.Clear()
    IDTextBox.UltimoValor = ""
    OnDBClearFields(EventArgs.Empty)

    Modified = False

    IDTextBox.Select()
    AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange

  End Sub
#End Region

  ''' <summary>
  ''' Backing field; write through Modified so ModifiedChanged is raised.
  ''' </summary>
  Private _Modified As Boolean

  Protected Overridable Sub OnModifiedChanged(e As EventArgs)
    RaiseEvent ModifiedChanged(Me, e)
  End Sub

#Region "Sub Js Privadas"
  Friend Function Validar() As Boolean
    ' Nothing unsaved, or a load in progress, means there is nothing to lose.
    If Not Modified Then Return True
    If IsLoading Then Return True

    Dim VE As New DBClearValidatingEventArgs()
    OnDBClearValidating(VE)

    ' Save returns the outcome of Save(). NoSave discards edits and continues. Any other result
    ' stops the caller.
    Select Case VE.Result
      Case DBClearValidatingResult.Save
        Return Save()
      Case DBClearValidatingResult.NoSave
        Return True
      Case Else
        Return False
    End Select
  End Function

  Protected Overridable Sub OnDBSearch(e As System.ComponentModel.HandledEventArgs)
    RaiseEvent DBSearch(Me, e)
  End Sub

  Protected Overridable Sub OnDBClearValidating(e As DBClearValidatingEventArgs)
    RaiseEvent DBClearValidating(Me, e)
  End Sub

  Protected Overridable Sub OnDBLoadFields(e As EventArgs)
    RaiseEvent DBLoadFields(Me, e)
  End Sub

  ''' <summary>
  ''' Here e is ByVal, so a handler that assigns a new args object is not seen by Save; only changes
  ''' to the object passed in count.
  ''' </summary>
  Protected Overridable Sub OnDBBeforeSave(e As Data.DBSaveEventArgs)
    RaiseEvent DBBeforeSave(Me, e)
  End Sub

  ''' <summary>
  ''' Both this method and the delegate take e ByRef, so a handler that assigns new args replaces
  ''' DBE in Save, whose Cancel is then read.
  ''' </summary>
  Protected Overridable Sub OnDBSaveFields(ByRef e As Data.DBSaveEventArgs)
    RaiseEvent DBSaveFields(Me, e)
  End Sub

  Protected Overridable Sub OnDBAfterSave(ByRef e As Data.DBSaveEventArgs)
    RaiseEvent DBAfterSave(Me, e)
  End Sub

  Protected Overridable Sub OnDBSaveCompleted(e As EventArgs)
    RaiseEvent DBSaveCompleted(Me, e)
  End Sub

  Protected Overridable Sub OnDBError(e As DBErrorEventArgs)
    RaiseEvent DBError(Me, e)
  End Sub

  Protected Overridable Sub OnDBClearFields(e As EventArgs)
    RaiseEvent DBClearFields(Me, e)
  End Sub

  Protected Overridable Sub OnDBCopyRow(e As DBCopyEventArgs)
    RaiseEvent DBCopyRow(Me, e)
  End Sub

  Protected Overrides Sub OnFormClosing(e As System.Windows.Forms.FormClosingEventArgs)
    ' Closing is refused when pending edits are neither saved nor discarded. The ID is passed back
    ' only on a real close with a non-empty ID.
    e.Cancel = Not Validar()
    MyBase.OnFormClosing(e)
    If e.Cancel Then AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
    If e.Cancel OrElse IDTextBox.Text = String.Empty Then Exit Sub
    ' Once the form really closes, copies the current ID back into the control that opened this
    ' form, unless it is gone, read-only or already holds it.
    If SaveIDOn Is Nothing OrElse SaveIDOn.IsDisposed Then Exit Sub
    If Tools.FindType(SaveIDOn, GetType(Windows.Forms.TextBox)) AndAlso
         CType(SaveIDOn, Windows.Forms.TextBox).ReadOnly Then Exit Sub
    If SaveIDOn.Text = IDTextBox.Text Then Exit Sub
    ' The project's TextBox may veto the replacement. OpenedForm is cleared before Cancel is
    ' checked, so the link is dropped even on a veto.
    If Tools.FindType(SaveIDOn, GetType(TextBox)) = True Then
      Dim RE As New ReplacingIDEventArgs(SaveIDOn.Text, IDTextBox.Text)
      CType(SaveIDOn, TextBox).DoReplacingID(RE)
      CType(SaveIDOn, TextBox).OpenedForm = Nothing
      If RE.Cancel Then Exit Sub
    End If
    SaveIDOn.Text = Me.IDTextBox.Text
    GlobalProperties.ValidateControl(SaveIDOn)
  End Sub

  Protected Overridable Sub OnDBDeleting(e As System.ComponentModel.CancelEventArgs)
    RaiseEvent DBDeleting(Me, e)
  End Sub

  Protected Overridable Sub OnDBDeleted(e As EventArgs)
    RaiseEvent DBDeleted(Me, e)
  End Sub

  Protected Overrides Sub OnLoad(e As EventArgs)
    ' Cargando stays True until the base OnLoad returns, so Load handlers run while IsLoading is
    ' still True.
    Modified = False
    MyBase.OnLoad(e)
    Cargando = False
  End Sub

  Protected Overrides Sub OnShown(e As EventArgs)
    ' Gives the ID box initial focus when it exists and can take it.
    If IDTextBox IsNot Nothing AndAlso IDTextBox.CanSelect Then IDTextBox.Select()
    MyBase.OnShown(e)
  End Sub

  Protected Overridable Sub ClearCache()
    If Cache IsNot Nothing Then Cache.Clear()
  End Sub

  Private Function UpdateGrids(ParentDataTable As Data.DataTable,
                               Transaction As System.Data.Common.DbTransaction) As Boolean
    ' Callback for DB.Update. It stops at the first grid whose SaveData fails, leaving later grids
    ' unsaved, and the False makes Save roll back.
    For Each Control As IDbGrid In TMPGrid
      If Not Control.SaveData(ParentDataTable, Transaction) Then Return False
    Next
    Return True
  End Function

  Private Function CloneGrids(ParentDataTable As Data.DataTable,
                              Transaction As System.Data.Common.DbTransaction) As Boolean
    ' Callback for DB.CopyTo, with the same first-failure stop as UpdateGrids.
    For Each Control As IDbGrid In TMPGrid
      If Not Control.CloneData(ParentDataTable, Transaction) Then Return False
    Next
    Return True
  End Function

  Private Sub Recorrer(ByVal Controles As Windows.Forms.Control.ControlCollection,
                       ByVal Save As Boolean)
    For Each C As Windows.Forms.Control In Controles
      ' Depth-first: a control's children are handled before the control itself, including
      ' children of grids.
      Recorrer(C.Controls, Save)
      ' Interfaces are matched by name and grids are tested first, so a control implementing both
      ' is treated only as a grid.
      If C.GetType.GetInterface("IDbGrid") IsNot Nothing Then
        If Save Then
          TMPGrid.Add(C)
        Else
          CType(C, IDbGrid).LoadData(DB)
        End If
      ElseIf C.GetType.GetInterface("IDbControl") IsNot Nothing Then
        Dim Ctrl As IDbControl = C
        ' Controls with no field name, Nothing or empty, are skipped in both directions.
        If Ctrl.DataBaseField IsNot Nothing AndAlso
           Ctrl.DataBaseField <> String.Empty Then
          If Save Then
            DB(Ctrl.DataBaseField) = Ctrl.DataBaseValue
          Else
            Ctrl.DataBaseValue = DB(Ctrl.DataBaseField)
          End If
        End If
      End If
    Next
  End Sub

  Private Sub Limpiar(ByVal C As Windows.Forms.Control)
    ' The root control itself is never cleared, only its descendants. Each child is cleared by
    ' kind, then recursed into.
    For Each Ctrl As Windows.Forms.Control In C.Controls
      If Ctrl.GetType.GetInterface("IDbControl") IsNot Nothing Then
        If Not String.IsNullOrEmpty(CType(Ctrl, IDbControl).DataBaseField) Then
          CType(Ctrl, IDbControl).ClearData()
        End If
      ElseIf Tools.FindType(Ctrl, GetType(Windows.Forms.TabControl)) Then
        ' Resets tab controls to the first page.
        CType(Ctrl, Windows.Forms.TabControl).SelectedIndex = 0
      ElseIf Tools.FindType(Ctrl, GetType(DGV)) Then
        Dim G As DGV = Ctrl
        ' Only grids with a DataTable are emptied, and Sort(-1) is called afterwards.
        If G.DataTable IsNot Nothing Then G.Rows.Clear(False) : G.Sort(-1)
      ElseIf Tools.FindType(Ctrl, GetType(ListView)) Then
        ' ListViews are touched only when ClearWithForm is set.
        If Not CType(Ctrl, ListView).ClearWithForm Then
        Else
          CType(Ctrl, ListView).SelectedIndices.Clear()
          ' Mono refuses Items.Clear on a list in virtual mode, which holds no items of its own.
          If Not CType(Ctrl, ListView).VirtualMode Then CType(Ctrl, ListView).Items.Clear()
        End If
      End If
      Limpiar(Ctrl)
    Next
  End Sub
#End Region

#Region "Propiedades"
  <System.ComponentModel.ReadOnly(True),
    System.ComponentModel.Browsable(False)>
  Public Property Modified As Boolean
    Get
      Return _Modified
    End Get
    Set(value As Boolean)
      ' ModifiedChanged fires only on a real change; setting False twice raises it at most once.
      Dim Cambiado As Boolean = Not value = _Modified
      _Modified = value
      If Cambiado Then OnModifiedChanged(EventArgs.Empty)
    End Set
  End Property

  <System.ComponentModel.Browsable(False),
   System.ComponentModel.ReadOnly(True)>
  Public ReadOnly Property IsSaving As Boolean
    Get
      Return Grabando
    End Get
  End Property

  <System.ComponentModel.Browsable(False),
   System.ComponentModel.ReadOnly(True)>
  Public ReadOnly Property IsLoading As Boolean
    Get
      Return Cargando
    End Get
  End Property
  ''' <summary>
  ''' The table whose current row the form shows. LoadDBRow throws and Save returns False when it is
  ''' Nothing; the other methods use it directly.
  ''' </summary>
  <System.ComponentModel.Description("Base de datos que utiliza el formulario, " &
      "cuando se trata de un formulario para bases de datos")>
  <System.ComponentModel.Category("Datos")>
  Public Property DB As Data.DataTable

  ''' <summary>
  ''' Holds the key of the current row and is refreshed from DB.ID after every load, save and copy.
  ''' </summary>
  <System.ComponentModel.Description("Identificador de la ventana en caso de ser " &
      "una ventana de bases de datos")>
  <System.ComponentModel.Category("Comportamiento")>
  Public Property IDTextBox As IDTextBox
  <System.ComponentModel.Description("Indica si la ventana limpiará su contenido " &
      "automáticamente tras grabar cuando el usuario pulsa intro en el último campo " &
      "de la ventana")>
  <System.ComponentModel.Category("Comportamiento")>
  <System.ComponentModel.DefaultValue(True)>
  Public Property ClearOnSave As Boolean = True

#End Region

#Region "Eventos"

  Public Event ModifiedChanged As ModifiedChangedEventHandler

  Public Delegate Sub DBAfterSaveEventHandler(sender As Object,
                                              e As Data.DBSaveEventArgs)
  ''' <summary>
  ''' Takes e ByRef, but OnDBBeforeSave passes its own ByVal copy, so replacing e never reaches
  ''' Save.
  ''' </summary>
  Public Delegate Sub DBBeforeSaveEventHandler(sender As Object,
                                               ByRef e As Data.DBSaveEventArgs)
  Public Delegate Sub DBClearFieldsEventHandler(sender As Object, e As EventArgs)
  Public Delegate Sub DBClearValidatingEventHandler(sender As Object,
                                                    e As DBClearValidatingEventArgs)
  Public Delegate Sub DBCopyRowEventHandler(sender As Object,
                                            e As DBCopyEventArgs)
  Public Delegate Sub DBDeletedEventHandler(Sender As Object, e As EventArgs)
  Public Delegate Sub DBDeletingEventHandler(sender As Object,
                                             e As System.ComponentModel.CancelEventArgs)
  Public Delegate Sub DBErrorEventHandler(sender As Object,
                                          e As DBErrorEventArgs)
  Public Delegate Sub DBLoadFieldsEventHandler(sender As Object, e As EventArgs)
  Public Delegate Sub DBSaveCompletedEventHandler(sender As Object, e As EventArgs)
  Public Delegate Sub DBSaveFieldsEventHandler(sender As Object,
                                               ByRef e As Data.DBSaveEventArgs)
  Public Delegate Sub DBSearchEventHandler(sender As Object,
                                           e As System.ComponentModel.HandledEventArgs)
  Public Delegate Sub ModifiedChangedEventHandler(sender As Object, e As EventArgs)


#End Region

  ''' <summary>
  ''' Target control that receives the ID in OnFormClosing; hidden from the designer.
  ''' </summary>
  <System.ComponentModel.Browsable(False),
   System.ComponentModel.ReadOnly(True)>
  Friend Property SaveIDOn As Windows.Forms.Control
End Class
End Namespace
